' Manages the bill entry form's list grid, the loading of one stored bill into the edit fields,
' and the tax arithmetic between the amount boxes. LoadGrid runs the list query, adds one grid row
' per record, fills it through AddGridRow and sums the amount columns into the total labels.
' LoadRecord2 reads one bill by _currentId into the edit controls and switches the form into
' browse/update mode, which AddGridRow later checks. RecalculateAmounts splits a rate between
' integrated tax or central and state tax, depending on SupplyTypeComboBox. PageSize is shared
' between the loaders and LoadAmountFields and carries the party id.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports App.Forms
Imports Localization
Imports mySWTOOL.melraRel

Namespace DataEntry
Partial Public Class BillEntryForm

    Inherits Form

    ''' <summary>
    ''' Loads the bill whose id is _currentId into the edit controls. It sets _isBrowseMode first,
    ''' so a later AddGridRow call without a reader reuses the current grid row instead of appending
    ''' one.
    ''' </summary>
    Private Sub LoadRecord2()
        Try
            _isBrowseMode = True
            TitleLabel.ForeColor = Color.Maroon
            UpdateButton.Visible = True
            UpdateButton.BringToFront()
            SaveButton.Visible = False
            SupplyTypeComboBox.Enabled = False
            ' The query is StringTable.StringAt20054 with the id appended as text. The command and
            ' reader are kept in the shared DataHelpers.ConnectionHolder2 fields, so the outer
            ' Catch can close the same reader.
            DataHelpers.ConnectionHolder2.command = New OleDbCommand(StringTable.StringAt20054 & _currentId, DataHelpers.ConnectionHolder2.connectionString)
            DataHelpers.ConnectionHolder2.reader = DataHelpers.ConnectionHolder2.command.ExecuteReader
            DataHelpers.ConnectionHolder2.reader.Read()
            ' HasRows reports whether the result has any rows. If no bill matches, every control
            ' keeps its previous value.
            If DataHelpers.ConnectionHolder2.reader.HasRows Then
                ' _currentId is replaced by the stored id, so later calls work with the value from
                ' the database.
                _currentId = DataHelpers.ConnectionHolder2.reader(StringTable.IdFieldName)
                CategoryId = DataHelpers.ConnectionHolder2.reader(StringTable.StringAt20011)
                ' PageSize gets the same field that AddGridRow writes to PartyIdColumn. It is then
                ' used as the party help value and, in LoadAmountFields, as the party id in the
                ' totals queries.
                PageSize = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784)
                GroupId = DataHelpers.ConnectionHolder2.reader(StringTable.GetString14451)
                DiscountTypeId = DataHelpers.ConnectionHolder2.reader(StringTable.StringAt20029)
                TaxTypeId = DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14326)
                StatusId = DataHelpers.ConnectionHolder2.reader(StringTable.StringAt20030)
                PaymentTermId = DataHelpers.ConnectionHolder2.reader(StringTable.StringAt20031)
                BillDateTextBox.Text = CStr(DataHelpers.ConnectionHolder2.reader(StringTable.DateFieldName)).SetDateInShowFormat
                BillNoTextBox.Text = CStr(DataHelpers.ConnectionHolder2.reader(StringTable.NumberFieldName))
                ReferenceNoTextBox.Text = CStr(DataHelpers.ConnectionHolder2.reader(StringTable.StringAt6474))
                ReferenceDateTextBox.Text = CStr(DataHelpers.ConnectionHolder2.reader(StringTable.StringAt6471)).SetDateInShowFormat
                ' The stored supply type is 1-based and the combo index is 0-based. A stored 2
                ' selects index 1, which RecalculateAmounts and OnModeChanged treat as the
                ' integrated-tax case.
                SupplyTypeComboBox.SelectedIndex = DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1315) - 1
                PartyHelpBox.SetHelpValue(PageSize)
                GroupHelpBox.SetHelpValue(GroupId)
                TaxRateTextBox.Text = CStr(DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2502))
                TaxableAmountTextBox.Text = CStr(DataHelpers.ConnectionHolder2.reader(StringTable.CachedString732))
                CentralTaxTextBox.Text = CStr(DataHelpers.ConnectionHolder2.reader(StringTable.GetString3837))
                StateTaxTextBox.Text = CStr(DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1283))
                IntegratedTaxTextBox.Text = CStr(DataHelpers.ConnectionHolder2.reader(StringTable.GetString3836))
                CessAmountTextBox.Text = CStr(DataHelpers.ConnectionHolder2.reader(StringTable.GetString4681))
                TotalAmountTextBox.Text = CStr(DataHelpers.ConnectionHolder2.reader(StringTable.GetString8640))
                RemarksTextBox.Text = CStr(DataHelpers.ConnectionHolder2.reader(StringTable.CachedString767))
                ' Stored values 1 and 2 select the first two radio buttons. Any other value
                ' selects the third one and also loads the free-text description.
                Select Case DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7601)
                    Case 1
                        FirstTypeRadioButton.Checked = True
                    Case 2
                        SecondTypeRadioButton.Checked = True
                    Case Else
                        OtherTypeRadioButton.Checked = True
                        OtherTypeTextBox.Text = DataHelpers.ConnectionHolder2.reader(StringTable.CachedText6064).ToString
                End Select
                PriceModeComboBox.SelectedIndex = DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2456) - 1
                ' The detail record is read only when this type field is not 3. Otherwise the
                ' account and extra-amount boxes keep whatever they held before.
                If DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7601) <> 3 Then
                    Dim detailCommand As OleDbCommand
                    Dim detailReader As OleDbDataReader
                    ' The detail query is the StringTable.TextEntry17439 text followed by the bill
                    ' id. It uses its own command and reader so the outer reader stays positioned
                    ' on the bill row.
                    detailCommand = New OleDbCommand(StringTable.TextEntry17439 & _currentId, DataHelpers.ConnectionHolder2.connectionString)
                    detailReader = detailCommand.ExecuteReader
                    Try
                    detailReader.Read()
                    If detailReader.HasRows Then
                        AccountHelpBox.SetHelpValue(CInt(detailReader(StringTable.HelpFieldName)))
                        AccountDetailTextBox.Text = CStr(detailReader(StringTable.GetString3955))
                        ExtraAmountTextBox.Text = CStr(detailReader(StringTable.GetStringSlot2462))
                        NetAmountTextBox.Text = CStr(detailReader(StringTable.GetStringSlot2460))
                        NetExtraAmountTextBox.Text = CStr(detailReader(StringTable.GetStringSlot2458))
                        GrossAmountTextBox.Text = CStr(detailReader(StringTable.GetStringSlot2478))
                    End If
                    Finally
                    ' Runs in Finally, so the detail command and reader are handed to
                    ' DataHelpers.ExecuteNonQuery even when a field read throws.
                    DataHelpers.ExecuteNonQuery(detailCommand, detailReader, Nothing)
                    End Try
                End If
                TermsComboBox.SelectedIndex = DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2388) - 1
                Try
                    ' IIf evaluates both branches before choosing. A positive percentage is shown,
                    ' and zero or less shows an empty box. Any exception from reading or comparing
                    ' the field is swallowed and leaves the box as it was.
                    ApplicablePercentTextBox.Text = IIf(DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7669) > 0, DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7669), StringTable.EmptyString)
                Catch ex As Exception
                End Try
                ' The party help value was set above, so LoadAmountFields can read the party id
                ' back from PartyHelpBox.
                LoadAmountFields()
            End If
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.command, DataHelpers.ConnectionHolder2.reader, Nothing)
        Catch ex As Exception
            ' The shared reader is closed only if it exists and is still open. This guards against
            ' an exception that happens before the reader was created or after it was already
            ' closed.
            If DataHelpers.ConnectionHolder2.reader IsNot Nothing AndAlso Not DataHelpers.ConnectionHolder2.reader.IsClosed Then DataHelpers.ConnectionHolder2.reader.Close()
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the sending control and the pressed key code to DataHelpers.ExecuteNonQuery.
    ''' </summary>
    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs)
        DataHelpers.ExecuteNonQuery(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Fills one grid row in one of two ways. LoadGrid passes its own open reader and a row index,
    ''' and that reader is neither read nor closed here. Without a reader, the method runs its own
    ''' query for one record and picks the row itself.
    ''' </summary>
    Private Sub AddGridRow(Optional rowIndex As Integer = 0, Optional reader As OleDbDataReader = Nothing)
        Dim command As OleDbCommand = Nothing
        Dim id As Integer = _currentId
        Try
            If IsNothing(reader) Then
                ' In entry mode a new row is appended and seeded with _currentId, the key for the
                ' query. In browse mode the current row is refreshed using the id already in its
                ' IdColumn cell.
                If Not _isBrowseMode Then
                    BillsGrid.Rows.Add(1)
                    rowIndex = BillsGrid.RowCount - 1
                    BillsGrid.Item(IdColumn.Name, rowIndex).Value = (id)
                Else
                    rowIndex = BillsGrid.CurrentCell.RowIndex
                End If
                ' The query is _baseQuery plus StringTable.GetString1079 plus the row's id. If
                ' this fails, for example because there is no current cell in browse mode, the
                ' Catch swallows it and command stays Nothing.
                command = New OleDbCommand((_baseQuery & StringTable.GetString1079) & BillsGrid.Item(IdColumn.Name, rowIndex).Value, DataHelpers.ConnectionHolder2.connectionString)
                reader = command.ExecuteReader
                reader.Read()
            End If
            If reader.HasRows Then
                BillsGrid.Rows(rowIndex).Cells(KeyColumn.Name).Value = reader(StringTable.LazyString2231)
                BillsGrid.Rows(rowIndex).Cells(IdColumn.Name).Value = reader(StringTable.IdFieldName)
                BillsGrid.Rows(rowIndex).Cells(PartyIdColumn.Name).Value = reader(StringTable.CachedString784)
                BillsGrid.Rows(rowIndex).Cells(PartyNameColumn.Name).Value = reader(StringTable.GetString11834)
                BillsGrid.Rows(rowIndex).Cells(CategoryIdColumn.Name).Value = reader(StringTable.StringAt20011)
                ' A supply code of 2 shows one label and any other code shows the other. The raw
                ' code is kept separately in SupplyTypeCodeColumn for OnGridDoubleClick.
                BillsGrid.Rows(rowIndex).Cells(SupplyTypeColumn.Name).Value = IIf(reader(StringTable.CachedText1315) = 2, StringTable.GetString3807, StringTable.CachedText1437)
                ' SortDateColumn holds the raw stored date, and LoadGrid sorts on it.
                ' BillDateColumn holds only the display form.
                BillsGrid.Rows(rowIndex).Cells(SortDateColumn.Name).Value = reader(StringTable.DateFieldName)
                BillsGrid.Rows(rowIndex).Cells(BillDateColumn.Name).Value = BillDateTextBox.SetDateInShowFormat(CStr(reader(StringTable.DateFieldName)), True)
                BillsGrid.Rows(rowIndex).Cells(BillNoColumn.Name).Value = reader(StringTable.NumberFieldName)
                BillsGrid.Rows(rowIndex).Cells(DescriptionColumn.Name).Value = reader(StringTable.DescriptionFieldName)
                BillsGrid.Rows(rowIndex).Cells(ReferenceColumn.Name).Value = reader(StringTable.StringAt6454)
                BillsGrid.Rows(rowIndex).Cells(NarrationColumn.Name).Value = reader(StringTable.CachedText6028)
                BillsGrid.Rows(rowIndex).Cells(StatusColumn.Name).Value = reader(StringTable.ResourceString14228)
                BillsGrid.Rows(rowIndex).Cells(CodeColumn.Name).Value = reader(StringTable.StringAt20055)
                BillsGrid.Rows(rowIndex).Cells(TaxRateColumn.Name).Value = reader(StringTable.GetStringSlot2502)
                BillsGrid.Rows(rowIndex).Cells(TaxableAmountColumn.Name).Value = reader(StringTable.CachedString732)
                BillsGrid.Rows(rowIndex).Cells(CentralTaxColumn.Name).Value = reader(StringTable.GetString3837)
                BillsGrid.Rows(rowIndex).Cells(StateTaxColumn.Name).Value = reader(StringTable.CachedText1283)
                BillsGrid.Rows(rowIndex).Cells(IntegratedTaxColumn.Name).Value = reader(StringTable.GetString3836)
                BillsGrid.Rows(rowIndex).Cells(CessAmountColumn.Name).Value = reader(StringTable.GetString4681)
                BillsGrid.Rows(rowIndex).Cells(TotalAmountColumn.Name).Value = reader(StringTable.GetString8640)
                BillsGrid.Rows(rowIndex).Cells(SupplyTypeCodeColumn.Name).Value = reader(StringTable.CachedText1315)
                BillsGrid.Rows(rowIndex).Cells(RemarksColumn.Name).Value = reader(StringTable.CachedString767)
            End If
        Catch ex As Exception
        End Try
        ' Cleanup and the button refresh run only when this method created its own command. Rows
        ' filled from LoadGrid's reader are left for LoadGrid to finish.
        If Not IsNothing(command) Then
            DataHelpers.ExecuteNonQuery(command, reader, Nothing)
            UpdateButtonStates()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the whole grid and the six column totals from a single query.
    ''' </summary>
    Public Sub LoadGrid()

        Try
            Dim command As OleDbCommand = Nothing
            Dim source As New BindingSource
            Dim reader As OleDbDataReader
            Dim taxableTotal As Double
            Dim stateTaxTotal As Double
            Dim centralTaxTotal As Double
            Dim integratedTaxTotal As Double
            Dim cessTotal As Double
            Dim grandTotal As Double

            ' A non-empty DataHelpers.baseCommandText replaces _baseQuery as the list query.
            If DataHelpers.baseCommandText = StringTable.EmptyString Then
                command = New OleDbCommand(_baseQuery, DataHelpers.ConnectionHolder2.connectionString)
            Else
                command = New OleDbCommand(DataHelpers.baseCommandText, DataHelpers.ConnectionHolder2.connectionString)
            End If

            reader = command.ExecuteReader

            Try
            Dim rowIndex As Integer = 0
            ' The grid is cleared first. Row indexes are then counted from 0 in reader order, and
            ' each added row gets the next index before AddGridRow fills it.
            BillsGrid.Rows.Clear()
            While reader.Read
                BillsGrid.Rows.Add(1)
                AddGridRow(rowIndex, reader)
                ' The sums use late-bound addition on the raw field values. A value that cannot be
                ' added jumps to the outer Catch, which shows a message and leaves the total
                ' labels unchanged. The Finally still closes the reader.
                taxableTotal += reader(StringTable.CachedString732)
                stateTaxTotal += reader(StringTable.CachedText1283)
                centralTaxTotal += reader(StringTable.GetString3837)
                integratedTaxTotal += reader(StringTable.GetString3836)
                cessTotal += reader(StringTable.GetString4681)
                grandTotal += reader(StringTable.GetString8640)
                rowIndex += 1
            End While
            Finally
            reader.Close()
            command.Dispose()
            End Try
            TaxableTotalLabel.Text = taxableTotal
            StateTaxTotalLabel.Text = stateTaxTotal
            CentralTaxTotalLabel.Text = centralTaxTotal
            IntegratedTaxTotalLabel.Text = integratedTaxTotal
            CessTotalLabel.Text = cessTotal
            GrandTotalLabel.Text = grandTotal
            UpdateButtonStates()
            ' Sorting happens only after all rows are filled, so the index counting above matches
            ' the reader's order. Ascending order is by the raw date in SortDateColumn.
            BillsGrid.Sort(SortDateColumn, ListSortDirection.Ascending)

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try

    End Sub

    ''' <summary>
    ''' Syncs the row count label and the action buttons with the grid contents.
    ''' </summary>
    Private Sub UpdateButtonStates()

        RowCountLabel.Text = BillsGrid.RowCount

        ' With no rows, View, Edit, Delete and Print are disabled. ExportButton is not changed in
        ' this case and is enabled only when rows exist.
        If BillsGrid.Rows.Count <= 0 Then
            ViewButton.Enabled = False
            EditButton.Enabled = False
            DeleteButton.Enabled = False
            PrintButton.Enabled = False
        Else
            ExportButton.Enabled = True
            ViewButton.Enabled = True
            EditButton.Enabled = True
            DeleteButton.Enabled = True
            PrintButton.Enabled = True
            ' Restores the selection at (_columnIndex2, _currentRow) only if that row still exists
            ' and the column is visible. Because And does not short-circuit, the column lookup is
            ' evaluated even when the row test fails.
            If _currentRow < BillsGrid.RowCount And BillsGrid.Columns(_columnIndex2).Visible Then
                BillsGrid(_columnIndex2, _currentRow).Selected = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills the two party total labels from scalar queries. Both labels are cleared first, so they
    ''' stay blank when no party is chosen or a query throws, since the Catch swallows errors.
    ''' </summary>
    Private Sub LoadAmountFields()

        PeriodTotalLabel.Text = StringTable.EmptyString
        OverallTotalLabel.Text = StringTable.EmptyString

        Try

            If PartyHelpBox.Text.Trim <> StringTable.EmptyString Then
                ' The party id is taken from the last entry of HelpValues and stored in PageSize
                ' for the queries below.
                PageSize = PartyHelpBox.HelpValues(PartyHelpBox.HelpValues.Length - 1)
                ' With a blank bill date, the period query has no date bounds. Otherwise the date,
                ' in save format, is inserted twice between the StringTable fragments.
                If DateHelper.IsBlankDateValue(BillDateTextBox.Text) Then
                    PeriodTotalLabel.Text = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt20056 & PageSize, True)
                Else
                    PeriodTotalLabel.Text = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt20056 & PageSize & StringTable.GetString8610 & BillDateTextBox.SetDateInSaveFormat() & StringTable.GetString8611 & BillDateTextBox.SetDateInSaveFormat() & StringTable.GetString8612, True)
                End If
                OverallTotalLabel.Text = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8614 & PageSize, True)
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub OnRefreshClick(sender As Object, e As EventArgs)
        LoadAmountFields()
    End Sub

    Private Sub OnRecalculateClick(sender As Object, e As EventArgs)
        RecalculateAmounts()
    End Sub

    ''' <summary>
    ''' Clears the tax boxes that do not apply to the selected supply type, sets the rate boxes,
    ''' then recomputes everything. Index 1 puts the whole rate on integrated tax. Any other index
    ''' halves it between central and state. Math.Round with no mode rounds halves to even, so a
    ''' rate of 5 shows 2 here until RecalculateAmounts writes TaxRate/2, which is 2.5.
    ''' </summary>
    Private Sub OnModeChanged(sender As Object, e As EventArgs)
        If SupplyTypeComboBox.SelectedIndex = 1 Then
            StateTaxTextBox.Text = 0
            CentralTaxTextBox.Text = 0
            StateRateTextBox.Text = 0
            CentralRateTextBox.Text = 0
            IntegratedRateTextBox.Text = TaxRateTextBox.Value
        Else
            IntegratedTaxTextBox.Text = 0
            IntegratedRateTextBox.Text = 0
            StateRateTextBox.Text = Math.Round(TaxRateTextBox.Value / 2, 0)
            CentralRateTextBox.Text = Math.Round(TaxRateTextBox.Value / 2, 0)
        End If
        RecalculateAmounts()
    End Sub

    Private Sub RecalculateAmounts()
        ' ApplicablePercentTextBox is parsed with Val, so an empty or non-numeric box gives a
        ' factor of 0. Every zero or negative factor falls back to the full rate below.
        Dim percentFactor As Double = Val(ApplicablePercentTextBox.Text) / 100
        Dim taxAmount As Double
        Dim centralTax As Double
        Dim stateTax As Double
        Dim integratedTax As Double

        ' Price mode index 0 treats TaxableAmountTextBox as tax-inclusive and extracts the tax
        ' from it. The other mode adds tax on top of the amount.
        If PriceModeComboBox.SelectedIndex = 0 Then

            Dim cessTax As Double
            Dim amount As Double
            Dim totalRate As Double
            Dim netExtra As Double

            netExtra = ExtraAmountTextBox.Value
            amount = TaxableAmountTextBox.Value
            totalRate = TaxRateTextBox.Value + CessRateTextBox.Value
            ' With a total rate of 0 or less, every tax stays 0. The net amount then equals the
            ' entered amount, and netExtra keeps the unreduced extra amount.
            If totalRate > 0 Then
                If percentFactor > 0 Then
                    ' The effective rate is the total rate scaled by the percentage factor. For
                    ' example, an amount of 119 with rate 18 plus cess 1 and no factor gives a tax
                    ' of 119 - 11900/119 = 19.
                    taxAmount = amount - (amount * 100 / ((totalRate * percentFactor) + 100))
                    netExtra = (ExtraAmountTextBox.Value * 100 / ((totalRate * percentFactor) + 100))
                Else
                    taxAmount = amount - (amount * 100 / (totalRate + 100))
                    netExtra = (ExtraAmountTextBox.Value * 100 / (totalRate + 100))
                End If
                If SupplyTypeComboBox.SelectedIndex = 1 Then
                    IntegratedRateTextBox.Text = TaxRateTextBox.Value
                    ' Each tax takes its rate's share of the extracted tax, and cess is whatever
                    ' remains. In the example above, integrated tax is 19 × 18/19 = 18 and cess is
                    ' 1.
                    integratedTax = (taxAmount * IntegratedRateTextBox.Value / totalRate).ConvTextToDecimal(IntegratedTaxTextBox.DecimalsPlaces, False, False)
                    cessTax = (taxAmount - integratedTax).ConvTextToDecimal(CessRateTextBox.DecimalsPlaces, False, False)
                Else
                    StateRateTextBox.Text = TaxRateTextBox.Value / 2
                    CentralRateTextBox.Text = TaxRateTextBox.Value / 2
                    ' With the rate split in halves, the same example gives central tax 9 and
                    ' state tax 9, and cess is 19 - 9 - 9 = 1. These values pass through
                    ' ConvTextToDecimal using each box's DecimalsPlaces.
                    centralTax = ((taxAmount * CentralRateTextBox.Value) / totalRate).ConvTextToDecimal(CentralTaxTextBox.DecimalsPlaces, False, False)
                    stateTax = ((taxAmount * StateRateTextBox.Value) / totalRate).ConvTextToDecimal(StateTaxTextBox.DecimalsPlaces, False, False)
                    cessTax = (taxAmount - stateTax - centralTax).ConvTextToDecimal(CessRateTextBox.DecimalsPlaces, False, False)
                End If
            End If
            CentralTaxTextBox.Text = centralTax
            StateTaxTextBox.Text = stateTax
            IntegratedTaxTextBox.Text = integratedTax
            CessAmountTextBox.Text = cessTax
            TotalAmountTextBox.Text = TaxableAmountTextBox.Value
            ' The net amount is the inclusive amount minus the extracted tax, which is 100 in the
            ' example. Total and gross keep the inclusive amount as entered.
            NetAmountTextBox.Text = (TaxableAmountTextBox.Value - taxAmount).ConvTextToDecimal(NetAmountTextBox.DecimalsPlaces, False, False)
            NetExtraAmountTextBox.Text = (netExtra).ConvTextToDecimal(NetExtraAmountTextBox.DecimalsPlaces, False, False)
            GrossAmountTextBox.Text = TaxableAmountTextBox.Value
        Else
            ' In the tax-exclusive mode, net equals the entered amount. Each tax is rate percent
            ' of it, optionally scaled by the factor, and rounded to whole units with banker's
            ' rounding.
            NetAmountTextBox.Text = TaxableAmountTextBox.Value
            NetExtraAmountTextBox.Text = ExtraAmountTextBox.Value
            If SupplyTypeComboBox.SelectedIndex = 1 Then
                IntegratedRateTextBox.Text = TaxRateTextBox.Value
                If percentFactor > 0 Then
                    IntegratedTaxTextBox.Text = Math.Round(((TaxableAmountTextBox.Value * IntegratedRateTextBox.Value / 100) * percentFactor), 0)
                Else
                    IntegratedTaxTextBox.Text = Math.Round(((TaxableAmountTextBox.Value * IntegratedRateTextBox.Value / 100)), 0)
                End If
                CessAmountTextBox.Text = Math.Round(TaxableAmountTextBox.Value * CessRateTextBox.Value / 100, 0)
                TotalAmountTextBox.Text = TaxableAmountTextBox.Value + IntegratedTaxTextBox.Value + CessAmountTextBox.Value
            Else
                StateRateTextBox.Text = TaxRateTextBox.Value / 2
                CentralRateTextBox.Text = TaxRateTextBox.Value / 2
                IntegratedTaxTextBox.Text = 0
                If percentFactor > 0 Then
                    StateTaxTextBox.Text = Math.Round(((TaxableAmountTextBox.Value * StateRateTextBox.Value / 100) * percentFactor), 0)
                    CentralTaxTextBox.Text = Math.Round(((TaxableAmountTextBox.Value * CentralRateTextBox.Value / 100) * percentFactor), 0)
                Else
                    StateTaxTextBox.Text = Math.Round(((TaxableAmountTextBox.Value * StateRateTextBox.Value / 100)), 0)
                    CentralTaxTextBox.Text = Math.Round(((TaxableAmountTextBox.Value * CentralRateTextBox.Value / 100)), 0)
                End If
                CessAmountTextBox.Text = Math.Round(TaxableAmountTextBox.Value * CessRateTextBox.Value / 100, 0)
                ' For example, an amount of 100 at rate 18 gives state tax 9 and central tax 9.
                ' With cess 0, the total is 118, and gross is set to the same 118.
                TotalAmountTextBox.Text = TaxableAmountTextBox.Value + StateTaxTextBox.Value + CentralTaxTextBox.Value + CessAmountTextBox.Value
            End If
            GrossAmountTextBox.Text = TotalAmountTextBox.Value
        End If

    End Sub

    ''' <summary>
    ''' Copies the selected row's cells into the shared DetailDialog on MainForm and shows it. If
    ''' there is no current row, nothing is done.
    ''' </summary>
    Private Sub OnGridDoubleClick(sender As Object, e As EventArgs)

        If IsNothing(BillsGrid.CurrentRow) Then
            Exit Sub
        End If
        Dim supplyTypeCode As Object
        ' The form is disabled before showing the dialog. Show is modeless, so this method returns
        ' while the dialog is still open.
        Enabled = False
        supplyTypeCode = BillsGrid.CurrentRow.Cells(SupplyTypeCodeColumn.Name).Value
        ' Supply code 2 in the hidden code column marks the bill as inter-state, matching the
        ' label choice in AddGridRow.
        Global.App.Forms2.MainForm.DetailDialog.IsInterState = IIf(supplyTypeCode = 2, True, False)
        Global.App.Forms2.MainForm.DetailDialog.Description = CStr(BillsGrid.CurrentRow.Cells(DescriptionColumn.Name).Value)
        Global.App.Forms2.MainForm.DetailDialog.BillNo = CStr(BillsGrid.CurrentRow.Cells(BillNoColumn.Name).Value)
        Global.App.Forms2.MainForm.DetailDialog.BillDate = CStr(BillsGrid.CurrentRow.Cells(BillDateColumn.Name).Value)
        Global.App.Forms2.MainForm.DetailDialog.TaxableAmount = CDbl(BillsGrid.CurrentRow.Cells(TaxableAmountColumn.Name).Value)
        Global.App.Forms2.MainForm.DetailDialog.IntegratedTax = CDbl(BillsGrid.CurrentRow.Cells(IntegratedTaxColumn.Name).Value)
        Global.App.Forms2.MainForm.DetailDialog.StateTax = CDbl(BillsGrid.CurrentRow.Cells(StateTaxColumn.Name).Value)
        Global.App.Forms2.MainForm.DetailDialog.CentralTax = CDbl(BillsGrid.CurrentRow.Cells(CentralTaxColumn.Name).Value)
        Global.App.Forms2.MainForm.DetailDialog.CessAmount = CDbl(BillsGrid.CurrentRow.Cells(CessAmountColumn.Name).Value)
        Global.App.Forms2.MainForm.DetailDialog.PartyId = CInt(BillsGrid.CurrentRow.Cells(PartyIdColumn.Name).Value)
        Global.App.Forms2.MainForm.DetailDialog.RecordId = CInt(BillsGrid.CurrentRow.Cells(IdColumn.Name).Value)
        Global.App.Forms2.MainForm.DetailDialog.Show()

    End Sub

End Class
End Namespace
