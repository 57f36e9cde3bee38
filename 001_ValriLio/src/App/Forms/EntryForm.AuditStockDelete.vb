Imports Localization

Namespace App.Forms
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

    Public SecondaryRangeEnd As Integer
    Public SecondaryNoteText As String
    Private _stockChangesFailed As Boolean

    Private Function WriteAuditLog() As Object
        Dim trnsrefno As Integer = 0
        Select Case PrimaryRangeEnd
            Case BalanceTools.Choice27
                trnsrefno = DataHelpers.SaveSetupData(DataHelpers.ConnectionHolder2.connectionString, StringTable.InsertSqlText(), -1)
                DataHelpers.SaveSetupData(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1075() & trnsrefno & StringTable.GetString1076() & PrimaryCode & StringTable.GetString1076() & BalanceTools.Choice05 & StringTable.SqlSuffixText(), True, True, StringTable.DefaultText())
                DataHelpers.SaveSetupData(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1084() & StartDate.SetDateInSaveFormat() & StringTable.CachedString28026() & CurrentRecordId & StringTable.GetString1087() & SecondaryCode & StringTable.GetString1088() & SecondaryRangeEnd & StringTable.CachedString28027() & NoteBox.Value() & StringTable.SqlPartText() & Replace(TotalBox.Text.Trim, "'", "''") & StringTable.CachedString28028() & StartDate.SetDateInSaveFormat() & StringTable.GetString1107() & trnsrefno, True, True, StringTable.DefaultText())
            Case BalanceTools.Choice28
                trnsrefno = DataHelpers.SaveSetupData(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1138(), -1)
                DataHelpers.SaveSetupData(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1139() & trnsrefno & StringTable.GetString1076() & PrimaryCode & StringTable.GetString1076() & BalanceTools.Choice07 & StringTable.SqlSuffixText(), True, True, StringTable.DefaultText())
                DataHelpers.SaveSetupData(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1140() & StartDate.SetDateInSaveFormat() & StringTable.CachedString28026() & CurrentRecordId & StringTable.GetString1087() & SecondaryCode & StringTable.GetString1088() & SecondaryRangeEnd & StringTable.CachedString28027() & NoteBox.Value() & StringTable.SqlPartText() & Replace(TotalBox.Text.Trim, "'", "''") & StringTable.CachedString28028() & StartDate.SetDateInSaveFormat() & StringTable.GetString1107() & trnsrefno, True, True, StringTable.DefaultText())
        End Select
        trnsrefno = 0
        Select Case SecondaryRangeEnd
            Case BalanceTools.Choice27
                trnsrefno = DataHelpers.SaveSetupData(DataHelpers.ConnectionHolder2.connectionString, StringTable.InsertSqlText(), -1)
                DataHelpers.SaveSetupData(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1075() & trnsrefno & StringTable.GetString1076() & SecondaryCode & StringTable.GetString1076() & BalanceTools.Choice06 & StringTable.SqlSuffixText(), True, True, StringTable.DefaultText())
                DataHelpers.SaveSetupData(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1084() & StartDate.SetDateInSaveFormat() & StringTable.CachedString28026() & CurrentRecordId & StringTable.GetString1087() & PrimaryCode & StringTable.GetString1088() & PrimaryRangeEnd & StringTable.CachedString28027() & -NoteBox.Value() & StringTable.SqlPartText() & Replace(TotalBox.Text.Trim, "'", "''") & StringTable.CachedString28028() & StartDate.SetDateInSaveFormat() & StringTable.GetString1107() & trnsrefno, True, True, StringTable.DefaultText())
            Case BalanceTools.Choice28
                trnsrefno = DataHelpers.SaveSetupData(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1138(), -1)
                DataHelpers.SaveSetupData(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1139() & trnsrefno & StringTable.GetString1076() & SecondaryCode & StringTable.GetString1076() & BalanceTools.Choice08 & StringTable.SqlSuffixText(), True, True, StringTable.DefaultText())
                DataHelpers.SaveSetupData(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1140() & StartDate.SetDateInSaveFormat() & StringTable.CachedString28026() & CurrentRecordId & StringTable.GetString1087() & PrimaryCode & StringTable.GetString1088() & PrimaryRangeEnd & StringTable.CachedString28027() & -NoteBox.Value() & StringTable.SqlPartText() & Replace(TotalBox.Text.Trim, "'", "''") & StringTable.CachedString28028() & StartDate.SetDateInSaveFormat() & StringTable.GetString1107() & trnsrefno, True, True, StringTable.DefaultText())
        End Select
        Return True
    End Function

    Private Sub ApplyStockChanges()
        _stockChangesFailed = False
        Try

            If CurrentRecordId > 0 Then

                Dim lineAcct As Integer = 0
                Dim lineMode As Integer = 0
                Dim x_txAcct As Integer = 0
                Dim txAmt As Integer = EntryGrid.CurrentRow.Cells(TextColumn7.Name).Value

                If txAmt > 0 Then
                    Dim txSide As Integer = EntryGrid.CurrentRow.Cells(TextColumn8.Name).Value
                    Dim sideAcct As Integer = 0
                    If txSide = 1 Then sideAcct = EntryGrid.CurrentRow.Cells(TextColumn18.Name).Value Else sideAcct = EntryGrid.CurrentRow.Cells(TextColumn20.Name).Value
                    Dim matchCount As Integer = 0
                    Dim x_drAcct As Integer
                    Dim dramt As Double

                    Dim oLoadRec_post_Match As OleDb.OleDbCommand = Nothing
                    Dim drPostMatchedItemRecord As OleDb.OleDbDataReader
                    Dim recCount As Integer = 0
                    oLoadRec_post_Match = New OleDb.OleDbCommand(StringTable.CachedText1242() & CurrentRecordId, DataHelpers.ConnectionHolder2.connectionString)
                    drPostMatchedItemRecord = oLoadRec_post_Match.ExecuteReader
                    While drPostMatchedItemRecord.Read
                        Try
                            x_txAcct = drPostMatchedItemRecord(StringTable.RecordKeyField())
                            dramt = drPostMatchedItemRecord(StringTable.CachedString732())
                            If txSide = 0 Then
                                x_drAcct = drPostMatchedItemRecord(StringTable.CachedString648())
                                lineAcct = EntryGrid.CurrentRow.Cells(TextColumn20.Name).Value
                                lineMode = EntryGrid.CurrentRow.Cells(TextColumn21.Name).Value
                                BalanceTools.WriteAmountLine(x_drAcct, BalanceTools.Choice13, BalanceTools.Choice12, dramt)
                                BalanceTools.WriteAmountLine(lineAcct, BalanceTools.BackupPrefix, BalanceTools.Choice12, dramt)
                            Else
                                x_drAcct = drPostMatchedItemRecord(StringTable.CachedText1241())
                                lineAcct = EntryGrid.CurrentRow.Cells(TextColumn18.Name).Value
                                lineMode = EntryGrid.CurrentRow.Cells(TextColumn19.Name).Value
                                BalanceTools.WriteAmountLine(x_drAcct, BalanceTools.BackupPrefix, BalanceTools.Choice12, dramt)
                                BalanceTools.WriteAmountLine(lineAcct, BalanceTools.Choice13, BalanceTools.Choice12, dramt)
                            End If

                        Catch
                            drPostMatchedItemRecord.Close()
                            Throw
                        End Try
                    End While
                    drPostMatchedItemRecord.Close()
                    oLoadRec_post_Match.Dispose()

                    BalanceTools.WriteStatus(BalanceTools.Choice62, CurrentRecordId)

                Else
                    Dim drAcct As Integer = EntryGrid.CurrentRow.Cells(TextColumn18.Name).Value
                    Dim crAcct As Integer = EntryGrid.CurrentRow.Cells(TextColumn20.Name).Value
                    Dim drMode As Integer = EntryGrid.CurrentRow.Cells(TextColumn19.Name).Value
                    Dim crMode As Integer = EntryGrid.CurrentRow.Cells(TextColumn21.Name).Value
                    If drMode = BalanceTools.Choice27 Or drMode = BalanceTools.Choice28 Then DataHelpers.SaveSetupData(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString28029() & IIf(drMode = BalanceTools.Choice27, BalanceTools.Choice05, BalanceTools.Choice07) & StringTable.GetString1049() & drAcct & StringTable.GetString1058() & CurrentRecordId & StringTable.GetString1059(), True, True, StringTable.DefaultText())
                    If crMode = BalanceTools.Choice27 Or crMode = BalanceTools.Choice28 Then DataHelpers.SaveSetupData(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1234() & IIf(crMode = BalanceTools.Choice27, BalanceTools.Choice06, BalanceTools.Choice08) & StringTable.GetString1049() & crAcct & StringTable.GetString1058() & CurrentRecordId & StringTable.GetString1059(), True, True, StringTable.DefaultText())

                    BalanceTools.WriteAmountLine(drAcct, BalanceTools.Choice13, BalanceTools.Choice12, EntryGrid.CurrentRow.Cells(TextColumn5.Name).Value)

                    BalanceTools.WriteAmountLine(crAcct, BalanceTools.BackupPrefix, BalanceTools.Choice12, EntryGrid.CurrentRow.Cells(TextColumn5.Name).Value)

                    BalanceTools.WriteStatus(BalanceTools.Choice62, CurrentRecordId)

                End If

            End If
        Catch ex As Exception
            _stockChangesFailed = True
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.CachedString28030())
        End Try

    End Sub

    Private Sub DeleteRecordClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Not DataHelpers.ConnServOpen Then
            MsgBox(StringTable.CachedString28031(), MsgBoxStyle.Information, StringTable.CachedText1229())
            EntryGrid.Focus() : Exit Sub
        Else
            Dim cidx_tr As Integer = DateHelper.ParseMonth(EntryGrid.CurrentRow.Cells(TextColumn1.Name).Value)
            If cidx_tr >= 1 And cidx_tr <= 12 Then

                If DataHelpers.ScoreGrid(cidx_tr, 5) = 1 Then
                    MsgBox(StringTable.CachedText1253(), MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
            Try

                EntryGrid.Focus()
                If MsgBox(StringTable.CachedText1254(), MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then

                    If MsgBox(StringTable.CachedText1256(), MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then

                        CurrentRecordId = EntryGrid.CurrentRow.Cells(TextColumn12.Name).Value
                        ApplyStockChanges()
                        If _stockChangesFailed Then Exit Sub
                        DataHelpers.SaveSetupData(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1245() & CurrentRecordId, True, True, StringTable.DefaultText())
                        DataHelpers.SaveSetupData(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1244() & CurrentRecordId, True, True, StringTable.DefaultText())

                        DataHelpers.SaveSetupData(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString28032() & CurrentRecordId, False, True, StringTable.DefaultText())

                        _selectedRowIndex = EntryGrid.CurrentRow.Index
                        EntryGrid.Rows.RemoveAt(_selectedRowIndex)
                        UpdateControlStates()

                        If Not IsNothing(EntryGrid.CurrentRow) Then
                            If EntryGrid.CurrentRow.Cells(StringTable.CachedString27978()).Value > 0 Then
                                RefreshButton.Enabled = False : ExportButton.Enabled = False
                            Else
                                RefreshButton.Enabled = True : ExportButton.Enabled = True
                            End If
                        End If

                    End If
                End If

            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try
            EntryGrid.Focus()
        End If
    End Sub

    Private Sub LoadSelectedRow()
        Try
            CurrentRecordId = EntryGrid.CurrentRow.Cells(TextColumn12.Name).Value
            OptionOne.Checked = IIf(DataHelpers.SetupValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString28033() & CurrentRecordId, True) = 0, True, False)
            OptionTwo.Checked = Not OptionOne.Checked
            If OptionTwo.Checked Then

                OptionFour.Checked = IIf(DataHelpers.SetupValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString28034() & CurrentRecordId, True) = 0, True, False)
                OptionThree.Checked = Not OptionFour.Checked
                StartDate.Text = EntryGrid.CurrentRow.Cells(TextColumn1.Name).Value
                NameBox.Text = EntryGrid.CurrentRow.Cells(TextColumn3.Name).Value
                NoteBox.Text = EntryGrid.CurrentRow.Cells(TextColumn5.Name).Value
                TotalBox.Text = EntryGrid.CurrentRow.Cells(TextColumn9.Name).Value
                If OptionThree.Checked Then
                    PrimaryCode = EntryGrid.CurrentRow.Cells(TextColumn18.Name).Value
                    PrimaryRangeEnd = EntryGrid.CurrentRow.Cells(TextColumn19.Name).Value
                    InputBox.Text = EntryGrid.CurrentRow.Cells(TextColumn4.Name).Value
                    NoteText = EntryGrid.CurrentRow.Cells(TextColumn10.Name).Value
                    SecondaryCode = 0
                    SecondaryRangeEnd = 0
                    FilterBox.Text = StringTable.DefaultText()
                Else
                    PrimaryCode = 0
                    PrimaryRangeEnd = 0
                    InputBox.Text = StringTable.DefaultText()
                    SecondaryCode = EntryGrid.CurrentRow.Cells(TextColumn20.Name).Value
                    SecondaryRangeEnd = EntryGrid.CurrentRow.Cells(TextColumn21.Name).Value
                    FilterBox.Text = EntryGrid.CurrentRow.Cells(TextColumn6.Name).Value
                    SecondaryNoteText = EntryGrid.CurrentRow.Cells(TextColumn11.Name).Value
                End If
                RefreshRecordGrid()

            Else
                PrimaryCode = EntryGrid.CurrentRow.Cells(TextColumn18.Name).Value
                SecondaryCode = EntryGrid.CurrentRow.Cells(TextColumn20.Name).Value
                PrimaryRangeEnd = EntryGrid.CurrentRow.Cells(TextColumn19.Name).Value
                SecondaryRangeEnd = EntryGrid.CurrentRow.Cells(TextColumn21.Name).Value
                StartDate.Text = EntryGrid.CurrentRow.Cells(TextColumn1.Name).Value
                NameBox.Text = EntryGrid.CurrentRow.Cells(TextColumn3.Name).Value
                InputBox.Text = EntryGrid.CurrentRow.Cells(TextColumn4.Name).Value
                NoteText = EntryGrid.CurrentRow.Cells(TextColumn10.Name).Value
                FilterBox.Text = EntryGrid.CurrentRow.Cells(TextColumn6.Name).Value
                SecondaryNoteText = EntryGrid.CurrentRow.Cells(TextColumn11.Name).Value
                NoteBox.Text = EntryGrid.CurrentRow.Cells(TextColumn5.Name).Value
                TotalBox.Text = EntryGrid.CurrentRow.Cells(TextColumn9.Name).Value
            End If
            Try
                FxDedComboBox.SelectedIndex = Val(DataHelpers.SetupValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString28035() & CurrentRecordId, True))
            Catch
                FxDedComboBox.SelectedIndex = 0
            End Try

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Public Sub RefreshRecordGrid()


        Try
            Dim oLoadRec_post_Match As OleDb.OleDbCommand = Nothing
            Dim drPostMatchedItemRecord As OleDb.OleDbDataReader
            Dim recCount As Integer = 0
            oLoadRec_post_Match = New OleDb.OleDbCommand(StringTable.CachedText1242() & CurrentRecordId, DataHelpers.ConnectionHolder2.connectionString)
            drPostMatchedItemRecord = oLoadRec_post_Match.ExecuteReader
            DetailGrid.Rows.Clear()
            While drPostMatchedItemRecord.Read
                DetailGrid.Rows.Add(1)
                Try

                    DetailGrid.Rows(recCount).Cells(DescriptionColumn.Name).Value = drPostMatchedItemRecord(StringTable.RecordKeyField())
                    If OptionFour.Checked Then
                        DetailGrid.Rows(recCount).Cells(PriceColumn.Name).Value = drPostMatchedItemRecord(StringTable.CachedString648())
                        DetailGrid.Rows(recCount).Cells(ValueColumn.Name).Value = drPostMatchedItemRecord(StringTable.CachedString14993())
                        DetailGrid.Rows(recCount).Cells(TotalColumn.Name).Value = drPostMatchedItemRecord(StringTable.GetString13484())
                        DetailGrid.Rows(recCount).Cells(CodeColumn.Name).Value = drPostMatchedItemRecord(StringTable.CachedString14994())
                    Else
                        DetailGrid.Rows(recCount).Cells(PriceColumn.Name).Value = drPostMatchedItemRecord(StringTable.CachedText1241())
                        DetailGrid.Rows(recCount).Cells(ValueColumn.Name).Value = drPostMatchedItemRecord(StringTable.StringAt6439())
                        DetailGrid.Rows(recCount).Cells(TotalColumn.Name).Value = drPostMatchedItemRecord(StringTable.CachedString14992())
                        DetailGrid.Rows(recCount).Cells(CodeColumn.Name).Value = drPostMatchedItemRecord(StringTable.CachedString14995())

                    End If

                    DetailGrid.Rows(recCount).Cells(QuantityColumn.Name).Value = drPostMatchedItemRecord(StringTable.CachedString732())
                    DetailGrid.Rows(recCount).Cells(Rem1Column.Name).Value = drPostMatchedItemRecord(StringTable.CachedString767())

                Catch : End Try
                recCount += 1
            End While


            drPostMatchedItemRecord.Close()
            oLoadRec_post_Match.Dispose()

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try

    End Sub

    Private Sub HandleKeyDown2(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        DataHelpers.SearchKeyShortCut(sender, e.KeyCode)
    End Sub

    Private Sub HandleBackOrClose(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If FilterPanel.Visible Then
            RestoreFocus(sender, e)
        ElseIf HeaderPanel.Visible Then
            ShowTotal(sender, e)
        ElseIf ListPanel.Visible Then
            mySWTOOL.melraRel.ToolModule.queryStr = StringTable.DefaultText()
            Dim query As String = mySWTOOL.melraRel.ToolModule.SetQryFld4Grid(EntryGrid)
            ListPanel.Visible = False
            DetailGrid.Focus()
        Else
            Close()
        End If
    End Sub

    Private Sub UpdateButtonStates(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If Not IsNothing(EntryGrid.CurrentRow) Then
            If EntryGrid.CurrentRow.Cells(StringTable.CachedString27978()).Value > 0 Then
                RefreshButton.Enabled = False : ExportButton.Enabled = False
            Else
                RefreshButton.Enabled = True : ExportButton.Enabled = True
            End If
            If EntryGrid.CurrentCell.ColumnIndex = TextColumn4.Index Or EntryGrid.CurrentCell.ColumnIndex = TextColumn6.Index Then ULed1Button.Visible = True Else ULed1Button.Visible = False
        End If
    End Sub

    Private Sub HandleEnterKey(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If EntryGrid.Rows.Count > 0 Then
            If e.KeyCode = Keys.Enter Then : If RefreshButton.Enabled Then : e.Handled = True : OnEditClick(sender, e) : End If : End If
        End If

    End Sub

End Class
End Namespace
