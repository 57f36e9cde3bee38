' Computes a document's totals from its line items and summary boxes, loads item rows from an
' OleDb query into ItemsGrid, and shows or hides the overlay panels used to edit header, footer,
' deduction and addition values. LoadRows fills the grid row by row through LoadRowFromReader.
' LoadSavedTotals sets SubtotalBox, either from sums over the stored records or from the grid's
' GridColumn51 amounts, and then calls RecalculateTotals. RecalculateTotals writes the discount,
' tax, service, deduction, addition, rounding and final boxes in a fixed order. Several steps read
' back a box that was written earlier in the same pass, so reordering statements changes results.
' DocumentType and _hasChanges are shared state that steer those paths.
Imports Localization
Imports mySWTOOL.melraRel.ToolModule

Namespace App.Forms
Partial Public Class EntryForm2
    Inherits Form

#Region " Data "

    ''' <summary>
    ''' When this equals BalanceTools.Choice35, the sale-type index thresholds in RecalculateTotals
    ''' move from 3 to 4.
    ''' </summary>
    Public DocumentType As Integer

#End Region

#Region " Events "

    ''' <summary>
    ''' Acts only when RecordsGrid has rows. Alt+F7 shows a sum of the current column over every
    ''' row. Enter starts editing and Space calls OnGridRowSelected, but only while DeleteButton or
    ''' GetExportButton respectively is enabled. Tab toggles the row's mark cell instead of moving
    ''' focus.
    ''' </summary>
    Private Sub HandleGridKeyDown(ByVal ea As Object, ByVal eb As KeyEventArgs)
        If RecordsGrid.Rows.Count > 0 Then
            If eb.Alt And eb.KeyCode = Keys.F7 Then
                If DataHelpers.IsLocked = False Then
                    Dim ef As Double = 0

                    Dim eg As Integer = 0
                    ' Any exception during the sum is swallowed, so no message box appears at all.
                    Try
                        For eg = 0 To (RecordsGrid.RowCount - 1)
                            ' Val takes the leading numeric part of the cell text, so "12abc" adds
                            ' 12 and text with no leading number adds 0.
                            ef = ef + Val(RecordsGrid(RecordsGrid.CurrentCell.ColumnIndex, eg).Value)
                        Next
                        MsgBox(StringTable.LazyString2192 & RecordsGrid.Columns.Item(RecordsGrid.CurrentCell.ColumnIndex).HeaderText & StringTable.CachedText1521 & CDbl(ef))
                    Catch

                    End Try
                End If
            ElseIf eb.KeyCode = Keys.Enter Then
                If DeleteButton.Enabled = True Then
                    ' Marking the key handled stops the grid's own Enter handling, such as moving
                    ' to the next row, before BeginEdit runs.
                    eb.Handled = True
                    BeginEdit(ea, eb)
                End If
            ElseIf eb.KeyCode() = Keys.Space Then
                If GetExportButton.Enabled Then
                    OnGridRowSelected(ea, eb)
                End If

            ElseIf eb.KeyCode = Keys.Tab Then

                ' Selection moves off the mark column so the toggled value is not left in that
                ' cell. The toggle itself happens whichever column is current.
                If RecordsGrid.CurrentCell.ColumnIndex = RecordsGrid.Columns(MarkColumn.Name).Index Then RecordsGrid.CurrentRow.Cells(MarkFocusColumn.Name).Selected = True
                RecordsGrid.CurrentRow.Cells(MarkColumn.Name).Value = (Not RecordsGrid.CurrentRow.Cells(MarkColumn.Name).Value)
                eb.Handled = True
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Two modes. With SavedTotalsCheck set, the stored amounts loaded by LoadSavedTotals are added
    ''' to the subtotal unchanged. Otherwise, discount, service and tax amounts are derived from
    ''' their rate boxes, either extracted from an inclusive amount or added on top. Both modes then
    ''' share the deduction, addition and rounding steps.
    ''' </summary>
    Public Sub RecalculateTotals()
        Dim ea = SubtotalBox.Value()
        Dim ec As Boolean
        Dim ef As Double
        Dim eg As Double
        Dim eh As Double
        Dim ei As Double
        Dim ej As Double
        Dim ek As Double
        Dim el As Double
        ' No rates are applied here; the boxes already hold the saved figures.
        If SavedTotalsCheck.Checked Then
            ea = ea + ServiceAmountBox.Value
            ea = ea + ServiceTaxAmountBox.Value
            ea = ea + ServiceFeeAmountBox.Value
            ea = ea + EntryBox33.Value
            ea = ea + EntryBox40.Value
            ea = ea + TaxAmountBox.Value
            ea = ea + Tax2AmountBox.Value
        Else
            ec = IIf((SaleTypeCombo.SelectedIndex = 3 + IIf(DocumentType = BalanceTools.Choice35, 1, 0)), True, False)
            ' A nonzero rate overwrites any typed discount amount with subtotal × rate / 100. The
            ' box's value is then added to the running amount.
            If DiscountRateBox.Value <> 0 Then DiscountAmountBox.Text = ConvTextToDecimal((ea * DiscountRateBox.Value / 100), DiscountAmountBox.DecimalsPlaces, False, True)
            ea = ea + DiscountAmountBox.Value
            NetAmountBox.Text = ConvTextToDecimal(ea, NetAmountBox.DecimalsPlaces)

            ' Tax-inclusive case. The combined tax is carved out of the net amount, en + 100 over
            ' 100 being the gross factor. Example: em = 107, rates 7 and 0, so en = 7. Then ef =
            ' 107 − 10700/107 = 7, eg = 7×7/7 = 7 and eh = 0.
            If TaxModeCombo.SelectedIndex = 0 And SaleTypeCombo.SelectedIndex <> 0 Then 'กรณีมีภาษี
                Dim ed As Double = 0.0
                Dim em As Double = ea
                Dim en As Double = TaxRateBox.Value + Tax2RateBox.Value
                ef = em - ((em * 100) / (en + 100))
                ' With a combined rate of zero the split is skipped, so eg and eh stay 0.
                If en <> 0 Then
                    eg = (ef * TaxRateBox.Value) / en
                    eh = (ef * Tax2RateBox.Value) / en
                End If
                ' Service sale types: en becomes the combined service rate, with the service tax
                ' and fee applied as percentages of the service rate. It is rounded to 2 places.
                ' Example: service 10, service tax 7 and nothing else gives en = 10 + 0.7 = 10.7.
                If SaleTypeCombo.SelectedIndex >= 3 + IIf(DocumentType = BalanceTools.Choice35, 1, 0) Then
                    en = ServiceRateBox.Value
                    en = en + EntryBox34.Value
                    en = en + EntryBox41.Value
                    en = en + (ServiceRateBox.Value * ServiceTaxRateBox.Value) / 100
                    en = en + (ServiceRateBox.Value * ServiceFeeRateBox.Value) / 100
                    en = Math.Round(en, 2, MidpointRounding.AwayFromZero)

                    ' The amount without tax, em − eg − eh, is divided by the service factor to
                    ' get the base, and ef is what remains beyond base and tax. Example: em − eg −
                    ' eh = 110.7 and en = 10.7 give a base of 100 and ef = 10.7. That splits into
                    ' ei = 10 and ej = 0.7.
                    ef = em - (em - eg - eh) * 100 / (en + 100) - eg - eh
                    ei = (ef * ServiceRateBox.Value) / en
                    ej = (ef * (ServiceRateBox.Value * ServiceTaxRateBox.Value) / 100) / en
                    ek = (ef * (ServiceRateBox.Value * ServiceFeeRateBox.Value) / 100) / en
                    el = (ef * EntryBox34.Value) / en
                    ed = (ef * EntryBox41.Value) / en
                Else
                    ' Non-service sale types carry no service portion, so the base difference
                    ' below subtracts tax only.
                    ef = 0
                End If
                TaxAmountBox.Text = ConvTextToDecimal(eg, TaxAmountBox.DecimalsPlaces)
                Tax2AmountBox.Text = ConvTextToDecimal(eh, Tax2AmountBox.DecimalsPlaces)

                ServiceAmountBox.Text = ConvTextToDecimal(ei, ServiceAmountBox.DecimalsPlaces)
                ServiceTaxAmountBox.Text = ConvTextToDecimal(ej, ServiceTaxAmountBox.DecimalsPlaces)
                ServiceFeeAmountBox.Text = ConvTextToDecimal(ek, ServiceFeeAmountBox.DecimalsPlaces)
                EntryBox33.Text = ConvTextToDecimal(el, EntryBox34.DecimalsPlaces)
                EntryBox40.Text = ConvTextToDecimal(ed, EntryBox41.DecimalsPlaces)

                ' Net minus the service portion and both taxes is the pre-tax base. For example,
                ' net 107 with 7% tax included gives 100.
                TaxBaseDiffBox.Text = ConvTextToDecimal(NetAmountBox.Value - ef - (eg + eh), TaxBaseDiffBox.DecimalsPlaces)

                TaxBaseDiffLabel.Visible = True
                TaxBaseDiffBox.Visible = True
            Else
                ' Tax-exclusive case. Each amount is recomputed only when its rate is nonzero;
                ' otherwise the box keeps its current value, which is still added. The service tax
                ' and fee use ServiceAmountBox after it is rewritten above, so those lines must
                ' stay in this order.
                If SaleTypeCombo.SelectedIndex >= 3 + IIf(DocumentType = BalanceTools.Choice35, 1, 0) Then
                    If ServiceRateBox.Value <> 0 Then ServiceAmountBox.Text = ConvTextToDecimal((ea * ServiceRateBox.Value / 100), ServiceAmountBox.DecimalsPlaces)
                    If ServiceTaxRateBox.Value <> 0 Then ServiceTaxAmountBox.Text = ConvTextToDecimal((ServiceAmountBox.Value * ServiceTaxRateBox.Value / 100), ServiceTaxAmountBox.DecimalsPlaces)
                    If ServiceFeeRateBox.Value <> 0 Then ServiceFeeAmountBox.Text = ConvTextToDecimal((ServiceAmountBox.Value * ServiceFeeRateBox.Value / 100), ServiceFeeAmountBox.DecimalsPlaces)
                    If EntryBox34.Value <> 0 Then EntryBox33.Text = ConvTextToDecimal((ea * EntryBox34.Value / 100), EntryBox34.DecimalsPlaces)
                    If EntryBox41.Value <> 0 Then EntryBox40.Text = ConvTextToDecimal((ea * EntryBox41.Value / 100), EntryBox41.DecimalsPlaces)
                    ea = ea + ServiceAmountBox.Value
                    ea = ea + ServiceTaxAmountBox.Value
                    ea = ea + ServiceFeeAmountBox.Value
                    ea = ea + EntryBox33.Value
                    ea = ea + EntryBox40.Value
                End If

                ' Tax is charged on the amount including service. Example: subtotal 100, service
                ' 10% gives 110, and tax 7% adds 7.7 for 117.7.
                If TaxRateBox.Value <> 0 Then TaxAmountBox.Text = ConvTextToDecimal((ea * TaxRateBox.Value / 100), TaxAmountBox.DecimalsPlaces)
                If Tax2RateBox.Value <> 0 Then Tax2AmountBox.Text = ConvTextToDecimal((ea * Tax2RateBox.Value / 100), Tax2AmountBox.DecimalsPlaces)
                ea = ea + TaxAmountBox.Value
                ea = ea + Tax2AmountBox.Value
                TaxBaseDiffBox.Text = 0
                TaxBaseDiffLabel.Visible = False
                TaxBaseDiffBox.Visible = False
            End If
        End If

        ' The gross figure is taken after tax but before deductions, additions and rounding.
        GrossAmountBox.Text = ConvTextToDecimal(ea, GrossAmountBox.DecimalsPlaces)
        ea = ea - GroupTextBox.Value
        ea = ea - OwnerTextBox.Value
        ea = ea - BranchTextBox.Value
        ea = ea - Deduction4Box.Value
        ea = ea - Deduction5Box.Value
        ea = ea + ReferenceTextBox.Value
        ea = ea + NotesTextBox.Value
        ea = ea + ContactTextBox.Value
        ea = ea + RegionTextBox.Value
        ' The zone amount is a percentage of SubtotalBox, not of the running total.
        If ZoneRateBox.Value <> 0 Then ZoneTextBox.Text = ConvTextToDecimal((SubtotalBox.Value * ZoneRateBox.Value / 100), ZoneTextBox.DecimalsPlaces)
        ea = ea + ZoneTextBox.Value
        ' These two boxes only display the sums; the running amount already includes them.
        DeductionTotalBox.Text = ConvTextToDecimal((GroupTextBox.Value + OwnerTextBox.Value + BranchTextBox.Value + Deduction4Box.Value + Deduction5Box.Value), DeductionTotalBox.DecimalsPlaces, False, True)
        AdditionTotalBox.Text = ConvTextToDecimal((ReferenceTextBox.Value + NotesTextBox.Value + ContactTextBox.Value + RegionTextBox.Value + ZoneTextBox.Value), AdditionTotalBox.DecimalsPlaces)

        ' Mode index 4 leaves RoundingBox as entered. Other modes recompute it from the current
        ' running total.
        If RoundingModeCombo.SelectedIndex <> 4 Then RoundingBox.Text = ConvTextToDecimal(RoundingAdjustment(ea, RoundingModeCombo.SelectedIndex), RoundingBox.DecimalsPlaces) 'ตรวจสอบประเภอทศนิยม
        ea = ea + RoundingBox.Value
        ' The final total is written to AddressTextBox.
        Me.AddressTextBox.Text = ConvTextToDecimal(ea, Me.AddressTextBox.DecimalsPlaces)
    End Sub

    ''' <summary>
    ''' Returns the amount to add to ea to reach a whole number. Mode 0 is nearest: 12.6 gives 0.4
    ''' and 12.3 gives −0.3. Mode 1 rounds up: 12.3 gives 0.7 and 12 gives 0. Mode 2 rounds down:
    ''' 12.3 gives −0.3. Any other mode gives 0. Because Floor is used, −12.3 has a fraction of 0.7,
    ''' so mode 0 returns 0.3. Rounding to 2 places trims floating residue such as 0.39999.
    ''' </summary>
    Public Function RoundingAdjustment(ByVal ea As Double, Optional ByVal eb As Integer = 0) As Double
        Dim ec As Double
        ec = ea - Math.Floor(ea)
        Select Case eb
            Case 0
                'Normal
                If ec >= 0.5 Then
                    ec = 1 - ec
                Else
                    ec = -ec
                End If
            Case 1
                'ปัดขึ้น
                If ec > 0 Then ec = 1 - ec
            Case 2
                ec = -ec
            Case Else
                ec = 0
        End Select
        Return Math.Round(ec, 2)
    End Function

    ''' <summary>
    ''' Shared handler that recomputes every total on any input change.
    ''' </summary>
    Private Sub OnInputChanged(ByVal ea As Object, ByVal eb As EventArgs)
        RecalculateTotals()
    End Sub

    ''' <summary>
    ''' Each show/hide pair disables EntryPanel while its overlay is shown. Hiding re-enables it and
    ''' returns focus to the control that opened the overlay.
    ''' </summary>
    Private Sub ShowFirstPanel(ByVal ea As Object, ByVal eb As EventArgs)
        EntryPanel.Enabled = False
        GetFooterPanel.BringToFront()
        GetFooterPanel.Visible = True
        GetEndDate.Focus()
    End Sub

    Private Sub HideFirstPanel(ByVal ea As Object, ByVal eb As EventArgs)
        EntryPanel.Enabled = True
        GetFooterPanel.Visible = False
        FooterPanelButton.Focus()
    End Sub

    Private Sub ShowSecondPanel(ByVal ea As Object, ByVal eb As EventArgs)
        EntryPanel.Enabled = False
        GetHeaderPanel.BringToFront()
        GetHeaderPanel.Visible = True
        HeaderFirstBox.Focus()
    End Sub

    Private Sub HideSecondPanel(ByVal ea As Object, ByVal eb As EventArgs)
        EntryPanel.Enabled = True
        GetHeaderPanel.Visible = False
        HeaderPanelButton.Focus()
    End Sub

    Private Sub OnSecondPanelSpaceKey(ByVal ea As Object, ByVal eb As System.Windows.Forms.KeyEventArgs)
        If eb.KeyCode = Keys.Space Then ShowSecondPanel2(ea, eb)
    End Sub

    Private Sub OnFirstPanelSpaceKey(ByVal ea As Object, ByVal eb As KeyEventArgs)
        If eb.KeyCode = Keys.Space Then ShowFirstPanel2(ea, eb)
    End Sub

    ''' <summary>
    ''' Closing the deduction panel returns focus to its total box.
    ''' </summary>
    Private Sub OnHideThirdPanel(ByVal ea As Object, ByVal eb As EventArgs)
        EntryPanel.Enabled = True
        DeductionPanel.Visible = False
        DeductionTotalBox.Focus()
    End Sub

    Private Sub OnHideFourthPanel(ByVal ea As Object, ByVal eb As EventArgs)
        EntryPanel.Enabled = True
        AdditionPanel.Visible = False
        AdditionTotalBox.Focus()
    End Sub

#End Region

#Region " Method "
    ''' <summary>
    ''' With a reader passed in, fills row ea from the reader's current record. Without one, it
    ''' queries by record id. When _hasChanges is False, it appends a new row and stamps it with
    ''' _currentRecordId. Otherwise it refreshes the current grid row using the id already in that
    ''' row.
    ''' </summary>
    Private Sub LoadRowFromReader(Optional ByVal ea As Integer = 0, Optional ByVal eb As System.Data.OleDb.OleDbDataReader = Nothing)
        Dim ec As System.Data.OleDb.OleDbCommand = Nothing
        Dim ed As Integer = Me._currentRecordId
        Try
            If IsNothing(eb) Then
                If _hasChanges = False Then
                    ItemsGrid.Rows.Add(1)
                    ea = ItemsGrid.RowCount - 1
                    ItemsGrid(GridColumn59.Name, ea).Value = ed
                Else
                    ea = ItemsGrid.CurrentCell.RowIndex
                End If
                ' The target row's GridColumn59 id is appended to _baseQuery to select that one
                ' record.
                ec = New System.Data.OleDb.OleDbCommand(_baseQuery & StringTable.GetString1079 & ItemsGrid(GridColumn59.Name, ea).Value, DataHelpers.Db.connectionString)
                eb = ec.ExecuteReader()
                eb.Read()
            End If
            ' When there is no record, the row is left as is. A freshly appended row then holds
            ' only its id.
            If eb.HasRows Then

                ItemsGrid.Rows(ea).Cells(GridColumn59.Name).Value = eb(StringTable.IdFieldKey)
                ItemsGrid.Rows(ea).Cells(GridColumn61.Name).Value = eb(StringTable.CachedText1273)
                ItemsGrid.Rows(ea).Cells(GridColumn60.Name).Value = eb(StringTable.GetStringSlot2440)
                ItemsGrid.Rows(ea).Cells(GridColumn48.Name).Value = eb(StringTable.CachedText6064)
                ItemsGrid.Rows(ea).Cells(GridColumn49.Name).Value = eb(StringTable.GetStringSlot2452)
                ItemsGrid.Rows(ea).Cells(GridColumn50.Name).Value = eb(StringTable.CachedText6073)
                ' Line amount: if the field at CachedString29134 equals 2, the price comes from
                ' the GetString823 field, otherwise from GetStringSlot2452. That price is
                ' multiplied by the CachedText6073 quantity and rounded to 2 places; for example,
                ' 12.25 × 3 = 36.75.
                ItemsGrid.Rows(ea).Cells(GridColumn51.Name).Value = Math.Round(IIf(eb(StringTable.CachedString29134) = 2, eb(StringTable.GetString823), eb(StringTable.GetStringSlot2452)) * eb(StringTable.CachedText6073), 2)
                ItemsGrid.Rows(ea).Cells(GridColumn52.Name).Value = eb(StringTable.DetailFieldKey)
                ItemsGrid.Rows(ea).Cells(GridColumn53.Name).Value = eb(StringTable.GetString857)
                ItemsGrid.Rows(ea).Cells(GridColumn54.Name).Value = eb(StringTable.CachedString29135)
                ItemsGrid.Rows(ea).Cells(GridColumn55.Name).Value = eb(StringTable.CachedString29136)
                ItemsGrid.Rows(ea).Cells(GridColumn56.Name).Value = eb(StringTable.CachedString29137)
                ItemsGrid.Rows(ea).Cells(GridColumn57.Name).Value = eb(StringTable.CachedString29138)
                ItemsGrid.Rows(ea).Cells(GridColumn58.Name).Value = eb(StringTable.CachedString29139)
            End If
        Catch
        End Try
        ' This cleanup step runs only when this method created its own command. A reader passed in
        ' by LoadRows is left for LoadRows to close.
        If Not IsNothing(ec) Then
            DataHelpers.ExecuteNonQuery(ec, eb, Nothing)
            Me.UpdateButtonStates()
        End If
    End Sub

    ''' <summary>
    ''' Clears the grid and loads every record for _currentId. Because the grid starts empty, the
    ''' counter ee always equals the index of the row just added. Failures are reported in a
    ''' critical message box.
    ''' </summary>
    Public Sub LoadRows()
        Try
            Dim ea As System.Data.OleDb.OleDbCommand = Nothing
            Dim ec As New BindingSource, ed As System.Data.OleDb.OleDbDataReader
            Dim ee As Integer = 0
            ea = New System.Data.OleDb.OleDbCommand(_baseQuery & StringTable.StringAt7263 & _currentId, DataHelpers.Db.connectionString)
            ed = ea.ExecuteReader()
            ItemsGrid.Rows.Clear()
            Do While ed.Read
                ' The row is added here because LoadRowFromReader skips its own append when given
                ' a reader.
                Me.ItemsGrid.Rows.Add(1)
                Me.LoadRowFromReader(ee, ed)
                ee += 1
            Loop
            ed.Close()
            ea.Dispose()
            UpdateButtonStates()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.LocalizedText7687)
        End Try
    End Sub

    ''' <summary>
    ''' SubtotalBox is editable only while the grid is empty; with rows present it is derived from
    ''' them. When rows exist, the cell at _eighthCounter/_clearanceCode is reselected if that row
    ''' exists and the column is visible.
    ''' </summary>
    Private Sub UpdateButtonStates()
        If ItemsGrid.Rows.Count <= 0 Then
            EditRowButton.Enabled = False
            DeleteRowButton.Enabled = False
            ClearRowsButton.Enabled = False
            SubtotalBox.ReadOnly = False
        Else
            SubtotalBox.ReadOnly = True
            SaveRowsButton.Enabled = True
            EditRowButton.Enabled = True
            DeleteRowButton.Enabled = True
            ClearRowsButton.Enabled = True
            If _clearanceCode < ItemsGrid.RowCount And ItemsGrid.Columns.Item(_eighthCounter).Visible = True Then ItemsGrid(_eighthCounter, _clearanceCode).Selected = True
        End If

    End Sub

#End Region

#Region " Function "

    ''' <summary>
    ''' In saved mode, the stored amount fields of every record for _currentId are summed into the
    ''' boxes. Otherwise, the subtotal is the sum of the grid's line amounts. Either way, totals are
    ''' recalculated and the item-entry state is reset.
    ''' </summary>
    Private Sub LoadSavedTotals(ByVal ea As Object, ByVal eb As EventArgs)
        Dim ec As Double = 0
        Dim ee As Double
        Dim ef As Double
        Dim eg As Double
        Dim eh As Double
        Dim ei As Double
        Dim ej As Double
        Dim ek As Double
        Dim el As Double
        Dim em As Double
        If SavedTotalsCheck.Checked Then
            Dim en As System.Data.OleDb.OleDbCommand = Nothing
            Dim eo As System.Data.OleDb.OleDbDataReader = Nothing
            Try
                en = New System.Data.OleDb.OleDbCommand(_baseQuery & StringTable.StringAt7263 & _currentId, DataHelpers.Db.connectionString) 'ใช้ในการเรียกข้อมูลที่ถูกกรอกค้างในระบบ
                eo = en.ExecuteReader()
                Do While eo.Read
                    ' The same line-amount formula that LoadRowFromReader writes into
                    ' GridColumn51.
                    ec += Math.Round(IIf(eo(StringTable.CachedString29134) = 2, eo(StringTable.GetString823), eo(StringTable.GetStringSlot2452)) * eo(StringTable.CachedText6073), 2)
                    ee += eo(StringTable.CachedString29095)
                    ef += eo(StringTable.CachedString29097)
                    eg += eo(StringTable.CachedString14848)
                    eh += eo(StringTable.CachedString14852)
                    ei += eo(StringTable.CachedString14841)
                    ej += eo(StringTable.CachedString14856)
                    em += eo(StringTable.CachedString14862)
                    ek += eo(StringTable.GetStringSlot2478)
                    el += eo(StringTable.GetStringSlot2460)
                Loop
                en.Dispose()
                eo.Close()
            Catch
                ' On failure, partial sums so far are kept and still written to the boxes below.
                If eo IsNot Nothing Then eo.Close()
                If en IsNot Nothing Then en.Dispose()
            End Try
            ' Subtotal and net both come from the same summed field, and the discount is zeroed.
            ' RecalculateTotals in saved mode then adds the loaded amounts onto this subtotal.
            SubtotalBox.Text = el

            DiscountAmountBox.Text = 0
            NetAmountBox.Text = el
            Tax2AmountBox.Text = ee
            TaxAmountBox.Text = ef
            ServiceAmountBox.Text = eg
            ServiceTaxAmountBox.Text = eh
            ServiceFeeAmountBox.Text = ei
            EntryBox33.Text = ej
            EntryBox40.Text = em
            GrossAmountBox.Text = ek
            ' Summary panels appear only for positive amounts. The tax panel sits 1 pixel below
            ' the service panel, or takes its place when that panel is hidden.
            Dim eq As Boolean = IIf(ServiceAmountBox.Value > 0, True, False)
            ServiceSummaryPanel.Visible = eq
            TaxSummaryPanel.Visible = IIf(TaxAmountBox.Value > 0, True, False)
            If eq Then
                TaxSummaryPanel.Top = ServiceSummaryPanel.Bottom + 1
            Else
                TaxSummaryPanel.Top = ServiceSummaryPanel.Top
            End If

            ServiceRateBox.Text = DataHelpers.TargetObject(DataHelpers.StartTimeKey)
            ServiceTaxRateBox.Text = DataHelpers.TargetObject(DataHelpers.EndTimeKey)
            ServiceFeeRateBox.Text = DataHelpers.TargetObject(DataHelpers.BreakKey)
            EntryBox34.Text = DataHelpers.TargetObject(DataHelpers.ResumeKey)
            EntryBox41.Text = DataHelpers.TargetObject(DataHelpers.TotalKey)
        Else
            ' Summed grid line amounts are rounded to a whole number with .NET's default to-even
            ' rounding, so 10.5 becomes 10 and 11.5 becomes 12.
            For et As Integer = 0 To (ItemsGrid.RowCount - 1)
                ec += ItemsGrid(Me.GridColumn51.Name, et).Value
            Next
            SubtotalBox.Text = Math.Round(ec, 0)
        End If
        ' Totals are recalculated before the per-entry fields are reset. Focus goes to the grid,
        ' or to SaleTypeCombo when there are no rows.
        RecalculateTotals()
        _currentRecordId = 0
        _discountCode = 0
        _rowCounter = 0
        EntryPanel.Enabled = True
        ItemEntryPanel.Visible = False
        _hasChanges = False

        If ItemsGrid.RowCount > 0 Then
            ItemsGrid.Focus()
        Else
            SaleTypeCombo.Focus()
        End If
    End Sub

#End Region

End Class
End Namespace
