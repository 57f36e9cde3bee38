' Event handlers for a data-entry form that filter, sort, browse and delete records and then
' rebuild its grids from database queries. The filter and sort combos write text fragments into
' _currentFilter and _currentOrder and then call RefreshGrid(-1) to reload. A pick-list panel over
' HistoryGrid is opened when the search box is left empty and closed by Enter, Escape or an error.
' These handlers share RecordId, CurrentId, AltIndex, IsEditMode2 and IsEntryPanelOpen. The
' parameterless RefreshGrid runs one of five query shapes and copies each row into LedgerGrid cell
' by cell.
Imports System.Data.OleDb
Imports App.Forms
Imports DataEntry
Imports Localization
Imports mySWTOOL.melraRel

Namespace App
Partial Public Class DataEntryForm
    Inherits Form

#Region "HA"
    ''' <summary>
    ''' Only acts while IsFilterActive is set. Combo index 0 leaves _currentFilter empty, so the
    ''' grid reloads with no filter. Every other index embeds FilterCombo.Text between two
    ''' fragments, except indices 3 and 4 in ModeSummary, which build a threshold filter around the
    ''' literal 250000.
    ''' </summary>
    Private Sub UpdateFilterText(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsFilterActive = True Then
            _currentFilter = StringTable.EmptyText
            If FilterCombo.SelectedIndex > 0 Then
                ' For example, in ModeSummary index 4 yields GetCachedString2841, then 2842, then
                ' 250000, then 2843, while index 3 yields 2841, then 2844, then 250000.
                If CurrentMode = ModeSummary And (FilterCombo.SelectedIndex = 3 Or FilterCombo.SelectedIndex = 4) Then
                    _currentFilter = StringTable.GetCachedString2841
                    If FilterCombo.SelectedIndex = 4 Then
                        _currentFilter &= StringTable.GetCachedString2842 & 250000 & StringTable.GetCachedString2843
                    Else
                        _currentFilter &= StringTable.GetCachedString2844 & 250000
                    End If
                Else
                    _currentFilter = StringTable.GetCachedString2845 & FilterCombo.Text & StringTable.GetString1059
                End If
            End If
            ' The reload also runs when index 0 has just cleared the filter, so going back to the
            ' first entry restores the full list.
            RefreshGrid(-1)
        End If
    End Sub
    ''' <summary>
    ''' The panel is hidden first, so it stays hidden unless the checkbox is checked and the slot
    ''' for the current mode holds a positive value. AdminRole reads PrimarySlot and every other
    ''' mode reads SecondarySlot.
    ''' </summary>
    Private Sub OpenSelectedPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        RecordPanel.Visible = False
        If ShowRecordCheckBox.Checked = True Then
            If ImportModule.RecordValues(IIf(CurrentMode = AdminRole, ImportModule.PrimarySlot, ImportModule.SecondarySlot)) > 0 Then
                RecordId = ImportModule.RecordValues(IIf(CurrentMode = AdminRole, ImportModule.PrimarySlot, ImportModule.SecondarySlot))
                LoadRecord()
                RecordPanel.Visible = True
                RecordPanel.BringToFront()
                ' The default text is filled from the settings store only when the box is blank,
                ' so text the user typed is kept.
                If DefaultTextbox.Text.Trim = StringTable.EmptyText Then
                    DefaultTextbox.Text = DataHelpers.SettingsStore(DataHelpers.SettingIndex)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' EditRecordId 0 opens the record form for a new record. The parent id comes from the
    ''' TextColumn8 cell of the current history row.
    ''' </summary>
    Private Sub OpenNewRecordForm(ByVal sender As Object, ByVal e As System.EventArgs)
        Forms2.MainForm.RecordForm.ReadOnlyMode = False
        Forms2.MainForm.RecordForm.OpenedFromList = True
        ' With no current row, AltIndex keeps whatever value it last held, and that value becomes
        ' the new record's parent.
        If Not IsNothing(HistoryGrid.CurrentRow) Then AltIndex = HistoryGrid.CurrentRow.Cells(TextColumn8.Name).Value
        Forms2.MainForm.RecordForm.EditRecordId = 0
        Forms2.MainForm.RecordForm.ParentRecordId = AltIndex
        Forms2.MainForm.RecordForm.Show()
    End Sub

    ''' <summary>
    ''' Does nothing without a current row. It passes both the row's own id (TextColumn15) and its
    ''' parent id (TextColumn8) so the form opens on an existing record.
    ''' </summary>
    Private Sub OpenEditRecordForm(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not IsNothing(HistoryGrid.CurrentRow) Then
            Forms2.MainForm.RecordForm.ReadOnlyMode = False
            Forms2.MainForm.RecordForm.OpenedFromList = True
            Forms2.MainForm.RecordForm.EditRecordId = HistoryGrid.CurrentRow.Cells(TextColumn15.Name).Value
            Forms2.MainForm.RecordForm.ParentRecordId = HistoryGrid.CurrentRow.Cells(TextColumn8.Name).Value
            Forms2.MainForm.RecordForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Applies the row picked in HistoryGrid in one of two ways. In IsEditMode2 it looks up a
    ''' single value for that row id and puts it in InputTextbox; otherwise it makes the row the
    ''' current record and reloads it. It then closes the pick list. CurrentRow must not be Nothing,
    ''' or the cell access throws.
    ''' </summary>
    Private Sub ConfirmEdit(ByRef sender As Object, ByRef e As Object)
        If IsEditMode2 Then
            SelectedRowIndex = HistoryGrid.CurrentRow.Cells(TextColumn15.Name).Value
            ' The lookup statement is StringTable.LookupSql with the row id appended as text.
            InputTextbox.Text = DataHelpers.LookupScalar(DataHelpers.DataConnection.Connection, StringTable.LookupSql & SelectedRowIndex, True)
        Else
            RecordId = HistoryGrid.CurrentRow.Cells(TextColumn15.Name).Value
            LoadRecord()
        End If
        ResetEditState(sender, e)
    End Sub
    ''' <summary>
    ''' Enter confirms the highlighted row and Escape cancels. Any exception, such as having no
    ''' current row, is shown in a message box and the panel is reset, so Panel1 is not left
    ''' disabled.
    ''' </summary>
    Private Sub OnSearchKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                ConfirmEdit(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                ' Marking Escape handled stops the key from being processed further after the
                ' panel closes.
                e.Handled = True
                ResetEditState(sender, e)
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.LocalizedText7687)
            ResetEditState(sender, e)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the pick list, clears the notes box and undoes the matching lockout. Edit mode
    ''' re-enables GridPanel and clears its flag; otherwise Panel1, which ShowDetailPanel disabled,
    ''' is re-enabled and focus returns to the entry box.
    ''' </summary>
    Private Sub ResetEditState(ByVal sender As Object, ByVal e As System.EventArgs)
        ListPanel2.Visible = False
        NotesTextbox.Text = StringTable.EmptyText
        If IsEditMode2 Then
            IsEditMode2 = False
            GridPanel.Enabled = True
        Else
            Panel1.Enabled = True
            ' Clearing the flag while the quantity is still blank lets the next OnSearchBoxLeave
            ' open the list again.
            If QuantityTextbox.Text.Trim = StringTable.EmptyText Then IsEntryPanelOpen = False
            EntryTextbox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Preselects the history row whose TextColumn15 value equals RecordId, or the first row when
    ''' no record is loaded. It then shows the list on top, disables Panel1 and focuses the grid so
    ''' the arrow keys and Enter work on the list.
    ''' </summary>
    Private Sub ShowDetailPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        If RecordId > 0 Then
            DataHelpers.SelectMatchingRow(HistoryGrid, HistoryGrid.Columns(TextColumn72.Name).Index, HistoryGrid.Columns(TextColumn15.Name).Index, RecordId)
        ElseIf HistoryGrid.RowCount > 0 Then
            HistoryGrid(TextColumn72.Name, 0).Selected = True
        End If
        ListPanel2.Visible = True
        ListPanel2.BringToFront()
        DescriptionTextbox2.Text = StringTable.EmptyText
        Panel1.Enabled = False
        HistoryGrid.Focus()
    End Sub
    ''' <summary>
    ''' Toggles IsEntryPanelOpen while the quantity box is blank. Example: the flag is False, so
    ''' leaving sets it True and opens the list; if it is already True, leaving only sets it False
    ''' and the list is not shown. Errors from opening the list are swallowed, and the label below
    ''' is set in every case.
    ''' </summary>
    Private Sub OnSearchBoxLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        If QuantityTextbox.Text.Trim = StringTable.EmptyText Then
            Try
                If IsEntryPanelOpen = False Then
                    IsEntryPanelOpen = True
                    ShowDetailPanel(sender, e)
                Else
                    IsEntryPanelOpen = False
                End If
            Catch
            End Try
        End If
        Label164.Visible = True
        Label164.Text = StringTable.GetString8648
    End Sub

    ''' <summary>
    ''' Category index 0 means no category filter. Index n &gt; 0 appends GetString8649 followed by
    ''' n - 1 (for example index 3 appends 2), because &amp; binds more loosely than subtraction.
    ''' Primary, secondary and tertiary modes share the 8650 query prefix, and all other modes use
    ''' 8652.
    ''' </summary>
    Private Sub LoadGridData(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim filter As String = StringTable.EmptyText
        filter = IIf(CategoryCombo2.SelectedIndex > 0, StringTable.GetString8649 & CategoryCombo2.SelectedIndex - 1, StringTable.EmptyText)
        If DataHelpers.IsPrimaryMode Then
            DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString8650 & AltIndex & StringTable.GetString8651 & filter & StringTable.LazyString1934, HistoryGrid)
        ElseIf DataHelpers.IsSecondaryMode Or DataHelpers.IsTertiaryMode Then
            DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString8650 & AltIndex & StringTable.GetString8651 & filter & StringTable.LazyString1934, HistoryGrid)
        Else
            DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString8652 & AltIndex & StringTable.GetString8651 & filter & StringTable.LazyString1934, HistoryGrid)
        End If
        ' Status colours are reapplied after every fill because FillGrid replaces the rows.
        ColorRowsByStatus()
    End Sub
    Private Sub OnRefreshClick(ByVal sender As Object, ByVal e As System.EventArgs)
        LoadRecord()
    End Sub
    ''' <summary>
    ''' Needs two Yes answers, and DefaultButton2 makes No the default on both dialogs. The first
    ''' prompt lists four cells of the current row. After the statement runs, the row stays in the
    ''' grid and is marked Coral instead of being removed.
    ''' </summary>
    Private Sub DeleteSelectedRecord2(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not IsNothing(DataGrid1.CurrentRow) Then
            If MsgBox(StringTable.GetString8653 & DataGrid1.CurrentRow.Cells(TextColumn21.Name).Value & StringTable.CachedText1528 & StringTable.PromptPart2 & DataGrid1.CurrentRow.Cells(TextColumn20.Name).Value & StringTable.CachedText1528 & StringTable.PromptPart3 & DataGrid1.CurrentRow.Cells(TextColumn222.Name).Value & StringTable.CachedText1528 & StringTable.PromptPart4 & DataGrid1.CurrentRow.Cells(TextColumn25.Name).Value, MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical, StringTable.GetString8654) = vbYes Then
                If MsgBox(StringTable.CachedText1256, MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical, StringTable.ConfirmTitle) = vbYes Then
                    ' CurrentId is set from the row before the recalculation and import run and
                    ' before the next line builds its statement from it.
                    CurrentId = DataGrid1.CurrentRow.Cells(Column35.Name).Value : RecalculateCurrentRow() : Import(-1, False)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _documentCode & StringTable.GetString8655 & CurrentId, True, True, StringTable.EmptyText)
                    DataGrid1.CurrentRow.Cells(TextColumn21.Name).Style.BackColor = Color.Coral
                    ' The three action controls are disabled when Column36 equals GetString1018 or
                    ' the StringAt6433 cell is true. Because VB's Or does not short-circuit, both
                    ' cells are read either way.
                    If DataGrid1.CurrentRow.Cells(Column36.Name).Value = StringTable.GetString1018 Or DataGrid1.CurrentRow.Cells(StringTable.StringAt6433).Value Then
                        Button4.Enabled = False : Button5.Enabled = False : ActionControl.Enabled = False
                    Else
                        Button4.Enabled = True : Button5.Enabled = True : ActionControl.Enabled = True
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub OnNavigateClick(ByVal sender As Object, ByVal e As System.EventArgs)
        RecalculateTotals()
    End Sub
    ''' <summary>
    ''' Works like UpdateFilterText, but for the sort fragment. Index 0, and any index above 2,
    ''' leaves _currentOrder empty.
    ''' </summary>
    Private Sub UpdateSortOrder(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsFilterActive = True Then
            _currentOrder = StringTable.EmptyText
            If OrderCombo.SelectedIndex = 1 Then
                _currentOrder = StringTable.GetString8656
            ElseIf OrderCombo.SelectedIndex = 2 Then
                _currentOrder = StringTable.GetString8657
            End If
            RefreshGrid(-1)
        End If
    End Sub
    ''' <summary>
    ''' Copies the text and date from the first pair of controls to the second only while
    ''' CopyCheckBox is checked.
    ''' </summary>
    Private Sub CopyFieldsFromSource(ByVal sender As Object, ByVal e As System.EventArgs)
        If CopyCheckBox.Checked = True Then
            Textbox5.Text = Textbox1.Text : TargetDatePicker.Text = DatePicker1.Text
        End If
    End Sub
    ''' <summary>
    ''' Clears LedgerGrid and, when a record is loaded, refills it from one of five queries. The
    ''' choice depends on ModeRadio, ShowDetailCheckBox and whether the mode is transfer or expense.
    ''' With RecordId 0 the grid is simply left empty. Any error is shown in a message box.
    ''' </summary>
    Private Sub RefreshGrid()
        Try
            ' ModeRadio forces the detail option on and hides both option checkboxes, so only the
            ' first query shape applies.
            If ModeRadio.Checked Then
                ShowDetailCheckBox.Checked = True : ShowDetailCheckBox.Visible = False : ShowExtraCheckBox.Visible = False
            Else
                ShowDetailCheckBox.Visible = True : ShowExtraCheckBox.Visible = True
            End If
            LedgerGrid.Rows.Clear()
            If RecordId > 0 Then
                ' Transfer and expense modes need an account. If the account box is blank, the
                ' method stops with a message after the grid has already been cleared.
                If (CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense) And (AccountHelpBox.Text.Trim = StringTable.EmptyText) Then
                    MsgBox(StringTable.GetString8658, MsgBoxStyle.Information) : AccountHelpBox.Focus() : Exit Sub
                End If
                Dim conn As OleDbConnection = DataHelpers.Db.connectionString, opened As Boolean = False
                Try
                    ' A second connection to a previous-period database is opened only when
                    ' ComboBox3 is positive and differs from RunCounter. Example: with RunCounter
                    ' 5, "4" opens the path built with 4, while "5" or "0" keep the default. If
                    ' creating or opening it fails, opened stays False.
                    If Not Val(ComboBox3.Text) = DataHelpers.RunCounter And Val(ComboBox3.Text) > 0 Then
                        conn = New OleDbConnection(StringTable.LazyString1955 & DataHelpers.PreviousBasePath & StringTable.GetString1043 & Val(ComboBox3.Text) & StringTable.LazyString1956 & StatusFiles.TitleText & StringTable.ConnectionSuffix) : conn.Open() : opened = True
                    End If
                Catch
                End Try
                ' row tracks the index of the row just added. This works because the grid was
                ' cleared above, so each Rows.Add(1) appends at that index.
                Dim cmd As OleDbCommand = Nothing, reader As OleDbDataReader = Nothing, row As Integer = 0 : DetailColumn.Visible = ShowDetailCheckBox.Checked
                Try
                ExtraColumn1.Visible = ShowExtraCheckBox.Checked : ExtraColumn2.Visible = ShowExtraCheckBox.Checked : ExtraColumn3.Visible = ShowExtraCheckBox.Checked : ExtraColumn4.Visible = ShowExtraCheckBox.Checked : ExtraColumn5.Visible = ShowExtraCheckBox.Checked
                ExtraColumn6.Visible = ShowExtraCheckBox.Checked : ExtraColumn7.Visible = ShowExtraCheckBox.Checked : ExtraColumn8.Visible = ShowExtraCheckBox.Checked : ExtraColumn9.Visible = ShowExtraCheckBox.Checked : ExtraColumn10.Visible = ShowExtraCheckBox.Checked
                ExtraColumn11.Visible = ShowExtraCheckBox.Checked : ExtraColumn12.Visible = ShowExtraCheckBox.Checked
                ' The ModeRadio query hides two columns and reads from the default connection,
                ' filtered by CurrentId and RecordId.
                If ModeRadio.Checked Then
                    LedgerGrid.Columns(StringTable.StringAt6627).Visible = False : LedgerGrid.Columns(StringTable.StringAt6636).Visible = False : cmd = New OleDbCommand(StringTable.GetString8659 & CurrentId & StringTable.GetString8660 & RecordId & StringTable.GetString8661, DataHelpers.Db.connectionString) : reader = cmd.ExecuteReader
                    While reader.Read
                        LedgerGrid.Rows.Add(1) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6625).Value = reader(StringTable.ReaderKeyA) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6626).Value = SetDateInShowFormat(reader(StringTable.ReaderKeyB)) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6650).Value = reader(StringTable.ReaderKeyC)
                        LedgerGrid.Rows(row).Cells(StringTable.StringAt6635).Value = reader(StringTable.CachedString732) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6638).Value = reader(StringTable.GetString3837) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6639).Value = reader(StringTable.CachedText1283) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6640).Value = reader(StringTable.GetString3836)
                        LedgerGrid.Rows(row).Cells(StringTable.GetString8662).Value = reader(StringTable.GetString4681) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6642).Value = reader(StringTable.GetString8640) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6648).Value = reader(StringTable.GetString8641) : row += 1
                    End While : reader.Close() : cmd.Dispose() : LedgerGrid.Focus()
                Else
                    LedgerGrid.Columns(StringTable.StringAt6636).Visible = True
                    If ShowDetailCheckBox.Checked Then
                        If CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense Then
                            ' Only the transfer and expense queries run on conn, which may be the
                            ' previous-period database. They append the last element of
                            ' AccountHelpBox.HelpValues as the account key, and OptionCheckBox
                            ' picks between two SQL fragments.
                            cmd = New OleDbCommand(StringTable.GetCachedString2947 & IIf(OptionCheckBox.Checked, StringTable.CachedText1270, StringTable.CachedText1269) & StringTable.GetString1046 & AccountHelpBox.HelpValues(AccountHelpBox.HelpValues.Length - 1), conn)
                        Else
                            cmd = New OleDbCommand(_baseSql & StringTable.StringAt7324 & CurrentId & StringTable.CachedText1235 & RecordId & StringTable.GetStringSlot2341, DataHelpers.Db.connectionString)
                        End If : reader = cmd.ExecuteReader
                        While reader.Read
                            LedgerGrid.Rows.Add(1) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6625).Value = reader(StringTable.GetStringSlot2395) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6626).Value = SetDateInShowFormat(reader(StringTable.CachedString723))
                            LedgerGrid.Rows(row).Cells(StringTable.StringAt6627).Value = SetDateInShowFormat(reader(StringTable.StringAt6464))
                            ' A row is shaded MistyRose when this date field is filled in and
                            ' CountDaysBetween returns a positive count up to CurrentDate. For
                            ' example, 3 shades the row, while 0 or a negative count leaves it
                            ' unshaded.
                            If reader(StringTable.StringAt7231).ToString.Trim <> StringTable.EmptyText Then
                                Dim days As Integer = ImportModule.CountDaysBetween(reader(StringTable.StringAt7231), DataHelpers.CurrentDate, True)
                                If days > 0 Then LedgerGrid.Rows(row).DefaultCellStyle.BackColor = Color.MistyRose
                            End If
                            LedgerGrid.Rows(row).Cells(StringTable.StringAt6650).Value = reader(StringTable.ReaderKeyC) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6635).Value = reader(StringTable.StringAt6445)
                            LedgerGrid.Rows(row).Cells(StringTable.StringAt6636).Value = reader(StringTable.GetStringSlot2464) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6637).Value = reader(StringTable.GetStringSlot2501) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6642).Value = reader(StringTable.CachedString732)
                            LedgerGrid.Rows(row).Cells(StringTable.StringAt6638).Value = reader(StringTable.ReaderKeyD) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6639).Value = reader(StringTable.ReaderKeyE) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6640).Value = reader(StringTable.ReaderKeyF) : LedgerGrid.Rows(row).Cells(StringTable.GetString8662).Value = reader(StringTable.GetStringSlot2476)
                            LedgerGrid.Rows(row).Cells(StringTable.StringAt6648).Value = reader(StringTable.CachedString767) : row += 1
                        End While : reader.Close() : cmd.Dispose() : LedgerGrid.Focus()
                    Else
                        ' The summary queries follow the same connection rules as the detail ones,
                        ' but they fill more columns per row.
                        If CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense Then
                            cmd = New OleDbCommand(StringTable.StringAt7187 & IIf(OptionCheckBox.Checked, BalanceTools.Choice80, BalanceTools.Choice81) & StringTable.StringAt7263 & AccountHelpBox.HelpValues(AccountHelpBox.HelpValues.Length - 1), conn)
                        Else
                            cmd = New OleDbCommand(BaseQuery & StringTable.GetString8663 & CurrentId & StringTable.CachedText1235 & RecordId & StringTable.GetStringSlot2341, DataHelpers.Db.connectionString)
                        End If : reader = cmd.ExecuteReader
                        While reader.Read
                            LedgerGrid.Rows.Add(1) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6625).Value = reader(StringTable.StringAt7103) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6626).Value = SetDateInShowFormat(reader(StringTable.CachedString723))
                            LedgerGrid.Rows(row).Cells(StringTable.StringAt6650).Value = reader(StringTable.ReaderKeyC) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6649).Value = reader(StringTable.GetStringSlot2440) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6629).Value = reader(StringTable.CachedText6064)
                            LedgerGrid.Rows(row).Cells(StringTable.StringAt6633).Value = reader(StringTable.CachedText6071) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6630).Value = reader(StringTable.GetString3955) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6634).Value = reader(StringTable.GetStringSlot2462) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6635).Value = reader(StringTable.GetStringSlot2463)
                            LedgerGrid.Rows(row).Cells(StringTable.StringAt6643).Value = reader(StringTable.GetString801) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6636).Value = reader(StringTable.GetStringSlot2464) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6637).Value = reader(StringTable.GetStringSlot2460) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6642).Value = reader(StringTable.GetStringSlot2478)
                            LedgerGrid.Rows(row).Cells(StringTable.StringAt6645).Value = reader(StringTable.CachedText6089) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6644).Value = reader(StringTable.CachedText6086) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6646).Value = reader(StringTable.CachedText6092) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6647).Value = reader(StringTable.GetStringSlot2474)
                            LedgerGrid.Rows(row).Cells(StringTable.StringAt6638).Value = reader(StringTable.ReaderKeyD) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6639).Value = reader(StringTable.ReaderKeyE) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6640).Value = reader(StringTable.ReaderKeyF) : LedgerGrid.Rows(row).Cells(StringTable.GetString8662).Value = reader(StringTable.GetStringSlot2476)
                            LedgerGrid.Rows(row).Cells(StringTable.StringAt6632).Value = reader(StringTable.GetStringSlot2502) : LedgerGrid.Rows(row).Cells(StringTable.StringAt6648).Value = reader(StringTable.CachedString767) : row += 1
                        End While : reader.Close() : cmd.Dispose() : LedgerGrid.Focus()
                    End If
                End If
                Finally
                    ' Closes a reader that an exception left open. The connection is closed only
                    ' if it was opened above, so the shared default connection stays open.
                    If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
                    If opened Then
                        Try
                            conn.Close()
                        Catch
                        End Try
                    End If
                End Try
            End If
        Catch
            ' Errors from any query or cell assignment end up here, and rows already added remain
            ' in the grid.
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.LocalizedText7687)
        End Try
    End Sub
#End Region

End Class
End Namespace
