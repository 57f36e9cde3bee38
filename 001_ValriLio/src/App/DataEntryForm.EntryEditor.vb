' Handles the entry grid on a data-entry form: opening an editor for a new entry, opening it for
' the current row or moving within the grid, and deleting the current row. The form-level flags
' IsEditMode and HighlightEmptyFourth choose between a compact footer panel, the full EntryPanel,
' and editing directly in DataGrid2. The opening paths disable Panel1 and record SelectedRow,
' SelectedColumn and IsBrowsing, so later code can tell a new entry from navigation and know which
' row is meant. Each handler catches any error and shows its description in a critical message
' box.
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace App
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SelectedRecordId and SelectedAmount are reset to zero each time ShowEntryEditor starts.
    ''' </summary>
    Dim SelectedRecordId As Integer
    Dim SelectedAmount As Double
    ''' <summary>
    ''' Value captured when the editor opens. Both this and _editValue are zero for a new entry and
    ''' equal Textbox8 when an existing row is opened.
    ''' </summary>
    Dim _originalValue As Double
    Dim _editValue As Double



    ''' <summary>
    ''' Does nothing in edit mode. Otherwise an account must be chosen first: index 0 (the first
    ''' item) or -1 (no selection) shows a notice and puts focus back on AccountCombo.
    ''' </summary>
    Private Sub ShowEntryEditor(ByVal la As Object, ByVal lb As System.EventArgs)
        Try
            SelectedRecordId = 0
            SelectedAmount = 0
            If Not IsEditMode Then
                If AccountCombo.SelectedIndex <= 0 Then
                    MsgBox(StringTable.StringAt7311, MsgBoxStyle.Information, StringTable.GetString1067)
                    AccountCombo.Focus()
                Else
                    ' The footer-panel layout only needs the reference, taken from SourceTextbox,
                    ' and a date, which defaults to the working date.
                    If HighlightEmptyFourth Then
                        Panel1.Enabled = False
                        GetFooterPanel.Visible = True
                        GetFooterPanel.BringToFront()
                        DataHelpers.PositionPanel(Me, GetFooterPanel)
                        ' A new entry targets the position one past the last row. With 5 rows,
                        ' SelectedRow becomes 5. IsBrowsing False marks this as a new entry rather
                        ' than navigation.
                        SelectedRow = DataGrid2.RowCount
                        SelectedColumn = 0
                        NextSequence = 0
                        _originalValue = 0
                        IsBrowsing = False
                        ReferenceTextbox.Text = SourceTextbox.Text
                        EntryDate.SetDateInShowFormat(DataHelpers.WorkingDate, False)
                        EntryDate.Focus()
                    Else
                        Panel1.Enabled = False
                        EntryPanel.Visible = True
                        EntryPanel.BringToFront()
                        DataHelpers.PositionPanel(Me, EntryPanel)
                        DataHelpers.PositionPanel(Me, OptionsPanel)
                        SelectedRow = DataGrid2.RowCount
                        SelectedColumn = 0
                        NextSequence = 0
                        IsBrowsing = False
                        _editValue = 0
                        _originalValue = 0
                        EntryTypeCombo.SelectedIndex = 1
                        ' Val turns the stored setting into a number, so text that is not numeric
                        ' gives 0 and selects the first type.
                        GetTypeCombo.SelectedIndex = Val(ImportModule.RecordValues(ImportModule.TypeIndex))
                        GetBackdrop1.Visible = False
                        WarningLabel.Visible = False
                        GetLabel17.Visible = False
                        DetailsBox.Enabled = True
                        InputTextbox.Enabled = True
                        ' Both amounts are captured from their textboxes before any editing takes
                        ' place.
                        _amountA = GetInfoTextbox.Value
                        _amountB = GetErrorTextbox2.Value
                        NotesTextbox.Text = ImportModule.RecordValues(ImportModule.NotesIndex)
                        ' Textbox10 is prefilled only for a positive amount. Otherwise it keeps
                        ' whatever text it had.
                        If _amountValue > 0 Then
                            Textbox10.Text = _amountValue
                        End If
                        ' Any error while reading the option setting leaves both radio buttons as
                        ' they were, and the panel still opens.
                        Try
                            If ImportModule.RecordValues(ImportModule.OptionIndex) = 1 Then
                                GetRadioButton5.Checked = True
                            Else
                                GetRadioButton4.Checked = True
                            End If
                        Catch
                        End Try
                        StylishButton4.Text = StringTable.LocalizedText7815
                        ' The item grid is cleared only when the setting matches and the form is
                        ' in summary mode.
                        If DataHelpers.TargetObject(DataHelpers.SettingIndex) = StringTable.GetString1018 And CurrentMode = ModeSummary Then
                            Textbox9.Enabled = True
                            GetItemsGrid2.Rows.Clear()
                            UpdateButtonStates2()
                        End If
                        Try
                            If ImportModule.RecordValues(ImportModule.GridIndex) = StringTable.GetString1018 And (CurrentMode = AdminRole Or CurrentMode = ModeSummary) Then
                                GetGridView1.Rows.Clear()
                                RefreshButtonState()
                            End If
                        Catch
                        End Try
                        ' In fill modes 2 and 3 the notes from GetTextBox17 replace the notes set
                        ' a few lines earlier.
                        If HighlightEmptyThird And (ImportModule.RecordValues(ImportModule.FillModeIndex) = 2 Or ImportModule.RecordValues(ImportModule.FillModeIndex) = 3) Then
                            NotesTextbox.Text = GetTextBox17.Value
                        End If
                        GetLabel165.Text = StringTable.EmptyText
                        ' The remarks button is shown only when the remarks contain non-blank
                        ' text.
                        If RemarksTextbox.Text.Trim <> StringTable.EmptyText Then
                            GetButton32.Visible = True
                        Else
                            GetButton32.Visible = False
                        End If
                        SummaryLabel.Text = StringTable.EmptyText
                        If ImportModule.RecordValues(ImportModule.HelpFocusIndex) = StringTable.GetString1018 Then
                            HelpBox.Focus()
                        Else
                            ' Without a default selection, the value field is prefilled from
                            ' SourceTextbox and takes focus. With one, IsEntryPanelOpen is cleared
                            ' and the amount field takes focus.
                            If Not _hasDefaultSelection Then
                                ValueTextbox.Text = SourceTextbox.Value
                                ValueTextbox.Focus()
                            Else
                                IsEntryPanelOpen = False
                                GetAmountTextbox.Focus()
                            End If
                        End If
                    End If

                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' This handler has three routes: the footer panel when HighlightEmptyFourth is set, the full
    ''' EntryPanel outside edit mode, and in-grid handling in edit mode.
    ''' </summary>
    Private Sub HandleNavigateAction(ByVal la As Object, ByVal lb As System.EventArgs)
        Try
            If HighlightEmptyFourth Then
                Panel1.Enabled = False
                IsBrowsing = True
                ' On an empty grid CurrentCell is Nothing, so SelectedRow and SelectedColumn keep
                ' their earlier values.
                If Not IsNothing(DataGrid2.CurrentCell) Then
                    SelectedRow = DataGrid2.CurrentCell.RowIndex
                    SelectedColumn = DataGrid2.CurrentCell.ColumnIndex
                End If
                Panel1.Enabled = False
                GetFooterPanel.Visible = True
                GetFooterPanel.BringToFront()
                RefreshDetails()
            Else
                If Not IsEditMode Then
                    IsBrowsing = True
                    If Not IsNothing(DataGrid2.CurrentCell) Then
                        SelectedRow = DataGrid2.CurrentCell.RowIndex
                        SelectedColumn = DataGrid2.CurrentCell.ColumnIndex
                    End If
                    StylishButton4.Text = StringTable.LazyString2055
                    Panel1.Enabled = False
                    EntryPanel.Visible = True
                    EntryPanel.BringToFront()
                    RefreshDetails()

                    ' These are read after RefreshDetails has run, so they record whatever value
                    ' that call leaves in Textbox8.
                    _editValue = Textbox8.Value
                    _originalValue = Textbox8.Value
                    ' A positive LockLevel sends focus to Textbox9 and skips the usual choice
                    ' between HelpBox, ValueTextbox and GetAmountTextbox.
                    If LockLevel > 0 Then
                        Textbox9.Focus()
                    Else
                        If ImportModule.RecordValues(ImportModule.HelpFocusIndex) = StringTable.GetString1018 Then
                            HelpBox.Focus()
                        Else
                            If Not _hasDefaultSelection And ValueTextbox.Enabled Then
                                ValueTextbox.Focus()
                            Else
                                GetAmountTextbox.Focus()
                            End If
                        End If
                    End If
                Else
                    ' In edit mode, the detail column opens the item picker. Any other column is
                    ' edited in place.
                    If DataGrid2.CurrentCell.ColumnIndex = DetailColumn.Index Then
                        GetItemsPanel.Visible = True
                        GetItemsPanel.BringToFront()
                        ' A positive detail id selects the matching entry through the helper,
                        ' which is given the item and remark column indexes.
                        If DataGrid2.CurrentRow.Cells(DetailIdColumn.Name).Value > 0 Then
                            DataHelpers.SelectMatchingRow(GetEntryGrid, GetEntryGrid.Columns(GetItemColumn.Name).Index, GetEntryGrid.Columns(GetRemarkColumn.Name).Index, DataGrid2.CurrentRow.Cells(DetailIdColumn.Name).Value)
                        Else
                            If GetEntryGrid.RowCount > 0 Then
                                ' When the current row is the last one, a blank row is appended
                                ' and the detail cell of the row before it is selected. With 4
                                ' rows and current index 3, the grid grows to 5 rows and row 3
                                ' stays selected.
                                If DataGrid2.CurrentRow.Index = DataGrid2.RowCount - 1 Then
                                    DataGrid2.Rows.Add(1)
                                    DataGrid2.Item(DetailColumn.Name, DataGrid2.RowCount - 2).Selected = True
                                Else
                                    GetNotesTextbox.Text = StringTable.EmptyText
                                    GetEntryGrid.Item(GetItemColumn.Name, 0).Selected = True
                                End If
                            End If
                        End If
                        GetEntryGrid.Focus()
                    Else
                        DataGrid2.Focus()
                        ' The keystroke sent to the focused grid depends on whether the current
                        ' cell is read-only.
                        If DataGrid2.CurrentCell.ReadOnly Then
                            SendKeys.Send(StringTable.CachedText1446)
                        Else
                            SendKeys.Send(StringTable.EditKeyText)
                        End If

                    End If
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Deletion needs two Yes answers. Both dialogs default to No.
    ''' </summary>
    Private Sub DeleteRecord2(ByVal la As Object, ByVal lb As System.EventArgs)
        Try
            DataGrid2.Focus()
            If MsgBox(StringTable.LocalizedText7586, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = MsgBoxResult.Yes Then
                If MsgBox(StringTable.CachedText1256, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = MsgBoxResult.Yes Then

                    ' When the check applies, a scalar query is built from the row's
                    ' GetTextColumn1 value. A positive result blocks the deletion with a message
                    ' and returns early.
                    If Not HideDetails And ImportModule.RecordValues(ImportModule.CheckIndex) = StringTable.GetString1018 And Not _isApproved Then
                        If Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7816 & DataGrid2.CurrentRow.Cells(GetTextColumn1.Name).Value, False)) > 0 Then
                            MsgBox(StringTable.LocalizedText7817, , Nothing)
                            DataGrid2.Focus()
                            Exit Sub
                        End If
                    End If
                    ' Outside edit mode, the row's id is passed to Import and then to a database
                    ' command. In edit mode, only the grid row is removed.
                    If Not IsEditMode Then
                        NextSequence = DataGrid2.CurrentRow.Cells(GetTextColumn1.Name).Value
                        Import(NextSequence, True)
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetCachedString7818 & NextSequence, True, True, StringTable.EmptyText)
                    End If
                    SelectedRow = DataGrid2.CurrentRow.Index
                    DataGrid2.Rows.RemoveAt(SelectedRow)
                    ' The totals and control states are refreshed after the row is removed.
                    RecalculateTotals()
                    UpdateControlStates2()
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        ' Focus returns to the grid after a deletion, a cancellation or an error. The early return
        ' above sets focus itself.
        DataGrid2.Focus()
    End Sub

End Class
End Namespace
