' Manages two grids on a data-entry form. GetSecondaryGrid holds entries typed through one of two
' input sets, chosen by GetOptionCheckBox: an item set with no category, or a category set.
' GetMainGrid2 holds records read over OleDb, either by class in LoadEntries or by category when a
' category entry is saved. The shared fields _itemId, _categoryId, _isEditing and _isEditing2
' decide which input set is read, whether a grid row is added or overwritten, and which fields are
' cleared afterwards. The lookup handlers key a query on the last HelpValues element to set
' decimal places and labels, then recompute the derived amounts.
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class DataEntryForm
    Inherits Form

    ''' <summary>
    ''' Appends one GetMainGrid2 row per record of the category in _categoryId. It does not clear
    ''' existing rows, so callers must clear first if they want only this category. Quantities are
    ''' scaled by the amount in GetLimitTextbox and divided by a per-category scalar.
    ''' </summary>
    Private Sub FillEntriesGrid()
        Dim divisor As Double = CDbl(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt7289() & _categoryId, True))
        ' Guards the division in the quantity column. A zero or empty scalar turns into 1, so the
        ' quantities are simply multiplied by the limit value.
        If divisor = 0 Then divisor = 1
        Dim command As System.Data.OleDb.OleDbCommand = Nothing
        Dim reader As System.Data.OleDb.OleDbDataReader = Nothing
        Try
            Dim rowIndex As Integer = 0
            command = New System.Data.OleDb.OleDbCommand(StringTable.StringAt7290() & _categoryId, DataHelpers.ConnectionHolder2.connectionString)
            reader = command.ExecuteReader
            Do While reader.Read
                GetMainGrid2.Rows.Add(1)
                rowIndex = GetMainGrid2.Rows.Count - 1
                GetMainGrid2(GetTaxColumn.Name, rowIndex).Value = reader(StringTable.ItemIdField())
                GetMainGrid2(GetCodeColumn2.Name, rowIndex).Value = reader(StringTable.CachedText6064()).ToString
                GetMainGrid2(GetNameColumn2.Name, rowIndex).Value = reader(StringTable.CachedText6071()).ToString
                ' Example: field value 8, limit 2 and divisor 4 give 8 * 2 / 4 = 4. The total
                ' column on the next line is scaled by the limit only and is not divided.
                GetMainGrid2(GetQuantityColumn2.Name, rowIndex).Value = reader(StringTable.GetString3955()) * GetLimitTextbox.Value / divisor
                GetMainGrid2(GetPriceColumn2.Name, rowIndex).Value = reader(StringTable.GetStringSlot2462())
                GetMainGrid2(GetTotalColumn2.Name, rowIndex).Value = reader(StringTable.CachedString732()) * GetLimitTextbox.Value
            Loop
            reader.Close()
            command.Dispose()
            ' Runs only after the reader is closed, so the totals include every appended row.
            RecalculateTotals2()
        Catch
            ' On failure, the reader and command are released here because the normal cleanup
            ' lines above were skipped. Rows added before the error stay in the grid.
            If Not IsNothing(reader) Then reader.Close()
            If Not IsNothing(command) Then command.Dispose()
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the current inputs into GetSecondaryGrid. It adds a row when _isEditing is false and
    ''' overwrites the current row otherwise. Which input set is read depends on GetOptionCheckBox,
    ''' and after saving only that set is cleared.
    ''' </summary>
    Private Sub SaveEntry(sender As System.Object, e As System.EventArgs)
        Try
            ' A failed ValidateAndSave leaves the Try block at once, so nothing is written and no
            ' message is shown from here.
            If Not ValidateAndSave() Then Exit Try
            Dim isValid As Boolean = False
            Dim categoryId, itemId, rowIndex As Integer
            Dim itemText As String = StringTable.EmptyText() : Dim detailText As String = StringTable.EmptyText()
            Dim firstValue, secondValue, thirdValue As Double
            ' Resets every local on each call. categoryId must stay 0 in item mode, because the
            ' saved 0 is what later marks the row as an item entry.
            categoryId = 0 : itemId = 0 : rowIndex = 0 : itemText = StringTable.EmptyText() : detailText = StringTable.EmptyText() : firstValue = 0 : secondValue = 0 : thirdValue = 0
            If Not GetOptionCheckBox.Checked Then
                If GetPathHelpBox.Text.Trim = StringTable.EmptyText() Then
                    MsgBox(StringTable.RequiredFieldMessage(), MsgBoxStyle.Information)
                    GetPathHelpBox.Focus()
                    Exit Sub
                End If
                ' A zero quantity is rejected before any id is read, so grids are never touched
                ' with a zero amount.
                If GetPathTextbox.Value = 0 Then
                    MsgBox(StringTable.LocalizedText7691(), MsgBoxStyle.Information, StringTable.GetString1067())
                    GetPathTextbox.Focus()
                    Exit Sub
                End If
                ' Item mode has no category, so the shared field is cleared before the row is
                ' built.
                _categoryId = 0
                ' The item id is the last HelpValues element. An empty array throws, and the Catch
                ' at the end shows the error text.
                _itemId = GetPathHelpBox.HelpValues(GetPathHelpBox.HelpValues.Length - 1)
                itemId = _itemId
                ' Refuses an item id that already appears in GetMainGrid2's GetTaxColumn, which is
                ' the column FillEntriesGrid fills with item ids.
                For i As Integer = 0 To GetMainGrid2.RowCount - 1
                    If _itemId = GetMainGrid2(GetTaxColumn.Name, i).Value Then
                        MsgBox(StringTable.GetString1059() & GetPathHelpBox.Text & StringTable.StringAt20345() & GetQueryLabel.Text & StringTable.MessageSuffix())
                        Exit Sub
                    End If
                Next
                itemText = GetPathHelpBox.Text : detailText = GetVersionLabel.Text : firstValue = GetPathTextbox.Value : secondValue = SearchTextBox.Value : thirdValue = NameTextBox.Value

                isValid = True
            Else
                If GetOptionsHelpBox.Text.Trim = StringTable.EmptyText() Then
                    MsgBox(StringTable.RequiredFieldMessage(), MsgBoxStyle.Information)
                    GetOptionsHelpBox.Focus()
                    Exit Sub
                End If
                If GetLimitTextbox.Value = 0 Then
                    MsgBox(StringTable.LocalizedText7691(), MsgBoxStyle.Information, StringTable.GetString1067())
                    GetLimitTextbox.Focus()
                    Exit Sub
                End If
                ' In category mode, the last HelpValues element is the category and the one before
                ' it is the item. Fewer than two values throws, and the Catch reports it.
                _categoryId = GetOptionsHelpBox.HelpValues(GetOptionsHelpBox.HelpValues.Length - 1)
                _itemId = GetOptionsHelpBox.HelpValues(GetOptionsHelpBox.HelpValues.Length - 2)
                itemId = _itemId
                For i As Integer = 0 To GetMainGrid2.RowCount - 1
                    If _itemId = GetMainGrid2(GetTaxColumn.Name, i).Value Then
                        MsgBox(StringTable.GetString1059() & GetOptionsHelpBox.Text & StringTable.StringAt20345() & GetQueryLabel.Text & StringTable.MessageSuffix())
                        Exit Sub
                    End If
                Next
                categoryId = _categoryId
                itemText = GetOptionsHelpBox.Text : detailText = GetHintLabel2.Text : firstValue = GetLimitTextbox.Value : secondValue = GetDueTextBox.Value : thirdValue = GetPaidTextBox.Value

                isValid = True
            End If
            If isValid Then
                ' Re-reads the shared id, so both branches write the same source into the row.
                itemId = _itemId
                If Not _isEditing Then
                    GetSecondaryGrid.Rows.Add(1)
                    rowIndex = GetSecondaryGrid.Rows.Count - 1
                Else
                    rowIndex = GetSecondaryGrid.CurrentRow.Index
                End If
                ' Column mapping that LoadSelectedEntry reverses: item id, text, detail, first
                ' amount, category, second amount and third amount. NoteColumn holding categoryId
                ' is the field that later picks the mode.
                GetSecondaryGrid(TotalColumn.Name, rowIndex).Value = itemId
                GetSecondaryGrid(IdColumn.Name, rowIndex).Value = itemText
                GetSecondaryGrid(DateColumn.Name, rowIndex).Value = detailText
                GetSecondaryGrid(NameColumn.Name, rowIndex).Value = firstValue
                GetSecondaryGrid(NoteColumn.Name, rowIndex).Value = categoryId
                GetSecondaryGrid(QuantityColumn.Name, rowIndex).Value = secondValue
                GetSecondaryGrid(PriceColumn.Name, rowIndex).Value = thirdValue
                ' Refreshes button state and the totals before the panels change, so the footer
                ' totals match the grid that was just written.
                RefreshEntryState()
                If _isEditing Then
                    GetFooterPanel2.Enabled = False
                    GetDetailsPanel2.Enabled = True
                    GetSummaryPanel.Enabled = True
                    GetSecondaryGrid.Focus()
                Else
                    ' A new category entry also pulls that category's records into GetMainGrid2.
                    ' _categoryId is set first because FillEntriesGrid builds its queries from it.
                    If categoryId > 0 Then
                        _categoryId = categoryId
                        FillEntriesGrid()
                        GetOptionsHelpBox.Text = StringTable.EmptyText()
                        GetLimitTextbox.Text = StringTable.EmptyText()
                        GetHintLabel2.Text = StringTable.EmptyText()
                        GetDueTextBox.Text = StringTable.EmptyText()
                        GetPaidTextBox.Text = StringTable.EmptyText()
                        GetOptionsHelpBox.Focus()
                    Else
                        GetPathHelpBox.Text = StringTable.EmptyText()
                        GetPathTextbox.Text = StringTable.EmptyText()
                        GetVersionLabel.Text = StringTable.EmptyText()
                        SearchTextBox.Text = StringTable.EmptyText()
                        NameTextBox.Text = StringTable.EmptyText()
                        GetPathHelpBox.Focus()
                    End If
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156())
        End Try
    End Sub


    ''' <summary>
    ''' Sums two GetSecondaryGrid columns into two text boxes. Example: NameColumn values 2 and 3.5
    ''' give 5.5. PriceColumn goes through Val, so text that is not numeric counts as 0. Any error
    ''' leaves both boxes as they were.
    ''' </summary>
    Private Sub UpdateTotals()
        Try
            Dim firstTotal, secondTotal As Double
            firstTotal = 0 : secondTotal = 0
            For i As Integer = 0 To GetSecondaryGrid.RowCount - 1
                firstTotal += GetSecondaryGrid(NameColumn.Name, i).Value
                secondTotal += Val(GetSecondaryGrid(PriceColumn.Name, i).Value)
            Next
            GetSupplierTextBox.Text = firstTotal
            CodeTextBox.Text = secondTotal
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Enables export and preview only when GetSecondaryGrid has rows. It restores the selection at
    ''' _columnIndex/_frameCount only if that row still exists and the column is visible, then
    ''' recomputes the totals.
    ''' </summary>
    Private Sub RefreshEntryState()
        GetSecondaryGrid.ClearSelection()
        If GetSecondaryGrid.Rows.Count <= 0 Then
            GetExportButton2.Enabled = False
            GetPreviewButton.Enabled = False
        Else
            GetExportButton2.Enabled = True
            GetPreviewButton.Enabled = True
            If _frameCount < GetSecondaryGrid.RowCount And GetSecondaryGrid.Columns(_columnIndex).Visible Then GetSecondaryGrid(_columnIndex, _frameCount).Selected = True
        End If
        UpdateTotals()
    End Sub
    ''' <summary>
    ''' Reverses SaveEntry's column mapping, filling the inputs from the current GetSecondaryGrid
    ''' row. A CodeColumn that is Nothing skips the load. Any error, such as having no current row,
    ''' is swallowed.
    ''' </summary>
    Private Sub LoadSelectedEntry()
        Try
            If Not IsNothing(GetSecondaryGrid.CurrentRow.Cells(CodeColumn.Name).Value) Then
                _clickCount = GetSecondaryGrid.CurrentRow.Cells(CodeColumn.Name).Value
                _itemId = GetSecondaryGrid.CurrentRow.Cells(TotalColumn.Name).Value  'Id de articulo
                _categoryId = GetSecondaryGrid.CurrentRow.Cells(NoteColumn.Name).Value
                ' A positive category means the row came from category mode. Clearing the other
                ' help box keeps only one input set filled, and the check box is set to match.
                If _categoryId > 0 Then
                    GetPathHelpBox.Text = StringTable.EmptyText()
                    GetOptionsHelpBox.SetHelpValue(_categoryId)
                    GetLimitTextbox.Text = GetSecondaryGrid.CurrentRow.Cells(NameColumn.Name).Value
                    GetHintLabel2.Text = GetSecondaryGrid.CurrentRow.Cells(DateColumn.Name).Value
                    GetDueTextBox.Text = GetSecondaryGrid.CurrentRow.Cells(QuantityColumn.Name).Value
                    GetPaidTextBox.Text = GetSecondaryGrid.CurrentRow.Cells(PriceColumn.Name).Value
                    GetOptionCheckBox.Checked = True
                Else
                    GetOptionsHelpBox.Text = StringTable.EmptyText()
                    GetPathHelpBox.SetHelpValue(_itemId)
                    GetPathTextbox.Text = GetSecondaryGrid.CurrentRow.Cells(NameColumn.Name).Value
                    GetVersionLabel.Text = GetSecondaryGrid.CurrentRow.Cells(DateColumn.Name).Value
                    SearchTextBox.Text = GetSecondaryGrid.CurrentRow.Cells(QuantityColumn.Name).Value
                    NameTextBox.Text = GetSecondaryGrid.CurrentRow.Cells(PriceColumn.Name).Value
                    GetOptionCheckBox.Checked = False
                End If
            End If
        Catch
        End Try
    End Sub
    Private Sub OnGridCellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
        LoadSelectedEntry()
    End Sub

    ''' <summary>
    ''' Keeps _categoryId in step with the mode. Item mode always forces it to 0. Category mode
    ''' takes the last lookup value, or 0 when the box is empty. It also swaps which input panel is
    ''' visible.
    ''' </summary>
    Private Sub OnSelectionModeChanged(sender As System.Object, e As System.EventArgs)
        If GetOptionCheckBox.Checked Then
            If GetOptionsHelpBox.Text.Trim <> StringTable.EmptyText() Then
                _categoryId = GetOptionsHelpBox.HelpValues(GetOptionsHelpBox.HelpValues.Length - 1)
            Else
                _categoryId = 0
            End If
            GetOptionsPanel.Visible = True
            GetContentPanel.Visible = False
        Else
            _categoryId = 0
            GetOptionsPanel.Visible = False
            GetContentPanel.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Fills one GetMainGrid2 row. With a reader passed in, it copies the caller's current record
    ''' into the given rowIndex. With no reader, it picks or adds a row, queries by that row's id
    ''' and reads one record itself.
    ''' </summary>
    Private Sub FillRowFromReader(Optional rowIndex As Integer = 0, Optional reader As System.Data.OleDb.OleDbDataReader = Nothing)
        Dim command As System.Data.OleDb.OleDbCommand = Nothing
        Dim currentId As Integer = RecordId
        Try
            If IsNothing(reader) Then
                ' When not editing, a new row is seeded with RecordId, and that id keys the query
                ' below. When editing, the row under the current cell is refreshed with the id it
                ' already holds.
                If Not _isEditing2 Then
                    GetMainGrid2.Rows.Add(1)
                    rowIndex = GetMainGrid2.RowCount - 1
                    GetMainGrid2(StringTable.CachedText6110(), rowIndex).Value = currentId
                Else
                    rowIndex = GetMainGrid2.CurrentCell.RowIndex
                End If
                command = New System.Data.OleDb.OleDbCommand(StringTable.StringAt20333() & GetMainGrid2(StringTable.CachedText6110(), rowIndex).Value, DataHelpers.ConnectionHolder2.connectionString)
                reader = command.ExecuteReader
                reader.Read()
            End If

            ' When no record matches, the row keeps only its seeded id and no other cells are set.
            If reader.HasRows Then
                GetMainGrid2.Rows(rowIndex).Cells(StringTable.CachedText6110()).Value = reader(StringTable.RecordIdField())
                GetMainGrid2.Rows(rowIndex).Cells(StringTable.CachedText6107()).Value = reader(StringTable.GetStringSlot2440())
                GetMainGrid2.Rows(rowIndex).Cells(StringTable.CachedText6066()).Value = reader(StringTable.CachedText6064())
                GetMainGrid2.Rows(rowIndex).Cells(StringTable.StringAt20196()).Value = reader(StringTable.CachedText6071())
                GetMainGrid2.Rows(rowIndex).Cells(StringTable.CachedText6068()).Value = reader(StringTable.GetString3955())
                GetMainGrid2.Rows(rowIndex).Cells(StringTable.CachedText6098()).Value = reader(StringTable.GetStringSlot2462())
                GetMainGrid2.Rows(rowIndex).Cells(StringTable.StringAt20197()).Value = reader(StringTable.GetStringSlot2463())
            End If
        Catch
            MsgBox(Err.Description)
        End Try
        ' Only a command created here is closed here. A reader passed in belongs to the caller,
        ' which keeps reading from it in its own loop.
        If Not IsNothing(command) Then
            DataHelpers.CloseCommand(command, reader, Nothing)
            UpdateControlState()
        End If

    End Sub

    ''' <summary>
    ''' Reloads GetMainGrid2 from scratch for _classId. Each record is written through
    ''' FillRowFromReader, which uses the open reader instead of running its own query.
    ''' </summary>
    Public Sub LoadEntries()
        Try

            Dim command As System.Data.OleDb.OleDbCommand = Nothing
            Dim reader As System.Data.OleDb.OleDbDataReader
            Dim rowIndex As Integer = 0
            command = New System.Data.OleDb.OleDbCommand(StringTable.StringAt7187() & BalanceTools.Choice83 & StringTable.StringAt7263() & _classId, DataHelpers.ConnectionHolder2.connectionString)
            reader = command.ExecuteReader
            ' The grid is cleared before the loop, so the counter starts at 0 and matches the
            ' index of the row added on each pass.
            GetMainGrid2.Rows.Clear()
            Do While reader.Read
                GetMainGrid2.Rows.Add(1)
                FillRowFromReader(rowIndex, reader)
                rowIndex += 1
            Loop
            reader.Close()

            command.Dispose()
            UpdateControlState()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        ' Focus moves to the grid even when loading failed.
        GetMainGrid2.Focus()
    End Sub

    ''' <summary>
    ''' When the category lookup changes, it fills the due amount, rounded to 2 places, from a
    ''' scalar query, but only when _isEditing2 is false, so an edited value is kept. It then sets
    ''' decimal places and the hint text from a second query on ConnectionHolder. Both queries are
    ''' keyed by the last HelpValues element.
    ''' </summary>
    Private Sub OnCodeLookupChanged(sender As System.Object, e As System.EventArgs)
        If GetOptionsHelpBox.Text.Trim <> StringTable.EmptyText() Then
            If Not _isEditing2 Then GetDueTextBox.Text = Math.Round(Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20346() & GetOptionsHelpBox.HelpValues(GetOptionsHelpBox.HelpValues.Length - 1), True)), 2)
            Dim command As New System.Data.OleDb.OleDbCommand(StringTable.GetString8842() & GetOptionsHelpBox.HelpValues(GetOptionsHelpBox.HelpValues.Length - 1), DataHelpers.ConnectionHolder.connectionString)
            Dim reader As System.Data.OleDb.OleDbDataReader = command.ExecuteReader
            reader.Read()
            If reader.HasRows Then
                GetLimitTextbox.DecimalsPlaces = reader(StringTable.GetString8843())
                GetHintLabel2.Text = reader(StringTable.StringAt7211()).ToString
                GetDueTextBox.DecimalsPlaces = reader(StringTable.GetString8848())
                ' Recalculates only when a record was found. Otherwise the fields keep their
                ' previous formatting.
                RecalculateTotals()
            End If
            DataHelpers.CloseCommand(command, reader, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Same lookup as the category handler, but for the item input set, and without the scalar
    ''' fetch of the due amount.
    ''' </summary>
    Private Sub OnItemLookupChanged(sender As System.Object, e As System.EventArgs)
        If GetPathHelpBox.Text.Trim <> StringTable.EmptyText() Then
            Dim command As New System.Data.OleDb.OleDbCommand(StringTable.GetString8842() & GetPathHelpBox.HelpValues(GetPathHelpBox.HelpValues.Length - 1), DataHelpers.ConnectionHolder.connectionString)
            Dim reader As System.Data.OleDb.OleDbDataReader = command.ExecuteReader
            reader.Read()
            If reader.HasRows Then
                GetPathTextbox.DecimalsPlaces = reader(StringTable.GetString8843())
                GetVersionLabel.Text = reader(StringTable.StringAt7211()).ToString
                SearchTextBox.DecimalsPlaces = reader(StringTable.GetString8848())
                RecalculateTotals()
            End If
            DataHelpers.CloseCommand(command, reader, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Same lookup for the GetMainGrid2 editing fields. It ends with RecalculateAmounts rather than
    ''' RecalculateTotals.
    ''' </summary>
    Private Sub OnSecondaryLookupChanged(sender As System.Object, e As System.EventArgs)
        If GetSearchHelpBox.Text.Trim <> StringTable.EmptyText() Then
            Dim command As New System.Data.OleDb.OleDbCommand(StringTable.GetString8842() & GetSearchHelpBox.HelpValues(GetSearchHelpBox.HelpValues.Length - 1), DataHelpers.ConnectionHolder.connectionString)
            Dim reader As System.Data.OleDb.OleDbDataReader = command.ExecuteReader
            reader.Read()
            If reader.HasRows Then
                GetCodeTextbox.DecimalsPlaces = reader(StringTable.GetString8843())
                GetNameTextbox.DecimalsPlaces = reader(StringTable.GetString8848())
                GetDescriptionLabel.Text = reader(StringTable.StringAt7211()).ToString
                RecalculateAmounts()
            End If
            DataHelpers.CloseCommand(command, reader, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Derives one amount from the other depending on the radio choice, and locks the derived box
    ''' with a grey background. With option two: Search 10 and Code 4 give Name 2.5, and Code 0
    ''' gives Name 0 rather than dividing. Otherwise: Name 2.5 and Code 4 give Search 10.
    ''' </summary>
    Public Sub RecalculateAmounts()
        If GetOptionRadioTwo.Checked Then
            GetSearchTextbox.Enabled = True
            GetSearchTextbox.BackColor = Color.White
            GetNameTextbox.Enabled = False
            GetNameTextbox.BackColor = Color.Gainsboro
            If GetCodeTextbox.Value = 0 Then
                GetNameTextbox.Text = 0
            Else
                GetNameTextbox.Text = Math.Round(GetSearchTextbox.Value / GetCodeTextbox.Value, 2)
            End If
        Else
            GetNameTextbox.Enabled = True
            GetNameTextbox.BackColor = Color.White
            GetSearchTextbox.Enabled = False
            GetSearchTextbox.BackColor = Color.Gainsboro
            GetSearchTextbox.Text = Math.Round(GetNameTextbox.Value * GetCodeTextbox.Value, 2)
        End If
    End Sub

    Private Sub OnAmountInputChanged(sender As System.Object, e As System.EventArgs)
        RecalculateAmounts()
    End Sub

    Private Sub OnKeyPressed(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
        ' Key handling is left to the shared helper, which receives the sender and key code.
        DataHelpers.HandleNavigationKey(sender, e.KeyCode)
    End Sub

    Private Sub OnQuantityChanged(sender As System.Object, e As System.EventArgs)
        RecalculateAmounts()
    End Sub

    ''' <summary>
    ''' Copies the current GetMainGrid2 row into the editing fields and records its ids in RecordId
    ''' and RowSequence. Errors, such as having no current row, are swallowed, so fields already set
    ''' stay set.
    ''' </summary>
    Private Sub LoadCurrentRowValues()
        Try
            RecordId = GetMainGrid2.CurrentRow.Cells(GetDiscountColumn.Name).Value
            RowSequence = GetMainGrid2.CurrentRow.Cells(GetTaxColumn.Name).Value
            GetSearchHelpBox.SetHelpValue(RowSequence)
            GetDescriptionLabel.Text = GetMainGrid2.CurrentRow.Cells(GetNameColumn2.Name).Value 'descripcion
            GetCodeTextbox.Text = GetMainGrid2.CurrentRow.Cells(GetQuantityColumn2.Name).Value
            GetNameTextbox.Text = GetMainGrid2.CurrentRow.Cells(GetPriceColumn2.Name).Value
            GetSearchTextbox.Text = GetMainGrid2.CurrentRow.Cells(GetTotalColumn2.Name).Value
        Catch

        End Try
    End Sub

    Private Sub OnGridCellSelected(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
        LoadCurrentRowValues()
    End Sub
    ''' <summary>
    ''' Prepares to add a row. The saved row index is the row count, which is the index the new row
    ''' will get. The inputs are cleared and option one is set, which makes the Search amount the
    ''' derived one.
    ''' </summary>
    Private Sub OnAddClicked(sender As System.Object, e As System.EventArgs)
        _isEditing2 = False
        _savedRowIndex = GetMainGrid2.RowCount
        _savedColumnIndex = 0
        GetSearchHelpBox.Text = StringTable.EmptyText()
        GetCodeTextbox.Text = StringTable.EmptyText()
        GetNameTextbox.Text = StringTable.EmptyText()
        GetSearchTextbox.Text = StringTable.EmptyText()
        GetCancelButton.Text = StringTable.TextEntry17590()
        GetOptionRadioOne.Checked = True
        GetFooterPanel.Enabled = False
        GetMainPanel.Enabled = True
        GetSearchHelpBox.Focus()
    End Sub
    ''' <summary>
    ''' Keeps the previously saved position when no cell is current. Unlike adding, the inputs are
    ''' not cleared, so they still hold what LoadCurrentRowValues loaded.
    ''' </summary>
    Private Sub OnEditClicked(sender As System.Object, e As System.EventArgs)
        _isEditing2 = True
        If Not IsNothing(GetMainGrid2.CurrentCell) Then
            _savedRowIndex = GetMainGrid2.CurrentCell.RowIndex
            _savedColumnIndex = GetMainGrid2.CurrentCell.ColumnIndex
        End If
        GetCancelButton.Text = StringTable.UpdateCaption()
        GetFooterPanel.Enabled = False
        GetMainPanel.Enabled = True
        GetSearchHelpBox.Focus()
    End Sub
    Private Sub OnDeleteClicked(sender As System.Object, e As System.EventArgs)
        Try
            ' Asks for two confirmations, both defaulting to No. The row goes only if both are
            ' answered Yes. Any error, such as having no current row, is swallowed.
            If MsgBox(StringTable.LocalizedText7586(), MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                If MsgBox(StringTable.CachedText1256(), MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                    _savedRowIndex = GetMainGrid2.CurrentRow.Index
                    GetMainGrid2.Rows.RemoveAt(_savedRowIndex)
                    UpdateControlState()
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs a statement built from the same class keys as LoadEntries' query: Choice83 and
    ''' _classId.
    ''' </summary>
    Private Sub RefreshData(Optional forceRefresh As Boolean = False)
        Me.Help(-1, 11, forceRefresh)
        DataHelpers.ExecuteQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7587() & BalanceTools.Choice83 & StringTable.StringAt7263() & _classId, True, True, StringTable.EmptyText())
    End Sub
End Class
End Namespace
