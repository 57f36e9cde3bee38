' Recalculates the entry amounts, switches which controls are shown and which item types are
' offered when the mode or deduction settings change, and reloads the record grid and its summary
' boxes from one combined filter string. RecalculateTotals reads quantity, unit price, deduction,
' discount and extra rates from the form. It writes rates, amounts and a total back into the
' boxes, then calls RecalculateTotals2. OnModeSelectionChanged2 fills typeCombo and sets
' specialDiscountCombo, and RecalculateTotals tests both, so totals computed before the mode
' handler runs still use the old selections. RefreshGridData builds one condition string and
' passes that same text to the grid fill, to LoadRecordDetails and to _amountInWords.
Imports myGTOOL
Imports Localization
Imports App.Forms

Namespace App
Partial Public Class RecordEntryForm
    Inherits System.Windows.Forms.Form

    ' show price
    Public Sub RecalculateTotals()
        ' Every step sits in one Try with an empty Catch, so an exception part-way through leaves
        ' the boxes written so far as they are, skips everything after it, and is not reported to
        ' the caller.
        Try
            ' The gross amount is quantity times unit price, e.g. 4 × 12.5 gives 50. The next line
            ' writes Text again from the box's own Value, so the shown text matches what the box
            ' reports as its value.
            amountBox.Text = quantityBox.Value * unitPriceBox.Value
            amountBox.Text = amountBox.Value
            ' Rates are zeroed first, so a branch that sets no rate leaves zero rather than the
            ' previous calculation's rate.
            discountRateBox.Text = 0
            leftRateBox.Text = 0
            rightRateBox.Text = 0
            ' With discountCheck set, both rates and amounts are recalculated. Without it only the
            ' rates are refreshed, and the discount, left, right and extra amount boxes keep their
            ' current values, which the total below still adds.
            If discountCheck.Checked Then
                ' The net amount is derived only when deductionCheck is set, e.g. 1000 − 80 = 920.
                ' Otherwise netAmountBox keeps its own value, and UpdateControlStates leaves that
                ' box enabled for entry in that case.
                If deductionCheck.Checked Then
                    netAmountBox.Text = amountBox.Value - deductionBox.Value
                    ' Writing Text back from Value again aligns the shown net amount with the
                    ' value the later steps read.
                    netAmountBox.Text = netAmountBox.Value
                End If

                discountAmountBox.Text = 0
                leftAmountBox.Text = 0
                rightAmountBox.Text = 0
                If extraRateBox.Value > 0 Then extraAmountBox.Text = 0

                ' VB And binds tighter than Or, so this reads as: either special discount index 2
                ' with access level 1, mode 1 and the default type, or period 2023 or later with
                ' the type matching one of five listed texts. Either case zeroes all four amounts.
                ' OnModeSelectionChanged2 only shows specialDiscountCombo, and starts it at index
                ' 1, for that same access, mode and type combination.
                If specialDiscountCombo.SelectedIndex = 2 And _accessLevel = 1 And modeCombo.SelectedIndex = 1 And typeCombo.Text = StringTable.DefaultTypeText() Or
                   DataHelpers.currentPeriod >= 2023 And (typeCombo.Text = StringTable.GetStringSlot2374() Or typeCombo.Text = StringTable.DecodedText3106() Or typeCombo.Text = StringTable.DecodedText3107() Or typeCombo.Text = StringTable.DecodedText3108() Or typeCombo.Text = StringTable.DecodedText3109()) Then 'B/C ZHEK
                    discountAmountBox.Text = 0
                    leftAmountBox.Text = 0
                    rightAmountBox.Text = 0
                    extraAmountBox.Text = 0
                Else

                    ' A zero or negative discount input leaves every rate and amount at the zero
                    ' set above.
                    If discountInputBox.Value > 0 Then
                        ' The trimmed side text chooses between one full rate and a rate split
                        ' across two sides. Any other text sets no discount at all.
                        If discountSideCombo.Text.Trim = StringTable.CachedString553() Then
                            ' Mode 1 with this particular type keeps the single rate at zero, so
                            ' the discount amount computed below is zero as well.
                            If modeCombo.SelectedIndex = 1 And typeCombo.Text = StringTable.GetStringSlot2374() Then
                                discountRateBox.Text = 0
                            Else
                                ' Otherwise the entered input becomes the rate unchanged, e.g. 5
                                ' stays 5 percent of the net amount.
                                discountRateBox.Text = discountInputBox.Value
                            End If

                            ' With a reduction selected in mode 1, the discount is computed and
                            ' rounded half up to two places, then scaled by 65/100 and rounded
                            ' again: net 1000 at 5% gives 50.00, then 32.50. Rounding twice can
                            ' differ by a cent from rounding the combined factor once.
                            If reductionCombo.SelectedIndex > 0 And modeCombo.SelectedIndex = 1 Then  ''ZK 2006 11 9 B/C 了  06 12 5
                                discountAmountBox.Text = CDbl(myGTOOL.NumTool.GetRoundedVal(netAmountBox.Value * discountRateBox.Value / 100, 2, myGTOOL.NumTool.RoundType.Half_Up))
                                discountAmountBox.Text = CDbl(myGTOOL.NumTool.GetRoundedVal(discountAmountBox.Value * 65 / 100, 2, myGTOOL.NumTool.RoundType.Half_Up))
                            Else
                                discountAmountBox.Text = CDbl(myGTOOL.NumTool.GetRoundedVal(netAmountBox.Value * discountRateBox.Value / 100, 2, myGTOOL.NumTool.RoundType.Half_Up))
                            End If

                        ElseIf discountSideCombo.Text.Trim = StringTable.CachedString552() Then '2007 5 2 這句  用于 2邊不一樣 數    2007年5月3日 12:04 
                            ' The input is split evenly: 6 gives 3 and 3, so net 1000 yields 30.00
                            ' on each side, or 19.50 on each side with a reduction in mode 1.
                            leftRateBox.Text = discountInputBox.Value / 2
                            rightRateBox.Text = discountInputBox.Value / 2
                            If reductionCombo.SelectedIndex > 0 And modeCombo.SelectedIndex = 1 Then
                                leftAmountBox.Text = CDbl(myGTOOL.NumTool.GetRoundedVal(netAmountBox.Value * leftRateBox.Value / 100, 2, myGTOOL.NumTool.RoundType.Half_Up))
                                rightAmountBox.Text = CDbl(myGTOOL.NumTool.GetRoundedVal(netAmountBox.Value * rightRateBox.Value / 100, 2, myGTOOL.NumTool.RoundType.Half_Up))
                                leftAmountBox.Text = CDbl(myGTOOL.NumTool.GetRoundedVal(leftAmountBox.Value * 65 / 100, 2, myGTOOL.NumTool.RoundType.Half_Up))
                                rightAmountBox.Text = CDbl(myGTOOL.NumTool.GetRoundedVal(rightAmountBox.Value * 65 / 100, 2, myGTOOL.NumTool.RoundType.Half_Up))
                            Else
                                leftAmountBox.Text = CDbl(myGTOOL.NumTool.GetRoundedVal(netAmountBox.Value * leftRateBox.Value / 100, 2, myGTOOL.NumTool.RoundType.Half_Up))
                                rightAmountBox.Text = CDbl(myGTOOL.NumTool.GetRoundedVal(netAmountBox.Value * rightRateBox.Value / 100, 2, myGTOOL.NumTool.RoundType.Half_Up))
                            End If
                        End If
                    End If
                End If
                ' This runs after the special case as well, so a positive extra rate replaces the
                ' zero set there: net 920 at 2% gives 18.40.
                If extraRateBox.Value > 0 Then extraAmountBox.Text = CDbl(myGTOOL.NumTool.GetRoundedVal(netAmountBox.Value * extraRateBox.Value / 100, 2, myGTOOL.NumTool.RoundType.Half_Up))

            Else
                ' Without discountCheck only the rate boxes are set, using the same side and mode
                ' rules as above. No amounts are derived here.
                If discountInputBox.Value > 0 Then
                    If discountSideCombo.Text.Trim = StringTable.CachedString553() Then
                        If modeCombo.SelectedIndex = 1 And typeCombo.Text = StringTable.GetStringSlot2374() Then
                            discountRateBox.Text = 0
                        Else
                            discountRateBox.Text = discountInputBox.Value
                        End If

                    ElseIf discountSideCombo.Text.Trim = StringTable.CachedString552() Then '2007 5 2 這句  用于 2邊不一樣 數    2007年5月3日 12:04 
                        leftRateBox.Text = discountInputBox.Value / 2
                        rightRateBox.Text = discountInputBox.Value / 2
                    End If
                End If
            End If

            ' The total adds the net amount and the four other amount boxes, e.g. net 920 with
            ' discount 46 and extra 18.40 gives 984.40. RecalculateTotals2 is called only when
            ' this line and everything above succeeded.
            totalBox.Text = netAmountBox.Value + discountAmountBox.Value + rightAmountBox.Value + leftAmountBox.Value + extraAmountBox.Value

            '  2006 11  6  這個 計算  是選單價etc
            Call RecalculateTotals2()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Event handler: while deductionCheck is set, the discount option and input cannot be changed,
    ''' and clearing the checkbox enables both again.
    ''' </summary>
    Private Sub ToggleInputsEnabled(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If deductionCheck.Checked = True Then
            discountOptionBox.Enabled = False
            discountInputBox.Enabled = False
        Else
            discountOptionBox.Enabled = True
            discountInputBox.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' A broader handler for the same checkbox. When it is set, it also locks netAmountBox, which
    ''' RecalculateTotals then fills from amount minus deduction, shows deductionPanel and picks one
    ''' of two note labels by percentModeCheck. Clearing the checkbox restores entry and hides the
    ''' panel and both notes.
    ''' </summary>
    Private Sub UpdateControlStates(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If deductionCheck.Checked = True Then
            discountInputBox.Enabled = False
            netAmountBox.Enabled = False
            If percentModeCheck.Checked Then
                discountNoteLabel.Visible = False
                altDiscountNoteLabel.Visible = True
            Else
                discountNoteLabel.Visible = True
                altDiscountNoteLabel.Visible = False
            End If
            deductionPanel.Visible = True
        Else
            discountInputBox.Enabled = True
            netAmountBox.Enabled = True
            discountNoteLabel.Visible = False
            altDiscountNoteLabel.Visible = False
            deductionPanel.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Passes every key event straight to ToolModule.ControlKeyDown with the same sender and
    ''' arguments.
    ''' </summary>
    Private Sub HandleControlKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        myGTOOL.ToolModule.ControlKeyDown(sender, e)
    End Sub

    ''' <summary>
    ''' Only modes 2 and 1 reset the form; any other index skips both branches and goes straight to
    ''' the access-level checks. Both branches set Category, ProductName and ReasonText by
    ''' RecordCount2, clear the item inputs and refill typeCombo from scratch, starting with an
    ''' empty entry.
    ''' </summary>
    Private Sub OnModeSelectionChanged2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If modeCombo.SelectedIndex = 2 Then '二水單

            Category = StringTable.GetString847()

            If RecordCount2 = 1 Then
                ' In mode 2 with a RecordCount2 of 1, IsEditing chooses between two pairs of
                ' texts; other counts share one pair.
                If IsEditing Then
                    ProductName = StringTable.GetString4002()
                    ReasonText = StringTable.GetString4003()
                Else
                    ProductName = StringTable.GetString4004()
                    ReasonText = StringTable.GetString4005()
                End If
            Else
                ProductName = StringTable.GetString4006()
                ReasonText = StringTable.GetString4007()
            End If
            ' Item, spec and code inputs are cleared so values chosen under the previous mode
            ' cannot carry into the new one.
            itemCombo.Items.Clear()
            specCombo.Items.Clear()
            itemCodeBox.Text = StringTable.EmptyString()
            customerCodeBox.Text = StringTable.EmptyString()
            itemNameBox.Text = StringTable.EmptyString()
            remarkBox.Text = StringTable.EmptyString()
            dateMaskBox.Text = StringTable.EmptyString()
            Me.discountSideCombo.SelectedIndex = 0
            typeCombo.Text = StringTable.EmptyString()
            extraFieldsPanel.Visible = True
            typeCombo.Items.Clear()
            ' Mode 2 offers the default type and six further texts. The five texts tested in
            ' RecalculateTotals' period rule do not all appear here.
            typeCombo.Items.Add(StringTable.EmptyString())
            typeCombo.Items.Add(StringTable.DefaultTypeText())
            typeCombo.Items.Add(StringTable.DecodedText3103())
            typeCombo.Items.Add(StringTable.DecodedText3105())
            typeCombo.Items.Add(StringTable.DecodedText3106())
            typeCombo.Items.Add(StringTable.DecodedText3107())
            typeCombo.Items.Add(StringTable.DecodedText3108())
            typeCombo.Items.Add(StringTable.DecodedText3109())
            '/////////////////////////////////////////  2014 7月
            reductionLabel.Visible = False
            reductionCombo.Visible = False
            '/////////////////////////////////////////

            If _accessLevel = 1 And modeCombo.SelectedIndex = 2 Then
                ' For access level 1 the warehouse panel is shown either way. The logistics
                ' controls appear only when a non-zero warehouse mode was already selected and
                ' _filterEnabled is set. Warehouse mode is then forced to index 1, and
                ' OnModeSelectionChanged is called directly with the same sender and arguments.
                If warehouseModeCombo.SelectedIndex <> 0 Then
                    warehousePanel.Visible = True
                    If _filterEnabled Then
                        logisticsLabel.Visible = True
                        logisticsCombo.Visible = True
                    Else
                        logisticsLabel.Visible = False
                        logisticsCombo.Visible = False
                    End If
                Else
                    warehousePanel.Visible = True
                    logisticsLabel.Visible = False
                    logisticsCombo.Visible = False
                End If
                warehouseCombo.Visible = True
                warehouseLabel.Visible = True
                warehouseModeCombo.SelectedIndex = 1
                OnModeSelectionChanged(sender, e)
            Else
                ' Other access levels hide the panel and reset warehouse mode to its first entry.
                warehousePanel.Visible = False
                warehouseModeCombo.SelectedIndex = 0
            End If
        ElseIf modeCombo.SelectedIndex = 1 Then '成品單
            ' Mode 1 hides the extra fields, shows the reduction controls that RecalculateTotals
            ' reads through reductionCombo, and resets the warehouse, destination and logistics
            ' selections to their first entries.
            Category = StringTable.GetText3618()
            If RecordCount2 = 1 Then
                ProductName = StringTable.GetString4008()
                ReasonText = StringTable.GetString4009()
            Else
                ProductName = StringTable.GetString4010()
                ReasonText = StringTable.GetString4011()
            End If
            itemCombo.Items.Clear()
            specCombo.Items.Clear()
            itemCodeBox.Text = StringTable.EmptyString()
            customerCodeBox.Text = StringTable.EmptyString()
            itemNameBox.Text = StringTable.EmptyString()
            remarkBox.Text = StringTable.EmptyString()
            dateMaskBox.Text = StringTable.EmptyString()
            Me.discountSideCombo.SelectedIndex = 0
            typeCombo.Text = StringTable.EmptyString()
            extraFieldsPanel.Visible = False

            '  2006 10   17
            typeCombo.Items.Clear()
            ' The mode 1 list includes the type that RecalculateTotals treats specially in mode 1,
            ' where it forces the single discount rate to zero.
            typeCombo.Items.Add(StringTable.EmptyString())
            typeCombo.Items.Add(StringTable.DefaultTypeText())
            typeCombo.Items.Add(StringTable.GetCachedString2703())
            typeCombo.Items.Add(StringTable.DecodedText3104()) ' 2011/6
            typeCombo.Items.Add(StringTable.GetStringSlot2375())
            typeCombo.Items.Add(StringTable.GetStringSlot2374())
            typeCombo.Items.Add(StringTable.DecodedText3106())
            typeCombo.Items.Add(StringTable.DecodedText3107())
            typeCombo.Items.Add(StringTable.DecodedText3108())
            typeCombo.Items.Add(StringTable.DecodedText3109())

            '/////////////////////////////////////////  2014 7月
            reductionLabel.Visible = True
            reductionCombo.Visible = True
            '/////////////////////////////////////////

            warehousePanel.Visible = False
            ' Index 0 is assumed to exist in each of these combos; an empty list would throw here,
            ' outside any Try.
            logisticsCombo.SelectedIndex = 0
            destinationCombo.SelectedIndex = 0
            warehouseCombo.SelectedIndex = 0
            warehouseModeCombo.SelectedIndex = 0
        End If

        ' Access level 9 runs after the mode branches and overrides their type list. In mode 2 it
        ' shows the processing fee fields and processingPanel, and typeCombo offers two choices
        ' beyond the empty one. In every other mode the list holds only the default type, which is
        ' selected and then hidden.
        If _accessLevel = 9 Then ' 委托加工单
            If modeCombo.SelectedIndex = 2 Then
                processingFeeLabel.Visible = True
                processingFeeBox.Visible = True
            Else
                processingFeeLabel.Visible = False
                processingFeeBox.Visible = False
            End If
            If modeCombo.SelectedIndex = 2 Then '只有01H 才有
                typeCombo.Visible = True
                typeLabel.Visible = True
                If customerCodeBox.Text <> StringTable.EmptyString() Then
                    typeCombo.Items.Clear()
                    typeCombo.Items.Add(StringTable.EmptyString())
                    typeCombo.Items.Add(StringTable.DefaultTypeText())
                    ' With a customer code, the type is fixed to the default and locked. Without
                    ' one, it defaults to the first of two selectable texts and stays editable.
                    typeCombo.Text = StringTable.DefaultTypeText()
                    typeCombo.Enabled = False
                Else
                    typeCombo.Items.Clear()
                    typeCombo.Items.Add(StringTable.EmptyString())
                    typeCombo.Items.Add(StringTable.DecodedText3103())
                    typeCombo.Items.Add(StringTable.DecodedText3105())
                    typeCombo.Text = StringTable.DecodedText3103()
                    typeCombo.Enabled = True
                End If

                processingPanel.Visible = True
            Else
                typeCombo.Items.Clear()
                typeCombo.Items.Add(StringTable.EmptyString())
                typeCombo.Items.Add(StringTable.DefaultTypeText())
                typeCombo.Text = StringTable.DefaultTypeText()
                typeCombo.Visible = False
                typeLabel.Visible = False
            End If
            '******************************************** 07/5/15
            warehousePanel.Visible = False
        End If
        ' The special discount selector is visible only for mode 1, access level 1 and the default
        ' type, where it starts at index 1. Everywhere else it is reset to index 0 and hidden, so
        ' RecalculateTotals' index-2 test cannot pass. The empty Catch hides any error from these
        ' assignments.
        Try
            If modeCombo.SelectedIndex = 1 And _accessLevel = 1 Then ' B/C ZHEK
                If typeCombo.Text = StringTable.DefaultTypeText() Then
                    specialDiscountCombo.Visible = True
                    specialDiscountLabel.Visible = True
                    specialDiscountCombo.SelectedIndex = 1
                Else
                    specialDiscountCombo.SelectedIndex = 0
                    specialDiscountCombo.Visible = False
                    specialDiscountLabel.Visible = False

                End If
            Else
                specialDiscountCombo.SelectedIndex = 0
                specialDiscountCombo.Visible = False
                specialDiscountLabel.Visible = False
            End If
        Catch


        End Try
    End Sub


    ' 2011 /6 改
    Public Sub RefreshGridData()
        ' Each filter that has a value becomes one fragment. hasCondition tracks whether one
        ' exists yet: the first fragment gets the GetString1053 prefix and later ones the
        ' GetString1052 prefix. Address is appended without a prefix but counts as the first
        ' condition. Example: empty Address, DetailText "A" and Brand "B" give GetString1053 +
        ' "A", then GetString1052 + "B".
        Try
            Dim hasCondition As Boolean = False


            ' 2011 7月 /1
            Dim detailCondition As String = StringTable.EmptyString()
            Dim filterCondition As String = StringTable.EmptyString()
            Dim brandCondition As String = StringTable.EmptyString()
            Dim groupCondition As String = StringTable.EmptyString()
            Dim batchCondition As String = StringTable.EmptyString()
            ' 2011 7月 /1


            Dim hsnCondition As String = StringTable.EmptyString()
            Dim exportCondition As String = StringTable.EmptyString()
            Dim termsCondition As String = StringTable.EmptyString()
            Dim salesmanCondition As String = StringTable.EmptyString()
            Dim gsCodeCondition As String = StringTable.EmptyString()
            Dim firstFilterCondition As String = StringTable.EmptyString()

            Dim dateCondition As String = StringTable.EmptyString()

            ' Address, GroupBy, BatchNo, HsnCode and _gsCodeCache are compared untrimmed, so a
            ' value of only spaces counts as present. The other filters are tested trimmed but
            ' appended as they are.
            If Address <> StringTable.EmptyString() Then
                hasCondition = True
            End If
            If DetailText.Trim <> StringTable.EmptyString() Then
                If hasCondition Then
                    detailCondition = StringTable.GetString1052() + DetailText
                Else
                    detailCondition = StringTable.GetString1053() + DetailText
                    hasCondition = True
                End If
            End If
            If FilterText.Trim <> StringTable.EmptyString() Then
                If hasCondition Then
                    filterCondition = StringTable.GetString1052() + FilterText
                Else
                    filterCondition = StringTable.GetString1053() + FilterText
                    hasCondition = True
                End If
            End If
            If Brand.Trim <> StringTable.EmptyString() Then
                If hasCondition Then
                    brandCondition = StringTable.GetString1052() + Brand
                Else
                    brandCondition = StringTable.GetString1053() + Brand
                    hasCondition = True
                End If
            End If
            '///////////////////////////////////////// QISF
            If GroupBy <> StringTable.EmptyString() Then
                If hasCondition Then
                    groupCondition = StringTable.GetString1052() + GroupBy
                Else
                    groupCondition = StringTable.GetString1053() + GroupBy
                    hasCondition = True
                End If
            End If
            '/////////////////////////////////////////
            If BatchNo <> StringTable.EmptyString() Then
                If hasCondition Then
                    batchCondition = StringTable.GetString1052() + BatchNo
                Else
                    batchCondition = StringTable.GetString1053() + BatchNo
                    hasCondition = True
                End If
            End If
            If HsnCode <> StringTable.EmptyString() Then
                If hasCondition Then
                    hsnCondition = StringTable.GetString1052() + HsnCode
                Else
                    hsnCondition = StringTable.GetString1053() + HsnCode
                    hasCondition = True
                End If
            End If

            ' ' 2011
            If ExportFile.Trim <> StringTable.EmptyString() Then
                If hasCondition Then
                    exportCondition = StringTable.GetString1052() + ExportFile
                Else
                    exportCondition = StringTable.GetString1053() + ExportFile
                    hasCondition = True
                End If
            End If

            If PaymentTerms.Trim <> StringTable.EmptyString() Then
                If hasCondition Then
                    termsCondition = StringTable.GetString1052() + PaymentTerms
                Else
                    termsCondition = StringTable.GetString1053() + PaymentTerms
                    hasCondition = True
                End If
            End If
            If Salesman.Trim <> StringTable.EmptyString() Then
                If hasCondition Then
                    salesmanCondition = StringTable.GetString1052() + Salesman
                Else
                    salesmanCondition = StringTable.GetString1053() + Salesman
                    hasCondition = True
                End If
            End If

            If _gsCodeCache <> StringTable.EmptyString() Then
                If hasCondition Then
                    gsCodeCondition = StringTable.GetString1052() + _gsCodeCache
                Else
                    gsCodeCondition = StringTable.GetString1053() + _gsCodeCache
                    hasCondition = True
                End If
            End If
            If _firstFilterValue.Trim <> StringTable.EmptyString() Then
                If hasCondition Then
                    firstFilterCondition = StringTable.GetString1052() + _firstFilterValue
                Else
                    firstFilterCondition = StringTable.GetString1053() + _firstFilterValue
                    hasCondition = True
                End If
            End If
            If _dateFilter.Trim <> StringTable.EmptyString() Then
                If hasCondition Then
                    dateCondition = StringTable.GetString1052() + _dateFilter
                Else
                    dateCondition = StringTable.GetString1053() + _dateFilter
                    hasCondition = True
                End If
            End If
            Dim cashierCondition As String = StringTable.EmptyString()
            If Cashier.Trim <> StringTable.EmptyString() Then
                If hasCondition Then
                    cashierCondition = StringTable.GetString1052() + Cashier
                Else
                    cashierCondition = StringTable.GetString1053() + Cashier
                    hasCondition = True
                End If
            End If
            ' ' 2011
            MDBTool.FillGridData(DataHelpers.ConnectionHolder2.connectionString, LookupKey + Address + detailCondition + filterCondition + brandCondition + groupCondition + batchCondition + hsnCondition + exportCondition + termsCondition + salesmanCondition + gsCodeCondition + firstFilterCondition + dateCondition + cashierCondition + StringTable.GetString4012(), recordGrid)
            ' The row count is read after the fill. If FillGridData throws, the outer Catch skips
            ' this, the summary load and the detail button logic.
            rowCountBox.Text = recordGrid.RowCount
            Call LoadRecordDetails(Address + detailCondition + filterCondition + brandCondition + groupCondition + batchCondition + hsnCondition + exportCondition + termsCondition + salesmanCondition + gsCodeCondition + firstFilterCondition + dateCondition + cashierCondition)
            _amountInWords = Address + detailCondition + filterCondition + brandCondition + groupCondition + batchCondition + hsnCondition + exportCondition + termsCondition + salesmanCondition + gsCodeCondition + firstFilterCondition + dateCondition + cashierCondition

            ' Special rows are highlighted only when RecordCount2 is 1 or CanEdit is true.
            If RecordCount2 = 1 Or CanEdit Then
                HighlightSpecialRows()
            End If

            detailButton.Visible = False
            ' The detail button appears only outside editing, for access levels other than 9, when
            ' the grid has a current row whose column value reads as a nonzero number. Val turns
            ' non-numeric text into 0, and a missing cell value throws into the inner Catch, so
            ' the button stays hidden in both cases.
            Try

                If IsEditing = False And _accessLevel <> 9 Then
                    If recordGrid.RowCount > 0 Then
                        If Not IsNothing(recordGrid.CurrentRow) Then
                            If Val(recordGrid.CurrentRow.Cells(StringTable.GetText3663()).Value.ToString) <> 0 Then '2010/1
                                detailButton.Visible = True
                            End If
                        End If
                    End If
                End If
            Catch
            End Try

        Catch
        End Try
        ' This sits outside both Try blocks, so the edit button follows the grid's row count even
        ' when the refresh failed.
        editButton.Enabled = IIf(recordGrid.RowCount > 0, True, False)
    End Sub

    ''' <summary>
    ''' Loads eight raw totals and four totals rounded half up to two places. Each query is built by
    ''' putting a fixed text before CustomerName and appending the caller's condition.
    ''' RefreshGridData passes its joined filter here.
    ''' </summary>
    Public Sub LoadRecordDetails(ByVal condition As String)
        Try
            ' A failing query here jumps to the outer Catch and leaves all later boxes and the
            ' status label unchanged.
            sumBox1.Text = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4013() + CustomerName + condition, True)
            sumBox2.Text = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3958() + CustomerName + condition, True)
            sumBox3.Text = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3959() + CustomerName + condition, True)
            sumBox4.Text = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3960() + CustomerName + condition, True)
            sumBox5.Text = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3961() + CustomerName + condition, True)
            sumBox6.Text = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3962() + CustomerName + condition, True)
            sumBox7.Text = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3963() + CustomerName + condition, True)
            sumBox8.Text = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4014() + CustomerName + condition, True)

            ' The rounded totals sit in their own Try, so a failure among them stops only the
            ' remaining rounded boxes, not the copy and status steps below.
            Try
                roundedSumBox1.Text = NumTool.GetRoundedVal(MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3966() + CustomerName + condition, True), 2, NumTool.RoundType.Half_Up)
                roundedSumBox2.Text = NumTool.GetRoundedVal(MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3967() + CustomerName + condition, True), 2, NumTool.RoundType.Half_Up)
                roundedSumBox3.Text = NumTool.GetRoundedVal(MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3968() + CustomerName + condition, True), 2, NumTool.RoundType.Half_Up)
                roundedSumBox4.Text = NumTool.GetRoundedVal(MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3969() + CustomerName + condition, True), 2, NumTool.RoundType.Half_Up)
            Catch
            End Try
            ' Copies the source box text over as it is.
            copyTargetBox.Text = copySourceBox.Text
            ' The status label text depends on statusCombo: indexes 1 and 2 have their own texts,
            ' and any other index, including -1 when nothing is selected, gets the fallback text.
            Select Case statusCombo.SelectedIndex
                Case 1
                    statusLabel.Text = StringTable.GetString4015()
                Case 2
                    statusLabel.Text = StringTable.GetString4016()
                Case Else
                    statusLabel.Text = StringTable.DecodedText3051()
            End Select
        Catch

        End Try
    End Sub

End Class
End Namespace
