Imports myGTOOL
Imports App.Forms
Imports Localization

Namespace App
    Partial Public Class RecordEntryForm
        Inherits Form


        Public Function CalculateReport(ByVal tableName As String, Optional ByVal tableSuffix As String = "", Optional ByVal typeIndex As Integer = 0, Optional ByVal modeCode As String = "", Optional ByRef progress As System.Windows.Forms.ProgressBar = Nothing) As Object
            Dim recordId As Integer = 0
            Dim amountColumn1 As String = StringTable.EmptyString
            Dim amountColumn2 As String = StringTable.EmptyString
            Dim amountColumn3 As String = StringTable.EmptyString
            Dim amountColumn4 As String = StringTable.EmptyString
            Dim amountColumn5 As String = StringTable.EmptyString
            Dim amountColumn6 As String = StringTable.EmptyString
            Dim nameValue As String = StringTable.EmptyString
            Dim dateValue As String = StringTable.EmptyString
            Dim rowCount As Integer = 0
            Dim value1 As Double = 0
            Dim value2 As Double = 0
            Dim value3 As Double = 0
            Dim value4 As Double = 0
            Dim value5 As Double = 0
            Dim value6 As Double = 0
            Dim total1 As Double = 0
            Dim total2 As Double = 0
            Dim total3 As Double = 0
            Dim total4 As Double = 0
            Dim total5 As Double = 0
            Dim total6 As Double = 0
            Dim sql As String = StringTable.EmptyString
            amountColumn1 = StringTable.GetString3935
            amountColumn2 = StringTable.GetString3835
            If IsDetailMode Then
                amountColumn3 = StringTable.GetString3853
                amountColumn4 = StringTable.GetString3855
                amountColumn5 = StringTable.GetString3854
                amountColumn6 = StringTable.GetString3856
            ElseIf _isConfirmed Then
                amountColumn1 = StringTable.GetString3839
                amountColumn2 = StringTable.GetString3835
                amountColumn3 = StringTable.GetString3836
                amountColumn4 = StringTable.CachedText1283
                amountColumn5 = StringTable.GetString3837
                amountColumn6 = StringTable.GetString3838
            Else
                amountColumn3 = StringTable.GetString3836
                amountColumn4 = StringTable.CachedText1283
                amountColumn5 = StringTable.GetString3837
                amountColumn6 = StringTable.GetString3838
            End If
            Dim extraText1 As String = StringTable.EmptyString
            Dim extraText2 As String = StringTable.EmptyString
            If Not IsNothing(progress) Then
                ProgressPanel.Visible = True
                progress.Visible = True
                progress.Value = 0

                If _isConfirmed Then
                    progress.Maximum = DataHelpers.CountRows(DataHelpers.ConnectionHolder2.connectionString, StringTable.CountQueryText() & tableName & tableSuffix & StringTable.ModeFilterText() & modeCode & StringTable.GetString1059, True)
                Else
                    progress.Maximum = DataHelpers.CountRows(DataHelpers.ConnectionHolder2.connectionString, StringTable.CountQueryText() & tableName & tableSuffix, True)
                End If
                progress.Step = 1
            End If

            If _isConfirmed Then
                MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ClearReportQuery, False)
                _command = New OleDb.OleDbCommand(StringTable.GetCachedString2947() & tableName & tableSuffix & StringTable.ModeFilterText() & modeCode & StringTable.ModeFilterEnd, DataHelpers.ConnectionHolder2.connectionString)
                _oleDbReader = _command.ExecuteReader
                rowCount = 0
                Do While _oleDbReader.Read
                    If Not IsNothing(progress) Then
                        progress.PerformStep()
                        progress.Update()
                    End If

                    value1 = Val(NumTool.GetRoundedVal(_oleDbReader(amountColumn1).ToString, 2, NumTool.RoundType.Normal))
                    value2 = Val(NumTool.GetRoundedVal(_oleDbReader(amountColumn2).ToString, 2, NumTool.RoundType.Normal))
                    value3 = Val(NumTool.GetRoundedVal(_oleDbReader(amountColumn3).ToString, 2, NumTool.RoundType.Normal))
                    value5 = Val(NumTool.GetRoundedVal(_oleDbReader(amountColumn4).ToString, 2, NumTool.RoundType.Normal))
                    value4 = Val(NumTool.GetRoundedVal(_oleDbReader(amountColumn5).ToString, 2, NumTool.RoundType.Normal))
                    value6 = Val(NumTool.GetRoundedVal(_oleDbReader(amountColumn6).ToString, 2, NumTool.RoundType.Normal))
                    If Not value1 = 0 Or Not value2 = 0 Or Not value3 = 0 Or Not value4 = 0 Or Not value5 = 0 Or Not value6 = 0 Then
                        rowCount += 1
                        nameValue = _oleDbReader(StringTable.GetString3829).ToString
                        dateValue = DateTool.SetDateInShowFormat(_oleDbReader(StringTable.GetString3830).ToString)
                        recordId = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.NextIdQuery, -1)

                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ConfirmedRowDeleteQuery & recordId & StringTable.QueryEnd, True, True, StringTable.EmptyString)
                        sql = StringTable.ReportUpdateText
                        sql &= StringTable.NameFieldText & nameValue.Replace("'", "''") & StringTable.DateFieldText & dateValue & StringTable.SerialFieldText & rowCount & StringTable.GetString1076
                        sql &= StringTable.Amount1FieldText & value1 & StringTable.Amount2FieldText & value2 & StringTable.GetString1076
                        sql &= StringTable.Amount3FieldText & value3 & StringTable.Amount4FieldText & value4 & StringTable.Amount5FieldText & value5 & StringTable.Amount6FieldText & value6
                        sql &= StringTable.GetText3782 & recordId

                        MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True)

                        Try
                            sql = StringTable.ReportUpdateText
                            sql &= StringTable.ModeFieldText & modeCode & StringTable.CodeFieldText & _oleDbReader(StringTable.GetString3815).ToString & StringTable.Info1FieldText & _oleDbReader(StringTable.GetStringSlot2616).ToString & StringTable.Info2FieldText & _oleDbReader(StringTable.GetStringSlot2417).ToString & StringTable.GetString1059
                            sql &= StringTable.GetText3782 & recordId

                            MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True)
                        Catch
                        End Try


                        total1 += value1
                        total2 += value2
                        total3 += value3
                        total4 += value5
                        total5 += value4
                        total6 += value6

                    End If
                Loop
                MDBTool.DisposeCmd(_command, _oleDbReader, Nothing)
            Else
                MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ClearReportQuery, False)
                _command = New OleDb.OleDbCommand(StringTable.GetCachedString2947() & tableName & tableSuffix & StringTable.ListQueryEnd, DataHelpers.ConnectionHolder2.connectionString)
                Dim buffer As String = StringTable.EmptyString
                _oleDbReader = _command.ExecuteReader
                rowCount = 0
                Dim total As Integer = 0
                Do While _oleDbReader.Read
                    If Not IsNothing(progress) Then
                        progress.PerformStep()
                        progress.Update()
                    End If

                    value1 = 0
                    value2 = 0
                    value3 = 0
                    value5 = 0
                    value4 = 0
                    value6 = 0

                    Dim detailCommand As OleDb.OleDbCommand
                    If IsDetailMode Then
                        If modeCode = StringTable.DecodedText3058 Then modeCode = StringTable.EmptyString
                        detailCommand = New OleDb.OleDbCommand(StringTable.GetCachedString2947() & BatchCode & StringTable.DetailKeyFilterText & Val(_oleDbReader(StringTable.GetText3667)) & StringTable.DetailModeFilterText & modeCode & StringTable.ModeFilterEnd, DataHelpers.ConnectionHolder2.connectionString)
                    Else
                        detailCommand = New OleDb.OleDbCommand(StringTable.GetCachedString2947() & BatchCode & StringTable.DetailKeyFilterText & Val(_oleDbReader(StringTable.GetText3667)) & StringTable.DetailTypeFilterText & typeIndex & StringTable.DetailTypeFilterEnd, DataHelpers.ConnectionHolder2.connectionString)
                    End If
                    Dim detailReader As OleDb.OleDbDataReader = detailCommand.ExecuteReader
                    Do While detailReader.Read
                        Try
                            If IsDetailMode Then
                                If _oleDbReader(StringTable.GetString3846).ToString = 1 Then
                                    amountColumn3 = StringTable.GetString3853
                                    amountColumn4 = StringTable.GetString3855
                                    amountColumn5 = StringTable.GetString3854
                                    amountColumn6 = StringTable.GetString3856
                                Else
                                    amountColumn3 = StringTable.GetString3836
                                    amountColumn4 = StringTable.CachedText1283
                                    amountColumn5 = StringTable.GetString3837
                                    amountColumn6 = StringTable.GetString3838
                                End If
                            End If
                        Catch
                        End Try
                        value1 += Val(NumTool.GetRoundedVal(detailReader(amountColumn1).ToString, 2, NumTool.RoundType.Normal))
                        value2 += Val(NumTool.GetRoundedVal(detailReader(amountColumn2).ToString, 2, NumTool.RoundType.Normal))
                        value3 += Val(NumTool.GetRoundedVal(detailReader(amountColumn3).ToString, 2, NumTool.RoundType.Normal))
                        value5 += Val(NumTool.GetRoundedVal(detailReader(amountColumn4).ToString, 2, NumTool.RoundType.Normal))
                        value4 += Val(NumTool.GetRoundedVal(detailReader(amountColumn5).ToString, 2, NumTool.RoundType.Normal))
                        value6 += Val(NumTool.GetRoundedVal(detailReader(amountColumn6).ToString, 2, NumTool.RoundType.Normal))

                        total += 1
                    Loop
                    MDBTool.DisposeCmd(detailCommand, detailReader, Nothing)

                    If Not value1 = 0 Or Not value2 = 0 Or Not value3 = 0 Or Not value4 = 0 Or Not value5 = 0 Or Not value6 = 0 Then
                        rowCount += 1
                        nameValue = _oleDbReader(StringTable.GetString3829).ToString
                        dateValue = DateTool.SetDateInShowFormat(_oleDbReader(StringTable.GetString3830).ToString)
                        recordId = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.NextIdQuery, -1)

                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.RowDeleteQuery & recordId & StringTable.QueryEnd, True, True, StringTable.EmptyString)
                        sql = StringTable.ReportUpdateText
                        sql &= StringTable.NameFieldText & nameValue.Replace("'", "''") & StringTable.DateFieldText & dateValue & StringTable.SerialFieldText & rowCount & StringTable.GetString1076
                        sql &= StringTable.Amount1FieldText & value1 & StringTable.Amount2FieldText & value2 & StringTable.GetString1076
                        sql &= StringTable.Amount3FieldText & value3 & StringTable.Amount4FieldText & value4 & StringTable.Amount5FieldText & value5 & StringTable.Amount6FieldText & value6
                        sql &= StringTable.GetText3782 & recordId

                        MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True)

                        Try
                            sql = StringTable.ReportUpdateText
                            sql &= StringTable.CodeOnlyFieldText & _oleDbReader(StringTable.GetString3815).ToString & StringTable.Info1FieldText & _oleDbReader(StringTable.GetStringSlot2616).ToString & StringTable.Info2FieldText & _oleDbReader(StringTable.GetStringSlot2417).ToString & StringTable.GetString1059
                            sql &= StringTable.GetText3782 & recordId

                            MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True)
                        Catch
                        End Try

                        If IsDetailMode Then
                            sql = StringTable.ModeUpdateText & IIf(modeCode = StringTable.EmptyString, StringTable.DecodedText3058, modeCode) & StringTable.GetText3712 & recordId
                        Else
                            sql = StringTable.ModeUpdateText & modeCode & StringTable.GetText3712 & recordId
                        End If
                        MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True)


                        total1 += value1
                        total2 += value2
                        total3 += value3
                        total4 += value5
                        total5 += value4
                        total6 += value6
                    End If

                Loop
                MDBTool.DisposeCmd(_command, _oleDbReader, Nothing)
            End If


            Try
                CountLabel.Text = rowCount
                Total1Label.Text = total1
                Total2Label.Text = total2
                Total3Label.Text = total3
                Total4Label.Text = total4
                Total5Label.Text = total5
                Total6Label.Text = total6
            Catch
            End Try
            If Not IsNothing(progress) Then
                progress.Visible = False
                progress.Value = 0
                ProgressPanel.Visible = False
            End If
            Return 0
        End Function

        Private Sub HidePanelAndFocusGrid(ByVal sender As Object, ByVal e As System.EventArgs)
            SidePanel.Visible = False
            DetailGrid.Focus()
        End Sub

        Private Sub UpdateSelectionLabel(ByVal sender As Object, ByVal e As System.EventArgs)
            Try
                If CategoryComboBox.SelectedIndex > 0 Then
                    If ScopeComboBox.SelectedIndex > 0 Then
                        PaymentTerms = StringTable.TermsFilterText & DataHelpers.MapColumnIndex(CategoryComboBox.SelectedIndex, StringTable.EmptyString) & StringTable.TermsFilterEnd
                    Else
                        PaymentTerms = StringTable.TermsPlainFilterText & DataHelpers.MapColumnIndex(CategoryComboBox.SelectedIndex, StringTable.EmptyString)
                    End If
                Else
                    PaymentTerms = StringTable.EmptyString
                End If
                RefreshGridData()
            Catch
            End Try
        End Sub

        Private Sub OnTypeSelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
            If _accessLevel = 1 And ModeComboBox.SelectedIndex = 2 And EntryPanel.Visible Then
                If RecordsGrid.RowCount > 0 Then
                    If StatusComboBox.SelectedIndex <> 5 And _hasChanges = False Then
                        If StatusComboBox.SelectedIndex <> _pendingCount Then
                            If MsgBox(StringTable.StatusChangePromptStart & StatusComboBox.Text & StringTable.StatusChangePromptEnd, MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                                StatusComboBox.SelectedIndex = _pendingCount
                                Return
                            Else
                                _pendingCount = StatusComboBox.SelectedIndex
                                RefreshGrid(_recordId, StatusComboBox.Text, StatusComboBox.SelectedIndex)
                            End If
                        End If
                    End If
                End If
            End If
            _hasChanges = False
        End Sub

        Private Sub OnModeSelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
            If _accessLevel = 1 And ModeComboBox.SelectedIndex = 2 Then
                If ModeComboBox.SelectedIndex = 2 Then
                    If ActionComboBox.SelectedIndex = 1 Then
                        StatusComboBox.Visible = True
                        If _filterEnabled = False Then
                            StatusComboBox.SelectedIndex = 0
                        End If
                        StatusLabel.Visible = True
                        StatusPanel.Visible = True
                        If _filterEnabled Then
                            FilterLabel.Visible = True
                            FilterComboBox.Visible = True
                        Else
                            FilterLabel.Visible = False
                            FilterComboBox.Visible = False
                        End If
                    ElseIf ActionComboBox.SelectedIndex = 2 Then
                        StatusComboBox.SelectedIndex = 4
                        OnTypeSelectionChanged(sender, e)
                    Else
                        Dim proceed As Boolean = True
                        If RecordsGrid.RowCount > 0 Then
                            If MsgBox(StringTable.ClearStatusPrompt, MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                                proceed = False
                            Else
                                _pendingCount = 0
                                StatusComboBox.SelectedIndex = 0
                                RefreshGrid(_recordId, StringTable.EmptyString, 0)
                            End If
                        End If

                        If proceed Then
                            StatusComboBox.Visible = False
                            StatusLabel.Visible = False
                            StatusPanel.Visible = False

                            FilterLabel.Visible = False
                            FilterComboBox.Visible = False
                        Else
                            ActionComboBox.SelectedIndex = 1


                            FilterLabel.Visible = True
                            FilterComboBox.Visible = True
                        End If
                    End If
                Else
                    StatusLabel.Visible = False
                    StatusPanel.Visible = False
                End If
            End If
        End Sub

        Private Sub RefreshGrid(ByVal recordId As Integer, ByVal statusText As String, ByVal statusIndex As Integer)
            Dim sql As String = StringTable.EmptyString
            If statusIndex = 0 Or statusIndex = 4 Then
                sql = StringTable.CachedText1268 & BatchCode & StringTable.StatusUpdateText & statusText & StringTable.StatusWhereText & recordId
            Else
                sql = StringTable.CachedText1268 & BatchCode & StringTable.StatusUpdateText & statusText & StringTable.StatusWhereAllText & recordId
            End If
            MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, sql, False)
            MDBTool.FillGridData(DataHelpers.ConnectionHolder2.connectionString, BaseQuery & StringTable.GetString3864 & recordId, RecordsGrid)



            FormatGrid(RecordsGrid)
            BuildSecondGridColumns()
            RefreshDisplayFields()

            If ModeComboBox.SelectedIndex = 2 And _filterEnabled Then
                Try
                    MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & CustomerName & StringTable.CustomerStatusUpdateText & statusText & StringTable.GetText3757 & _recordId, False)
                Catch

                End Try
            End If
            If RecordsGrid.RowCount > 0 And RecordsGrid.RowCount > _lastColumn Then RecordsGrid.Item(_bottomMargin, _lastColumn).Selected = True
        End Sub

        Private Sub OnFilterChanged(ByVal sender As Object, ByVal e As System.EventArgs)
            Try
                If LookupKey.Trim = StringTable.EmptyString Then Return
                If BatchComboBox.SelectedIndex > 0 Then
                    BatchNo = StringTable.BatchFilterText & BatchComboBox.SelectedIndex - 1 & StringTable.GetString1059
                Else
                    BatchNo = StringTable.EmptyString
                End If
                RefreshGridData()
            Catch
            End Try
        End Sub

        Private Sub UpdateColumnHeaders()
            Try
                Dim header1 As String = StringTable.EmptyString
                Dim header2 As String = StringTable.EmptyString
                Dim header3 As String = StringTable.EmptyString
                Dim header4 As String = StringTable.EmptyString
                Dim header5 As String = StringTable.EmptyString
                If IsDetailMode Then
                    header1 = StringTable.DetailHeader1
                    header2 = StringTable.DetailHeader2
                    header3 = StringTable.DetailHeader3
                    header4 = StringTable.DetailHeader4
                    header5 = StringTable.DetailHeader5

                ElseIf _isConfirmed Then
                    header1 = StringTable.ConfirmedHeader1
                    header2 = StringTable.Header2Text
                    header3 = StringTable.Header3Text
                    header4 = StringTable.Header4Text
                    header5 = StringTable.GetStringSlot2476
                Else
                    header1 = StringTable.GetText3566
                    header2 = StringTable.Header2Text
                    header3 = StringTable.Header3Text
                    header4 = StringTable.Header4Text
                    header5 = StringTable.GetStringSlot2476
                End If
                SummaryGrid.Columns(SummaryColumn1.Index).HeaderText = header1
                SummaryGrid.Columns(SummaryColumn2.Index).HeaderText = header2
                SummaryGrid.Columns(SummaryColumn3.Index).HeaderText = header3
                SummaryGrid.Columns(SummaryColumn4.Index).HeaderText = header4
                SummaryGrid.Columns(SummaryColumn5.Index).HeaderText = header5
                DetailGrid.Columns(DetailColumn2.Index).HeaderText = header2
                DetailGrid.Columns(DetailColumn3.Index).HeaderText = header3
                DetailGrid.Columns(DetailColumn4.Index).HeaderText = header4
                DetailGrid.Columns(DetailColumn5.Index).HeaderText = header5
            Catch
            End Try
        End Sub

        Private Sub ShowPanel(ByVal sender As Object, ByVal e As System.EventArgs)
            OptionsPanel.Visible = True
            OptionsPanel.BringToFront()
        End Sub

        Private Sub TogglePanel(ByVal sender As Object, ByVal e As System.EventArgs)
            If OptionsPanel.Visible = False Then
                OptionsPanel.Visible = True
                OptionsPanel.BringToFront()
            Else
                OptionsPanel.Visible = False
                OptionsPanel.SendToBack()
            End If
        End Sub
    End Class
End Namespace
