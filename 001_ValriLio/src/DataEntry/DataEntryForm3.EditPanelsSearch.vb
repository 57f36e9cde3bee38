' Manages an entry grid of date and amount rows, together with pop-up picker grids that fill in
' fields on the form. ItemGrid sits in MainPanelGrid and KeyboardGrid sits in DetailPanelGrid.
' Each picker opens over a host panel and disables it; Enter copies the chosen row back into the
' host's boxes, then the picker closes and focus returns. For ItemGrid, the host is chosen by
' visibility, checked as PanelFour, then EntryPanel, then MessagePanel, in the same order when
' values are written and when the panel closes. The _isEnabled flag is shared by the text-change
' handlers and the open routines.
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class DataEntryForm3
    Inherits Form

#Region "Events"

    ''' <summary>
    ''' Removal needs two Yes answers in a row, and both prompts default to No. With no current row
    ''' nothing happens; after removal the grid buttons are refreshed to match the new row set.
    ''' </summary>
    Private Sub DeleteCurrentRow(sender As Object, e As EventArgs)
        Try
            If IsNothing(EntryGrid.CurrentRow) Then Exit Sub
            If MsgBox(StringTable.GetString8944(), vbCritical + vbYesNo + vbDefaultButton2, StringTable.CachedText1255()) = vbYes Then
                If MsgBox(StringTable.GetString8947(), vbCritical + vbYesNo + vbDefaultButton2, StringTable.CachedText1255()) = vbYes Then
                    EntryGrid.Rows.RemoveAt(EntryGrid.CurrentRow.Index)
                    Call UpdateGridButtons()
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Rejects a blank date or a zero amount and focuses the offending input. Otherwise the values
    ''' are written into a row: in add mode a new row is appended; otherwise the current row is
    ''' overwritten.
    ''' </summary>
    Private Sub SaveEntry(sender As Object, e As EventArgs)
        Try
            If DateInput3.Text.Trim = StringTable.EmptyString() Then
                MsgBox(StringTable.RequiredValueMessage(), vbInformation)
                DateInput3.Focus()
            ElseIf InputBox16.Value = 0 Then
                MsgBox(StringTable.ZeroValueMessage(), vbInformation)
                InputBox16.Focus()
            Else
                Dim tmpRowIndex As Integer = 0
                Dim tmpLTKD As String = DateInput3.Text
                Dim tmpLSoLuong As Double = InputBox16.Value
                If (_isAdding) Then
                    EntryGrid.Rows.Add(1)
                    ' Rows.Add(1) appends a single row, so Count - 1 is its index; with 3 existing
                    ' rows the values go to index 3.
                    tmpRowIndex = EntryGrid.Rows.Count - 1
                Else
                    tmpRowIndex = EntryGrid.CurrentRow.Index
                End If

                EntryGrid(StringTable.LazyString21449(), tmpRowIndex).Value = tmpLTKD
                EntryGrid(StringTable.LazyString21451(), tmpRowIndex).Value = tmpLSoLuong
                Call UpdateGridButtons()
                ' The follow-up differs by mode: adding goes on to BeginEditRow for the next
                ' entry, while editing calls ToggleRowEditing.
                If _isAdding Then BeginEditRow(sender, e) Else ToggleRowEditing(sender, e)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Sums the amount column with Val, which yields 0 for text that does not start with a number;
    ''' cells "12.5", "abc" and "3" give 15.5.
    ''' </summary>
    Private Sub RecalculateTotal()
        Try
            Dim tempresult As Double = 0
            For dem As Integer = 0 To EntryGrid.RowCount - 1
                tempresult += Val(EntryGrid(StringTable.LazyString21451(), dem).Value)
            Next

            TotalTextBox.Text = tempresult
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try


    End Sub
    ''' <summary>
    ''' KeyDown handler for ItemGrid that copies the chosen row into whichever host panel is
    ''' showing, then closes the picker through CloseEditPanel.
    ''' </summary>
    Private Sub HandleEnterKey(sender As Object, e As KeyEventArgs)
        Try
            If e.KeyCode = Keys.[Return] Then
                ' Marking the key handled stops the grid's default Enter processing, so the row
                ' that gets read stays the current one.
                e.Handled = True
                If PanelFour.Visible = True Then
                    ' A failed database load is reported here, and CloseEditPanel still runs; a
                    ' failure in the other branches skips it through the outer handler.
                    Try
                        TextboxEight.Text = ItemGrid.CurrentRow.Cells(ItemNameColumn.Name).Value
                        TextboxSeven.Text = ItemGrid.CurrentRow.Cells(ItemNoteColumn.Name).Value

                        ' OleDb binds parameters by position, so the "?" name given to
                        ' AddWithValue does not matter; the selected item's id fills the single
                        ' placeholder appended to the query text.
                        DataHelpers.DataConnection.Command = New OleDb.OleDbCommand(StringTable.LazyString21580() & "?", DataHelpers.DataConnection.connectionString)
                        DataHelpers.DataConnection.Command.Parameters.AddWithValue("?", ItemGrid.CurrentRow.Cells(ItemIdColumn.Name).Value)

                        DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader

                        DataHelpers.DataConnection.Reader.Read()
                        ' When no record matches, the detail boxes keep whatever values they held
                        ' before.
                        If DataHelpers.DataConnection.Reader.HasRows Then
                            TextboxTen.Text = DataHelpers.DataConnection.Reader(StringTable.FieldName1()).ToString.Trim
                            ComboThree.Text = DataHelpers.DataConnection.Reader(StringTable.FieldName2()).ToString.Trim

                            TextboxEleven.Text = DataHelpers.DataConnection.Reader(StringTable.FieldName3()).ToString.Trim
                            ComboFour.Text = DataHelpers.DataConnection.Reader(StringTable.FieldName4()).ToString.Trim
                            ComboFive.Text = DataHelpers.DataConnection.Reader(StringTable.FieldName5()).ToString.Trim


                            TextboxNine.Text = DataHelpers.DataConnection.Reader(StringTable.FieldName6()).ToString.Trim
                            ComboTwo.Text = DataHelpers.DataConnection.Reader(StringTable.FieldName7()).ToString.Trim
                            TextboxSix.Text = DataHelpers.DataConnection.Reader(StringTable.FieldName8()).ToString.Trim
                        End If
                        DataHelpers.CloseReader(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, Nothing)
                    Catch ex As Exception
                        MsgBox(Err.Description)
                    End Try
                ElseIf EntryPanel.Visible = True Then
                    ' The id is kept in _selectedId so that a later OpenEditPanel can reposition
                    ' the grid on this item.
                    _selectedId = ItemGrid.CurrentRow.Cells(ItemIdColumn.Name).Value
                    EntryTextBox.Text = ItemGrid.CurrentRow.Cells(ItemNameColumn.Name).Value
                    NoteText = ItemGrid.CurrentRow.Cells(ItemNoteColumn.Name).Value
                    NoteBox.Text = NoteText
                Else
                    _selectedId = ItemGrid.CurrentRow.Cells(ItemIdColumn.Name).Value
                    MessageTextBox.Text = ItemGrid.CurrentRow.Cells(ItemNameColumn.Name).Value
                End If
                ' CloseEditPanel tests visibility in the same order as the branches above, so it
                ' re-enables and focuses the panel that just received the values.
                CloseEditPanel(sender, e)


            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Hides the picker and hands control back to the host. If neither PanelFour nor EntryPanel is
    ''' visible, MessagePanel is the one re-enabled.
    ''' </summary>
    Private Sub CloseEditPanel(sender As Object, e As EventArgs)
        MainPanelGrid.Visible = False

        If PanelFour.Visible = True Then
            PanelFour.Enabled = True
            TextboxEight.Focus()
        ElseIf EntryPanel.Visible = True Then
            EntryPanel.Enabled = True
            EntryTextBox.Focus()
        Else
            MessagePanel.Enabled = True
            MessageTextBox.Focus()
        End If
    End Sub
    ''' <summary>
    ''' If an item was picked before (_selectedId &gt; 0), SelectMatchingRow gets the name and id
    ''' column indices and the id, to put the grid back on that item before InitDataGrid runs.
    ''' Otherwise the first row's name cell is selected when rows exist. EntryPanel is disabled
    ''' while the overlay is up, and CloseEditPanel undoes this.
    ''' </summary>
    Private Sub OpenEditPanel(sender As Object, e As EventArgs)
        _isEnabled = True
        If _selectedId > 0 Then
            Dim grid As DataGridView = ItemGrid
            DataHelpers.SelectMatchingRow(grid, ItemGrid.Columns(ItemNameColumn.Name).Index, ItemGrid.Columns(ItemIdColumn.Name).Index, _selectedId)
            InitDataGrid(grid)
        Else
            If ItemGrid.RowCount > 0 Then ItemGrid(ItemNameColumn.Name, 0).Selected = True
        End If

        MainPanelGrid.Visible = True
        MainPanelGrid.BringToFront()
        EntryPanel.Enabled = False
        ItemGrid.Focus()
    End Sub
    ''' <summary>
    ''' Reacts only when EntryTextBox is blank. The first blank event opens the picker, and the next
    ''' one only resets _isEnabled, so the picker is not reopened by every text change. Exceptions
    ''' from opening are ignored.
    ''' </summary>
    Private Sub ApplySearchOnTextChange(sender As Object, e As EventArgs)
        If EntryTextBox.Text.Trim = StringTable.EmptyString() Then
            Try
                If Not _isEnabled Then
                    _isEnabled = True
                    OpenEditPanel(sender, e)
                Else
                    _isEnabled = False
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Space is marked handled so no space character reaches the box, and the picker opens instead.
    ''' </summary>
    Private Sub HandleSpaceKey(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then
            e.Handled = True
            OpenEditPanel(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Fills ItemGrid from a query assembled from fixed parts. The middle part is Choice38 in
    ''' AdjustmentMode and Choice29 otherwise, the same choice OpenNewRecordWindow passes on.
    ''' </summary>
    Public Sub ReloadGridData()
        Try
            Dim grid As DataGridView = ItemGrid
            DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetCachedString2912() & IIf(CurrentMode = AdjustmentMode, BalanceTools.Choice38, BalanceTools.Choice29) & StringTable.GetString1023(), grid)
            Call InitDataGrid(grid)

            ' When the item setting equals the flag value, each visible column from index 1 up is
            ' hidden, and shown again only if an enabled SecondaryRows entry (third field True)
            ' names its DataPropertyName in upper case. That entry's second field sets the
            ' DisplayIndex. Column 0 is never changed.
            If ImportModule.RecordValues(ImportModule.ItemSettingIndex) = StringTable.GetString1018() Then
                For col As Integer = 1 To ItemGrid.ColumnCount - 1
                    If ItemGrid.Columns(col).Visible Then
                        ItemGrid.Columns(col).Visible = False
                        For i As Integer = 0 To ImportModule.SecondaryRows.Count - 1
                            If ImportModule.SecondaryRows(i)(2) = True Then
                                ' The property name is upper-cased but the entry's first field is
                                ' not: a column bound to "price" matches an entry holding "PRICE".
                                If ImportModule.SecondaryRows(i)(0) = UCase(ItemGrid.Columns(col).DataPropertyName) Then
                                    ItemGrid.Columns(col).DisplayIndex = ImportModule.SecondaryRows(i)(1)
                                    ItemGrid.Columns(col).Visible = True
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                Next
            End If
            ItemGrid.Focus()
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Hides rows whose cell in the current cell's column does not contain the search text,
    ''' compared case-insensitively; "ab" keeps a row holding "Cabin".
    ''' </summary>
    Private Sub FilterRows(sender As Object, e As EventArgs)
        If Not IsNothing(ItemGrid.CurrentCell) Then
            If SearchBox.Text.Trim <> StringTable.EmptyString() Then
                For aX As Integer = 0 To ItemGrid.RowCount - 1
                    ' The Try is per row: a row whose check throws, for example on an empty cell,
                    ' keeps its previous visibility and the loop goes on.
                    Try
                        ItemGrid.Rows(aX).Visible = IIf(ItemGrid.Rows(aX).Cells(ItemGrid.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(Me.SearchBox.Text.ToUpper) > -1, True, False)
                    Catch ex As Exception
                    End Try
                Next
            Else
                ' An empty search box gives a message instead of clearing the filter; ShowAllRows
                ' does the clearing.
                MsgBox(StringTable.GetCachedString2913(), MsgBoxStyle.OkOnly)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Undoes FilterRows by making every row visible again, row by row.
    ''' </summary>
    Private Sub ShowAllRows(sender As Object, e As EventArgs)
        For aX As Integer = 0 To ItemGrid.RowCount - 1
            Try
                ItemGrid.Rows(aX).Visible = True
            Catch ex As Exception
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Flags are set on GlobalValueForm before Show so the form opens already in entry mode, with
    ''' the same mode value used to build the ItemGrid query.
    ''' </summary>
    Private Sub OpenNewRecordWindow(sender As Object, e As EventArgs)
        GlobalValueForm.AllowEdit = False
        GlobalValueForm.OpenedFromEntry = True
        GlobalValueForm.ModeValue = IIf(CurrentMode = AdjustmentMode, BalanceTools.Choice38, BalanceTools.Choice29)
        GlobalValueForm.Show()
    End Sub

    ''' <summary>
    ''' Same setup as OpenNewRecordWindow, but it passes the current row's id instead of a mode
    ''' value, and only when a row is current.
    ''' </summary>
    Private Sub OpenDetailWindow(sender As Object, e As EventArgs)
        If Not IsNothing(ItemGrid.CurrentRow) Then
            GlobalValueForm.AllowEdit = False
            GlobalValueForm.OpenedFromEntry = True
            GlobalValueForm.SelectedId = ItemGrid.CurrentRow.Cells(ItemIdColumn.Name).Value
            GlobalValueForm.Show()
        End If
    End Sub


    ''' <summary>
    ''' Stores the line id and shows its header text in LineTextBox, then closes the line picker.
    ''' </summary>
    Private Sub HandleSecondaryEnterKey(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.[Return] Then
            _currentLineId = KeyboardGrid.CurrentRow.Cells(LineIdColumn.Name).Value
            LineTextBox.Text = KeyboardGrid.CurrentRow.Cells(HeaderColumn.Name).Value
            CloseSecondaryPanel(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Works like OpenEditPanel, but for KeyboardGrid: the saved _currentLineId repositions the
    ''' grid, otherwise the first row is selected. It sets the same _isEnabled flag the item picker
    ''' uses.
    ''' </summary>
    Private Sub OpenSecondaryEditPanel(sender As Object, e As EventArgs)
        If _currentLineId > 0 Then
            Dim grid As DataGridView = KeyboardGrid
            DataHelpers.SelectMatchingRow(grid, KeyboardGrid.Columns(HeaderColumn.Name).Index, KeyboardGrid.Columns(LineIdColumn.Name).Index, _currentLineId)
            InitLineGrid(grid)
        Else
            If KeyboardGrid.RowCount > 0 Then
                KeyboardGrid(HeaderColumn.Name, 0).Selected = True
                KeyboardGrid.Focus()
            Else
                LineEntryBox.Focus()
            End If
        End If
        _isEnabled = True
        DetailPanelGrid.Visible = True
        DetailPanelGrid.BringToFront()
        EntryPanel.Enabled = False
        KeyboardGrid.Focus()
    End Sub
    ''' <summary>
    ''' Always re-enables EntryPanel, the panel OpenSecondaryEditPanel disabled.
    ''' </summary>
    Private Sub CloseSecondaryPanel(sender As Object, e As EventArgs)
        DetailPanelGrid.Visible = False
        EntryPanel.Enabled = True
        LineTextBox.Focus()
    End Sub
    Private Sub HandleSecondarySpaceKey(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then OpenSecondaryEditPanel(sender, e)
    End Sub
    ''' <summary>
    ''' Same blank-text toggle as ApplySearchOnTextChange, applied to LineTextBox and sharing
    ''' _isEnabled with it.
    ''' </summary>
    Private Sub ApplySecondarySearch(sender As Object, e As EventArgs)
        Try
            If LineTextBox.Text.Trim = StringTable.EmptyString() Then
                If Not _isEnabled Then
                    _isEnabled = True
                    OpenSecondaryEditPanel(sender, e)
                Else
                    _isEnabled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Sub ReloadSecondaryGrid()
        Try
            Dim grid As DataGridView = KeyboardGrid
            ' DataHelpers.RunCounter is placed into the query text twice, between fixed parts.
            DataHelpers.FillGrid(DataHelpers.DataConnection.connectionString, StringTable.StringAt7166() & DataHelpers.RunCounter & StringTable.QueryMiddlePart() & DataHelpers.RunCounter & StringTable.StringAt7168(), grid)
            InitLineGrid(grid)

            ' Same column filter as ReloadGridData, but it reads PrimaryRows and starts at column
            ' 0, so every visible column can be hidden.
            If ImportModule.RecordValues(ImportModule.LineSettingIndex) = StringTable.GetString1018() Then
                For col As Integer = 0 To KeyboardGrid.ColumnCount - 1
                    If KeyboardGrid.Columns(col).Visible Then
                        KeyboardGrid.Columns(col).Visible = False
                        For i As Integer = 0 To ImportModule.PrimaryRows.Count - 1
                            If ImportModule.PrimaryRows(i)(2) = True Then
                                If ImportModule.PrimaryRows(i)(0) = UCase(KeyboardGrid.Columns(col).DataPropertyName) Then
                                    KeyboardGrid.Columns(col).DisplayIndex = ImportModule.PrimaryRows(i)(1)
                                    KeyboardGrid.Columns(col).Visible = True
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same case-insensitive substring filter as FilterRows, applied to KeyboardGrid with
    ''' SecondarySearchBox.
    ''' </summary>
    Private Sub FilterSecondaryRows(sender As Object, e As EventArgs)
        If Not IsNothing(KeyboardGrid.CurrentCell) Then
            If SecondarySearchBox.Text.Trim <> StringTable.EmptyString() Then
                For aX As Integer = 0 To KeyboardGrid.RowCount - 1
                    Try
                        KeyboardGrid.Rows(aX).Visible = IIf(KeyboardGrid.Rows(aX).Cells(KeyboardGrid.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(SecondarySearchBox.Text.ToUpper) > -1, True, False)
                    Catch ex As Exception
                    End Try
                Next
            Else
                MsgBox(StringTable.GetCachedString2913(), MsgBoxStyle.OkOnly)
            End If
        End If
    End Sub
    Private Sub ShowAllSecondaryRows(sender As Object, e As EventArgs)
        For aX As Integer = 0 To KeyboardGrid.RowCount - 1
            Try
                KeyboardGrid.Rows(aX).Visible = True
            Catch ex As Exception
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Opens LineValueForm in entry mode without a selected id.
    ''' </summary>
    Private Sub OpenSettingsWindow(sender As Object, e As EventArgs)
        LineValueForm.AllowEdit = False
        LineValueForm.OpenedFromEntry = True
        LineValueForm.Show()
    End Sub
    Private Sub OpenSecondaryDetailWindow(sender As Object, e As EventArgs)
        If Not IsNothing(KeyboardGrid.CurrentRow) Then
            LineValueForm.AllowEdit = False
            LineValueForm.OpenedFromEntry = True
            LineValueForm.SelectedId = KeyboardGrid.CurrentRow.Cells(LineIdColumn.Name).Value
            LineValueForm.Show()
        End If
    End Sub
    ''' <summary>
    ''' Same as OpenEditPanel, except it disables MessagePanel. CloseEditPanel's final branch
    ''' re-enables it when neither PanelFour nor EntryPanel is visible.
    ''' </summary>
    Private Sub OpenPrimaryEditPanel(sender As Object, e As EventArgs)
        If _selectedId > 0 Then
            Dim grid As DataGridView = ItemGrid
            DataHelpers.SelectMatchingRow(grid, ItemGrid.Columns(ItemNameColumn.Name).Index, ItemGrid.Columns(ItemIdColumn.Name).Index, _selectedId)
            InitDataGrid(grid)
        Else
            If ItemGrid.RowCount > 0 Then ItemGrid(ItemNameColumn.Name, 0).Selected = True
        End If

        MainPanelGrid.Visible = True
        MainPanelGrid.BringToFront()
        MessagePanel.Enabled = False
        ItemGrid.Focus()
    End Sub
    ''' <summary>
    ''' MessageHostPanel is made visible first, then the same blank-text toggle as
    ''' ApplySearchOnTextChange decides whether the item picker opens.
    ''' </summary>
    Private Sub OpenPrimaryPanelOnEntry(sender As Object, e As EventArgs)
        MessageHostPanel.Visible = True
        If MessageTextBox.Text.Trim = StringTable.EmptyString() Then
            Try
                If Not _isEnabled Then
                    _isEnabled = True
                    OpenPrimaryEditPanel(sender, e)
                Else
                    _isEnabled = False
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub HandlePrimarySpaceKey(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then OpenPrimaryEditPanel(sender, e)
    End Sub
    ''' <summary>
    ''' Opens the item picker for PanelFour without repositioning the selection; HandleEnterKey then
    ''' fills PanelFour's boxes from the record looked up in the database.
    ''' </summary>
    Private Sub ShowEditGrid(sender As Object, e As EventArgs)
        MainPanelGrid.Visible = True
        MainPanelGrid.BringToFront()
        PanelFour.Enabled = False
        ItemGrid.Focus()
    End Sub
    ''' <summary>
    ''' Finds the largest PriceGrid value, starting from 0, so 5, 12 and 8 give 12, and if no value
    ''' exceeds 0 it stays 0. It shows that value in InfoLabel13, runs OnCheckBoxChanged, then
    ''' raises the panel over the disabled EntryPanel.
    ''' </summary>
    Private Sub ShowMaxAmountPanel(sender As Object, e As EventArgs)
        Dim rowIndex As Integer = 0
        _defaultValue = 0
        For rowIndex = 0 To PriceGrid.RowCount - 1
            If PriceGrid(PriceColumn.Name, rowIndex).Value > _defaultValue Then _defaultValue = PriceGrid(PriceColumn.Name, rowIndex).Value
        Next
        InfoLabel13.Text = StringTable.GetString8786() & _defaultValue & StringTable.StringAt7184()
        OnCheckBoxChanged(sender, e)
        EntryPanel.Enabled = False
        MaxAmountPanel.Visible = True
        MaxAmountPanel.BringToFront()
        HelpBox05.Focus()
    End Sub
    ''' <summary>
    ''' Totals are recalculated before the panel closes, so EntryPanel is re-enabled with current
    ''' figures.
    ''' </summary>
    Private Sub CloseMaxAmountPanel(sender As Object, e As EventArgs)
        RecalculateTotals()
        EntryPanel.Enabled = True
        MaxAmountPanel.Visible = False
        MaxAmountBox.Focus()
    End Sub
#End Region
End Class
End Namespace
