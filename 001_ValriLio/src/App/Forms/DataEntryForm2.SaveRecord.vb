Imports mySWTOOL
Imports Localization

Namespace App.Forms
Partial Public Class DataEntryForm2
    Inherits Form

    Dim QueryCmd4CCSummary As String
    Dim newEDiaryGridRow As DataGridViewRow
    Public DefSelCardIdx As Integer
    Dim _bankFilter As String
    Dim _columnFilter2 As String
    Dim _columnFilter3 As String
    Dim _columnFilter4 As String
    Public Sub FillRow(Optional ByVal Firsttime As Boolean = True)
        Try
            Dim CCSCom As System.Data.OleDb.OleDbCommand = Nothing
            Dim QueryCCSBS As New BindingSource
            Dim CCSRdr As System.Data.OleDb.OleDbDataReader
            Dim idx As Integer = 0
            Dim Base_Command As String = StringTable.RTrimmedStr()
            Dim AddAndOnce As Boolean = False
            newEDiaryGridRow = Nothing
            If DataHelpers.baseCommandText = StringTable.RTrimmedStr() Then
                If _bankFilter = StringTable.RTrimmedStr() Then
                    If _columnFilter1 <> StringTable.RTrimmedStr() Or _columnFilter2 <> StringTable.RTrimmedStr() Or _columnFilter3 <> StringTable.RTrimmedStr() Or _columnFilter4 <> StringTable.RTrimmedStr() Or _columnFilter5 <> StringTable.RTrimmedStr() Or _columnFilter6 <> StringTable.RTrimmedStr() Or _
                    _columnFilter7 <> StringTable.RTrimmedStr() Or _accountCode <> StringTable.RTrimmedStr() Or _columnFilter9 <> StringTable.RTrimmedStr() Or _categoryFilter <> StringTable.RTrimmedStr() Or _columnFilter11 <> StringTable.RTrimmedStr() Or _columnFilter12 <> StringTable.RTrimmedStr() Then
                        If QueryCmd4CCSummary.ToUpper.IndexOf(StringTable.OprWhere()) > 0 Then 'already with some criteria thus add opr AND on it
                            Base_Command = QueryCmd4CCSummary
                            AddAndOnce = True
                        Else 'originally no WHERE criteria thus add WHERE on it
                            Base_Command = QueryCmd4CCSummary & StringTable.GetString1053()
                            AddAndOnce = False
                        End If
                        If _columnFilter1 <> StringTable.RTrimmedStr() Then
                            If AddAndOnce Then 'already with some criteria thus add opr AND on it
                                Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter1
                            Else
                                Base_Command = Base_Command & _columnFilter1
                                AddAndOnce = True
                            End If
                        End If
                        If _columnFilter2 <> StringTable.RTrimmedStr() Then
                            If AddAndOnce Then 'already with some criteria thus add opr AND on it
                                Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter2
                            Else
                                Base_Command = Base_Command & _columnFilter2
                                AddAndOnce = True
                            End If
                        End If
                        If _columnFilter3 <> StringTable.RTrimmedStr() Then
                            If AddAndOnce Then 'already with some criteria thus add opr AND on it
                                Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter3
                            Else
                                Base_Command = Base_Command & _columnFilter3
                                AddAndOnce = True
                            End If
                        End If
                        If _columnFilter4 <> StringTable.RTrimmedStr() Then
                            If AddAndOnce Then 'already with some criteria thus add opr AND on it
                                Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter4
                            Else
                                Base_Command = Base_Command & _columnFilter4
                                AddAndOnce = True
                            End If
                        End If
                        If _columnFilter5 <> StringTable.RTrimmedStr() Then
                            If AddAndOnce Then 'already with some criteria thus add opr AND on it
                                Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter5
                            Else
                                Base_Command = Base_Command & _columnFilter5
                                AddAndOnce = True
                            End If
                        End If
                        If _columnFilter6 <> StringTable.RTrimmedStr() Then
                            If AddAndOnce Then 'already with some criteria thus add opr AND on it
                                Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter6
                            Else
                                Base_Command = Base_Command & _columnFilter6
                                AddAndOnce = True
                            End If
                        End If
                        If _columnFilter7 <> StringTable.RTrimmedStr() Then
                            If AddAndOnce Then 'already with some criteria thus add opr AND on it
                                Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter7
                            Else
                                Base_Command = Base_Command & _columnFilter7
                                AddAndOnce = True
                            End If
                        End If
                        If _accountCode <> StringTable.RTrimmedStr() Then
                            If AddAndOnce Then 'already with some criteria thus add opr AND on it
                                Base_Command = Base_Command & StringTable.GetString1052() & _accountCode
                            Else
                                Base_Command = Base_Command & _accountCode
                                AddAndOnce = True
                            End If
                        End If
                        If _columnFilter9 <> StringTable.RTrimmedStr() Then
                            If AddAndOnce Then 'already with some criteria thus add opr AND on it
                                Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter9
                            Else
                                Base_Command = Base_Command & _columnFilter9
                                AddAndOnce = True
                            End If
                        End If
                        If _categoryFilter <> StringTable.RTrimmedStr() Then
                            If AddAndOnce Then 'already with some criteria thus add opr AND on it
                                Base_Command = Base_Command & StringTable.GetString1052() & _categoryFilter
                            Else
                                Base_Command = Base_Command & _categoryFilter
                                AddAndOnce = True
                            End If
                        End If
                        If _columnFilter11 <> StringTable.RTrimmedStr() Then
                            If AddAndOnce Then 'already with some criteria thus add opr AND on it
                                Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter11
                            Else
                                Base_Command = Base_Command & _columnFilter11
                                AddAndOnce = True
                            End If
                        End If
                        If _columnFilter12 <> StringTable.RTrimmedStr() Then
                            If AddAndOnce Then 'already with some criteria thus add opr AND on it
                                Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter12
                            Else
                                Base_Command = Base_Command & _columnFilter12
                                AddAndOnce = True
                            End If
                        End If
                        CCSCom = New System.Data.OleDb.OleDbCommand(Base_Command, DataHelpers.ConnectionHolder2.connectionString)
                    Else
                        CCSCom = New System.Data.OleDb.OleDbCommand(QueryCmd4CCSummary, DataHelpers.ConnectionHolder2.connectionString)
                    End If
                Else
                    If _columnFilter1 <> StringTable.RTrimmedStr() Or _columnFilter2 <> StringTable.RTrimmedStr() Or _columnFilter3 <> StringTable.RTrimmedStr() Or _columnFilter4 <> StringTable.RTrimmedStr() Or _columnFilter5 <> StringTable.RTrimmedStr() Or _columnFilter6 <> StringTable.RTrimmedStr() Or _
                    _columnFilter7 <> StringTable.RTrimmedStr() Or _accountCode <> StringTable.RTrimmedStr() Or _columnFilter9 <> StringTable.RTrimmedStr() Or _categoryFilter <> StringTable.RTrimmedStr() Or _columnFilter11 <> StringTable.RTrimmedStr() Or _columnFilter12 <> StringTable.RTrimmedStr() Then
                        Base_Command = QueryCmd4CCSummary & StringTable.GetString1053() & _bankFilter
                        If _columnFilter1 <> StringTable.RTrimmedStr() Then
                            Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter1
                        End If
                        If _columnFilter2 <> StringTable.RTrimmedStr() Then
                            Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter2
                        End If
                        If _columnFilter3 <> StringTable.RTrimmedStr() Then
                            Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter3
                        End If
                        If _columnFilter4 <> StringTable.RTrimmedStr() Then
                            Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter4
                        End If
                        If _columnFilter5 <> StringTable.RTrimmedStr() Then
                            Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter5
                        End If
                        If _columnFilter6 <> StringTable.RTrimmedStr() Then
                            Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter6
                        End If
                        If _columnFilter7 <> StringTable.RTrimmedStr() Then
                            Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter7
                        End If
                        If _accountCode <> StringTable.RTrimmedStr() Then
                            Base_Command = Base_Command & StringTable.GetString1052() & _accountCode
                        End If
                        If _columnFilter9 <> StringTable.RTrimmedStr() Then
                            Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter9
                        End If
                        If _categoryFilter <> StringTable.RTrimmedStr() Then
                            Base_Command = Base_Command & StringTable.GetString1052() & _categoryFilter
                        End If
                        If _columnFilter11 <> StringTable.RTrimmedStr() Then
                            Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter11
                        End If
                        If _columnFilter12 <> StringTable.RTrimmedStr() Then
                            Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter12
                        End If
                        CCSCom = New System.Data.OleDb.OleDbCommand(Base_Command, DataHelpers.ConnectionHolder2.connectionString)
                    Else
                        CCSCom = New System.Data.OleDb.OleDbCommand(QueryCmd4CCSummary & StringTable.GetString1053() & _bankFilter, DataHelpers.ConnectionHolder2.connectionString)
                    End If
                End If
            Else
                If _columnFilter1 <> StringTable.RTrimmedStr() Or _columnFilter2 <> StringTable.RTrimmedStr() Or _columnFilter3 <> StringTable.RTrimmedStr() Or _columnFilter4 <> StringTable.RTrimmedStr() Or _columnFilter5 <> StringTable.RTrimmedStr() Or _columnFilter6 <> StringTable.RTrimmedStr() Or _
                _columnFilter7 <> StringTable.RTrimmedStr() Or _accountCode <> StringTable.RTrimmedStr() Or _columnFilter9 <> StringTable.RTrimmedStr() Or _categoryFilter <> StringTable.RTrimmedStr() Or _columnFilter11 <> StringTable.RTrimmedStr() Or _columnFilter12 <> StringTable.RTrimmedStr() Then
                    Base_Command = DataHelpers.baseCommandText
                    If _columnFilter1 <> StringTable.RTrimmedStr() Then
                        Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter1
                    End If
                    If _columnFilter2 <> StringTable.RTrimmedStr() Then
                        Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter2
                    End If
                    If _columnFilter3 <> StringTable.RTrimmedStr() Then
                        Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter3
                    End If
                    If _columnFilter4 <> StringTable.RTrimmedStr() Then
                        Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter4
                    End If
                    If _columnFilter5 <> StringTable.RTrimmedStr() Then
                        Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter5
                    End If
                    If _columnFilter6 <> StringTable.RTrimmedStr() Then
                        Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter6
                    End If
                    If _columnFilter7 <> StringTable.RTrimmedStr() Then
                        Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter7
                    End If
                    If _accountCode <> StringTable.RTrimmedStr() Then
                        Base_Command = Base_Command & StringTable.GetString1052() & _accountCode
                    End If
                    If _columnFilter9 <> StringTable.RTrimmedStr() Then
                        Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter9
                    End If
                    If _categoryFilter <> StringTable.RTrimmedStr() Then
                        Base_Command = Base_Command & StringTable.GetString1052() & _categoryFilter
                    End If
                    If _columnFilter11 <> StringTable.RTrimmedStr() Then
                        Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter11
                    End If
                    If _columnFilter12 <> StringTable.RTrimmedStr() Then
                        Base_Command = Base_Command & StringTable.GetString1052() & _columnFilter12
                    End If
                    CCSCom = New System.Data.OleDb.OleDbCommand(Base_Command, DataHelpers.ConnectionHolder2.connectionString)
                Else
                    CCSCom = New System.Data.OleDb.OleDbCommand(DataHelpers.baseCommandText, DataHelpers.ConnectionHolder2.connectionString)
                End If
            End If
            CCSRdr = CCSCom.ExecuteReader
            Try
                RecordGrid.Rows.Clear()
                Do While CCSRdr.Read
                    RecordGrid.Rows.Add(1)
                    LoadRowData(idx, CCSRdr)
                    If IsNothing(newEDiaryGridRow) Then
                        newEDiaryGridRow = RecordGrid.Rows(0).Clone
                        newEDiaryGridRow.Cells(GridTextColumn03.Index).Value = 0.0
                        newEDiaryGridRow.Cells(GridTextColumn05.Index).Value = 0.0
                        newEDiaryGridRow.Cells(GridTextColumn07.Index).Value = 0.0
                        newEDiaryGridRow.Cells(GridTextColumn08.Index).Value = 0.0
                        newEDiaryGridRow.Cells(GridTextColumn27.Index).Value = 0.0
                        newEDiaryGridRow.Cells(GridTextColumn26.Index).Value = 0.0
                        newEDiaryGridRow.Cells(GridTextColumn24.Index).Value = 0.0
                        newEDiaryGridRow.Cells(GridTextColumn25.Index).Value = 0.0
                        newEDiaryGridRow.Cells(TempDebitBalanceColumn.Index).Value = 0.0
                        newEDiaryGridRow.Cells(TempCreditBalanceColumn.Index).Value = 0.0
                    End If
                    newEDiaryGridRow.Cells(GridTextColumn03.Index).Value += RecordGrid.Rows(idx).Cells(GridTextColumn03.Name).Value
                    newEDiaryGridRow.Cells(GridTextColumn05.Index).Value += RecordGrid.Rows(idx).Cells(GridTextColumn05.Name).Value
                    newEDiaryGridRow.Cells(GridTextColumn07.Index).Value += RecordGrid.Rows(idx).Cells(GridTextColumn07.Name).Value
                    newEDiaryGridRow.Cells(GridTextColumn08.Index).Value += RecordGrid.Rows(idx).Cells(GridTextColumn08.Name).Value
                    newEDiaryGridRow.Cells(GridTextColumn27.Index).Value += RecordGrid.Rows(idx).Cells(GridTextColumn27.Name).Value
                    newEDiaryGridRow.Cells(GridTextColumn26.Index).Value += RecordGrid.Rows(idx).Cells(GridTextColumn26.Name).Value
                    newEDiaryGridRow.Cells(GridTextColumn24.Index).Value += RecordGrid.Rows(idx).Cells(GridTextColumn24.Name).Value
                    newEDiaryGridRow.Cells(GridTextColumn25.Index).Value += RecordGrid.Rows(idx).Cells(GridTextColumn25.Name).Value
                    newEDiaryGridRow.Cells(TempDebitBalanceColumn.Index).Value += RecordGrid.Rows(idx).Cells(TempDebitBalanceColumn.Name).Value
                    newEDiaryGridRow.Cells(TempCreditBalanceColumn.Index).Value += RecordGrid.Rows(idx).Cells(TempCreditBalanceColumn.Name).Value
                    idx += 1
                Loop
            Catch
                MsgBox(Err.Description)
            Finally
                CCSRdr.Close()
                CCSCom.Dispose()
            End Try
            Try 'OK to use try-catch because these code is display data only
                If IsNothing(newEDiaryGridRow) Then 'no credit record and thus no total to display
                    StartLabel.Text = 0
                    ReferenceLabel.Text = 0
                    DurationLabel.Text = 0
                    EndLabel.Text = 0
                    OwnerLabel.Text = 0
                    CodeLabel.Text = 0
                    NoteLabel.Text = 0
                    RemarkLabel.Text = 0
                Else
                    StartLabel.Text = Math.Round(newEDiaryGridRow.Cells(GridTextColumn26.Index).Value, 2)
                    ReferenceLabel.Text = Math.Round(newEDiaryGridRow.Cells(GridTextColumn27.Index).Value, 2)
                    DurationLabel.Text = Math.Round(newEDiaryGridRow.Cells(GridTextColumn24.Index).Value, 2)
                    EndLabel.Text = Math.Round(newEDiaryGridRow.Cells(GridTextColumn25.Index).Value, 2)
                    OwnerLabel.Text = Math.Round(newEDiaryGridRow.Cells(GridTextColumn03.Index).Value, 2)
                    CodeLabel.Text = Math.Round(newEDiaryGridRow.Cells(GridTextColumn05.Index).Value, 2)
                    NoteLabel.Text = Math.Round(newEDiaryGridRow.Cells(GridTextColumn07.Index).Value, 2)
                    RemarkLabel.Text = Math.Round(newEDiaryGridRow.Cells(GridTextColumn08.Index).Value, 2)
                End If
            Catch
            End Try
            RecordGrid.Sort(GridTextColumn01, System.ComponentModel.ListSortDirection.Ascending)
            SelectCurrentRow()
        Catch
            MsgBox(Err.Description)
        End Try
        Dim strInWhereClause As String = mySWTOOL.melraRel.ToolModule.SetQryFld4Grid(RecordGrid)
        DescriptionLabel.Text = RecordGrid.RowCount
    End Sub

    Private Sub SelectCurrentRow()
        If RecordGrid.Rows.Count > 0 Then
            AddButton.Enabled = True
            EditButton.Enabled = True
            Try
                If _rowCount < RecordGrid.RowCount Then
                    RecordGrid(_savedColumnIndex, _rowCount).Selected = True
                End If
            Catch
                MsgBox(Err.Description)
            End Try
        Else
            EditButton.Enabled = False
        End If
    End Sub

    Private Sub SaveRecord(ByVal sender As Object, ByVal e As System.EventArgs)
        If DataHelpers.isReadOnly Then
            MsgBox(StringTable.CachedString28290(), MsgBoxStyle.Information, StringTable.ResolveString28759())
            Exit Sub
        End If
        Try
            Dim DueDate As mySWTOOL.melraRel.Mydate1.MyDate = EntryDate
            If Not DueDate.IsBlankDate(StringTable.RTrimmedStr(), False) Then
                If Not DateHelper.IsDateInRange(EntryDate.Text, StringTable.GetString1070() & DataHelpers.currentPeriod, StringTable.GetString1071() & (DataHelpers.currentPeriod + 1)) Then
                    EntryDate.Focus()
                    Exit Sub
                End If
            End If
            If Not _isEditing Then
                _recordId = DataHelpers.Set_Rec_ID(DataHelpers.ConnectionHolder2.connectionString, StringTable.FieldName(), -1)
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResolveString28760() & _recordId & StringTable.ResolveString28761(), True, True, StringTable.RTrimmedStr())
            End If
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString28333() & IIf(CategoryCombo.SelectedIndex + 1 = BalanceTools.BackupPrefix, -1, 1) * DateTextbox.Value() & StringTable.ResolveString28762() & AmountTextbox.Text.Trim.Replace("'", "''") & StringTable.GetString1135() & _recordId, True, True, StringTable.RTrimmedStr())
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringEntry10953() & EntryDate.SetDateInSaveFormat() & StringTable.GetString1135() & _recordId, False, True, StringTable.RTrimmedStr())
            BalanceTools.GetTotal(_recordId)
            LoadRowData(0, Nothing)
            RecalculateTotals(True)
            ResetEntry(sender, e)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156())
        End Try
    End Sub

    Private Sub ConfirmAndOpenEditor(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not DataHelpers.hasEditPermission Then
            MsgBox(StringTable.ResolveString28763(), MsgBoxStyle.Information, StringTable.CachedText1229())
            RecordGrid.Focus()
            Exit Sub
        Else
            If MsgBox(StringTable.ResolveString28764(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                _isEditing = False
                Me.Enabled = False
                DefSelCardIdx = 0
                App.Forms2.MainForm.GetInstance().Return2Row = CInt(App.Forms2.MainForm.GetInstance().ToRowNumofCard)
                App.Forms2.MainForm.GetInstance().Show()
                App.Forms2.MainForm.GetInstance().cbo_SelectID.Focus()
            Else
                RecordGrid.Focus()
            End If
        End If
    End Sub

End Class
End Namespace
