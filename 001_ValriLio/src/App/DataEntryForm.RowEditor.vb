' Per-row editing for the entry grid DataGrid2, plus filling a row from an item picked in the
' lookup grid GetEntryGrid. A row is filled in by LoadRowDetails, which queries the database and
' writes name, unit, price, discount and tax rates into the current row. It then calls
' RecalculateRow, which derives amounts, discount, tax and total for that row and hands off to
' RecalculateTotals. HandleCellEnter normalises the entered cell, recalculates, and moves focus on
' with simulated keystrokes. IsEditMode decides whether a picked item fills the grid row or
' instead loads a record into the header fields.
Imports System.Data.OleDb
Imports App.Forms
Imports DataEntry

Namespace App
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recalculates the current row in a fixed order, because each step reads cells written by the
    ''' one before. Example: quantity 4 and price 25 give amount 100; 10% discount gives 10, so net
    ''' is 90; tax rate 18 split gives 8.1 and 8.1; with cess 0 the total is 106.2. An exception at
    ''' any step leaves the later cells unchanged and skips RecalculateTotals.
    ''' </summary>
    Private Sub RecalculateRow()
        Dim rate As Double
        ' RateTextbox is read as a percentage, so "50" becomes 0.5. Any positive value scales
        ' every tax amount below.
        rate = Val(RateTextbox.Text) / 100
        Try
            DataGrid2.CurrentRow.Cells(ColSalePrice.Name).Value = DataGrid2.CurrentRow.Cells(ColPrice.Name).Value
            DataGrid2.CurrentRow.Cells(ColAmount.Name).Value = Math.Round(DataGrid2.CurrentRow.Cells(ColQuantity.Name).Value * DataGrid2.CurrentRow.Cells(ColSalePrice.Name).Value, 2)
            ' The discount amount is recomputed only when a percentage is set; with 0% it keeps
            ' whatever amount is already in the cell.
            If Val(DataGrid2.CurrentRow.Cells(ColDiscountPercent.Name).Value) > 0 Then DataGrid2.CurrentRow.Cells(ColDiscountAmount.Name).Value = Math.Round((DataGrid2.CurrentRow.Cells(ColAmount.Name).Value * DataGrid2.CurrentRow.Cells(ColDiscountPercent.Name).Value) / 100, 2)
            ' A discount larger than the amount would make the net negative, so both discount
            ' cells are reset to 0.
            If DataGrid2.CurrentRow.Cells(ColAmount.Name).Value < DataGrid2.CurrentRow.Cells(ColDiscountAmount.Name).Value Then
                DataGrid2.CurrentRow.Cells(ColDiscountPercent.Name).Value = 0
                DataGrid2.CurrentRow.Cells(ColDiscountAmount.Name).Value = 0
            End If
            DataGrid2.CurrentRow.Cells(ColNetAmount.Name).Value = Math.Round(DataGrid2.CurrentRow.Cells(ColAmount.Name).Value - DataGrid2.CurrentRow.Cells(ColDiscountAmount.Name).Value, 2)
            DataGrid2.CurrentRow.Cells(ColGrossCopy.Name).Value = DataGrid2.CurrentRow.Cells(ColAmount.Name).Value
            DataGrid2.CurrentRow.Cells(ColNetCopy.Name).Value = DataGrid2.CurrentRow.Cells(ColNetAmount.Name).Value


            ' With rate 0.5 and the example above, each half of the tax becomes 4.05 instead of
            ' 8.1.
            If rate > 0 Then
                ' Index 2 of TaxTypeCombo puts the whole tax into the integrated column. Any other
                ' index splits it equally between central and state by dividing by 200 instead of
                ' 100.
                If TaxTypeCombo.SelectedIndex = 2 Then
                    DataGrid2.CurrentRow.Cells(ColCentralTaxAmount.Name).Value = 0
                    DataGrid2.CurrentRow.Cells(ColStateTaxAmount.Name).Value = 0
                    DataGrid2.CurrentRow.Cells(ColIntegratedTaxAmount.Name).Value = Math.Round((((DataGrid2.CurrentRow.Cells(ColNetAmount.Name).Value * DataGrid2.CurrentRow.Cells(ColTaxRate.Name).Value) / 100)) * rate, 2)
                Else
                    DataGrid2.CurrentRow.Cells(ColCentralTaxAmount.Name).Value = Math.Round((((DataGrid2.CurrentRow.Cells(ColNetAmount.Name).Value * DataGrid2.CurrentRow.Cells(ColTaxRate.Name).Value) / 200)) * rate, 2)
                    DataGrid2.CurrentRow.Cells(ColStateTaxAmount.Name).Value = Math.Round((((DataGrid2.CurrentRow.Cells(ColNetAmount.Name).Value * DataGrid2.CurrentRow.Cells(ColTaxRate.Name).Value) / 200)) * rate, 2)
                    DataGrid2.CurrentRow.Cells(ColIntegratedTaxAmount.Name).Value = 0
                End If
            Else
                If TaxTypeCombo.SelectedIndex = 2 Then
                    DataGrid2.CurrentRow.Cells(ColCentralTaxAmount.Name).Value = 0
                    DataGrid2.CurrentRow.Cells(ColStateTaxAmount.Name).Value = 0
                    DataGrid2.CurrentRow.Cells(ColIntegratedTaxAmount.Name).Value = Math.Round(((DataGrid2.CurrentRow.Cells(ColNetAmount.Name).Value * DataGrid2.CurrentRow.Cells(ColTaxRate.Name).Value) / 100), 2)
                Else
                    DataGrid2.CurrentRow.Cells(ColCentralTaxAmount.Name).Value = Math.Round(((DataGrid2.CurrentRow.Cells(ColNetAmount.Name).Value * DataGrid2.CurrentRow.Cells(ColTaxRate.Name).Value) / 200), 2)
                    DataGrid2.CurrentRow.Cells(ColStateTaxAmount.Name).Value = Math.Round(((DataGrid2.CurrentRow.Cells(ColNetAmount.Name).Value * DataGrid2.CurrentRow.Cells(ColTaxRate.Name).Value) / 200), 2)
                    DataGrid2.CurrentRow.Cells(ColIntegratedTaxAmount.Name).Value = 0
                End If
            End If
            DataGrid2.CurrentRow.Cells(ColCessAmount.Name).Value = Math.Round((DataGrid2.CurrentRow.Cells(ColNetAmount.Name).Value * DataGrid2.CurrentRow.Cells(ColCessRate.Name).Value) / 100, 2)
            ' The total is the sum of already rounded parts and is not rounded again.
            DataGrid2.CurrentRow.Cells(ColTotal.Name).Value = DataGrid2.CurrentRow.Cells(ColNetAmount.Name).Value + DataGrid2.CurrentRow.Cells(ColIntegratedTaxAmount.Name).Value + DataGrid2.CurrentRow.Cells(ColCentralTaxAmount.Name).Value + DataGrid2.CurrentRow.Cells(ColStateTaxAmount.Name).Value + DataGrid2.CurrentRow.Cells(ColCessAmount.Name).Value
            RecalculateTotals()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Runs for a grid cell event and cleans the cell's value. It then recalculates the row and
    ''' advances the cursor, so typing flows quantity, price, discount, note, and down to the next
    ''' row.
    ''' </summary>
    Private Sub HandleCellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        Dim message As String
        ' A negative row index means a header cell, which has no value to clean.
        If e.RowIndex > -1 Then
            Try
                message = ""
                Select Case e.ColumnIndex
                    Case ColItemName.Index, ColNote.Index 'Col Item Name
                        'Ten san phan
                    Case Else
                        ' Item name and note stay free text; every other column is forced numeric.
                        ' Text such as "12abc" becomes 12, and -5 becomes 5.
                        If Not IsNumeric(DataGrid2.CurrentCell.Value) Then
                            DataGrid2.CurrentCell.Value = Val(DataGrid2.CurrentCell.Value)
                        ElseIf DataGrid2.CurrentCell.Value < 0 Then
                            DataGrid2.CurrentCell.Value = Math.Abs(Val(DataGrid2.CurrentCell.Value))
                        End If
                End Select
                RecalculateRow()
                If message.Trim <> "" Then
                    MsgBox(message, CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle))
                    DataGrid2.CurrentCell.Value = ""
                    My.Computer.Keyboard.SendKeys("{DELETE}")
                Else
                    ' Quantity jumps to price, price to discount percent, and discount amount to
                    ' note. The selection is set alongside the Tab key so the intended cell is
                    ' chosen.
                    Select Case DataGrid2.CurrentCell.ColumnIndex
                        Case ColQuantity.Index
                            SendKeys.Send("{tab}")
                            DataGrid2.CurrentRow.Cells(ColPrice.Index).Selected = True
                        Case ColPrice.Index
                            SendKeys.Send("{tab}")
                            DataGrid2.CurrentRow.Cells(ColDiscountPercent.Index).Selected = True
                        Case ColDiscountAmount.Index
                            SendKeys.Send("{tab}")
                            DataGrid2.CurrentRow.Cells(ColNote.Index).Selected = True
                        Case ColNote.Index
                            ' A new row is added only from the note cell of the row at RowCount -
                            ' 2, and only when that row has an item name, so blank rows do not
                            ' accumulate.
                            If e.RowIndex = DataGrid2.RowCount - 2 Then
                                If Len(DataGrid2(ColItemName.Name, e.RowIndex).Value) > 0 Then
                                    DataGrid2.Rows.Add(1)
                                End If
                            End If
                            My.Computer.Keyboard.SendKeys("{down}")
                        Case Else
                            SendKeys.Send("{tab}")
                    End Select
                End If

                ' F2 puts the newly reached cell straight into edit mode; read-only cells are
                ' skipped so the key does nothing there.
                If Not DataGrid2.CurrentCell.ReadOnly Then
                    My.Computer.Keyboard.SendKeys("{F2}")
                End If
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Closes the item lookup panel and returns focus according to the mode. Outside edit mode it
    ''' re-enables EntryPanel and focuses the help button when the amount box is empty, otherwise
    ''' the amount box.
    ''' </summary>
    Private Sub HideLookupPanel(ByVal sender As Object, ByVal e As EventArgs)
        If Not IsEditMode Then
            GetItemsPanel.Visible = False
            EntryPanel.Enabled = True
            If GetAmountTextbox.Text.Trim = "" Then
                GetHelpButton.Focus()
            Else
                GetAmountTextbox.Focus()
            End If
        Else
            GetItemsPanel.Visible = False
            DataGrid2.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Opens the shared ItemCatalogForm instance editable and marked as opened from here, with no
    ''' item preselected.
    ''' </summary>
    Private Sub ShowEntryEditorForAdd(ByVal sender As Object, ByVal e As EventArgs)
        My.Forms.ItemCatalogForm.ReadOnlyView = False
        My.Forms.ItemCatalogForm.OpenedFromSale = True
        My.Forms.ItemCatalogForm.Show()
    End Sub
    ''' <summary>
    ''' Same as the add variant but preselects the item whose id is in the current lookup row. With
    ''' no current row nothing opens.
    ''' </summary>
    Private Sub ShowEntryEditorForCurrentRow(ByVal sender As Object, ByVal e As EventArgs)
        If Not IsNothing(GetEntryGrid.CurrentRow) Then
            My.Forms.ItemCatalogForm.ReadOnlyView = False
            My.Forms.ItemCatalogForm.OpenedFromSale = True
            My.Forms.ItemCatalogForm.SelectedItemId = GetEntryGrid.CurrentRow.Cells(GetRemarkColumn.Name).Value
            My.Forms.ItemCatalogForm.Show()
        End If
    End Sub
    ''' <summary>
    ''' Applies the item chosen in GetEntryGrid. Outside edit mode it sets _recordCount and
    ''' GetAmountTextbox from the row, then calls LoadRecordDetails3. In edit mode it fills the
    ''' current DataGrid2 row from a query keyed by the item id in GetRemarkColumn.
    ''' </summary>
    Private Sub LoadRowDetails(ByRef sender As Object, ByRef e As Object)
        If Not IsNothing(GetEntryGrid.CurrentRow) Then
            If GetEntryGrid.CurrentRow.Index >= 0 Then
                If Not IsEditMode Then
                    _recordCount = GetEntryGrid.CurrentRow.Cells(GetRemarkColumn.Name).Value
                    GetAmountTextbox.Text = GetEntryGrid.CurrentRow.Cells(GetItemColumn.Name).Value
                    LoadRecordDetails3()
                    HideLookupPanel(sender, e)
                Else
                    Dim price As Double = 0
                    Dim discount As Double = 0
                    Dim cmd As OleDbCommand
                    cmd = New OleDbCommand(Localization.StringTable.GetString8842() & GetEntryGrid.CurrentRow.Cells(GetRemarkColumn.Name).Value, DataHelpers.ConnectionHolder.connectionString)
                    Dim reader As OleDbDataReader
                    reader = cmd.ExecuteReader()
                    ' Read is called once before HasRows is checked; when no row matches, nothing
                    ' in the grid is written, but the query is still closed and focus still
                    ' returns to the grid.
                    reader.Read()
                    If reader.HasRows Then
                        DataGrid2.CurrentRow.Cells(ColItemName.Name).Value = reader("TenVT").ToString.Trim
                        DataGrid2.CurrentRow.Cells(ColUnit.Name).Value = reader("dvt")
                        Try
                            ' A positive "mhc" value is used as the number of decimals for the
                            ' quantity, so 2.456 with 2 becomes 2.46.
                            If reader("mhc") > 0 Then DataGrid2.CurrentRow.Cells(ColQuantity.Name).Value = Math.Round(Val(DataGrid2.CurrentRow.Cells(ColQuantity.Name).Value), reader("mhc")).ToString
                        Catch
                        End Try
                        DataGrid2.CurrentRow.Cells(ColWarehouse.Name).Value = reader("KhoHang").ToString.Trim
                        DataGrid2.CurrentRow.Cells(ColTaxRate.Name).Value = reader("sldt")
                        Try
                            ' Price source depends on CurrentMode and the price-mode slot in
                            ' ImportModule.RecordValues. Mode 1 uses one query directly. Modes 2
                            ' and 3 try a query built with BalanceTools.Choice81 (mode 3 also adds
                            ' RecordId and needs GetQuantityTextbox filled) and fall back to the
                            ' mode 1 query when that yields 0.
                            If CurrentMode = ModeSummary Or CurrentMode = CategoryExpense Then
                                If ImportModule.RecordValues(CInt(ImportModule.PriceModeSlot)) = 1 Then
                                    price = Val(DataHelpers.ReadValue(DataHelpers.ConnectionHolder2.connectionString, CStr(Localization.StringTable.GetString8844() & GetEntryGrid.CurrentRow.Cells(GetRemarkColumn.Name).Value), True))
                                ElseIf ImportModule.RecordValues(CInt(ImportModule.PriceModeSlot)) = 2 Then
                                    price = Val(DataHelpers.ReadValue(DataHelpers.ConnectionHolder2.connectionString, CStr(Localization.StringTable.GetString8845() & BalanceTools.Choice81 & Localization.StringTable.GetString8799() & GetEntryGrid.CurrentRow.Cells(GetRemarkColumn.Name).Value & Localization.StringTable.GetString8846()), True))
                                    If price = 0 Then price = Val(DataHelpers.ReadValue(DataHelpers.ConnectionHolder2.connectionString, CStr(Localization.StringTable.GetString8844() & GetEntryGrid.CurrentRow.Cells(GetRemarkColumn.Name).Value), True))
                                ElseIf ImportModule.RecordValues(CInt(ImportModule.PriceModeSlot)) = 3 And GetQuantityTextbox.Text.Trim <> "" Then
                                    price = Val(DataHelpers.ReadValue(DataHelpers.ConnectionHolder2.connectionString, CStr(Localization.StringTable.GetString8845() & BalanceTools.Choice81 & Localization.StringTable.GetString8799() & GetEntryGrid.CurrentRow.Cells(GetRemarkColumn.Name).Value & Localization.StringTable.CachedText1235() & RecordId & Localization.StringTable.GetString8846()), True))
                                    If price = 0 Then price = Val(DataHelpers.ReadValue(DataHelpers.ConnectionHolder2.connectionString, CStr(Localization.StringTable.GetString8844() & GetEntryGrid.CurrentRow.Cells(GetRemarkColumn.Name).Value), True))
                                End If
                            ElseIf IncludeMatches Then
                                price = Val(DataHelpers.ReadValue(DataHelpers.ConnectionHolder2.connectionString, CStr(Localization.StringTable.GetString8847() & GetEntryGrid.CurrentRow.Cells(GetRemarkColumn.Name).Value), True))
                            Else
                                price = Val(DataHelpers.ReadValue(DataHelpers.ConnectionHolder2.connectionString, CStr(Localization.StringTable.GetString8847() & GetEntryGrid.CurrentRow.Cells(GetRemarkColumn.Name).Value), True))
                            End If

                            ' The price is rounded to a digit count taken from the item's own
                            ' record.
                            DataGrid2.CurrentRow.Cells(ColPrice.Name).Value = Math.Round(price, reader(Localization.StringTable.GetString8848()))
                        Catch
                        End Try
                        ' The discount column read depends on CurrentMode; values that are not
                        ' positive, or modes other than these two, leave discount at 0.
                        Try
                            If CurrentMode = ModeSummary Then
                                If reader(Localization.StringTable.LazyString2301()) > 0 Then discount = CDbl(reader(Localization.StringTable.LazyString2301()).ToString)
                            ElseIf CurrentMode = AdminRole Then
                                If reader(Localization.StringTable.GetString8849()) > 0 Then discount = CDbl(reader(Localization.StringTable.GetString8849()).ToString)
                            End If
                            DataGrid2.CurrentRow.Cells(ColDiscountPercent.Name).Value = Math.Round(discount, 2)
                            DataGrid2.CurrentRow.Cells(ColStockLevel.Name).Value = Val(reader(Localization.StringTable.GetStringSlot2456()))
                        Catch
                        End Try
                        ' Tax rates follow the same TaxTypeCombo rule as RecalculateRow: index 2
                        ' puts the full "sldt" rate in integrated; otherwise it is halved into
                        ' central and state, so 18 gives 9 and 9.
                        Try
                            If TaxTypeCombo.SelectedIndex = 2 Then
                                DataGrid2.CurrentRow.Cells(ColCentralTaxRate.Name).Value = 0
                                DataGrid2.CurrentRow.Cells(ColStateTaxRate.Name).Value = 0
                                DataGrid2.CurrentRow.Cells(ColIntegratedTaxRate.Name).Value = reader("sldt")
                            Else
                                DataGrid2.CurrentRow.Cells(ColCentralTaxRate.Name).Value = reader("sldt") / 2
                                DataGrid2.CurrentRow.Cells(ColStateTaxRate.Name).Value = reader("sldt") / 2
                                DataGrid2.CurrentRow.Cells(ColIntegratedTaxRate.Name).Value = 0
                            End If
                            ' The cess rate is taken from "vatr" only when "MHV" matches the
                            ' string-table value; otherwise it is 0.
                            If reader("MHV").ToString = Localization.StringTable.GetString1018() Then
                                DataGrid2.CurrentRow.Cells(ColCessRate.Name).Value = reader("vatr")
                            Else
                                DataGrid2.CurrentRow.Cells(ColCessRate.Name).Value = 0
                            End If
                        Catch
                        End Try

                        ' Each group of fields above has its own Try, so a failure in one group
                        ' leaves the others filled before the row is recalculated.
                        RecalculateRow()
                    End If
                    ' The query is closed whether or not a row was found, and the cursor is left
                    ' on quantity for the next entry.
                    DataHelpers.CloseQuery(cmd, reader, Nothing)
                    DataGrid2.CurrentRow.Cells(ColQuantity.Name).Selected = True
                    GetItemsPanel.Visible = False
                    DataGrid2.Focus()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enter in the lookup grid picks the current row, as LoadRowDetails does.
    ''' </summary>
    Private Sub HandleEnterKey(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            LoadRowDetails(sender, e)
        End If
    End Sub
End Class
End Namespace
