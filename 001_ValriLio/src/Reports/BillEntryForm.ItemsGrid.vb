' Runs the item-entry workflow of a bill form. Line items are added, edited and deleted in
' ItemsGrid through a separate EntryPanel. OnNewClick and OnEditClick2 open the panel and set
' _isEditMode, _currentSeqNo and the remembered grid row and column, which OnSaveClick2 then
' reads. OnSaveClick2 validates the inputs, writes records through DataHelpers, adjusts balances,
' and refreshes the grid and totals. Deletion asks twice before removing both the stored record
' and the grid row.
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class BillEntryForm
    Inherits Form

    Private Sub OnSaveClick2(sender As Object, e As EventArgs)
        Try
            ' When no row value is held yet, it is read once from the database and then reused by
            ' later saves.
            If _currentRow = Nothing Then
                _currentRow = DataHelpers.ReadScalarInteger(DataHelpers.ConnectionHolder2.connectionString, _billDate, -1)
            End If
            ' Takes the last element of HelpValues as the item id; an empty array throws here and
            ' ends in the message box below.
            _billId = HelpNoteBox.HelpValues(HelpNoteBox.HelpValues.Length - 1)
            ' The checks run in the order text, quantity, rate; the first one that fails shows a
            ' message, focuses its control and saves nothing.
            If HelpNoteBox.Text.Trim = StringTable.EmptyText Then
                MsgBox(StringTable.LookupString15181, MsgBoxStyle.Information)
                HelpNoteBox.Focus()
            ElseIf QuantityTextBox.Value = 0 Then
                MsgBox(StringTable.LookupString15182, MsgBoxStyle.Information, StringTable.GetString1067)
                QuantityTextBox.Focus()
            ElseIf Me.RateTextBox.Value = 0 Then
                MsgBox(StringTable.LookupString15183, MsgBoxStyle.Information, StringTable.GetString1067)
                Me.RateTextBox.Focus()
            Else
                ' A new item gets the next sequence number from the database and a header insert,
                ' while an edit hands the existing number to LoadAndApplyRecords.
                If _isEditMode = False Then
                    'Saving Product Entry Record

                    _currentSeqNo = DataHelpers.ReadScalarInteger(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText6159, -1)

                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString14913 & _currentSeqNo & StringTable.GetString1076 & _goodsIndex & StringTable.GetString1076 & _itemCount & StringTable.GetString1076 & _currentRow & StringTable.QueryTextEnd, True, True, StringTable.EmptyText)
                Else
                    Me.LoadAndApplyRecords(_currentSeqNo)
                End If

                'Save SaleEntry Detail
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString14914 & BillNoTextBox.Text.Trim & StringTable.GetString1087 & _batchNumber & StringTable.LocalizedText7715 & _defaultCode & StringTable.LocalizedText7716 & _billId & StringTable.QueryTextA & HelpNoteBox.Text & StringTable.QueryTextB & DataHelpers.ReadScalarValue(DataHelpers.ConnectionHolder.connectionString, StringTable.LookupString15184 & _billId, True) & StringTable.GetString1094 & StringTable.QueryTextC & HelpTipBox.Text & StringTable.GetString1094 & StringTable.GetString8585 & QuantityTextBox.Value & StringTable.QueryTextD & Me.RateTextBox.Value & StringTable.GetString1076 & StringTable.CachedString14925 & Me.AmountTextBox.Value & StringTable.GetString1076 & StringTable.GetString1097 & Me.RemarkTextBox.Text.Trim & StringTable.GetString1094 & StringTable.LookupString15185 & NoteTextBox.Text.Trim & StringTable.GetString1094 & StringTable.CachedString14939 & ReferenceTextBox.Text.Trim & StringTable.GetString1059 & StringTable.GetString1100 & _currentSeqNo, True, True, StringTable.EmptyText)

                ' The bill date is written in a separate update keyed by the same sequence number.
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14249 & Me.BillDatePicker.SetDateInSaveFormat & StringTable.CachedText1460 & _currentSeqNo, True, True, StringTable.EmptyText)

                ' The last argument is 4 when Mode equals Choice36 and 5 otherwise.
                BalanceTools.UpdateBalance(_billId, QuantityTextBox.Value, BalanceTools.Choice11, _itemCount, IIf(Mode = BalanceTools.Choice36, 4, 5))

                ' The grid row, the button states and the total are refreshed only after every
                ' write has run.
                Me.FillGridRow2(0, Nothing)
                UpdateButtonStates2()
                ComputeTotal(sender, e)
            End If


        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156)
        End Try
    End Sub
    Private Sub OnNewClick(sender As Object, e As EventArgs)
        Try
            NewButton.Enabled = False
            EntryPanel.Visible = True
            EntryPanel.BringToFront()

            DataHelpers.ShowEntryPanel(Me, EntryPanel)
            ' Setting the row index to RowCount points past the last existing row, so a new item
            ' lands at the end.
            _currentRowIndex2 = ItemsGrid.RowCount
            _currentColumnIndex2 = ItemsGrid.Columns(LocationColumn.Name).Index
            ' A sequence number of 0 with edit mode off sends the next save down the insert
            ' branch.
            _currentSeqNo = 0
            _isEditMode = False
            HelpNoteBox.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    Private Sub OnEditClick2(sender As Object, e As EventArgs)
        Try

            _isEditMode = True
            ' Without a selected cell, the position remembered earlier stays in place.
            If Not IsNothing(ItemsGrid.CurrentCell) Then
                _currentRowIndex2 = ItemsGrid.CurrentCell.RowIndex
                _currentColumnIndex2 = ItemsGrid.CurrentCell.ColumnIndex
            End If
            NewButton.Enabled = False
            EntryPanel.Visible = True
            EntryPanel.BringToFront()
            LoadSelectedRow()
            HelpNoteBox.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    Private Sub OnDeleteClick2(sender As Object, e As EventArgs)
        Try
            ItemsGrid.Focus()

            ' Two confirmations are required, and each defaults to No.
            If MsgBox(StringTable.LocalizedText7586, MsgBoxStyle.Critical + vbYesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = vbYes Then
                If MsgBox(StringTable.CachedText1256, MsgBoxStyle.Critical + vbYesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = vbYes Then
                    ' The TypeColumn cell holds the sequence number that keys the stored record.
                    _currentSeqNo = ItemsGrid.CurrentRow.Cells(TypeColumn.Name).Value
                    Me.LoadAndApplyRecords(_currentSeqNo)
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString14965 & _currentSeqNo, True, True, StringTable.EmptyText)
                    _currentRowIndex2 = ItemsGrid.CurrentRow.Index
                    ItemsGrid.Rows.RemoveAt(_currentRowIndex2)
                    UpdateButtonStates2()
                End If
            End If
        Catch ex As Exception
        End Try
        ItemsGrid.Focus()
    End Sub
    Private Sub LoadSelectedRow()
        Try
            ' Cells map to controls by position rather than by header. UnitColumn gives the item
            ' id, NameColumn the quantity, QuantityColumn the rate and TotalColumn the amount.
            _currentSeqNo = ItemsGrid.CurrentRow.Cells(TypeColumn.Name).Value
            _billId = ItemsGrid.CurrentRow.Cells(UnitColumn.Name).Value
            HelpNoteBox.SetHelpValue(ItemsGrid.CurrentRow.Cells(UnitColumn.Name).Value)
            QuantityTextBox.Text = ItemsGrid.CurrentRow.Cells(NameColumn.Name).Value
            Me.RateTextBox.Text = ItemsGrid.CurrentRow.Cells(QuantityColumn.Name).Value
            Me.AmountTextBox.Text = ItemsGrid.CurrentRow.Cells(TotalColumn.Name).Value
            ' The computed total is recalculated instead of read from the grid, so quantity 3 and
            ' rate 2.5 give 7.5.
            SearchTextBox.Text = Math.Round(QuantityTextBox.Value * Me.RateTextBox.Value, 2)
            Me.RemarkTextBox.Text = ItemsGrid.CurrentRow.Cells(DateColumn.Name).Value
            NoteTextBox.Text = ItemsGrid.CurrentRow.Cells(DescriptionColumn.Name).Value
            ReferenceTextBox.Text = ItemsGrid.CurrentRow.Cells(StatusColumn.Name).Value
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    Private Sub OnGridKeyDown(sender As Object, e As KeyEventArgs)
        If ItemsGrid.Rows.Count > 0 Then
            ' Enter opens the edit panel only when the grid has rows and EditButton is enabled.
            ' Handled keeps the grid from also moving to the next row.
            If e.KeyCode = Keys.Enter Then
                If EditButton.Enabled = True Then
                    e.Handled = True
                    OnEditClick2(sender, e)
                End If
            End If
        End If
    End Sub
    Private Sub OnLookupTypeChanged(sender As Object, e As EventArgs)
        ' Index 0 turns off both the lookup and the filter.
        If LookupTypeComboBox.SelectedIndex = 0 Then
            LookupBox.Enabled = False
            FilterCheckBox.Enabled = False
        Else
            LookupBox.Enabled = True
            FilterCheckBox.Enabled = True
        End If
    End Sub
    Private Sub RecalculateTotal(sender As Object, e As EventArgs)
        ' Math.Round uses banker's rounding by default, so rate 0.0625 times quantity 2 gives
        ' 0.125, which rounds to 0.12.
        SearchTextBox.Text = Math.Round(Me.RateTextBox.Value * QuantityTextBox.Value, 2)
    End Sub

 
    Private Sub FocusGridOrNext(sender As Object, e As EventArgs)
        ' With the filter on, focus goes to the grid, or to LoadButton when the grid is empty;
        ' otherwise it goes to the first input.
        If FilterCheckBox.Checked = True Then
            If ItemsGrid.RowCount = 0 Then
                Me.LoadButton.Focus()
            Else
                ItemsGrid.Focus()
            End If
        Else
            FirstInputBox.Focus()
        End If
    End Sub

End Class
End Namespace
