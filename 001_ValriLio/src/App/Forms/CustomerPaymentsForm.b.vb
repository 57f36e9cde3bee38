' The form edits a parent row in RecordsGrid and keeps a list of child entries for it in
' GetResultsGrid, writing each change to the grid and to the database. Shared fields link the
' steps. _currentId, taken from the parent row, filters the child query in LoadGrid.
' _currentRecordId2 and _isEditMode decide whether SaveRecord inserts a new child or updates an
' existing one. _menuState and _eleventhCounter hold the cell that UpdateNavigation selects again
' afterwards. To change a child, call ResetForm or BeginEdit2 first, then SaveRecord, which
' refreshes one grid row through LoadRow and then calls LeaveEditMode; ApplyTotals sums the
' children by type into the parent's amount boxes.
Imports mySWTOOL.melraRel
Imports Localization

Namespace App.Forms
Partial Public Class EntryForm2
    Inherits Form

    ''' <summary>
    ''' The editor values go into the current RecordsGrid row first, and the update statement is
    ''' then built from those cells, so the grid and the database get the same values. The status
    ''' text and GetColumn41 follow three radio states: active, inactive, or neither.
    ''' </summary>
    Private Sub SaveCurrentRow(sender As Object, e As System.EventArgs)
        Try
            _currentId = RecordsGrid.CurrentRow.Cells(GetSrNoColumn.Name).Value
            RecordsGrid.CurrentRow.Cells(StatusTextColumn.Name).Value = IIf(GetActiveRadio.Checked, StringTable.CachedText1208, IIf(GetInactiveRadio.Checked, StringTable.CachedText1210, StringTable.BlankText))
            RecordsGrid.CurrentRow.Cells(GetColumn41.Name).Value = IIf(GetActiveRadio.Checked, EmptyValue, IIf(GetInactiveRadio.Checked, AltStatus, DefaultStatus))
            RecordsGrid.CurrentRow.Cells(DateTextColumn.Name).Value = DirectCast(GetReportDate, MaskedTextBox).Text
            RecordsGrid.CurrentRow.Cells(FirstAmountColumn.Name).Value = EntryBox26.Value
            RecordsGrid.CurrentRow.Cells(TaxAmountColumn.Name).Value = TaxTextBox.Value
            RecordsGrid.CurrentRow.Cells(SecondAmountColumn.Name).Value = EntryBox24.Value
            ' The balance is the row total minus the three entered amounts, so a total of 1000
            ' with 600, 50 and 100 entered gives 250.
            RecordsGrid.CurrentRow.Cells(BalanceColumn.Name).Value = RecordsGrid.CurrentRow.Cells(TotalColumn.Name).Value - (EntryBox26.Value + TaxTextBox.Value + EntryBox24.Value)
            RecordsGrid.CurrentRow.Cells(GetColumn51.Name).Value = FirstNoteTextBox.Text.Trim
            RecordsGrid.CurrentRow.Cells(GetColumn52.Name).Value = SecondNoteTextBox.Text.Trim
            ' PendingColumn is set to 0 only when the active radio is checked; in any other state
            ' it keeps its value.
            If GetActiveRadio.Checked Then RecordsGrid.CurrentRow.Cells(PendingColumn.Name).Value = 0
            ' Single quotes in both notes are doubled so that a note such as O'Neil stays inside
            ' one quoted literal. The row is chosen by the _currentId captured above, and
            ' _recordKey is placed at the start of the statement.
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & _recordKey & StringTable.GetString8750 & RecordsGrid.CurrentRow.Cells(GetColumn41.Name).Value & StringTable.GetString1076 & StringTable.GetString8751 & GetReportDate.SetDateInSaveFormat & StringTable.GetString8752 & RecordsGrid.CurrentRow.Cells(FirstAmountColumn.Name).Value _
                & StringTable.GetString1076 & StringTable.GetString8753 & RecordsGrid.CurrentRow.Cells(TaxAmountColumn.Name).Value & StringTable.GetString8754 & RecordsGrid.CurrentRow.Cells(SecondAmountColumn.Name).Value & StringTable.GetString1076 & StringTable.CachedString29158 & Replace(RecordsGrid.CurrentRow.Cells(GetColumn51.Name).Value, "'", "''") _
                & StringTable.CachedString29159 & Replace(RecordsGrid.CurrentRow.Cells(GetColumn52.Name).Value, "'", "''") & StringTable.GetString1094 & StringTable.GetString8756 & RecordsGrid.CurrentRow.Cells(StatusTextColumn.Name).Value & StringTable.GetString1059 & StringTable.GetString1100 & _currentId, True, True, StringTable.BlankText)
            ' This runs only when no step above threw; any exception skips it, so the toolbar
            ' panel stays visible.
            HideEditPanel(sender, e)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The toolbar panel is swapped for the report panel, and the child grid is then reloaded for
    ''' the parent row held in _currentId.
    ''' </summary>
    Private Sub ShowGridPanel(sender As Object, e As System.EventArgs)
        GetToolbarPanel.Visible = False
        GetReportPanel.BringToFront()
        GetReportPanel.Visible = True
        LoadGrid()
    End Sub

    ''' <summary>
    ''' Re-enables RecordsPanel and returns focus to RecordsGrid once the toolbar panel is hidden.
    ''' </summary>
    Private Sub HideEditPanel(sender As Object, e As System.EventArgs)
        GetToolbarPanel.Visible = False
        RecordsPanel.Enabled = True
        RecordsGrid.Focus()
    End Sub

    ''' <summary>
    ''' Prepares a new child entry. Clearing _currentRecordId2 and _isEditMode makes SaveRecord take
    ''' its insert path.
    ''' </summary>
    Private Sub ResetForm(sender As Object, e As System.EventArgs)
        _currentRecordId2 = 0
        _isEditMode = False
        GetGroupRadio.Checked = True
        GetReferenceDate.Text = StringTable.BlankText
        ' The amount starts at zero, and SaveRecord rejects zero until the user changes it.
        GetSearchTextbox.Text = 0
        GetNotesTextbox.Text = StringTable.BlankText
        HelpLookupTextBox.Text = StringTable.BlankText
        DefaultModeRadio.Checked = True
        ItemComboBox.SelectedIndex = 0
        ' RowCount is the index the appended row will get. With 3 rows, _menuState becomes 3, and
        ' after LoadRow appends, UpdateNavigation selects row 3's date cell.
        _menuState = GetResultsGrid.RowCount
        _eleventhCounter = GetResultsGrid.Columns(DateColumn.Name).Index
        GetGridPanel.Enabled = True
        GetOptionsPanel.Enabled = False
        GetReferenceDate.Focus()
    End Sub

    ''' <summary>
    ''' Remembers the current cell so that UpdateNavigation selects it again after the save. If
    ''' there is no current cell, the earlier position is kept.
    ''' </summary>
    Private Sub BeginEdit2(sender As Object, e As System.EventArgs)
        _isEditMode = True
        If Not IsNothing(GetResultsGrid.CurrentCell) Then
            _menuState = GetResultsGrid.CurrentCell.RowIndex
            _eleventhCounter = GetResultsGrid.CurrentCell.ColumnIndex
        End If
        LoadCurrentRowIntoEditor()
        GetGridPanel.Enabled = True
        GetOptionsPanel.Enabled = False
        GetReferenceDate.Focus()
    End Sub

    Private Sub DeleteCurrentRecord(sender As Object, e As System.EventArgs)
        Try
            GetResultsGrid.Focus()
            ' Both confirmations must be answered Yes. vbDefaultButton2 makes No the default, so
            ' pressing Enter cancels.
            If MsgBox(StringTable.LocalizedText7586, vbYesNo + vbCritical + vbDefaultButton2 + vbApplicationModal, StringTable.CachedText1255) = vbYes Then
                If MsgBox(StringTable.CachedText1256, vbYesNo + vbCritical + vbDefaultButton2 + vbApplicationModal, StringTable.CachedText1255) = vbYes Then
                    _currentRecordId2 = GetResultsGrid.CurrentRow.Cells(IdColumn.Name).Value
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8746 & _currentRecordId2, True, True, StringTable.BlankText)

                    ' _menuState now points at the removed row's slot. UpdateNavigation then
                    ' selects the row that moved up into it; if the last row was deleted, the
                    ' index equals RowCount and nothing is selected.
                    _menuState = GetResultsGrid.CurrentRow.Index
                    GetResultsGrid.Rows.RemoveAt(_menuState)
                    UpdateNavigation()
                End If
            End If
        Catch
        End Try
        ' Focus returns to the grid whether the delete ran, was cancelled or failed.
        GetResultsGrid.Focus()
    End Sub

    ''' <summary>
    ''' There are two modes. When LoadGrid passes a reader, the reader's current record is copied
    ''' into rowIndex and the reader is left open. Without a reader, LoadRow fetches one record
    ''' itself: it appends a row holding _currentRecordId2 when not in edit mode, or targets the
    ''' current row in edit mode.
    ''' </summary>
    Private Sub LoadRow(Optional rowIndex As Integer = 0, Optional reader As OleDb.OleDbDataReader = Nothing)
        Dim cmd As OleDb.OleDbCommand = Nothing, recordId As Integer = _currentRecordId2
        Try
            If IsNothing(reader) Then
                If Not _isEditMode Then
                    GetResultsGrid.Rows.Add(1)
                    rowIndex = GetResultsGrid.RowCount - 1
                    GetResultsGrid.Item(IdColumn.Name, rowIndex).Value = recordId
                Else
                    rowIndex = GetResultsGrid.CurrentCell.RowIndex
                End If
                ' The target row's IdColumn value is the key for the single-record query.
                cmd = New OleDb.OleDbCommand(_baseQuery2 & StringTable.GetString1079 & GetResultsGrid.Item(IdColumn.Name, rowIndex).Value, DataHelpers.ConnectionHolder2.connectionString)
                reader = cmd.ExecuteReader
                reader.Read()
            End If
            If reader.HasRows Then
                GetResultsGrid.Rows(rowIndex).Cells(IdColumn.Name).Value = reader(StringTable.IdField)
                GetResultsGrid.Rows(rowIndex).Cells(FieldColumn1.Name).Value = reader(StringTable.CachedText1273)
                GetResultsGrid.Rows(rowIndex).Cells(FieldColumn2.Name).Value = reader(StringTable.GetString4947)
                GetResultsGrid.Rows(rowIndex).Cells(FieldColumn3.Name).Value = reader(StringTable.CachedString784)
                GetResultsGrid.Rows(rowIndex).Cells(FieldColumn4.Name).Value = reader(StringTable.StringAt6685)
                GetResultsGrid.Rows(rowIndex).Cells(DateColumn.Name).Value = GetReferenceDate.SetDateInShowFormat(reader(StringTable.DateField), True)
                GetResultsGrid.Rows(rowIndex).Cells(AmountColumn.Name).Value = reader(StringTable.AmountField)
                GetResultsGrid.Rows(rowIndex).Cells(TypeColumn.Name).Value = reader(StringTable.TypeField)
                GetResultsGrid.Rows(rowIndex).Cells(NotesColumn.Name).Value = reader(StringTable.NotesField)
            End If
        Catch
        End Try
        ' Only when LoadRow opened its own command does it hand that command and reader to this
        ' DataHelpers overload and update navigation. During LoadGrid's loop the shared reader
        ' stays in LoadGrid's hands, and navigation is updated once at the end.
        If Not IsNothing(cmd) Then
            DataHelpers.ExecuteNonQuery(cmd, reader, Nothing)
            UpdateNavigation()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the whole child grid from the query filtered by _currentId. rowIndex moves in step
    ''' with the reader, so each record fills the row just added.
    ''' </summary>
    Public Sub LoadGrid()
        Try
            Dim cmd As OleDb.OleDbCommand = Nothing, reader As OleDb.OleDbDataReader, rowIndex As Integer = 0
            cmd = New OleDb.OleDbCommand(_baseQuery2 & StringTable.StringAt7263 & _currentId, DataHelpers.ConnectionHolder2.connectionString)
            reader = cmd.ExecuteReader
            GetResultsGrid.Rows.Clear()
            While reader.Read
                ' LoadRow adds no row when it is given a reader, so the row must exist before the
                ' call.
                GetResultsGrid.Rows.Add(1)
                LoadRow(rowIndex, reader)
                rowIndex += 1
            End While
            reader.Close()
            cmd.Dispose()
            UpdateNavigation()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.GetString8749)
        End Try
        GetResultsGrid.Focus()
    End Sub

    Private Sub UpdateNavigation()
        ' When the grid is empty, only the back and next buttons are turned off; GetOkButton keeps
        ' its state.
        If GetResultsGrid.Rows.Count > 0 Then
            GetOkButton.Enabled = True
            GetBackButton.Enabled = True
            GetNextButton.Enabled = True
            ' The saved cell is selected again only if its row index is still in range and its
            ' column is visible.
            If _menuState < GetResultsGrid.RowCount And GetResultsGrid.Columns(_eleventhCounter).Visible = True Then GetResultsGrid.Item(_eleventhCounter, _menuState).Selected = True
        Else
            GetBackButton.Enabled = False
            GetNextButton.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Sums AmountColumn by TypeColumn: type 1, type 2, and everything else. Val turns a
    ''' non-numeric amount into 0. For example, type 1 rows of 100 and 25 with a type 2 row of 40
    ''' set TaxTextBox to 125 and EntryBox24 to 40.
    ''' </summary>
    Private Sub ApplyTotals(sender As Object, e As System.EventArgs)
        Try
            Dim typeOneTotal As Double = 0, typeTwoTotal As Double = 0, otherTotal As Double = 0
            Dim answer As DialogResult
            For rowIndex As Integer = 0 To GetResultsGrid.RowCount - 1
                Select Case GetResultsGrid.Item(TypeColumn.Name, rowIndex).Value
                    Case 1 : typeOneTotal += Val(GetResultsGrid.Item(AmountColumn.Name, rowIndex).Value)
                    Case 2 : typeTwoTotal += Val(GetResultsGrid.Item(AmountColumn.Name, rowIndex).Value)
                    Case Else : otherTotal += Val(GetResultsGrid.Item(AmountColumn.Name, rowIndex).Value)
                End Select
            Next
            answer = DialogResult.Yes
            ' The user is asked only when TaxTextBox already holds a nonzero value that differs
            ' from the type 1 total. No is the default, and answering No leaves both boxes
            ' unchanged.
            If TaxTextBox.Value <> 0 And TaxTextBox.Value <> typeOneTotal Then answer = MsgBox(StringTable.CachedString29160, vbYesNo + vbDefaultButton2, Nothing)
            If answer = DialogResult.Yes Then
                TaxTextBox.Text = typeOneTotal
                EntryBox24.Text = typeTwoTotal
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Nothing)
        End Try
        ' The panels switch back even after an error.
        GetToolbarPanel.BringToFront()
        GetToolbarPanel.Visible = True
        GetReportPanel.Visible = False
        GetApplyButton.Focus()
    End Sub

    ''' <summary>
    ''' A blank date or a zero amount stops the save, and focus moves to the field at fault.
    ''' </summary>
    Private Sub SaveRecord(sender As Object, e As System.EventArgs)
        Try
            If GetReferenceDate.IsBlankDate Then
                MsgBox(StringTable.GetString8758, vbInformation, Nothing)
                GetReferenceDate.Focus()
            ElseIf GetSearchTextbox.Value = 0 Then
                MsgBox(StringTable.GetString8759, vbInformation, StringTable.GetString1067)
                GetSearchTextbox.Focus()
            Else
                If Not _isEditMode Then
                    ' In insert mode, this call with -1 returns the new record's id. That id is
                    ' used for a linking insert and then by the same update path that edited
                    ' records take.
                    _currentRecordId2 = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7543, -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8763 & _currentRecordId2 & StringTable.GetString1076 & _columnWidthC & StringTable.GetString1076 & _currentId & StringTable.ClosingText, True, True, StringTable.BlankText)
                End If
                ' The type code 1, 2 or 3 comes from the three radios and matches the Select Case
                ' in LoadCurrentRowIntoEditor. The nested call on the other connection contributes
                ' a value looked up by _batchNumber.
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7547 & Replace(PrefixTextBox.Text, "'", "''") & StringTable.GetString1090 & DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8767 & _batchNumber, True) & StringTable.GetString1094 & StringTable.GetString8768 & IIf(GetGroupRadio.Checked, GetGroupRadio.Text, IIf(GetSortDescRadio.Checked, GetSortDescRadio.Text, GetSortAscRadio.Text)) & StringTable.GetString1094 _
                    & StringTable.GetString8769 & IIf(GetGroupRadio.Checked, 1, IIf(GetSortDescRadio.Checked, 2, 3)) & StringTable.GetString1076 & StringTable.GetString8770 & GetReferenceDate.SetDateInSaveFormat & StringTable.GetString8771 & GetSearchTextbox.Value & StringTable.GetString1076 & StringTable.GetString1097 & Replace(GetNotesTextbox.Text.Trim, "'", "''") _
                    & StringTable.GetString1059 & StringTable.GetString1100 & _currentRecordId2, True, True, StringTable.BlankText)
                ' The stored mode is 2 for AlternateModeRadio and 1 otherwise.
                ' LoadCurrentRowIntoEditor reads any value other than 2 back as the default mode.
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8772 & IIf(AlternateModeRadio.Checked, 2, 1) & StringTable.GetString1100 & _currentRecordId2, False, True, StringTable.BlankText)
                ' Item texts longer than 100 characters carry a value from position 103 onward;
                ' Mid is 1-based. Val parses that slice, and LoadCurrentRowIntoEditor compares the
                ' same slice to find the item again.
                If ItemComboBox.Text.Length > 100 Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8773 & Val(Mid(ItemComboBox.Text, 103).Trim) & StringTable.GetString1100 & _currentRecordId2, False, True, StringTable.BlankText)
                Else
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8774 & _currentRecordId2, False, True, StringTable.BlankText)
                End If
                If HelpLookupTextBox.Text.Trim.Length > 0 Then
                    ' When the lookup has text, the last entry of HelpValues is stored.
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8775 & HelpLookupTextBox.HelpValues(HelpLookupTextBox.HelpValues.Length - 1) & StringTable.GetString1100 & _currentRecordId2, False, True, StringTable.BlankText)
                Else
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8779 & _currentRecordId2, False, True, StringTable.BlankText)
                End If
                ' rowIndex 0 is ignored here because no reader is passed. LoadRow relies on
                ' _isEditMode still holding this save's mode to choose between appending and
                ' refreshing, so it must run before anything resets that flag.
                LoadRow(0, Nothing)
                LeaveEditMode(sender, e)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Locks the entry panel and re-enables the options panel, returning the form to list mode.
    ''' </summary>
    Private Sub LeaveEditMode(sender As Object, e As System.EventArgs)
        GetGridPanel.Enabled = False
        GetOptionsPanel.Enabled = True
        GetResultsGrid.Focus()
    End Sub

    Private Sub RefreshDueDate(sender As Object, e As System.EventArgs)
        ' The due date is the start date plus the number of days. The records for the start date
        ' are imported next, and the input states are refreshed only when HoldCheckBox is
        ' unchecked.
        DueDateBox.Text = StartDateBox.AddDaysInDate(DaysTextBox.Value, StartDateBox.Text)
        DataHelpers.ImportDatedRecords(StartDateBox.Text)
        If Not HoldCheckBox.Checked Then RefreshInputStates(sender, e)
    End Sub

    Private Sub OnCellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' The editor reads from the grid's CurrentRow, not from e.RowIndex.
        LoadCurrentRowIntoEditor()
    End Sub

    Private Sub HandleEnterKey(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        If GetResultsGrid.Rows.Count > 0 Then
            ' Enter starts an edit only when rows exist and GetBackButton is enabled. Handled
            ' stops the grid's default move to the next row.
            If e.KeyCode = Keys.Enter Then
                If GetBackButton.Enabled Then
                    e.Handled = True
                    BeginEdit2(sender, e)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The editor is filled from the current row's cells. A second query by _currentRecordId2 then
    ''' returns the mode, the item value and the help value in columns 0 to 2.
    ''' </summary>
    Private Sub LoadCurrentRowIntoEditor()
        _currentRecordId2 = GetResultsGrid.CurrentRow.Cells(IdColumn.Name).Value
        GetReferenceDate.Text = GetResultsGrid.CurrentRow.Cells(DateColumn.Name).Value
        GetSearchTextbox.Text = GetResultsGrid.CurrentRow.Cells(AmountColumn.Name).Value
        GetNotesTextbox.Text = GetResultsGrid.CurrentRow.Cells(NotesColumn.Name).Value
        Select Case GetResultsGrid.CurrentRow.Cells(TypeColumn.Name).Value
            Case 1 : GetGroupRadio.Checked = True
            Case 2 : GetSortDescRadio.Checked = True
            Case Else : GetSortAscRadio.Checked = True
        End Select
        Try
            Dim cmd As New OleDb.OleDbCommand(StringTable.CachedString29161 & _currentRecordId2, DataHelpers.ConnectionHolder2.connectionString), reader As OleDb.OleDbDataReader = cmd.ExecuteReader, lastIndex As Integer, itemIndex As Integer
            reader.Read()
            If reader.HasRows Then
                DefaultModeRadio.Checked = IIf(reader(0) <> 2, True, False)
                AlternateModeRadio.Checked = IIf(reader(0) = 2, True, False)
                lastIndex = ItemComboBox.Items.Count - 1
                For itemIndex = 0 To lastIndex
                    ' The combo item is matched by its slice from position 103 onward. If no item
                    ' matches, the previous selection stays.
                    If Mid(ItemComboBox.Items(itemIndex), 103).Trim = reader(1).ToString Then
                        ItemComboBox.SelectedIndex = itemIndex
                        Exit For
                    End If
                Next
                HelpLookupTextBox.SetHelpValue(reader(2))
            Else
                HelpLookupTextBox.Text = StringTable.BlankText
                DefaultModeRadio.Checked = True
                ItemComboBox.SelectedIndex = -1
            End If
            DataHelpers.ExecuteNonQuery(cmd, reader, Nothing)
        Catch
        End Try
    End Sub

End Class
End Namespace
