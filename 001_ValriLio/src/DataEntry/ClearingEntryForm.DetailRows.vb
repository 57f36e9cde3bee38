' Loads a saved clearing record into the form and drives the editing of its detail grid, where
' each row refers to a pending invoice picked from a search grid. Enter on an empty lookup column
' of a detail row opens DetailPanel and disables MainPanel. Enter in SearchGrid copies that
' invoice's fields into the row and closes the panel again, and the back handler steps out of
' whichever panel is open. The module-level ids (_ledgerId, _pageIndex, _currentInvoiceId) and the
' totals _deductionTotal and _adjustmentTotal are shared between record loading and the two help
' boxes. Any change to a row value runs RecalculateRowTotals for that row and then
' RecalculateTotals for the form.
Imports App.Forms2.FileHelper
Imports Localization.StringTable
Imports App.Forms.DataHelpers
Imports System.Data.OleDb

Namespace DataEntry
Partial Public Class ClearingEntryForm
    Inherits Form

    ''' <summary>
    ''' Fills the header controls from the record selected in ItemsGrid, then rebuilds the
    ''' help-derived captions, the detail rows, the pending rows and the totals, in that order. Any
    ''' exception, including a missing current row, releases the command and reader and shows the
    ''' error text.
    ''' </summary>
    Private Sub LoadSelectedRecord()
        Try
            'Hien thi ket qua
            _currentInvoiceId = ItemsGrid.CurrentRow.Cells(GetGridColumn25.Name).Value
            ' The query text is a string-table prefix with the selected id appended directly, so
            ' the id must be a plain value.
            ConnectionHolder2.Command = New OleDbCommand(GetString19890() & _currentInvoiceId, ConnectionHolder2.connectionString)
            ConnectionHolder2.Reader = ConnectionHolder2.Command.ExecuteReader
            ' Only the first returned row is used. HasRows is tested after Read and only decides
            ' whether any controls are filled.
            ConnectionHolder2.Reader.Read()
            If ConnectionHolder2.Reader.HasRows Then

                ' _currentInvoiceId is overwritten with the stored id, so later saves use the
                ' database value rather than the grid cell.
                _currentInvoiceId = ConnectionHolder2.Reader(InvoiceIdField())
                _pageIndex = ConnectionHolder2.Reader(LazyString2286())
                _ledgerId = ConnectionHolder2.Reader(GetString14478())
                DatePicker.SetDateInShowFormat(ConnectionHolder2.Reader(GetString4673()), False)
                SecondEntryTextBox.Text = ConnectionHolder2.Reader(Text19196())
                EntryHelpBox.SetHelpValue(_ledgerId)
                DateHelpBox.SetHelpValue(_pageIndex)
                EntryTextBox.Text = ConnectionHolder2.Reader(CachedString767())
                InvoiceNo.Text = ConnectionHolder2.Reader(GetString19626())
                WarehouseNo.Text = ConnectionHolder2.Reader(CachedString725())
                ExpectDeliveryDate.SetDateInShowFormat(ConnectionHolder2.Reader(GetString14769()), False)
                BuyerOrgPartContactPhone.Text = ConnectionHolder2.Reader(GetString19627())
                BuyerOrgPartContactPhone.Enabled = False
                ReturnForSample.Checked = IIf(ConnectionHolder2.Reader(GetString19617()) = GetString1018(), True, False)
                SOSubID.Text = ConnectionHolder2.Reader(Text19197())
                TotalTextBox.Text = ConnectionHolder2.Reader(GetString19619())
                QuantityTextBox.Text = ConnectionHolder2.Reader(GetString19621())
                PriceTextBox.Text = ConnectionHolder2.Reader(GetString19620())
                AmountTextBox.Text = ConnectionHolder2.Reader(GetString19622())
                NoteTextBox.Text = ConnectionHolder2.Reader(GetString19623())
                ReferenceNo.Text = ConnectionHolder2.Reader(GetString19624())
                ThirdEntryTextBox.Text = ConnectionHolder2.Reader(CachedString732())
                ExtraNote.Text = ConnectionHolder2.Reader(GetString19837())
                WarehouseAddress.Text = ConnectionHolder2.Reader(Text19198())
                ContactName.Text = ConnectionHolder2.Reader(Text19195())
                Creator.Text = ConnectionHolder2.Reader(GetString19891())
                CreateDate.SetDateInShowFormat(ConnectionHolder2.Reader(GetString19892()), False)
                FinancePerson.Text = ConnectionHolder2.Reader(GetString19893())
                ' These four columns are read separately, so a failure on any of them stops only
                ' the assignments after it in this block and does not abort the load.
                Try
                    _deductionTotal = ConnectionHolder2.Reader(Text19425())
                    _adjustmentTotal = ConnectionHolder2.Reader(Text19426())
                    GetSupplierGroupLabel.Text = ConnectionHolder2.Reader(Text19423()).ToString
                    GetCustomerGroupLabel.Text = ConnectionHolder2.Reader(Text19424()).ToString
                Catch

                End Try
                ' The help refreshes run after the reader values are applied. When a help box has
                ' text, its header lookups replace _deductionTotal, _adjustmentTotal and the group
                ' labels that were just read.
                RefreshSecondaryHelp()
                RefreshPrimaryHelp()
                LoadDetailRows()
                RefreshPendingRows(False)
                RecalculateTotals()
            End If
            ' Releasing here and again in the Catch means the command and reader are closed
            ' whether or not the load succeeded.
            ReleaseResources(ConnectionHolder2.Command, ConnectionHolder2.Reader, Nothing)

        Catch ex As Exception
            ReleaseResources(ConnectionHolder2.Command, ConnectionHolder2.Reader, Nothing)
            MsgBox(Err.Description)
        End Try
    End Sub


    ''' <summary>
    ''' Closes the innermost open layer first: the edit group (reset or commit), then the lookup
    ''' panel, then the record view (save or discard), and finally the form itself.
    ''' </summary>
    Private Sub OnBackClick(sender As Object, e As EventArgs)

        If EditGroupPanel.Visible = True Then
            If EditConfirmButton.Enabled = True Then
                ResetEditState(sender, e)
            Else
                CommitRowChanges(sender, e)
            End If
        Else
            If DetailPanel.Visible = True Then
                ClosePanel(sender, e)
            Else
                If MainPanel.Visible = True Then
                    Dim _allow As Boolean = True
                    ' Yes saves the record through OnSaveClicked. No drops the unsaved entry and
                    ' returns to the search view.
                    _allow = IIf(MsgBox(LocalizedText7672(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes, True, False)
                    If _allow = True Then
                        OnSaveClicked(sender, e)
                    Else
                        ShowSearchPanel()
                    End If
                Else
                    Me.Close()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns to the record list. Zeroing the three ids marks that no record is loaded, so a later
    ''' save or lookup starts from a blank entry.
    ''' </summary>
    Private Sub ShowSearchPanel()
        _ledgerId = 0
        _pageIndex = 0
        _currentInvoiceId = 0
        DetailPanel.Visible = False
        DetailsPanel.Visible = True
        MainPanel.Visible = False
        _isEditing = False
        ItemsGrid.Focus()
    End Sub

    ''' <summary>
    ''' Undoes what HandleEnterKey does when it opens the lookup: MainPanel is re-enabled and the
    ''' invoice search panel is hidden.
    ''' </summary>
    Private Sub ClosePanel(sender As Object, e As EventArgs)
        Me.MainPanel.Enabled = True
        DetailPanel.Visible = False
        DetailGrid.Focus()
    End Sub

    ''' <summary>
    ''' Recomputes the current detail row's derived cells from its invoice amount (column 35), its
    ''' five amount columns, and columns 42 and 43. Example: amount 1000, five amounts summing to
    ''' 150, column 43 = 50, check ticked: column 42 becomes 1000-150-50 = 800, column 44 becomes
    ''' 850, and column 45 becomes 850-(50+800) = 0.
    ''' </summary>
    Private Sub RecalculateRowTotals()

        ' Any exception, such as no current row, is swallowed, and cells already written in this
        ' pass keep their new values.
        Try


            ' Val keeps only the leading number of the text, so "12abc" becomes 12 and blank or
            ' non-numeric text becomes 0. After this pass the five cells hold numbers that the
            ' later arithmetic can rely on.
            DetailGrid.CurrentRow.Cells(GetGridColumn40.Name).Value = Val(DetailGrid.CurrentRow.Cells(GetGridColumn40.Name).Value)
            DetailGrid.CurrentRow.Cells(GetGridColumn41.Name).Value = Val(DetailGrid.CurrentRow.Cells(GetGridColumn41.Name).Value)
            DetailGrid.CurrentRow.Cells(GetGridColumn39.Name).Value = Val(DetailGrid.CurrentRow.Cells(GetGridColumn39.Name).Value)
            DetailGrid.CurrentRow.Cells(GetGridColumn38.Name).Value = Val(DetailGrid.CurrentRow.Cells(GetGridColumn38.Name).Value)
            DetailGrid.CurrentRow.Cells(GetGridColumn37.Name).Value = Val(DetailGrid.CurrentRow.Cells(GetGridColumn37.Name).Value)

            Dim _Sum As Double = 0

            _Sum = _Sum + Val(DetailGrid.CurrentRow.Cells(GetGridColumn40.Name).Value)
            _Sum = _Sum + Val(DetailGrid.CurrentRow.Cells(GetGridColumn41.Name).Value)
            _Sum = _Sum + Val(DetailGrid.CurrentRow.Cells(GetGridColumn39.Name).Value)
            _Sum = _Sum + Val(DetailGrid.CurrentRow.Cells(GetGridColumn38.Name).Value)
            _Sum = _Sum + Val(DetailGrid.CurrentRow.Cells(GetGridColumn37.Name).Value)

            ' When the check column is ticked, column 42 takes whatever is left after the amounts
            ' and column 43, which forces column 45 to zero.
            If CBool(DetailGrid.CurrentRow.Cells(GetGridCheckColumn.Name).Value) Then
                DetailGrid.CurrentRow.Cells(GetGridColumn42.Name).Value = DetailGrid.CurrentRow.Cells(GetGridColumn35.Name).Value - _Sum - Val(DetailGrid.CurrentRow.Cells(GetGridColumn43.Name).Value)
            End If

            ' Column 44 is the amount left after the five deductions only. Column 45 also
            ' subtracts columns 43 and 42. Unticked example: 1000 - 150 = 850, with column 42 =
            ' 100 and column 43 = 50, gives column 45 = 700.
            Dim _Remain As Double = Val(DetailGrid.CurrentRow.Cells(GetGridColumn35.Name).Value) - _Sum


            DetailGrid.CurrentRow.Cells(GetGridColumn44.Name).Value = _Remain
            DetailGrid.CurrentRow.Cells(GetGridColumn45.Name).Value = _Remain - (Val(DetailGrid.CurrentRow.Cells(GetGridColumn43.Name).Value) + Val(DetailGrid.CurrentRow.Cells(GetGridColumn42.Name).Value))

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Runs after a detail cell is committed. It checks the amount columns, recomputes totals, and
    ''' moves the caret with keystrokes.
    ''' </summary>
    Private Sub OnCellValidated(sender As Object, e As DataGridViewCellEventArgs)

        ' Ticking or unticking the check column only needs a recalculation. It is handled before
        ' the row-index guard and skips the numeric checks.
        If e.ColumnIndex = GetGridCheckColumn.Index Then
            RecalculateRowTotals()
            RecalculateTotals()
            Exit Sub

        End If

        If e.RowIndex <= -1 Then Exit Sub

        Try


            Dim _InvalidData As String = EmptyText()
            Select Case e.ColumnIndex
                ' Only these six editable amount columns are checked. Other columns go straight to
                ' recalculation and navigation.
                Case GetGridColumn42.Index, GetGridColumn37.Index, GetGridColumn40.Index, GetGridColumn41.Index, GetGridColumn39.Index, GetGridColumn38.Index
                    If Not IsNumeric(DetailGrid.CurrentCell.Value) Then
                        _InvalidData = GetString1059() & DetailGrid.CurrentCell.Value & Text19452()
                    Else
                        ' Negative entries are accepted as their absolute value, so "-25" is
                        ' stored as 25.
                        If DetailGrid.CurrentCell.Value < 0 Then
                            DetailGrid.CurrentCell.Value = Math.Abs(Val(DetailGrid.CurrentCell.Value))
                        End If

                    End If

            End Select

            ' Totals are computed before a rejected value is reported. They use the Val of the bad
            ' text, and are computed again once the cell is blanked.
            RecalculateRowTotals()
            RecalculateTotals()
            ' A rejected value is reported, the cell is cleared, and totals are recomputed so the
            ' blank counts as 0.
            If Not _InvalidData.Trim = EmptyText() Then
                MsgBox(_InvalidData, MsgBoxStyle.Critical)
                DetailGrid.CurrentCell.Value = EmptyText()
                RecalculateRowTotals()
                RecalculateTotals()
                Keyboard.SendKeys(KeysAfterError())
                Exit Sub
            End If
            ' Column 45 is the last column of a row. Leaving it on the row at RowCount-2 appends
            ' one new row, but only if that row's column 33 has been filled.
            If e.ColumnIndex = GetGridColumn45.Index Then
                If e.RowIndex = DetailGrid.RowCount - 2 Then
                    If Len(DetailGrid.Item(GetGridColumn33.Name, e.RowIndex).Value) > 0 Then
                        DetailGrid.Rows.Add(1)
                    End If
                End If
                Keyboard.SendKeys(KeysAfterLastColumn())
            Else
                Keyboard.SendKeys(KeysNextCell())
            End If
            Exit Sub


        Catch ex As Exception
            MsgBox(Err.Description)

        End Try

    End Sub

    ''' <summary>
    ''' Handles Enter in SearchGrid. It copies the chosen invoice into the current detail row,
    ''' presets the row's amounts, and closes the lookup panel. Other keys are left unhandled.
    ''' </summary>
    Private Sub OnLookupKeyDown(sender As Object, e As KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                ' The invoice is fetched again by the id in the search row, so the detail row gets
                ' stored values rather than what the search grid shows.
                Dim cmdgetproduct As New OleDbCommand(Text19400() & SearchGrid.CurrentRow.Cells(GetInvoiceIdColumn.Name).Value, ConnectionHolder2.connectionString)
                Dim readergetproduct As OleDbDataReader = cmdgetproduct.ExecuteReader
                Try
                readergetproduct.Read()
                If readergetproduct.HasRows Then
                    DetailGrid.CurrentRow.Cells(GetGridColumn34.Name).Value = readergetproduct(GetText3673()).ToString.Trim
                    ' The date is converted to display format before it is stored in column 33.
                    ' Column 33's length is what OnCellValidated checks when deciding to add a
                    ' row.
                    DetailGrid.CurrentRow.Cells(GetGridColumn33.Name).Value = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(readergetproduct(GetString3827()).ToString)
                    DetailGrid.CurrentRow.Cells(GetGridColumn36.Name).Value = readergetproduct(Text19407())
                    DetailGrid.CurrentRow.Cells(GetGridColumn35.Name).Value = readergetproduct(CachedString732())
                    DetailGrid.CurrentRow.Cells(GetGridColumn48.Name).Value = readergetproduct(InvoiceIdField())
                End If
                Finally
                    ' The Finally releases the reader even if copying a field throws. The outer
                    ' Catch then reports the error.
                    ReleaseResources(cmdgetproduct, readergetproduct, Nothing)
                End Try
                ' An unset column 49 is given an empty value so later code does not meet Nothing
                ' there.
                If IsNothing(DetailGrid.CurrentRow.Cells(GetGridColumn49.Name).Value) Then
                    DetailGrid.CurrentRow.Cells(GetGridColumn49.Name).Value = EmptyText()
                End If
                DetailGrid.CurrentRow.Cells(GetGridColumn42.Name).Value = 0
                ' Column 43 starts as the search row's other amount plus its deduction, for
                ' example 30 + 20 = 50. Column 42 is reset to 0 so RecalculateRowTotals starts
                ' from a clean row.
                DetailGrid.CurrentRow.Cells(GetGridColumn43.Name).Value = Val(Me.SearchGrid.CurrentRow.Cells(GetOtherAmountColumn.Name).Value) + Val(Me.SearchGrid.CurrentRow.Cells(GetDeductionColumn.Name).Value)

                RecalculateRowTotals()
                ' The caret lands on the first editable amount column: column 37 when it is shown,
                ' otherwise column 42.
                If DetailGrid.Columns(GetGridColumn37.Name).Visible Then
                    DetailGrid.CurrentRow.Cells(GetGridColumn37.Name).Selected = True
                Else
                    DetailGrid.CurrentRow.Cells(GetGridColumn42.Name).Selected = True
                End If

                Keyboard.SendKeys(KeysAfterLookup())
                Me.MainPanel.Enabled = True
                DetailPanel.Visible = False
                DetailGrid.Focus()
                Exit Sub
            End If


        Catch ex As Exception
            MsgBox(Err.Description)

        End Try
    End Sub


    ''' <summary>
    ''' RefreshButton is disabled while the event's row is the grid's last row and enabled for any
    ''' other row.
    ''' </summary>
    Private Sub UpdateNextButtonState(sender As Object, e As DataGridViewCellEventArgs)
        If e.RowIndex = DetailGrid.RowCount - 1 Then
            RefreshButton.Enabled = False
        Else
            RefreshButton.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter in the detail grid is swallowed and routed to HandleEnterKey, but only when the grid
    ''' has rows. Errors from that routing are ignored.
    ''' </summary>
    Private Sub OnGridKeyDown2(sender As Object, e As KeyEventArgs)
        If DetailGrid.Rows.Count > 0 Then
            Try
                If e.KeyCode = Keys.Enter Then
                    e.Handled = True
                    HandleEnterKey()

                End If
            Catch

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Reads the ledger from EntryHelpBox. The last element of HelpValues is taken as the id and
    ''' element 2 as the footer caption. The id is then appended to three string-table prefixes for
    ''' header lookups.
    ''' </summary>
    Private Sub RefreshPrimaryHelp()
        Try
            If Not EntryHelpBox.Text.Trim = EmptyText() Then
                _ledgerId = EntryHelpBox.HelpValues(EntryHelpBox.HelpValues.Length - 1)
                FooterLabel.Text = EntryHelpBox.HelpValues(2)
                SearchCaptionLabel.Text = GetHeaderString(ConnectionHolder.connectionString, GetString8614() & _ledgerId, True)
                GetSupplierGroupLabel.Text = GetHeaderString(ConnectionHolder.connectionString, GetString14477() & _ledgerId, False)
                _deductionTotal = GetHeaderString(ConnectionHolder.connectionString, GetString14479() & _ledgerId, False)
                ' The warehouse address is only set here. The empty-box branch below leaves its
                ' previous text in place.
                WarehouseAddress.Text = GetHeaderString(ConnectionHolder.connectionString, GetString8837() & _ledgerId, False)
            Else

                _ledgerId = 0
                FooterLabel.Text = EmptyText()
                SearchCaptionLabel.Text = EmptyText()
                GetSupplierGroupLabel.Text = EmptyText()
                _deductionTotal = 0
            End If
            ' Pending rows are refreshed for both branches. If an exception occurs, for example
            ' HelpValues has fewer than three elements, the rest of the block, this refresh
            ' included, is skipped.
            RefreshPendingRows(False)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors RefreshPrimaryHelp for DateHelpBox. It uses the same three lookup prefixes keyed by
    ''' _pageIndex and fills the customer-side labels and _adjustmentTotal.
    ''' </summary>
    Private Sub RefreshSecondaryHelp()
        Try
            If Not DateHelpBox.Text.Trim = EmptyText() Then
                _pageIndex = DateHelpBox.HelpValues(DateHelpBox.HelpValues.Length - 1)
                Me.NoteLabel.Text = DateHelpBox.HelpValues(2)
                FooterCaptionLabel.Text = GetHeaderString(ConnectionHolder.connectionString, GetString8614() & _pageIndex, True)
                GetCustomerGroupLabel.Text = GetHeaderString(ConnectionHolder.connectionString, GetString14477() & _pageIndex, False)
                _adjustmentTotal = GetHeaderString(ConnectionHolder.connectionString, GetString14479() & _pageIndex, False)
            Else
                _pageIndex = 0
                Me.NoteLabel.Text = EmptyText()
                FooterCaptionLabel.Text = EmptyText()
                GetCustomerGroupLabel.Text = EmptyText()
                _adjustmentTotal = 0
            End If
            RefreshPendingRows(False)
        Catch
        End Try
    End Sub

    Private Sub OnPrimaryHelpChanged(sender As Object, e As EventArgs)
        RefreshPrimaryHelp()
    End Sub

    Private Sub OnSecondaryHelpChanged(sender As Object, e As EventArgs)
        RefreshSecondaryHelp()
    End Sub


    ''' <summary>
    ''' Enter in a lookup column (33–36) either opens the invoice search for an unlinked row or
    ''' jumps to the row's amount column. Enter in any other column moves on.
    ''' </summary>
    Private Sub HandleEnterKey()
        Try

            If Not IsNothing(DetailGrid.CurrentCell) Then
                If DetailGrid.CurrentCell.ColumnIndex = GetGridColumn33.Index Or DetailGrid.CurrentCell.ColumnIndex = GetGridColumn34.Index Or DetailGrid.CurrentCell.ColumnIndex = GetGridColumn35.Index Or DetailGrid.CurrentCell.ColumnIndex = GetGridColumn36.Index Then


                    ' Column 48 holds the linked invoice id. An unset cell compares equal to 0
                    ' under late binding, so a newly added row also counts as unlinked.
                    If DetailGrid.CurrentRow.Cells(GetGridColumn48.Name).Value = 0 Then
                        Dim dongop As Integer = 0
                        ' RefreshPendingRows(True) returns a count. Zero means there is nothing to
                        ' pick, so a message is shown instead of an empty panel.
                        dongop = RefreshPendingRows(True)
                        If dongop = 0 Then
                            MsgBox(GetString19894(), MsgBoxStyle.Information)
                            DetailGrid.Focus()
                        Else
                            Me.MainPanel.Enabled = False
                            DetailPanel.Visible = True
                            DetailPanel.BringToFront()
                            ' The first search row is preselected so an immediate Enter in
                            ' OnLookupKeyDown picks it.
                            SearchGrid(GetGridColumn53.Name, 0).Selected = True
                        End If
                        SearchGrid.Focus()
                    Else
                        If GetGridColumn37.Visible Then
                            DetailGrid.CurrentRow.Cells(GetGridColumn37.Name).Selected = True
                        Else
                            DetailGrid.CurrentRow.Cells(GetGridColumn42.Name).Selected = True
                        End If
                    End If
                Else
                    DetailGrid.Focus()
                    ' From the last column, Enter goes to column 33 of the next row. On the final
                    ' row it does nothing, and OnCellValidated decides whether a row is added.
                    If DetailGrid.CurrentCell.ColumnIndex = GetGridColumn45.Index Then
                        If DetailGrid.CurrentCell.RowIndex < DetailGrid.RowCount - 1 Then
                            DetailGrid(GetGridColumn33.Name, DetailGrid.CurrentCell.RowIndex + 1).Selected = True
                        End If
                    Else

                        SendKeys.Send(CachedText1446())
                    End If


                End If

            End If
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Removes the current detail row after two confirmations, both defaulting to No. The row's
    ''' amount (column 35) is first added back to the matching invoice's pending amount in
    ''' SearchGrid.
    ''' </summary>
    Private Sub DeleteCurrentRow(sender As Object, e As EventArgs)

        Try
            DetailGrid.Focus()
            If MsgBox(LocalizedText7586(), MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo, CachedText1255()) = MsgBoxResult.Yes Then
                If MsgBox(CachedText1256(), MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo, CachedText1255()) = MsgBoxResult.Yes Then
                    Try
                        ' Only the first SearchGrid row with the same invoice id is credited. A
                        ' failure here is ignored, so the detail row is still removed.
                        For i = 0 To SearchGrid.RowCount - 1
                            If SearchGrid(GetInvoiceIdColumn.Name, i).Value = DetailGrid.CurrentRow.Cells(GetGridColumn48.Name).Value Then
                                SearchGrid(GetPendingAmountColumn.Name, i).Value += DetailGrid.CurrentRow.Cells(GetGridColumn35.Name).Value
                                Exit For
                            End If
                        Next
                    Catch
                    End Try


                    DetailGrid.Rows.RemoveAt(DetailGrid.CurrentRow.Index)
                    Call UpdateRowButtons()
                End If
            End If

        Catch
        End Try
        DetailGrid.Focus()
    End Sub
    ''' <summary>
    ''' Keeps RefreshButton in step with whether any detail rows remain, then recomputes the form
    ''' totals after a removal.
    ''' </summary>
    Private Sub UpdateRowButtons()
        If DetailGrid.Rows.Count > 0 Then
            RefreshButton.Enabled = True
        Else
            RefreshButton.Enabled = False
        End If
        RecalculateTotals()
    End Sub

End Class
End Namespace
