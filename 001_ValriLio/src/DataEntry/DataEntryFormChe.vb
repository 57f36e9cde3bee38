' Manages a master list of records in one grid and, for the selected record, a detail grid and an
' editor that are shown or hidden by toggling panels. Data is read through OleDb commands whose
' SQL text comes from StringTable and is joined with record ids. _classId holds the current master
' id, and the detail load, the detail command, master deletion and the per-row save all key on it,
' so it must be set before any of them runs. LoadGrid fills the list through FillGridRow. Editing
' copies the selected row into the editor and then reloads details. SaveAllRows runs the detail
' command for the record and then writes every detail row again. _dragStartY and _dragEndX
' remember a cell that UpdateButtonStates selects again after the grid changes.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace DataEntry
    Partial Public Class DataEntryForm
        Inherits Form

        ''' <summary>
        ''' Chooses an action from whichever panel is visible, checked from the outermost panel
        ''' inward; when neither the buttons panel nor the filter panel is visible, the form closes.
        ''' </summary>
        Private Sub HandleSaveClick(ByVal sender As Object, ByVal e As System.EventArgs)
            If GetButtonsPanel().Visible Then
                If GetPanel3().Visible Then
                    SaveOrCancelEdit(sender, e)
                ElseIf GetSearchPanel().Visible Then
                    ' The question is asked only while _isEditing2 is set. If it is not set,
                    ' confirmed stays False and the search panel closes without saving.
                    Dim confirmed As Boolean = False
                    If Me._isEditing2 Then
                        ' Only a Yes answer gives True. No returns to the history grid without
                        ' saving.
                        confirmed = IIf(MsgBox(StringTable.LocalizedText7672(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes, True, False)
                    End If
                    If Not confirmed Then
                        GetSearchPanel().Visible = False
                        GetDetailsPanel().Enabled = True
                        GetHistoryGrid().Focus()
                    Else
                        SaveClick(sender, e)
                    End If
                Else
                    Call OnReturnToList(sender, e)
                End If
            ElseIf GetFilterPanel().Visible Then
                Call OnSaveClicked(sender, e)
            Else 'This is the last section
                Call Me.Close()
            End If
        End Sub

        ''' <summary>
        ''' Resets the editor for a new record. _hasUnsavedChanges = False is what later makes
        ''' FillGridRow append a row instead of overwriting the current one.
        ''' </summary>
        Private Sub PrepareNewRecord(ByVal sender As Object, ByVal e As System.EventArgs)
            Try
                Call DataHelpers.A(Me, Nothing)
                ' Points the remembered cell one past the last row, in the qty column. With 5
                ' rows, _dragStartY becomes 5, so UpdateButtonStates selects nothing yet. After
                ' FillGridRow appends a sixth row, RowCount is 6 and cell (qty, 5), the new row,
                ' is selected.
                Me._dragStartY = GetItemsGrid().RowCount
                Me._dragEndX = GetItemsGrid().Columns(GetQtyColumn().Name).Index
                Me._classId = 0
                Me.GetTitleLabel().ForeColor = Color.DarkGreen

                ' Both branches do the same reset on the two alternative sets of editor controls.
                If IsAltLayout Then
                    GetTaxLabel().Text = StringTable.A()
                    GetDatePicker1().SetDateInShowFormat(DataHelpers.agko, False)
                    ' The next number is the stored scalar plus one. Val turns a non-numeric
                    ' result into 0, so the first number is 1.
                    GetTextBox2().Text = Val(DataHelpers.A(DataHelpers.Db.connectionString, StringTable.StringAt20326(), True)) + 1
                    ' When the stored setting is positive, the number is passed through
                    ' DataHelpers.a with that value and the '0' character.
                    If ImportModule.RecordValues(ImportModule.zij) > 0 Then
                        GetTextBox2().Text = DataHelpers.a(GetTextBox2().Text, CInt(ImportModule.RecordValues(ImportModule.zij)), "0"c)
                    End If
                    Me._hasUnsavedChanges = False
                    GetHistoryGrid().Rows.Clear()
                    GetItemsGridPanel().Visible = False
                    GetButtonsPanel().Visible = True
                    GetButtonsPanel().BringToFront()
                    GetDatePicker1().Focus()
                Else
                    GetDescriptionLabel().Text = StringTable.A()
                    GetEntryDate().SetDateInShowFormat(DataHelpers.agko, False)
                    GetSearchTextBox().Text = Val(DataHelpers.A(DataHelpers.Db.connectionString, StringTable.StringAt20326(), True)) + 1
                    If ImportModule.RecordValues(ImportModule.zij) > 0 Then
                        GetSearchTextBox().Text = DataHelpers.a(GetSearchTextBox().Text, CInt(ImportModule.RecordValues(ImportModule.zij)), "0"c)
                    End If
                    Me._hasUnsavedChanges = False
                    GetSecondaryGrid().Rows.Clear()
                    GetMainGrid2().Rows.Clear()
                    GetOptionCheckBox().Checked = False
                    GetItemsGridPanel().Visible = False
                    GetFilterPanel().Visible = True
                    GetFooterPanel2().Enabled = True
                    GetMainPanel().Enabled = True
                    ' The summary and footer panels stay disabled until the detail grids hold
                    ' rows.
                    GetSummaryPanel().Enabled = False
                    GetFooterPanel().Enabled = False
                    GetEntryDate().Focus()
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try
        End Sub

        ''' <summary>
        ''' Opens the selected row for editing. _hasUnsavedChanges = True makes FillGridRow later
        ''' refresh the current row instead of appending a new one.
        ''' </summary>
        Private Sub EditSelectedRow(ByVal sender As Object, ByVal e As System.EventArgs)
            Try
                Me._hasUnsavedChanges = True
                Me.GetTitleLabel().ForeColor = Color.Maroon

                ' The current position is remembered only when a cell is selected; otherwise the
                ' previous position is kept.
                If Not IsNothing(GetItemsGrid().CurrentCell) Then
                    Me._dragStartY = GetItemsGrid().CurrentCell.RowIndex
                    Me._dragEndX = GetItemsGrid().CurrentCell.ColumnIndex
                End If
                GetItemsGridPanel().Visible = False
                If IsAltLayout Then
                    GetButtonsPanel().Visible = True
                    GetButtonsPanel().BringToFront()
                    ' The cell copy has its own handler, so a failed copy is reported and LoadRows
                    ' still runs.
                    Try
                        Me._classId = GetItemsGrid().CurrentRow.Cells(GetServiceColumn().Name).Value
                        GetDatePicker1().Text = GetItemsGrid().CurrentRow.Cells(GetSubtotalColumn().Name).Value
                        GetTextBox2().Text = GetItemsGrid().CurrentRow.Cells(GetTaxColumn2().Name).Value
                        GetCodeTextBox().Text = GetItemsGrid().CurrentRow.Cells(GetDiscountColumn2().Name).Value
                        GetNameTextBox().Text = GetItemsGrid().CurrentRow.Cells(GetGrossColumn().Name).Value
                        GetQuantityTextBox().Text = GetItemsGrid().CurrentRow.Cells(GetShippingColumn().Name).Value
                        GetExtraTextBox().Text = GetItemsGrid().CurrentRow.Cells(GetNetColumn().Name).Value
                    Catch ex As Exception
                        MsgBox(Err.Description, MsgBoxStyle.Critical, Nothing)
                    End Try
                    LoadRows()
                Else
                    GetFilterPanel().Visible = True
                    LoadRowIntoEditor()
                    GetSecondaryGrid().Focus()
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try
        End Sub

        ''' <summary>
        ''' Deletes the selected master record after two Yes/No prompts, each defaulting to No.
        ''' </summary>
        Private Sub ConfirmDeleteRecord(ByVal sender As Object, ByVal e As System.EventArgs)
            Try
                If MsgBox(StringTable.LocalizedText7586(), MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = vbYes Then
                    If MsgBox(StringTable.CachedText1256(), MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = vbYes Then
                        ' _classId is set from the row first, because SaveDetails, RefreshData and
                        ' the delete command below all use it.
                        Me._classId = GetItemsGrid().CurrentRow.Cells(GetServiceColumn().Name).Value
                        Me.SaveDetails(False)
                        Me.RefreshData(False)
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt20327() & Me._classId, True, True, StringTable.A())
                        ' The row index is read after the database calls, just before the row is
                        ' removed from the grid.
                        Me._dragStartY = GetItemsGrid().CurrentRow.Index
                        GetItemsGrid().Rows.RemoveAt(Me._dragStartY)
                        UpdateButtonStates()
                    End If
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try
            ' Focus returns to the list whether the delete was cancelled, completed or failed.
            GetItemsGrid().Focus()
        End Sub

        ''' <summary>
        ''' Copies the current list row into the non-alternate editor, then loads its details. The
        ''' detail and entry loads run even when the copy fails, using whatever _classId was left.
        ''' </summary>
        Private Sub LoadRowIntoEditor()
            Try
                Me._classId = GetItemsGrid().CurrentRow.Cells(GetServiceColumn().Name).Value
                GetEntryDate().Text = GetItemsGrid().CurrentRow.Cells(GetSubtotalColumn().Name).Value
                GetSearchTextBox().Text = GetItemsGrid().CurrentRow.Cells(GetTaxColumn2().Name).Value
                GetSupplierTextBox().Text = GetItemsGrid().CurrentRow.Cells(GetDiscountColumn2().Name).Value
                GetFilterTextbox().Text = GetItemsGrid().CurrentRow.Cells(GetGrossColumn().Name).Value
                GetQueryTextbox().Text = GetItemsGrid().CurrentRow.Cells(GetShippingColumn().Name).Value
                CodeTextBox().Text = GetItemsGrid().CurrentRow.Cells(GetNetColumn().Name).Value
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical, Nothing)
            End Try
            LoadDetailGrid()
            LoadEntries()
            GetDetailsPanel2().Enabled = True
            GetResultsPanel().Enabled = True
            ' Both branches give the same panel states for the detail grid.
            If GetSecondaryGrid().RowCount > 0 Then
                GetFooterPanel2().Enabled = True
                GetSummaryPanel().Enabled = False
            Else
                GetSummaryPanel().Enabled = False
                GetFooterPanel2().Enabled = True
            End If
            ' Entries already present lock the main panel and open the footer. With none, the
            ' opposite is set.
            If GetMainGrid2().RowCount > 0 Then
                GetFooterPanel().Enabled = True
                GetMainPanel().Enabled = False
            Else
                GetFooterPanel().Enabled = False
                GetMainPanel().Enabled = True
            End If
        End Sub

        ''' <summary>
        ''' Enter opens the row for editing only when the list has rows and the delete button is
        ''' enabled, which UpdateButtonStates does whenever rows exist.
        ''' </summary>
        Private Sub HandleGridEnterKey(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
            If GetItemsGrid().Rows.Count > 0 Then
                If e.KeyCode = Keys.Enter Then
                    If GetDeleteButton2().Enabled Then
                        ' Marks the key handled so the grid does not also process Enter.
                        e.Handled = True
                        Call EditSelectedRow(sender, e)
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Works in two modes. When LoadGrid passes a reader positioned on a record, it writes that
        ''' record into row rowIndex. Without a reader, it picks a row, opens its own command for
        ''' that row's id, and reads one record.
        ''' </summary>
        Private Sub FillGridRow(Optional ByVal rowIndex As Integer = 0, Optional ByVal reader As OleDbDataReader = Nothing) ' Add Rows Method and Assign it values
            Dim command As OleDbCommand = Nothing
            Dim currentId As Integer = _classId
            Try
                If IsNothing(reader) Then 'there is no reader
                    If Not _hasUnsavedChanges Then 'new record
                        ' New record: a row is appended and stamped with _classId, captured at
                        ' entry, so the query below can find the record.
                        GetItemsGrid().Rows.Add(1) 'add 1 row
                        rowIndex = GetItemsGrid().RowCount - 1
                        GetItemsGrid().Item(GetServiceColumn().Name, rowIndex).Value = currentId
                    Else
                        ' Edit: the current row is refreshed and the rowIndex argument is ignored.
                        rowIndex = GetItemsGrid().CurrentCell.RowIndex
                    End If
                    command = New OleDbCommand(StringTable.StringAt20328() & GetItemsGrid().Item(GetServiceColumn().Name, rowIndex).Value, DataHelpers.Db.connectionString)
                    reader = command.ExecuteReader()
                    reader.Read()
                End If
                ' Guards against an id with no matching record; the row then keeps only the values
                ' already in it.
                If reader.HasRows Then
                    GetItemsGrid().Rows(rowIndex).Cells(GetServiceColumn().Name).Value = reader(StringTable.aQ())
                    GetItemsGrid().Rows(rowIndex).Cells(GetTaxColumn2().Name).Value = reader(StringTable.aPh()).ToString()
                    ' The qty and subtotal columns read the same field. Qty holds the raw text
                    ' that LoadGrid sorts on, and subtotal holds the form from
                    ' SetDateInShowFormat.
                    GetItemsGrid().Rows(rowIndex).Cells(GetQtyColumn().Name).Value = reader(StringTable.aPI()).ToString()
                    GetItemsGrid().Rows(rowIndex).Cells(GetSubtotalColumn().Name).Value = GetEntryDate().SetDateInShowFormat(reader(StringTable.aPI()).ToString(), True)
                    GetItemsGrid().Rows(rowIndex).Cells(GetDiscountColumn2().Name).Value = reader(StringTable.Text6791())
                    GetItemsGrid().Rows(rowIndex).Cells(GetGrossColumn().Name).Value = reader(StringTable.StringAt20329())
                    GetItemsGrid().Rows(rowIndex).Cells(GetShippingColumn().Name).Value = reader(StringTable.StringAt20330())
                    GetItemsGrid().Rows(rowIndex).Cells(GetNetColumn().Name).Value = reader(StringTable.StringAt20331())
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical, Nothing)
            End Try
            ' Only a self-opened command is closed here and followed by a button refresh. In the
            ' LoadGrid case the caller closes its reader.
            If Not IsNothing(command) Then
                Dim connection As OleDbConnection = Nothing
                DataHelpers.A(command, reader, connection) 'close the reader
                UpdateButtonStates()
            End If
        End Sub

        ''' <summary>
        ''' Reloads the whole list. Each record gets a new row, filled by index with FillGridRow.
        ''' </summary>
        Public Sub LoadGrid() 'Read The Data From The Table And Display it
            Try
                Dim command As OleDbCommand = Nothing
                Dim reader As OleDbDataReader 'to read the table
                Dim rowIndex As Integer = 0

                ' DataHelpers.baseCommandText is used as the query unless it equals
                ' StringTable.A(); in that case the built-in query is run.
                If DataHelpers.baseCommandText = StringTable.A() Then
                    command = New OleDbCommand(StringTable.StringAt20332(), DataHelpers.Db.connectionString)
                Else
                    command = New OleDbCommand(DataHelpers.baseCommandText, DataHelpers.Db.connectionString)
                End If

                reader = command.ExecuteReader()
                GetItemsGrid().Rows.Clear()
                ' The rows are added in read order, so rowIndex matches the row just added until
                ' the sort below.
                While reader.Read()
                    GetItemsGrid().Rows.Add(1)
                    FillGridRow(rowIndex, reader)
                    rowIndex += 1
                End While
                reader.Close()
                command.Dispose()
                UpdateButtonStates()
                ' The list is ordered by the raw qty column text, not by the formatted subtotal
                ' column.
                GetItemsGrid().Sort(GetQtyColumn(), System.ComponentModel.ListSortDirection.Ascending)
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' Enables the record buttons to match whether the list has rows, and selects the
        ''' remembered cell again.
        ''' </summary>
        Private Sub UpdateButtonStates()
            If GetItemsGrid().Rows.Count > 0 Then
                GetPrintButton3().Enabled = True
                GetDeleteButton2().Enabled = True
                GetAddButton().Enabled = True
                GetSaveButton().Enabled = True
                ' VB's And checks both sides, so Columns(_dragEndX) is read even when the row
                ' index is out of range. _dragEndX must therefore be a valid column index whenever
                ' rows exist.
                If Me._dragStartY < GetItemsGrid().RowCount And GetItemsGrid().Columns(Me._dragEndX).Visible Then
                    GetItemsGrid().Item(Me._dragEndX, Me._dragStartY).Selected = True
                End If
            Else
                GetDeleteButton2().Enabled = False
                GetAddButton().Enabled = False
                GetSaveButton().Enabled = False
            End If
        End Sub

        ''' <summary>
        ''' Works like FillGridRow for the detail grid. RecordId is the id used for a new row,
        ''' _isEditing chooses between appending and refreshing, and columns are looked up by names
        ''' from StringTable.
        ''' </summary>
        Private Sub FillDetailRow(Optional ByVal rowIndex As Integer = 0, Optional ByVal reader As OleDbDataReader = Nothing) ' Add Rows Method and Assign it values
            Dim command As OleDbCommand = Nothing
            Dim currentId As Integer = RecordId
            Try
                If IsNothing(reader) Then 'there is no reader
                    ' _isEditing is False after BeginAddDetail and True after BeginEditDetail,
                    ' which decides whether a row is appended or the current row refreshed.
                    If Not _isEditing Then 'new record
                        GetSecondaryGrid().Rows.Add(1) 'add 1 row
                        rowIndex = GetSecondaryGrid().RowCount - 1
                        GetSecondaryGrid().Item(StringTable.StringAt20214(), rowIndex).Value = currentId
                    Else
                        rowIndex = GetSecondaryGrid().CurrentCell.RowIndex
                    End If
                    command = New OleDbCommand(StringTable.StringAt20333() & GetSecondaryGrid().Item(StringTable.StringAt20214(), rowIndex).Value, DataHelpers.Db.connectionString)
                    reader = command.ExecuteReader()
                    reader.Read()
                End If
                If reader.HasRows Then
                    GetSecondaryGrid().Rows(rowIndex).Cells(StringTable.StringAt20214()).Value = reader(StringTable.aQ())
                    GetSecondaryGrid().Rows(rowIndex).Cells(StringTable.StringAt20213()).Value = reader(StringTable.CachedString784())
                    GetSecondaryGrid().Rows(rowIndex).Cells(StringTable.StringAt20210()).Value = reader(StringTable.GetStringSlot2440())
                    GetSecondaryGrid().Rows(rowIndex).Cells(StringTable.StringAt20205()).Value = reader(StringTable.CachedText6064())
                    GetSecondaryGrid().Rows(rowIndex).Cells(StringTable.StringAt20206()).Value = reader(StringTable.CachedText6071())
                    GetSecondaryGrid().Rows(rowIndex).Cells(StringTable.StringAt20207()).Value = reader(StringTable.GetString3955())
                    GetSecondaryGrid().Rows(rowIndex).Cells(StringTable.StringAt20334()).Value = reader(StringTable.GetStringSlot2462())
                    GetSecondaryGrid().Rows(rowIndex).Cells(StringTable.StringAt20335()).Value = reader(StringTable.GetStringSlot2463())
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical, Nothing)
            End Try
            ' Only when the method opened its own command is the reader closed and
            ' RefreshEntryState called; LoadDetailGrid does the same itself.
            If Not IsNothing(command) Then
                Dim connection As OleDbConnection = Nothing
                DataHelpers.A(command, reader, connection) 'close the reader
                RefreshEntryState()
            End If
        End Sub

        ''' <summary>
        ''' Reloads the detail grid for the current master record.
        ''' </summary>
        Public Sub LoadDetailGrid() 'Read The Data From The Table And Display it
            Try
                Dim command As OleDbCommand = Nothing
                Dim reader As OleDbDataReader 'to read the table
                Dim rowIndex As Integer = 0
                ' The query joins BalanceTools.Choice82 and _classId, the same pair SaveDetails
                ' uses, so _classId must be set first, as LoadRowIntoEditor does.
                command = New OleDbCommand(StringTable.StringAt7187() & BalanceTools.Choice82 & StringTable.StringAt7263() & Me._classId, DataHelpers.Db.connectionString)
                reader = command.ExecuteReader()
                GetSecondaryGrid().Rows.Clear()
                While reader.Read()
                    GetSecondaryGrid().Rows.Add(1)
                    FillDetailRow(rowIndex, reader)
                    rowIndex += 1
                End While
                reader.Close()
                command.Dispose()
                RefreshEntryState()
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.LocalizedText7687())
            End Try
            ' Focus moves to the detail grid even after an error.
            GetSecondaryGrid().Focus()
        End Sub

        ''' <summary>
        ''' Prepares the footer editor for a new detail row.
        ''' </summary>
        Private Sub BeginAddDetail(ByVal sender As Object, ByVal e As System.EventArgs)
            Me._isEditing = False
            ' Keeps the append position: with 3 detail rows, _frameCount becomes 3.
            Me._frameCount = GetSecondaryGrid().RowCount 'Give the count of records
            Me._columnIndex = 0
            Me._clickCount = 0
            Me._categoryId = 0
            ' The working ids are cleared, so a new row has none until it is saved.
            Me.RecordId = 0
            Dim footer As Panel = GetFooterPanel2()
            ' The footer panel is passed to DataHelpers.A and then stored back through
            ' SetFooterPanel2.
            DataHelpers.A(Me, footer)
            Me.SetFooterPanel2(footer)
            GetBrowseButton().Text = StringTable.TextEntry17590()
            GetOptionCheckBox().Checked = False
            GetOptionCheckBox().Enabled = True
            GetSummaryPanel().Enabled = False
            GetFooterPanel2().Enabled = True
            GetOptionCheckBox().Focus()
        End Sub

        ''' <summary>
        ''' Switches the footer editor to changing the current detail row.
        ''' </summary>
        Private Sub BeginEditDetail(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not IsNothing(GetSecondaryGrid().CurrentCell) Then
                Me._frameCount = GetSecondaryGrid().CurrentCell.RowIndex
                Me._columnIndex = GetSecondaryGrid().CurrentCell.ColumnIndex
            End If
            Me._isEditing = True
            ' The option check box is locked while editing, so the focus choice below stays valid.
            GetOptionCheckBox().Enabled = False
            GetSummaryPanel().Enabled = False
            GetFooterPanel2().Enabled = True
            GetBrowseButton().Text = StringTable.cc()
            If GetOptionCheckBox().Checked Then
                GetOptionsHelpBox().Focus()
            Else
                GetPathHelpBox().Focus()
            End If
        End Sub

        ''' <summary>
        ''' Calls Help(-1, 10, refresh), then runs a command keyed on BalanceTools.Choice82 and
        ''' _classId, the same pair LoadDetailGrid reads by. Record deletion, detail deletion and
        ''' SaveAllRows all call it before their own steps.
        ''' </summary>
        Private Sub SaveDetails(Optional ByVal refresh As Boolean = False)
            Me.Help(-1, 10, refresh)
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LocalizedText7587() & BalanceTools.Choice82 & StringTable.StringAt7263() & Me._classId, True, True, StringTable.A())
        End Sub

        ''' <summary>
        ''' Uses the same two-step confirmation as record deletion. The selected row's index is
        ''' taken before SaveDetails and used to remove that row from the grid.
        ''' </summary>
        Private Sub DeleteDetail(ByVal sender As Object, ByVal e As System.EventArgs)
            Try
                If MsgBox(StringTable.LocalizedText7586(), MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = vbYes Then
                    If MsgBox(StringTable.CachedText1256(), MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = vbYes Then
                        Me._frameCount = GetSecondaryGrid().CurrentRow.Index
                        Me.SaveDetails(False)
                        GetSecondaryGrid().Rows.RemoveAt(Me._frameCount)
                        ' The main entries grid is cleared after a detail row is removed.
                        GetMainGrid2().Rows.Clear()
                        RefreshEntryState()
                    End If
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try
        End Sub

        ''' <summary>
        ''' Rewrites all detail rows. SaveDetails runs first for the record, then each row is
        ''' written again in grid order.
        ''' </summary>
        Private Sub SaveAllRows()
            Try
                Call SaveDetails(False)
                Dim itemId As Integer = 0
                For rowIndex As Integer = 0 To GetSecondaryGrid().RowCount - 1
                    ' Val turns a non-numeric or blank total cell into 0, so that row is skipped.
                    ' Rows with totals "12", blank and "7" write items 12 and 7 only.
                    itemId = CInt(Val(GetSecondaryGrid().Item(TotalColumn().Name, rowIndex).Value))
                    If itemId > 0 Then
                        Dim lookupAmount As Double = DataHelpers.LookupValue(itemId, GetEntryDate().SetDateInSaveFormat())
                        ' A new number is fetched into _clickCount for each row before any write,
                        ' because all three commands below carry it.
                        Me._clickCount = DataHelpers.A(DataHelpers.Db.connectionString, StringTable.qF(), -1)

                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt20336() & Me._clickCount & StringTable.GetString1076() _
                            & BalanceTools.Choice82 & StringTable.GetString1076() & BalanceTools.Choice09 & StringTable.GetString1076() _
                            & Me._classId & StringTable.GetString1076() & Me._categoryId & StringTable.bT(), True, True, StringTable.A())

                        ' The search box text has each single quote doubled so it stays inside its
                        ' quoted SQL literal. The three DataHelpers.A scalar lookups for the item
                        ' use DataConnection, not Db.
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.qG() & GetEntryDate().SetDateInSaveFormat() & StringTable.qg() _
                            & GetSearchTextBox().Text.Trim().Replace("'", "''") & StringTable.StringAt20337() & itemId & StringTable.qh() _
                            & GetSecondaryGrid().Item(IdColumn().Name, rowIndex).Value _
                            & StringTable.GetString1094() & StringTable.GetString8582() _
                            & DataHelpers.A(DataHelpers.DataConnection.connectionString, StringTable.qi() & itemId, True) _
                            & StringTable.GetString1094() & StringTable.LocalizedText7717() _
                            & DataHelpers.A(DataHelpers.DataConnection.connectionString, StringTable.LocalizedText7718() & itemId, True) _
                            & StringTable.LocalizedText7719() & lookupAmount & StringTable.GetString1076() & StringTable.StringAt20338() _
                            & GetSecondaryGrid().Item(NameColumn().Name, rowIndex).Value _
                            & StringTable.StringAt20339() & StringTable.GetString8802() & StringTable.StringAt20340() _
                            & DataHelpers.A(DataHelpers.DataConnection.connectionString, StringTable.StringAt20341() & itemId, True) _
                            & StringTable.StringAt20342() & StringTable.StringAt20343() & StringTable.GetString1100() & Me._clickCount, True, True, StringTable.A())

                        ' The quantity and price from the row are written against the same
                        ' _clickCount.
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt20344() & GetSecondaryGrid().Item(QuantityColumn().Name, rowIndex).Value _
                            & StringTable.qL() & GetSecondaryGrid().Item(PriceColumn().Name, rowIndex).Value _
                            & StringTable.GetString1100() & Me._clickCount, True, True, StringTable.A())

                        ' The value in the NameColumn cell is converted with CDbl. A non-numeric
                        ' value raises an error, which the catch below turns into a message and
                        ' which ends the loop. Rows already written stay written.
                        ImportModule.ApplyAdjustment(itemId, CDbl(GetSecondaryGrid().Item(NameColumn().Name, rowIndex).Value), CInt(BalanceTools.Choice11), CInt(BalanceTools.Choice82), 10)
                    End If
                Next
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
        End Sub

    End Class
End Namespace
