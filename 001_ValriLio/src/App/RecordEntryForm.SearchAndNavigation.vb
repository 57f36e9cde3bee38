Imports myGTOOL
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class RecordEntryForm
    Inherits Form

    Private _accessLevel As Integer = CInt(IIf(DataHelpers.SettingsStore(DataHelpers.ModeKey) = StringTable.GetString1018(), 9, 1))
    Private _isLoaded As Boolean = False
    Public RecordCount As Integer = 1
    Public IsEditing As Boolean = False
    Public IsValid As Boolean = False
    Public CanEdit As Boolean = False
    Public IsSaved As Boolean = False
    Private _rowTotal As Integer = 0
    Public AllowEdit As Boolean = False
    Public AllowDelete As Boolean = False
    Public CloseCode As Integer = 0
    Public DisplayMode As Integer = 0
    Public CleanupEnabled As Boolean = False
    Public IsPrinted As Boolean = False
    Public CustomerName As String = StringTable.EmptyText()
    Public BatchCode As String = StringTable.EmptyText()
    Public RecordCount2 As Integer = 0
    Public ColumnNumber As Integer = -1
    Public LookupKey As String = StringTable.EmptyText()
    Public Address As String = StringTable.EmptyText()
    Public BaseQuery As String = StringTable.EmptyText()
    Public Email As String = StringTable.EmptyText()
    Private _filterEnabled As Boolean = False
    Private _isEditMode As Boolean = False
    Private _maxRows As Integer = 0
    Private _recordId As Integer = 0
    Private _filterIndex As Integer = 0
    Private _firstGridBuilt As Boolean = False
    Private _isCalculating As Boolean = False
    Public PeriodType As Integer = 0
    Public ProductName As String = StringTable.EmptyText()
    Public ReasonText As String = StringTable.EmptyText()
    Public Category As String = StringTable.EmptyText()
    Private _lastIndex As Integer = 0
    Private _lastRow As Integer = 0
    Private _lastColumn As Integer = 0
    Private _bottomMargin As Integer = 0
    Public DetailText As String = StringTable.EmptyText()
    Public FilterText As String = StringTable.EmptyText()
    Public Brand As String = StringTable.EmptyText()
    Public BatchNo As String = StringTable.EmptyText()
    Public HsnCode As String = StringTable.EmptyText()
    Private _gsCodeCache As String = StringTable.EmptyText()
    Public IsChanged As Boolean = False
    Public CurrentId As Integer = 0
    Public FromDate As String = StringTable.EmptyText()
    Public ItemCategory As String = StringTable.EmptyText()
    Public Mode As Integer = 1
    Private _gridBuilt As Boolean = False
    Private _cachedPartyId As String = StringTable.EmptyText()
    Private _cachedInvNo As String = StringTable.EmptyText()
    Private _retryCount As Integer = 0
    Private _maxRetry As Integer = 0
    Public ExportPath As String = StringTable.EmptyText()
    Public GroupBy As String = StringTable.EmptyText()
    Private _currentStep As Integer = 13
    Private _currentView As Integer = 10
    Private SelectedValue As Double = 0
    Private _amountInWords As String = StringTable.EmptyText()
    Public ExportFile As String = StringTable.EmptyText()
    Private _pendingCount As Integer = 0
    Private _hasChanges As Boolean = False
    Private SelectedLabel As String = StringTable.EmptyText()
    Private IsDetailMode As Boolean = False
    Public PaymentTerms As String = StringTable.EmptyText()
    Private _isConfirmed As Boolean = False
    Public Salesman As String = StringTable.EmptyText()
    Public Cashier As String = StringTable.EmptyText()
    Private _isBusy As Boolean = False
    Private _customerFilter As String = StringTable.EmptyText()
    Private _itemFilter As String = StringTable.EmptyText()
    Private _subtotalAmount As Double = 0
    Private _subtotalDiscount As Double = 0
    Private _subtotalTax As Double = 0
    Private _subtotalFreight As Double = 0
    Private _subtotalAdjust As Double = 0
    Private _grandTotal As Double = 0
    Private _firstFilterValue As String = StringTable.EmptyText()
    Private _dateFilter As String = StringTable.EmptyText()

    Private Sub FillFieldsFromCurrentRow(sender As Object, e As EventArgs)
        Try
            If ResultsGrid.RowCount > 0 Then
                If Not IsNothing(ResultsGrid.CurrentRow) Then
                    Select Case Mode
                        Case 2
                            DetailCodeTextBox.Text = ResultsGrid.CurrentRow.Cells(StringTable.DetailColumn1()).Value
                            DetailNameTextBox.Text = ResultsGrid.CurrentRow.Cells(StringTable.GetText3483()).Value
                            DetailRateTextBox.Text = ResultsGrid.CurrentRow.Cells(StringTable.GetStringSlot2462()).Value
                            DetailUnitTextBox.Text = ResultsGrid.CurrentRow.Cells(StringTable.DetailColumn4()).Value

                            Try
                            Catch ex As Exception

                            End Try

                            DetailIdTextBox.Text = ResultsGrid.CurrentRow.Cells(StringTable.GetText3667()).Value
                        Case 1
                            InputCodeTextBox.Text = ResultsGrid.CurrentRow.Cells(StringTable.InputColumn1()).Value
                            InputNameTextBox.Text = ResultsGrid.CurrentRow.Cells(StringTable.GetString972()).Value
                            InputUnitTextBox.Text = ResultsGrid.CurrentRow.Cells(StringTable.InputColumn3()).Value
                            InputIdTextBox.Text = ResultsGrid.CurrentRow.Cells(StringTable.GetText3667()).Value
                    End Select
                    HideSearchPanel(sender, e)
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub HandleCellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
        FillFieldsFromCurrentRow(sender, e)
    End Sub


    Private Sub HideSearchPanel(sender As Object, e As EventArgs)
        If SearchPanel.Visible Then
            SearchPanel.Visible = False
            Select Case Mode
                Case 2
                    DetailPanel.Enabled = True
                    DetailPanel.BringToFront()
                    DetailCodeTextBox.Focus()
                Case 1
                    InputPanel.Enabled = True
                    InputPanel.BringToFront()
                    InputCodeTextBox.Focus()
            End Select
        End If
    End Sub

    Private Sub ReloadGridData(sender As Object, e As EventArgs)
        If Enabled Then
            If InputPanel.Visible And SearchPanel.Visible Then

                MDBTool.FillGridData(DataHelpers.ConnectionHolder2.connectionString, _cachedPartyId & _cachedInvNo & StringTable.OrderClause(), ResultsGrid)
                SearchTextBox.Text = ExportPath
                SearchTextBox.Text = StringTable.EmptyText()
            End If
            RowCountLabel.Text = ResultsGrid.RowCount
        End If
    End Sub

    Public Sub ApplyFilters()
        Try
            Dim hasWhere As Boolean = False
            Dim customerClause As String = StringTable.EmptyText()
            Dim itemClause As String = StringTable.EmptyText()
            If Not _cachedPartyId = StringTable.EmptyText() Then
                If _cachedPartyId.ToString.ToUpper.IndexOf(StringTable.WhereKeyword()) > 0 Then hasWhere = True
            End If
            If Not _cachedInvNo = StringTable.EmptyText() Then
                If Not hasWhere Then
                    If _cachedInvNo.ToString.ToUpper.IndexOf(StringTable.WhereKeyword()) > 0 Then hasWhere = True
                End If
            End If
            If Not _customerFilter = StringTable.EmptyText() Then
                If hasWhere Then
                    customerClause = StringTable.GetString1052() & _customerFilter
                Else
                    customerClause = StringTable.GetString1053() & _customerFilter
                    hasWhere = True
                End If
            End If

            If Not _itemFilter = StringTable.EmptyText() Then
                If hasWhere Then
                    itemClause = StringTable.GetString1052() & _itemFilter
                Else
                    itemClause = StringTable.GetString1053() & _itemFilter
                    hasWhere = True
                End If
            End If
            If Not _cachedPartyId = StringTable.EmptyText() Then
                If Mode = 2 Then
                    DataHelpers.FillGrid(DataHelpers.ConnectionHolder.connectionString, _cachedPartyId & _cachedInvNo & customerClause & itemClause & StringTable.GetString4036(), ResultsGrid)

                Else
                    DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, _cachedPartyId & _cachedInvNo & customerClause & itemClause & StringTable.GetString4039(), ResultsGrid)

                End If
                RowCountLabel.Text = ResultsGrid.RowCount
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub OnCustomerChanged(sender As Object, e As EventArgs)
        Select Case Mode
            Case 2
                If CustomerFilterComboBox.SelectedIndex > 0 Then
                    _customerFilter = StringTable.CustomerFilterPrefix() & Replace(CustomerFilterComboBox.Text, "'", "''")
                Else
                    _customerFilter = StringTable.EmptyText()
                End If
            Case 1
                If CustomerFilterComboBox.SelectedIndex > 0 Then
                    _customerFilter = StringTable.CustomerLikePrefix() & Replace(CustomerFilterComboBox.Text, "'", "''") & StringTable.GetString1059()
                Else
                    _customerFilter = StringTable.EmptyText()
                End If
        End Select
        ApplyFilters()
    End Sub

    Private Sub OnItemChanged(sender As Object, e As EventArgs)

        Select Case Mode
            Case 2
                If ItemFilterComboBox.SelectedIndex > 0 Then
                    _itemFilter = StringTable.ItemFilterPrefix() & Replace(ItemFilterComboBox.Text, "'", "''") & StringTable.GetString1059()
                Else
                    _itemFilter = StringTable.EmptyText()
                End If
            Case 1
                If ItemFilterComboBox.SelectedIndex > 0 Then
                    _itemFilter = StringTable.ItemLikePrefix() & Replace(ItemFilterComboBox.Text, "'", "''") & StringTable.GetString1059()
                Else
                    _itemFilter = StringTable.EmptyText()
                End If
        End Select
        ApplyFilters()
    End Sub

    Private Sub HandleNavigationKey(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then ResultsGrid.Focus()
    End Sub

    Private Sub SearchCurrentColumn(sender As Object, e As EventArgs)
        If ResultsGrid.Rows.Count >= 1 Then
            If Not IsNothing(ResultsGrid.CurrentCell) Then
                ToolModule.check4Search(ResultsGrid, ResultsGrid.CurrentCell.ColumnIndex, SearchTextBox, False, False)
            End If
        End If
    End Sub

    Private Sub HandleKeyPress(sender As Object, e As KeyPressEventArgs)
        DataHelpers.CheckIntegerKey(e.KeyChar, SearchTextBox)
    End Sub

    Private Sub HandleCellEnter(sender As Object, e As DataGridViewCellEventArgs)
        DataHelpers.CheckCellClick(e, SearchTextBox, Nothing)
    End Sub


    Private Sub HandleEnterKey(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            If SearchPanel.Visible Then FillFieldsFromCurrentRow(sender, e)
            e.Handled = True
        End If
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub RecalculateTotals(sender As Object, e As EventArgs)
        If Not _filterEnabled Or _filterEnabled And InputPanel.Visible Then
            If PercentComboBox.Visible Or RegionComboBox.Visible Or TypeComboBox.Visible Then
                Dim rowList As New ArrayList
                _subtotalAmount = 0
                _subtotalDiscount = 0
                _subtotalTax = 0
                _subtotalFreight = 0
                _subtotalAdjust = 0
                _grandTotal = 0
                Dim lastRow As Integer = DetailsGrid.Rows.Count - 1
                For RowIdx As Integer = 0 To lastRow Step 1
                    Try
                        rowList.Add(RowIdx)
                        Dim rowIndex As Integer = CInt(rowList(RowIdx))
                        CalculateRowAmounts(rowIndex, DetailsGrid, PercentComboBox.Text)
                    Catch
                    End Try
                Next
            End If
        End If
    End Sub

    Private Sub CalculateRowAmounts(rowIndex As Integer, ByRef grid As DataGridView, percentText As String)
        Dim id As Integer = 0
        Dim sql As String = StringTable.EmptyText()

        Dim fullTax As Double = 0
        Dim halfTaxB As Double = 0
        Dim halfTaxA As Double = 0
        Dim extraCharge As Double = 0
        Dim taxRate As Double = 0
        Dim baseAmount As Double = 0
        Dim lineTotal As Double = 0
        Dim tableName As String = StringTable.EmptyText()
        Dim bonusFlag As Integer = 0
        Try
            If Not IsNothing(grid.Rows(rowIndex)) Then
                id = grid.Rows(rowIndex).Cells(StringTable.GetText3667()).Value
                bonusFlag = grid.Rows(rowIndex).Cells(StringTable.GetString3939()).Value

                fullTax = NumTool.GetRoundedVal(grid.Rows(rowIndex).Cells(StringTable.GetString3836()).Value, 2, NumTool.RoundType.Round)
                halfTaxB = NumTool.GetRoundedVal(grid.Rows(rowIndex).Cells(StringTable.CachedText1283()).Value, 2, NumTool.RoundType.Round)
                halfTaxA = NumTool.GetRoundedVal(grid.Rows(rowIndex).Cells(StringTable.GetString3837()).Value, 2, NumTool.RoundType.Round)
                extraCharge = NumTool.GetRoundedVal(grid.Rows(rowIndex).Cells(StringTable.GetString3838()).Value, 2, NumTool.RoundType.Round)
                taxRate = NumTool.GetRoundedVal(grid.Rows(rowIndex).Cells(StringTable.GetStringSlot2502()).Value, 2, NumTool.RoundType.Round)
                baseAmount = NumTool.GetRoundedVal(grid.Rows(rowIndex).Cells(StringTable.GetString3835()).Value, 2, NumTool.RoundType.Round)
                lineTotal = NumTool.GetRoundedVal(grid.Rows(rowIndex).Cells(StringTable.GetString3935()).Value, 2, NumTool.RoundType.Round)
                If CDbl(DetailRateTextBox.Text) >= 0 Then
                    If bonusFlag = 0 Then
                        If TaxModeComboBox.SelectedIndex = 1 And RegionComboBox.Text = StringTable.GetStringSlot2374() Then
                            fullTax = 0
                            halfTaxA = 0
                            halfTaxB = 0
                        ElseIf TypeComboBox.SelectedIndex = 3 And _accessLevel = 1 And RegionComboBox.Text = StringTable.RegionText() And TaxModeComboBox.SelectedIndex = 1 Then
                            fullTax = 0
                            halfTaxA = 0
                            halfTaxB = 0
                            extraCharge = 0
                        Else
                            If TaxTypeComboBox.Text.Trim = StringTable.CachedString553() Then
                                fullTax = NumTool.GetRoundedVal((baseAmount * taxRate) / 100, 2, NumTool.RoundType.Round)
                                If PercentComboBox.SelectedIndex = 1 Then
                                    fullTax = NumTool.GetRoundedVal((fullTax * CDbl(percentText)) / 100, 2, NumTool.RoundType.Round)
                                End If
                                halfTaxA = 0
                                halfTaxB = 0
                            ElseIf TaxTypeComboBox.Text.Trim = StringTable.CachedString552() Then
                                halfTaxA = NumTool.GetRoundedVal((baseAmount * (taxRate / 2)) / 100, 2, NumTool.RoundType.Round)
                                halfTaxB = NumTool.GetRoundedVal((baseAmount * (taxRate / 2)) / 100, 2, NumTool.RoundType.Round)
                                If PercentComboBox.SelectedIndex = 1 Then
                                    halfTaxA = NumTool.GetRoundedVal((halfTaxA * CDbl(percentText)) / 100, 2, NumTool.RoundType.Round)
                                    halfTaxB = NumTool.GetRoundedVal((halfTaxB * CDbl(percentText)) / 100, 2, NumTool.RoundType.Round)
                                End If
                                fullTax = 0
                            End If

                            If TaxModeComboBox.SelectedIndex = 1 And RegionComboBox.Text = StringTable.GetStringSlot2374() Then
                                extraCharge = 0
                            End If
                        End If
                    Else
                        If TaxTypeComboBox.Text.Trim = StringTable.CachedString553() Then

                            If Not halfTaxA = 0 And Not halfTaxB = 0 Then
                                fullTax = halfTaxA + halfTaxB
                            Else
                                fullTax = fullTax
                            End If
                            halfTaxA = 0
                            halfTaxB = 0

                        ElseIf TaxTypeComboBox.Text.Trim = StringTable.CachedString552() Then

                            If Not fullTax = 0 Then
                                halfTaxA = fullTax / 2
                                halfTaxB = fullTax / 2
                            Else
                                halfTaxA = halfTaxA
                                halfTaxB = halfTaxB
                            End If
                            fullTax = 0
                        End If

                    End If
                End If

                lineTotal = fullTax + halfTaxA + halfTaxB + extraCharge + baseAmount
                grid.Rows(rowIndex).Cells(StringTable.GetString3836()).Value = fullTax
                grid.Rows(rowIndex).Cells(StringTable.CachedText1283()).Value = halfTaxB
                grid.Rows(rowIndex).Cells(StringTable.GetString3837()).Value = halfTaxA
                grid.Rows(rowIndex).Cells(StringTable.GetString3838()).Value = extraCharge
                grid.Rows(rowIndex).Cells(StringTable.GetStringSlot2502()).Value = taxRate
                grid.Rows(rowIndex).Cells(StringTable.GetString3835()).Value = baseAmount
                grid.Rows(rowIndex).Cells(StringTable.GetString3935()).Value = lineTotal
                grid.Rows(rowIndex).Cells(StringTable.GetString3939()).Value = bonusFlag
                _subtotalAmount += baseAmount
                _subtotalDiscount += fullTax
                _subtotalTax += halfTaxA
                _subtotalFreight += halfTaxB
                _subtotalAdjust += extraCharge
                _grandTotal += lineTotal
                sql = StringTable.CachedText1268() & BatchCode & StringTable.UpdateRateClause() & CStr(taxRate) & StringTable.GetString3980() & CStr(fullTax) & StringTable.GetString3987() & CStr(halfTaxA) & StringTable.SecondTaxClause() & CStr(halfTaxB) & StringTable.GetString3984() & CStr(extraCharge) & StringTable.GetText3737() & CStr(baseAmount) & StringTable.UpdateTotalClause() & CStr(lineTotal) & StringTable.UpdateBonusClause() & CStr(bonusFlag) & StringTable.GetText3677() & CStr(id)
                MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True)
                AmountSumTextBox.Text = CStr(_subtotalAmount)
                DiscountSumTextBox.Text = CStr(_subtotalDiscount)
                TaxSum1TextBox.Text = CStr(_subtotalTax)
                TaxSum2TextBox.Text = CStr(_subtotalFreight)
                FreightSumTextBox.Text = CStr(_subtotalAdjust)
                GrandTotalTextBox.Text = CStr(_grandTotal + CDbl(AdjustmentTextBox.Text))
                tableName = ResolveTableName(TaxTypeComboBox.Text, True)
                If PercentComboBox.SelectedIndex > 0 Then percentText = PercentComboBox.Text Else percentText = CStr(0)

                sql = StringTable.CachedText1268() & CustomerName & StringTable.UpdateModeClause() & percentText & StringTable.UpdateTaxTypeClause() & tableName & StringTable.UpdateAmountClause() & CStr(_subtotalAmount) & StringTable.GetString3980() & CStr(_subtotalDiscount) & StringTable.GetString3987() & CStr(_subtotalTax) & StringTable.SecondTaxClause() & CStr(_subtotalFreight) & StringTable.GetString3984() & CStr(_subtotalAdjust) & StringTable.GetText3735() & CStr(_grandTotal) & StringTable.GetText3677() & grid.Rows(rowIndex).Cells(StringTable.GetString3938()).Value
                MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub OnGroupByChanged(sender As Object, e As EventArgs)
        If GroupByComboBox.SelectedIndex > 0 Then
            Select Case GroupByComboBox.SelectedIndex
                Case 1
                    GroupBy = StringTable.GroupByClause1()
                Case 2
                    GroupBy = StringTable.GroupByClause2()
            End Select
        Else
            GroupBy = StringTable.EmptyText()
        End If
        RefreshGridData()
    End Sub

    Private Sub UpdateDateFields(sender As Object, e As EventArgs)
        If Not _filterEnabled Or YearComboBox.SelectedIndex = 0 Then
            If Not _accessLevel = 9 Then
                YearComboBox.Text = AppUtils.GetLabel(DataHelpers.ParseCodeSegment(DateTextBox.Text, False), StringTable.EmptyText(), False, 0)
                If TaxModeComboBox.SelectedIndex = 2 And SecondYearComboBox.SelectedIndex = 0 Then SecondYearComboBox.Text = AppUtils.GetLabel(DataHelpers.ParseCodeSegment(DateTextBox.Text, False), StringTable.EmptyText(), False, 0)
            Else
                YearComboBox.Text = CStr(AppUtils.GetDisplayValue(DataHelpers.ParseCodeSegment(DateTextBox.Text, False), True, False, True))
            End If
        End If
    End Sub

End Class
End Namespace
