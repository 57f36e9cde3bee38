' Handles closing and keyboard shortcuts for the form. On close, ReturnMode decides which other
' form gets control back: an owner form is shown, a ledger list is reloaded, or the first visible
' screen in a fixed order is refreshed. After that, ReturnMode is cleared and any browser driver
' held in DataEntry.BrowserSession is released. On key down, function keys, Escape, Alt+F4 and
' Ctrl+R are routed to button and panel handlers, so the same key does different things depending
' on which panels and buttons are visible and enabled.
Imports Localization

Namespace App.Forms
    Partial Public Class MainForm2
        Inherits Form

        Friend WithEvents shipDetButton As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents sGstinMaskedTextBox As MaskedTextBox
        Friend WithEvents SearchBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents PrintButton As Button
        Friend WithEvents ExportButton As Button
        ''' <summary>
        ''' SelectColumn is the only checkbox column here; every other grid column declared below is
        ''' a text column.
        ''' </summary>
        Friend WithEvents SelectColumn As DataGridViewCheckBoxColumn
        Friend WithEvents ReportColumn01 As DataGridViewTextBoxColumn
        Friend WithEvents ReportColumn02 As DataGridViewTextBoxColumn
        Friend WithEvents ReportColumn03 As DataGridViewTextBoxColumn
        Friend WithEvents ReportColumn04 As DataGridViewTextBoxColumn
        Friend WithEvents ReportColumn05 As DataGridViewTextBoxColumn
        Friend WithEvents ReportColumn06 As DataGridViewTextBoxColumn
        Friend WithEvents ReportColumn07 As DataGridViewTextBoxColumn
        Friend WithEvents ReportColumn08 As DataGridViewTextBoxColumn
        Friend WithEvents ReportColumn09 As DataGridViewTextBoxColumn
        Friend WithEvents ReportColumn10 As DataGridViewTextBoxColumn
        Friend WithEvents ReportColumn11 As DataGridViewTextBoxColumn
        Friend WithEvents gSrNoColumn As DataGridViewTextBoxColumn
        Friend WithEvents ReportColumn13 As DataGridViewTextBoxColumn
        Friend WithEvents ReportColumn14 As DataGridViewTextBoxColumn
        Friend WithEvents ReportColumn15 As DataGridViewTextBoxColumn
        Friend WithEvents ReportColumn16 As DataGridViewTextBoxColumn
        Friend WithEvents ReportColumn17 As DataGridViewTextBoxColumn
        Friend WithEvents ReportColumn18 As DataGridViewTextBoxColumn
        Friend WithEvents ReportColumn19 As DataGridViewTextBoxColumn
        Friend WithEvents ReportColumn20 As DataGridViewTextBoxColumn
        Friend WithEvents crSideColumn As DataGridViewTextBoxColumn
        Friend WithEvents ReportColumn22 As DataGridViewTextBoxColumn
        Friend WithEvents vSrNoColumn As DataGridViewTextBoxColumn
        Friend WithEvents dosPartyIdColumn As DataGridViewTextBoxColumn
        Friend WithEvents ReportColumn25 As DataGridViewTextBoxColumn
        Friend WithEvents ReportColumn26 As DataGridViewTextBoxColumn

        ''' <summary>
        ''' Only one Case branch runs; the driver cleanup after the Select runs on every close
        ''' whatever ReturnMode held.
        ''' </summary>
        Private Sub HandleFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
            Select Case ReturnMode
                Case DefaultOwnerKey
                    Forms2.MainForm.DefaultOwnerForm.Show()
                Case ListOwnerKey
                    ' The list is reloaded, sorted on FirstSortColumn, then a cell of
                    ' SecondSortColumn in the last row is selected before sorting again on
                    ' SecondSortColumn, so the selection is made in the first sort's ordering.
                    If Forms2.MainForm.LedgerListForm.RecordCount > 0 Then
                        Forms2.MainForm.LedgerListForm.LoadList(True)
                        Forms2.MainForm.LedgerListForm.ListGrid.Sort(Forms2.MainForm.LedgerListForm.ListGrid.Columns(Forms2.MainForm.LedgerListForm.FirstSortColumn.Name), ComponentModel.ListSortDirection.Ascending)
                        Forms2.MainForm.LedgerListForm.ListGrid.Item(Forms2.MainForm.LedgerListForm.SecondSortColumn.Name, Forms2.MainForm.LedgerListForm.ListGrid.RowCount - 1).Selected = True
                        Forms2.MainForm.LedgerListForm.ListGrid.Sort(Forms2.MainForm.LedgerListForm.ListGrid.Columns(Forms2.MainForm.LedgerListForm.SecondSortColumn.Name), ComponentModel.ListSortDirection.Ascending)
                    End If
                    ' LedgerListForm is re-enabled whether or not it had records.
                    Forms2.MainForm.LedgerListForm.Enabled = True
                Case Else
                    ' The checks run in a fixed order and the first visible form wins, so only one
                    ' screen is refreshed even if several are visible; a visible StatementForm
                    ' matches but does nothing, which also stops the later checks.
                    If Forms2.MainForm.ReportForm.Visible Then
                        Forms2.MainForm.ReportForm.Show()
                    ElseIf Forms2.MainForm.SummaryForm.Visible Then
                        Forms2.MainForm.SummaryForm.Show()
                    ElseIf Forms2.MainForm.StatementForm.Visible Then
                    ElseIf Forms2.MainForm.BalanceForm.Visible Then
                        Forms2.MainForm.BalanceForm.RefreshBalances()
                    ElseIf Forms2.MainForm.EntryScreen.Visible Then
                        ' Each entry screen gets the same treatment: reload its grid, reset its
                        ' combo to index 0 and focus the grid; setting SelectedIndex to 0 needs
                        ' the combo to hold at least one item.
                        DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1026(), Forms2.MainForm.EntryScreen.Grid15)
                        Forms2.MainForm.EntryScreen.ComboBox22.SelectedIndex = 0
                        Forms2.MainForm.EntryScreen.Grid15.Focus()
                    ElseIf Forms2.MainForm.EntryScreen2.Visible Then
                        DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1026(), Forms2.MainForm.EntryScreen2.GridOne)
                        Forms2.MainForm.EntryScreen2.ComboBoxFive.SelectedIndex = 0
                        Forms2.MainForm.EntryScreen2.GridOne.Focus()
                    ElseIf Forms2.MainForm.EntryScreen3.Visible Then
                        DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1026(), Forms2.MainForm.EntryScreen3.RecordsGrid)
                        Forms2.MainForm.EntryScreen3.CategoryCombo.SelectedIndex = 0
                        Forms2.MainForm.EntryScreen3.RecordsGrid.Focus()
                    ElseIf Forms2.MainForm.ReportEntryScreen.Visible Then
                        ' The query is built by putting SelectedId between two fixed strings;
                        ' unlike the neighbouring branches, this screen's grid is not focused
                        ' afterwards.
                        DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetCachedString2912() & SelectedId & StringTable.GetString1023(), Forms2.MainForm.ReportEntryScreen.GridView)
                        Forms2.MainForm.ReportEntryScreen.CategoryComboBox2.SelectedIndex = 0
                    ElseIf Forms2.MainForm.DataEntryScreen.Visible Then
                        DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetCachedString2912() & SelectedId & StringTable.GetString1023(), Forms2.MainForm.DataEntryScreen.HistoryGrid)
                        Forms2.MainForm.DataEntryScreen.CategoryCombo2.SelectedIndex = 0
                        Forms2.MainForm.DataEntryScreen.HistoryGrid.Focus()
                    ElseIf Forms2.MainForm.BankImportScreen.Visible Then
                        ' UseYearRange takes priority over UseAlternateList; the year-range query
                        ' places BalanceTools.Choice29 and Choice38 between fixed query pieces.
                        If DataHelpers.UseYearRange Then
                            DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1021() & BalanceTools.Choice29 & StringTable.GetString1022() & BalanceTools.Choice38 & StringTable.GetString1023(), Forms2.MainForm.BankImportScreen.ImportGrid)
                        ElseIf DataHelpers.UseAlternateList Then
                            DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.CachedString28266(), Forms2.MainForm.BankImportScreen.ImportGrid)
                        Else
                            DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1026(), Forms2.MainForm.BankImportScreen.ImportGrid)
                        End If
                    ElseIf IsEditing Then
                        ' Reached only when none of the listed screens is visible; the flag is
                        ' cleared before the selection panel is shown again.
                        IsEditing = False
                        Forms2.MainForm.SelectionScreen.SelectionPanel.Visible = True
                        ' When SkipDropDown is set, the panel is shown but the combo stays closed
                        ' and focus is not moved.
                        If Not DataHelpers.SkipDropDown Then
                            Forms2.MainForm.SelectionScreen.SelectionCombo.ShowDropDown()
                            Forms2.MainForm.SelectionScreen.FirstField.Select()
                        End If
                    End If
            End Select
            ' Cleared after whichever branch ran, so a later close uses this value only if
            ' something sets ReturnMode again.
            ReturnMode = 0

            ' If Dispose or the log write throws, the Catch still clears Driver, so the next close
            ' sees no driver and the exception does not leave the close handler.
            Try
                If Not IsNothing(DataEntry.BrowserSession.Driver) Then
                    DataEntry.BrowserSession.Driver.Dispose()
                    DataEntry.ActivityLog.Write(StringTable.GetString11571())
                    DataEntry.BrowserSession.Driver = Nothing
                End If
            Catch
                DataEntry.BrowserSession.Driver = Nothing
            End Try
        End Sub


        ''' <summary>
        ''' The conditions use And, not AndAlso, so every operand is evaluated; branches are tested
        ''' top to bottom, and the first match wins.
        ''' </summary>
        Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
            ' When both AddButton and ApplyButton are usable, F2 triggers the Add path.
            If e.KeyCode = Keys.F2 And AddButton.Enabled And AddButton.Visible Then
                OnAddClicked(sender, e)
            ElseIf e.KeyCode = Keys.F2 And ApplyButton.Enabled And ApplyButton.Visible Then
                OnNewClick(sender, e)
            ElseIf e.KeyCode = Keys.F3 Then
                ' With an empty grid or an unusable EditButton, F3 falls back to LoadSelectedRow,
                ' but only if CloseButton is enabled and visible.
                If MainGrid.Rows.Count > 0 And EditButton.Enabled And EditButton.Visible Then
                    OnEditClicked(sender, e)
                ElseIf CloseButton.Enabled And CloseButton.Visible Then
                    LoadSelectedRow(sender, e)
                End If
            ElseIf e.KeyCode = Keys.F4 And Not e.Alt Then
                If MainGrid.Rows.Count > 0 And DeleteButton.Enabled And DeleteButton.Visible Then
                    OnDeleteClicked(sender, e)
                ElseIf HelpButton.Enabled And HelpButton.Visible Then
                    DeleteCurrentRow(sender, e)
                End If
            ElseIf e.KeyCode = Keys.F5 Then
                If MainGrid.Rows.Count > 0 And InfoButton.Enabled And InfoButton.Visible Then
                    OnHelpClicked(sender, e)
                End If
            ElseIf e.KeyCode = Keys.F6 Then
                If EntryPanel.Visible Then
                    ' F6 goes back only while no action is pending on EntryButton, the same guard
                    ' used by Escape and F10.
                    If Not DataHelpers.IsActionPending(EntryButton) Then
                        BackButton_Click(sender, e)
                    End If
                End If
            ElseIf e.KeyCode = Keys.F8 And Button1.Enabled And Button1.Visible Then
                Button1.PerformClick()
            ElseIf e.KeyCode = Keys.F9 And ListPanel.Enabled Then
                ListActionButton.PerformClick()
            ElseIf e.KeyCode = Keys.F10 Then
                If EntryPanel.Visible Then
                    ' In the entry panel, a visible and enabled ResultPanel makes F10 save the
                    ' row; otherwise, F10 saves the record only if nothing is pending; in the list
                    ' panel, F10 runs the close handler.
                    If ResultPanel.Visible And ResultPanel.Enabled Then
                        SaveRow(sender, e)
                    Else
                        If Not DataHelpers.IsActionPending(EntryButton) Then
                            SaveRecord(sender, e)
                        End If
                    End If
                ElseIf ListPanel.Visible Then
                    CloseButton_Click(sender, e)
                End If
            ElseIf e.KeyCode = Keys.F11 And ListPanel.Visible Then
                ' Each F11 press flips the checkbox, raising its CheckedChanged event as a click
                ' would.
                ListOptionCheckBox.Checked = Not ListOptionCheckBox.Checked
            ElseIf e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
                ' Escape and Alt+F4 close the topmost panel first: Panel42, then ContentPanel,
                ' SearchPanel, EntryPanel, ListPanel and Panel1, with only the first visible one
                ' acted on.
                e.Handled = True
                If Panel42.Visible Then
                    HideEditPanel(sender, e)
                ElseIf ContentPanel.Visible Then
                    CancelEdit(sender, e)
                ElseIf SearchPanel.Visible Then
                    ShowListPanel(sender, e)
                ElseIf EntryPanel.Visible Then
                    If Not DataHelpers.IsActionPending(EntryButton) Then
                        BackButton_Click(sender, e)
                    End If
                ElseIf ListPanel.Visible Then
                    CloseButton_Click(sender, e)
                ElseIf Panel1.Visible Then
                    ToggleMainPanel(sender, e)
                End If
            ElseIf e.Control And e.KeyCode = Keys.R Then
                If EntryPanel.Visible Then
                    ' Focus moves only when the entry panel is visible and FirstEntryBox is
                    ' enabled; otherwise, Ctrl+R does nothing.
                    If FirstEntryBox.Enabled Then
                        FirstEntryBox.Focus()
                    End If
                End If
            End If
        End Sub
    End Class
End Namespace
