Imports App.Forms
Imports App.Forms.DataHelpers
Imports App.Forms.DateHelper
Imports DataEntry.ImportModule
Imports Localization
Imports mySWTOOL.melraRel.ToolModule
Namespace App
Partial Public Class EntryForm
    Inherits Form
#Region "Variable Declaration"
#End Region
    Private Sub HandleCellSelect(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If GetGrid13.RowCount > 0 Then
                If GetGrid13.CurrentCell.ColumnIndex = GetColumn38.Index Then
                    GetPanelGrid14.Visible = True
                    GetPanelGrid14.BringToFront()
                    If GetGrid13.CurrentRow.Cells(GetColumn47.Name).Value > 0 Then
                        SelectMatchingRow(GetGrid15, GetGrid15.Columns(GetColumn2.Name).Index, GetGrid15.Columns(GetColumn9.Name).Index, GetGrid13.CurrentRow.Cells(GetColumn47.Name).Value)
                    Else
                        If GetGrid15.RowCount > 0 Then
                            GetTextBox172.Text = StringTable.BlankText
                            GetGrid15.Item(GetColumn2.Name, 0).Selected = True
                        End If
                    End If
                    SendKeys.Send(StringTable.LazyString1927)
                    GetGrid15.Focus()
                ElseIf GetGrid13.CurrentCell.ColumnIndex = GetColumn43.Index Then
                    Select Case GetGrid13.CurrentCell.Value
                        Case StringTable.CachedString558
                            GetGrid25.Item(0, 1).Selected = True
                        Case StringTable.CachedString559
                            GetGrid25.Item(0, 2).Selected = True
                        Case StringTable.CachedString560
                            GetGrid25.Item(0, 3).Selected = True
                        Case StringTable.CachedString561
                            GetGrid25.Item(0, 4).Selected = True
                        Case Else
                            GetGrid25.Item(0, 0).Selected = True
                    End Select
                    GetGrid25.Visible = True
                    GetGrid25.BringToFront()
                    GetGrid25.Focus()
                ElseIf GetGrid13.CurrentCell.ColumnIndex = GetColumn44.Index Then
                    Select Case GetGrid13.CurrentCell.Value
                        Case StringTable.CachedString553
                            GetGrid23.Item(0, 1).Selected = True
                        Case StringTable.CachedString552
                            GetGrid23.Item(0, 0).Selected = True
                        Case Else
                            GetGrid23.Item(0, 2).Selected = True
                    End Select
                    GetGrid23.Visible = True
                    GetGrid23.BringToFront()
                    GetGrid23.Focus()
                Else
                    GetGrid13.Focus()
                    SendKeys.Send(StringTable.LazyString1929)
                End If
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub ToggleEntryPanels(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetCheckBox12.Checked = True Then
            GetHelpBox1.Visible = True
            GetHelpBox1.BringToFront()
            GetTextBox2.Visible = False
            GetStylishButton7.Visible = False
            GetCodeCaption.Visible = False
            GetCodePicker.Visible = False
            If GetTextBox2.Text.Trim = StringTable.BlankText Or Not HasPrinted Then
                CurrentCode = RecordValues(CurrentIndex)
                GetTextBox2.Text = GetSingleValueDB(Db.connectionString, StringTable.LazyString1946 & RecordValues(CurrentIndex), True)
                CurrentText = GetSingleValueDB(Db.connectionString, StringTable.LazyString1947 & RecordValues(CurrentIndex), True)
                CurrentNumber = GetSingleValueDB(Db.connectionString, StringTable.LazyString1948 & RecordValues(CurrentIndex), True)
            Else
                If HasPrinted And StatusCode = 0 Then
                    CurrentCode = RecordValues(CurrentIndex)
                    GetTextBox2.Text = GetSingleValueDB(Db.connectionString, StringTable.LazyString1946 & RecordValues(CurrentIndex), True)
                    CurrentText = GetSingleValueDB(Db.connectionString, StringTable.LazyString1947 & RecordValues(CurrentIndex), True)
                    CurrentNumber = GetSingleValueDB(Db.connectionString, StringTable.LazyString1948 & RecordValues(CurrentIndex), True)
                End If
            End If
        Else
            GetCodeCaption.Visible = True
            GetCodePicker.Visible = True
            GetTextBox2.Visible = True
            GetStylishButton7.Visible = True
            GetTextBox2.BringToFront()
            GetHelpBox1.Visible = False
            GetHelpBox1.Text = StringTable.BlankText
            GetTextBox2.Text = StringTable.BlankText
        End If
    End Sub
    Private Sub ProcessSelectedRows(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            For rowIndex As Integer = 0 To GetRecordGrid.RowCount - 1
                If GetRecordGrid.Item(StringTable.CachedString701, rowIndex).Value = True Then
                    Try
                        If IsBlankDate(GetRecordGrid.Item(StringTable.CachedString739, rowIndex).Value, False) Then
                            GetRecordGrid.Item(StringTable.CachedString739, rowIndex).Value = GetRecordGrid.Item(StringTable.CachedString724, rowIndex).Value
                            GetRecordGrid.Item(StringTable.CachedString736, rowIndex).Value = GetRecordGrid.Item(StringTable.LazyString1949, rowIndex).Value
                            ExecuteNonQuery(Db.connectionString, StringTable.CachedText1459 & GetRecordGrid.Item(StringTable.CachedString739, rowIndex).Value & StringTable.CachedText1460 & GetRecordGrid.Item(StringTable.CachedString773, rowIndex).Value, False, True, StringTable.BlankText)
                            Dim monthValue As Integer = 0
                            If Not IsBlankDateValue(GetRecordGrid.Item(StringTable.CachedString736, rowIndex).Value) Then monthValue = GetMon(GetRecordGrid.Item(StringTable.CachedString736, rowIndex).Value, False)
                            ExecuteNonQuery(Db.connectionString, StringTable.CachedText1461 & monthValue & StringTable.GetString1046 & GetRecordGrid.Item(StringTable.CachedString773, rowIndex).Value, False, True, StringTable.BlankText)
                        End If
                    Catch
                        Throw
                    End Try
                End If
            Next
            MsgBox(StringTable.LazyString1950, MsgBoxStyle.Information)
            GetRecordGrid.Focus()
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub EnsureTrailingRow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If GetGrid13.RowCount > 1 Then
                If Len(GetGrid13.Item(GetColumn36.Index, GetGrid13.RowCount - 2).Value) > 0 And Len(GetGrid13.Item(GetColumn38.Index, GetGrid13.RowCount - 2).Value) > 0 And Len(GetGrid13.Item(GetColumn39.Index, GetGrid13.RowCount - 2).Value) > 0 Then
                    GetGrid13.Rows.Add(1)
                    If Len(GetGrid13.Item(GetColumn36.Name, GetGrid13.RowCount - 1).Value) = 0 Then
                        GetGrid13.Item(GetColumn36.Name, GetGrid13.RowCount - 1).Value = GetGrid13.Item(GetColumn36.Name, GetGrid13.RowCount - 2).Value
                    End If
                Else
                    HandleCellSelect(sender, e)
                End If
            Else
                HandleCellSelect(sender, e)
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub HandleGridKeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
        Try
            If GetPanelOne.Visible Or GetEntryPanel.Visible And Not GetPanel5.Visible Then
                If e.KeyCode = Keys.Enter Then
                    e.Handled = True
                    IsPendingEdit = True
                    CurrentCode = GetGrid15.CurrentRow.Cells(GetColumn9.Name).Value
                    CurrentNumber = GetGrid15.CurrentRow.Cells(GetColumn3.Name).Value
                    CurrentText = GetGrid15.CurrentRow.Cells(GetColumn4.Name).Value
                    If GetPanelOne.Visible Then
                        GetTextBox2.Text = GetGrid15.CurrentRow.Cells(GetColumn2.Name).Value
                        Try
                            If Mode = BalanceTools.Choice02 Then
                                If GetSingleValueDB(Db.connectionString, StringTable.CachedText1309 & CurrentCode, False) = StringTable.CachedText1310 Then
                                    IsPendingEdit = False
                                    GetStatusLabel.Text = StringTable.CachedText1311
                                Else
                                    GetStatusLabel.Text = StringTable.CachedText1312
                                End If
                            End If
                        Catch
                            MsgBox(Err.Description)
                        End Try
                    ElseIf GetEntryPanel.Visible Then
                        GetTextBox3.Text = GetGrid15.CurrentRow.Cells(GetColumn2.Name).Value
                    End If
                    CancelEdit(sender, e)
                ElseIf e.KeyCode = Keys.Escape Then
                    CancelEdit(sender, e)
                End If
            Else
                If e.KeyCode = Keys.Enter Then
                    GetGrid13.CurrentRow.Cells(GetColumn38.Name).Value = GetGrid15.CurrentRow.Cells(GetColumn2.Name).Value
                    GetGrid13.CurrentRow.Cells(GetColumn47.Name).Value = GetGrid15.CurrentRow.Cells(GetColumn9.Name).Value
                    GetGrid13.CurrentRow.Cells(GetColumn45.Name).Value = GetGrid15.CurrentRow.Cells(GetColumn3.Name).Value
                    GetGrid13.CurrentRow.Cells(GetColumn46.Name).Value = GetGrid15.CurrentRow.Cells(GetColumn4.Name).Value
                    Select Case CInt(GetSingleValueDB(DataConnection.connectionString, StringTable.CachedText1795 & GetGrid15.CurrentRow.Cells(GetColumn9.Name).Value, True))
                        Case 3
                            GetGrid13.CurrentRow.Cells(GetColumn43.Name).Value = StringTable.CachedString558
                        Case 2
                            GetGrid13.CurrentRow.Cells(GetColumn43.Name).Value = StringTable.CachedString559
                        Case 1
                            GetGrid13.CurrentRow.Cells(GetColumn43.Name).Value = StringTable.CachedString560
                        Case 5
                            GetGrid13.CurrentRow.Cells(GetColumn43.Name).Value = StringTable.CachedString561
                        Case Else
                            GetGrid13.CurrentRow.Cells(GetColumn43.Name).Value = StringTable.CachedString557
                    End Select
                    GetGrid13.CurrentRow.Cells(GetColumn39.Name).Selected = True
                    GetTextBox172.Text = StringTable.BlankText
                    GetPanelGrid14.Visible = False
                    GetGrid13.Focus()
                ElseIf e.KeyCode = Keys.Escape Then
                    e.Handled = True
                    GetTextBox172.Text = StringTable.BlankText
                    GetPanelGrid14.Visible = False
                    GetGrid13.Focus()
                End If
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub HidePanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetPanel1.SendToBack()
        GetPanel1.Visible = False
        GetPanelOne.Enabled = True
    End Sub
    Private Sub ShowPanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetPanel1.Visible = True
        GetPanel1.BringToFront()
        GetPanelOne.Enabled = False
        get_ReferenceTextbox.Focus()
    End Sub
    Private Sub CancelEdit(sender As System.Object, e As System.EventArgs)
        If GetPanelOne.Visible Then
            GetComboBox22.SelectedIndex = 0
            GetTextBox172.Text = StringTable.BlankText
            GetPanelGrid14.Visible = False
            GetPanelOne.Enabled = True
            GetTextBox2.Focus()
        ElseIf GetPanel5.Visible Then
            GetTextBox172.Text = StringTable.BlankText
            GetPanelGrid14.Visible = False
            GetGrid13.CurrentRow.Cells(GetColumn39.Name).Selected = True
            GetGrid13.Focus()
        Else
            GetTextBox172.Text = StringTable.BlankText
            GetPanelGrid14.Visible = False
            GetEntryPanel.Enabled = True
            GetTextBox3.Focus()
        End If
    End Sub
    Private Sub LoadRowForEdit(ByVal sender As Object, ByVal e As EventArgs)
        Try
            GetGrid13.Rows.Clear()
            Dim rowIndex As Integer = 0
            GetGrid13.Rows.Add(1)
            GetGrid13.Item(GetColumn36.Name, rowIndex).Value = GetRecordGrid.CurrentRow.Cells(GetOwnerColumn.Name).Value
            GetGrid13.Item(GetColumn37.Name, rowIndex).Value = GetRecordGrid.CurrentRow.Cells(GetTotalColumn.Name).Value
            GetGrid13.Item(GetColumn38.Name, rowIndex).Value = GetRecordGrid.CurrentRow.Cells(GetRankColumn.Name).Value
            GetGrid13.Item(GetColumn39.Name, rowIndex).Value = GetRecordGrid.CurrentRow.Cells(GetLevelColumn.Name).Value
            GetGrid13.Item(GetColumn42.Name, rowIndex).Value = GetRecordGrid.CurrentRow.Cells(GetRatingColumn.Name).Value
            GetGrid13.Item(GetColumn40.Name, rowIndex).Value = GetRecordGrid.CurrentRow.Cells(GetWeightColumn.Name).Value
            GetGrid13.Item(GetColumn41.Name, rowIndex).Value = GetRecordGrid.CurrentRow.Cells(GetScoreColumn.Name).Value
            GetGrid13.Item(GetColumn47.Name, rowIndex).Value = GetRecordGrid.CurrentRow.Cells(GetDgPARTYID.Name).Value
            GetGrid13.Item(GetColumn45.Name, rowIndex).Value = GetRecordGrid.CurrentRow.Cells(GetCapacityColumn.Name).Value
            GetGrid13.Item(GetColumn46.Name, rowIndex).Value = GetRecordGrid.CurrentRow.Cells(GetRegionColumn.Name).Value
            UpdateTotal()
            Select Case CInt(Val(GetSingleValueDB(Db.connectionString, StringTable.LazyString1951 & GetRecordGrid.CurrentRow.Cells(GetOffsetColumn.Name).Value, False)))
                Case 1
                    GetGrid13.Item(GetColumn43.Name, rowIndex).Value = StringTable.CachedString558
                Case 2
                    GetGrid13.Item(GetColumn43.Name, rowIndex).Value = StringTable.CachedString559
                Case 3
                    GetGrid13.Item(GetColumn43.Name, rowIndex).Value = StringTable.CachedString560
                Case 4
                    GetGrid13.Item(GetColumn43.Name, rowIndex).Value = StringTable.CachedString561
                Case Else
                    GetGrid13.Item(GetColumn43.Name, rowIndex).Value = StringTable.CachedString557
            End Select
            If Val(GetSingleValueDB(Db.connectionString, StringTable.LazyString1952 & GetRecordGrid.CurrentRow.Cells(GetOffsetColumn.Name).Value, False)) = 1 Then
                GetGrid13.Item(GetColumn44.Name, rowIndex).Value = StringTable.CachedString553
            Else
                GetGrid13.Item(GetColumn44.Name, rowIndex).Value = StringTable.CachedString552
            End If
            GetGrid13.Item(GetColumn1.Name, rowIndex).Value = GetRecordGrid.CurrentRow.Cells(GetOffsetColumn.Name).Value
            GetPanel5.Visible = True
            GetPanel5.BringToFront()
            GetEntryPanel.Enabled = False
            GetButton5.Visible = False
            GetGrid13.Item(GetColumn37.Name, 0).Selected = True
            GetGrid13.Focus()
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub CommitComboSelection(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            GetGrid13.CurrentCell.Value = GetGrid25.CurrentCell.Value
            SendKeys.Send(StringTable.CachedText1446)
            GetGrid13.Focus()
        End If
    End Sub
    Private Sub CommitSecondComboSelection(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            GetGrid13.CurrentCell.Value = GetGrid23.CurrentCell.Value
            SendKeys.Send(StringTable.CachedText1446)
            GetGrid13.Focus()
        End If
    End Sub
    Private Sub HideDropdownGrids(sender As Object, e As EventArgs)
        GetGrid25.Visible = False
        GetGrid23.Visible = False
    End Sub
    Private Sub CommitDateEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                GetRecordGrid.Focus()
                If Not GetRecordGrid.Focused Then
                    GetDateEntry.Text = StringTable.BlankText
                Else
                    Dim txt As String = GetDateEntry.SetDateInSaveFormat
                    If txt.Trim <> StringTable.BlankText Then
                        Dim dayDifference As Integer = GetDateDifference(GetRecordGrid.CurrentRow.Cells(GetCountColumn.Name).Value, GetDateEntry.SetDateInSaveFormat(), True)
                        If dayDifference < 0 Then
                            MsgBox(StringTable.LazyString1953, MsgBoxStyle.Information)
                            GetDateEntry.Focus()
                            Exit Sub
                        End If
                    End If
                    GetRecordGrid.CurrentRow.Cells(GetTagColumn.Name).Value = GetDateEntry.Text
                    GetRecordGrid.CurrentRow.Cells(GetNoteColumn.Name).Value = txt.Trim
                    ExecuteNonQuery(Db.connectionString, StringTable.CachedText1459 & GetRecordGrid.CurrentRow.Cells(GetNoteColumn.Name).Value & StringTable.CachedText1460 & GetRecordGrid.CurrentRow.Cells(GetOffsetColumn.Name).Value, True, True, StringTable.BlankText)
                    Try
                        Dim monthValue As Integer = 0
                        If Not IsBlankDateValue(GetDateEntry.Text) Then monthValue = GetMon(GetDateEntry.Text, False)
                        ExecuteNonQuery(Db.connectionString, StringTable.CachedText1461 & monthValue & StringTable.GetString1046 & GetRecordGrid.CurrentRow.Cells(GetOffsetColumn.Name).Value, False, True, StringTable.BlankText)
                    Catch
                        MsgBox(Err.Description)
                    End Try
                    HideDateEditor(sender, e)
                End If
            ElseIf e.KeyCode = Keys.Escape Then
                e.Handled = True
                HideDateEditor(sender, e)
            End If
        Catch
        End Try
    End Sub
    Private Sub HideDateEditor(sender As Object, e As EventArgs)
        GetPanel2.Visible = False
        GetRecordGrid.Focus()
        If Not GetRecordGrid.Focused Then
            GetDateEntry.Text = StringTable.BlankText
        End If
    End Sub
    Private Sub SyncPanelVisibility(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetStylishButton3.Visible = GetCheckBox2.Checked
    End Sub
    Private Sub PrintReport(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ValidateAndSave() Then
            HasPrinted = True
            ExecuteNonQuery(Db.connectionString, StringTable.GetString1119 & IIf(GetCheckBox2.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.LazyString1954 & _pageIndex, False, True, StringTable.BlankText)
            Forms2.MainForm.DefaultInstance.ReportNumber = 201
            Forms2.MainForm.DefaultInstance.SourceRecordId = RecordId
            Forms2.MainForm.DefaultInstance.SourceCode = CurrentCode
            Forms2.MainForm.DefaultInstance.SourcePageIndex = _pageIndex
            Forms2.MainForm.DefaultInstance.LinkedNumber = Forms2.MainForm.DefaultInstance.DefaultNumber
            Forms2.MainForm.DefaultInstance.ReportKind = "B"c
            Forms2.MainForm.DefaultInstance.ReportDate = GetReportDate.Value
            Forms2.MainForm.DefaultInstance.ReportDateText = GetPeriodText.Text
            Forms2.MainForm.DefaultInstance.ReportNote = GetRemarksText.Text.Trim
            Forms2.MainForm.DefaultInstance.Show()
        End If
    End Sub
    Private Sub RefreshSelectedRow(sender As System.Object, e As System.EventArgs)
        If CurrentCode > 0 Then
            SelectMatchingRow(GetGrid15, GetGrid15.Columns(GetColumn2.Name).Index, GetGrid15.Columns(GetColumn9.Name).Index, CurrentCode)
        ElseIf GetGrid15.RowCount > 0 Then
            If GetGrid15.Rows.Item(0).Visible Then
                GetGrid15.Item(GetColumn2.Name, 0).Selected = True
            End If
        End If
        GetPanelGrid14.Visible = True
        GetPanelGrid14.BringToFront()
        GetPanelOne.Enabled = False
        GetGrid15.Focus()
    End Sub
End Class
End Namespace
