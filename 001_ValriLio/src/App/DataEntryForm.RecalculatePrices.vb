' Recalculates one entry line's price, discount, tax and total fields from the form's current
' control values and writes the results back into those controls. When HighlightEmptyFourth is
' set, only the purchase GST rate and amount boxes are filled. Otherwise it derives Textbox9 and
' LineAmountTextbox from each other and applies the discount to get NetAmountTextbox. It then
' either clears all tax or splits it into CGST/SGST or IGST plus cess, backed out of an inclusive
' amount or added on top. Later steps read the Value of controls that earlier steps wrote, so the
' order of steps carries results forward; _discountByAmount, _focusOnMatch and _resultAmounts are
' the field state involved.
Imports Localization
Imports DataEntry.ImportModule
Imports App.Forms
Imports mySWTOOL.melraRel.ToolModule

Namespace App
Partial Public Class DataEntryForm
    Inherits Form

    ''' <summary>
    ''' When True, the percent-discount boxes are cleared and GetTextBox142 becomes a percentage
    ''' whose amount is added to the line amount through GetTextBox132 instead of being subtracted.
    ''' </summary>
    Public _discountByAmount As Boolean

    ''' <summary>
    ''' Read only when LineAmountTextbox is derived from Textbox9; True keeps Textbox9 disabled and
    ''' grey so it cannot be typed into.
    ''' </summary>
    Private _focusOnMatch As Boolean
    ''' <summary>
    ''' Re-dimensioned to indices 0 to 3 on every tax calculation; index 0 is not written, index 3
    ''' stays zero, index 1 holds a tax-free base and index 2 is set only on the tax-on-top path.
    ''' </summary>
    Private _resultAmounts() As Double

    ''' <summary>
    ''' Takes no arguments and returns nothing; every input is a control value and every result is a
    ''' control's Text, so a caller sees the outcome only through the form.
    ''' </summary>
    Public Sub RecalculatePrices()

        ' Both are hidden at the start of each call and are shown again only by the ModeSummary
        ' check below, so later code can use GetEditorTextbox.Visible to know whether that check
        ' fired in this same call.
        GetStatusLabel5.Visible = False
        GetEditorTextbox.Visible = False

        ' Re-enabled on every call; only the ModeSummary check below disables it again.
        TaxInclusionCombo.Enabled = True
        Dim amount As Double
        Dim roundingDiffs() As Double
        Dim roundingMode As Integer
        Dim taxFactor As Double
        Dim netAmount As Double
        Dim accountState As Integer
        Dim taxAmount As Double
        Dim cgstAmount As Double
        Dim sgstAmount As Double
        Dim igstAmount As Double
        Dim cessAmount As Double

        ' Purchase path: only purchase GST boxes are touched, and the margin figures at the end of
        ' the method are not recalculated.
        If HighlightEmptyFourth = True Then
            ' Mehrwertsteuer
            PurchaseSgstAmountTextbox.Text = StringTable.EmptyText()
            PurchaseCgstAmountTextbox.Text = StringTable.EmptyText()
            PurchaseIgstAmountTextbox.Text = StringTable.EmptyText()
            ' Rate boxes of the unused tax type are blanked only without a default selection; the
            ' block below rewrites the rates of the active type either way.
            If _hasDefaultSelection = False Then
                If TaxTypeCombo.SelectedIndex = 2 Then
                    PurchaseIgstRateTextbox.Text = CStr(PurchaseGstRateTextbox.Value)
                    PurchaseCgstRateTextbox.Text = StringTable.EmptyText()
                    PurchaseSgstRateTextbox.Text = StringTable.EmptyText()
                Else
                    PurchaseIgstRateTextbox.Text = StringTable.EmptyText()
                    ' Half the GST rate goes to each of CGST and SGST, rounded to three decimals
                    ' with midpoints away from zero; for example 12.5 gives 6.25 each.
                    PurchaseCgstRateTextbox.Text = Math.Round(PurchaseGstRateTextbox.Value / 2, 3, MidpointRounding.AwayFromZero)
                    PurchaseSgstRateTextbox.Text = Math.Round(PurchaseGstRateTextbox.Value / 2, 3, MidpointRounding.AwayFromZero)
                End If
            End If
            'BTW-Betrag ----------------------------------------------
            If TaxTypeCombo.SelectedIndex = 2 Then
                PurchaseIgstRateTextbox.Text = CStr(PurchaseGstRateTextbox.Value)
                ' IGST amount is taxable value times rate over 100, rounded to two decimals; for
                ' example 1000 at 18 gives 180.
                PurchaseIgstAmountTextbox.Text = Math.Round(PurchaseTaxableTextbox.Value * PurchaseIgstRateTextbox.Value / 100, 2, MidpointRounding.AwayFromZero)
            Else
                PurchaseCgstRateTextbox.Text = Math.Round(PurchaseGstRateTextbox.Value / 2, 3, MidpointRounding.AwayFromZero)
                PurchaseSgstRateTextbox.Text = Math.Round(PurchaseGstRateTextbox.Value / 2, 3, MidpointRounding.AwayFromZero)
                ' Each half-rate applies to the full taxable value; 1000 at 18 gives rates of 9
                ' and amounts of 90 for both CGST and SGST.
                PurchaseCgstAmountTextbox.Text = Math.Round(PurchaseTaxableTextbox.Value * PurchaseCgstRateTextbox.Value / 100, 2, MidpointRounding.AwayFromZero)
                PurchaseSgstAmountTextbox.Text = Math.Round(PurchaseTaxableTextbox.Value * PurchaseSgstRateTextbox.Value / 100, 2, MidpointRounding.AwayFromZero)
            End If
        Else
            'Mehrwertsteuer -------------------------------------------------
            If _hasDefaultSelection = False Then
                If TaxTypeCombo.SelectedIndex = 2 Then
                    IgstRateTextbox.Text = CStr(GstRateTextbox.Value)
                    SgstRateTextbox.Text = StringTable.EmptyText()
                    CgstRateTextbox.Text = StringTable.EmptyText()
                Else
                    IgstRateTextbox.Text = StringTable.EmptyText()
                    SgstRateTextbox.Text = Math.Round(GstRateTextbox.Value / 2, 3, MidpointRounding.AwayFromZero)
                    CgstRateTextbox.Text = Math.Round(GstRateTextbox.Value / 2, 3, MidpointRounding.AwayFromZero)
                End If
            End If
            'EPreis ----------------------------------------
            amount = 0.0
            ' Slot 0 holds the IGST rounding adjustment, 1 CGST, 2 SGST and 3 cess.
            ReDim roundingDiffs(3)
            ' GetTypeCombo index 0 or none maps to mode 3, and any higher index maps to itself
            ' minus one, so index 2 gives mode 1; the rounding steps below run only for indices
            ' above 0.
            roundingMode = IIf(GetTypeCombo.SelectedIndex <= 0, 3, GetTypeCombo.SelectedIndex - 1)
            ' Val reads the leading number and yields 0 for empty or non-numeric text, so "50"
            ' gives 0.5 and a blank box gives 0, which selects the full-rate formulas below.
            taxFactor = Val(TaxFactorTextbox.Text) / 100
            ' With GetRadioButton5 checked, LineAmountTextbox is the input and Textbox9 is derived
            ' from it; otherwise Textbox9 is the input and LineAmountTextbox is derived, using the
            ' exact inverse steps.
            If GetRadioButton5.Checked = True Then
                LineAmountTextbox.Enabled = True
                LineAmountTextbox.BackColor = System.Drawing.Color.White
                Textbox9.Enabled = False
                Textbox9.BackColor = System.Drawing.Color.Gainsboro
                ' A zero Textbox8 would make the division below fail to give a usable number, so
                ' Textbox9 is set to 0 instead; the same happens whenever GetConfirmCheckBox is
                ' checked.
                If Me.Textbox8.Value = 0.0 Or GetConfirmCheckBox.Checked = True Then
                    Textbox9.Text = CStr(0)
                Else
                    ' GetListTextbox is taken off before dividing; a line amount of 1050,
                    ' GetListTextbox of 50 and Textbox8 of 10 gives 100.
                    amount = (LineAmountTextbox.Value - GetListTextbox.Value) / Me.Textbox8.Value
                    ' Each of the three boxes divides only when non-zero, and the whole step is
                    ' skipped when their sum is zero; 100 with values 2, 0 and 5 gives 10.
                    If RecordValues(UnitConversionKey) = StringTable.GetString1018() And Not (AddressTextbox.Value + PhoneTextbox.Value + EmailTextbox.Value = 0.0) Then
                        If Not AddressTextbox.Value = 0.0 Then amount /= AddressTextbox.Value
                        If Not PhoneTextbox.Value = 0.0 Then amount /= PhoneTextbox.Value
                        If Not EmailTextbox.Value = 0.0 Then amount /= EmailTextbox.Value
                    End If

                    ' Zero in NotesTextbox gives 0 here rather than a division by zero; the
                    ' PackFactorKey case multiplies instead, mirroring the division in the other
                    ' branch.
                    If HighlightEmptyThird = True And (RecordValues(PriceModeKey) = 2 Or RecordValues(PriceModeKey) = 3) Then
                        amount = IIf(NotesTextbox.Value = 0.0, 0, amount / NotesTextbox.Value)
                    ElseIf RecordValues(PackFactorKey) = StringTable.GetString1018() And Not NotesTextbox.Value = 0.0 Then
                        amount = amount * NotesTextbox.Value
                    End If
                    ' Math.Round without a MidpointRounding argument rounds midpoints to even, so
                    ' 0.125 becomes 0.12, unlike the away-from-zero rounding used for the GST
                    ' rates.
                    Textbox9.Text = CStr(Math.Round(amount, 2))
                End If
            Else
                If _focusOnMatch = True Then
                    Textbox9.Enabled = False
                    Textbox9.BackColor = System.Drawing.Color.Gainsboro
                Else
                    Textbox9.Enabled = True
                    Textbox9.BackColor = System.Drawing.Color.White
                End If
                LineAmountTextbox.Enabled = False
                LineAmountTextbox.BackColor = System.Drawing.Color.Gainsboro
                ' Inverse of the derivation above: 100 times a Textbox8 of 10 plus a
                ' GetListTextbox of 50 gives 1050 before the optional factors.
                amount = Me.Textbox9.Value * Me.Textbox8.Value
                amount += GetListTextbox.Value
                ' Same guard as the reverse path, but each non-zero box multiplies so that the two
                ' directions undo each other.
                If RecordValues(UnitConversionKey) = StringTable.GetString1018() And Not (AddressTextbox.Value + PhoneTextbox.Value + EmailTextbox.Value = 0.0) Then
                    If Not AddressTextbox.Value = 0.0 Then amount *= AddressTextbox.Value
                    If Not PhoneTextbox.Value = 0.0 Then amount *= PhoneTextbox.Value
                    If Not EmailTextbox.Value = 0.0 Then amount *= EmailTextbox.Value
                End If

                ' Here the PriceModeKey case multiplies and the PackFactorKey case divides, the
                ' opposite of the reverse path; NotesTextbox of zero in the PriceModeKey case
                ' makes the amount 0.
                If HighlightEmptyThird = True And (RecordValues(PriceModeKey) = 2 Or RecordValues(PriceModeKey) = 3) Then
                    amount = amount * NotesTextbox.Value
                ElseIf RecordValues(PackFactorKey) = StringTable.GetString1018() And Not NotesTextbox.Value = 0.0 Then
                    amount = amount / NotesTextbox.Value
                End If
                LineAmountTextbox.Text = CStr(Math.Round(amount, 2))
            End If
            If _discountByAmount = True Then
                Textbox10.Text = StringTable.EmptyText()
                DiscountAmountTextbox.Text = StringTable.EmptyText()
                ' GetTextBox132 is recalculated only when GetTextBox142 is non-zero; otherwise its
                ' existing amount is kept and still added. A line of 1000 at 5 gives 50 and a net
                ' of 1050.
                If Not GetTextBox142.Value = 0.0 Then GetTextBox132.Text = CStr(Math.Round(LineAmountTextbox.Value * GetTextBox142.Value / 100, 2))
                NetAmountTextbox.Text = CStr(Math.Round(LineAmountTextbox.Value + GetTextBox132.Value, 2))
            Else
                ' With a zero percentage the existing DiscountAmountTextbox value is kept and
                ' still subtracted; 1000 at 10 gives 100 off and a net of 900.
                If Not Me.Textbox10.Value = 0.0 Then DiscountAmountTextbox.Text = CStr(Math.Round(LineAmountTextbox.Value * Me.Textbox10.Value / 100, 2))
                NetAmountTextbox.Text = CStr(Math.Round(LineAmountTextbox.Value - DiscountAmountTextbox.Value, 2))

                Try
                    If IncludeMatches = True Then
                        ' NetAmountTextbox plus GetTextBox52 is spread over Textbox8, only when
                        ' Textbox8 is positive; 900 plus 100 over 10 gives 100. Any exception here
                        ' is swallowed and GetHintTextbox keeps its old text.
                        If Me.Textbox8.Value > 0.0 Then GetHintTextbox.Text = CStr(Math.Round((NetAmountTextbox.Value + GetTextBox52.Value) / Me.Textbox8.Value, 2))
                    End If
                Catch

                End Try
            End If
            ' -1 is kept unless the mode is CategoryTransfer or CategoryExpense; a value of 2
            ' makes the next check drop all tax, and a failed lookup leaves the value reached
            ' before the exception.
            accountState = -1
            Try
                If CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense Then
                    If GetModeRadio.Checked = True Then
                        accountState = 1
                    Else
                        If AccountTypeRadio.Checked = True Then
                            ' The query text is the StringTable string followed by the last
                            ' element of AccountHelpBox.HelpValues, and GetScalar's result becomes
                            ' accountState.
                            accountState = DataHelpers.GetScalar(DataHelpers.Db.connectionString, StringTable.LocalizedText7674() + AccountHelpBox.HelpValues(UBound(AccountHelpBox.HelpValues)), True)
                        Else
                            accountState = DataHelpers.GetScalar(DataHelpers.Db.connectionString, StringTable.LocalizedText7675() + AccountHelpBox.HelpValues(UBound(AccountHelpBox.HelpValues)), True)
                        End If
                    End If
                End If

            Catch
            End Try

            ' VB's And binds tighter than Or, so the TaxPaymentCombo test pairs only with invoice
            ' types 2, 3, 7 and 9, and the setting test pairs with the mode and NoTaxCheckBox; any
            ' one true group clears all tax and makes the taxable and total amounts equal
            ' NetAmountTextbox.
            If InvoiceTypeCombo.SelectedIndex = 1 Or accountState = 2 Or HighlightEmptySecond = True Or (InvoiceTypeCombo.SelectedIndex = 2 Or InvoiceTypeCombo.SelectedIndex = 3 Or InvoiceTypeCombo.SelectedIndex = 7 Or InvoiceTypeCombo.SelectedIndex = 9) And TaxPaymentCombo.SelectedIndex = 1 Or ((DataHelpers.SettingsStore(DataHelpers.SettingKey) = StringTable.GetModeText() Or DataHelpers.SettingsStore(DataHelpers.SettingKey) = StringTable.GetString1018()) And (CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense) And NoTaxCheckBox.Checked = True) Then
                CgstRateTextbox.Text = StringTable.EmptyText()
                SgstRateTextbox.Text = StringTable.EmptyText()
                IgstRateTextbox.Text = StringTable.EmptyText()
                CessRateTextbox.Text = StringTable.EmptyText()
                CgstAmountTextbox.Text = StringTable.EmptyText()
                SgstAmountTextbox.Text = StringTable.EmptyText()
                IgstAmountTextbox.Text = StringTable.EmptyText()
                CessAmountTextbox.Text = StringTable.EmptyText()
                TaxableAmountTextbox.Text = NetAmountTextbox.Value
                NetUnitPriceTextbox.Text = Me.Textbox9.Value
                TotalAmountTextbox.Text = NetAmountTextbox.Value
            Else
                ' netAmount starts as the discounted net and, on the tax-on-top path, has each tax
                ' amount added before it becomes the total.
                netAmount = NetAmountTextbox.Value
                Try
                    ' Only in ModeSummary with GetTextBox42 visible, a TargetObject match and a
                    ' combined rate of 40: tax-on-top is forced and locked, and GetEditorTextbox
                    ' gets GetTextBox42 times Textbox8 with 40 percent removed, so 70 times 2
                    ' gives 100. Exceptions are swallowed.
                    If CurrentMode = ModeSummary Then
                        If GetTextBox42.Visible = True Then
                            If DataHelpers.TargetObject(DataHelpers.TargetKey) = StringTable.GetString1018() And (IgstRateTextbox.Value = 40 Or CgstRateTextbox.Value + SgstRateTextbox.Value = 40) Then
                                TaxInclusionCombo.SelectedIndex = 1
                                TaxInclusionCombo.Enabled = False
                                GetEditorTextbox.Text = CStr(Math.Round(GetTextBox42.Value * Me.Textbox8.Value * 100 / 140, 0))
                                GetStatusLabel5.Visible = True
                                GetEditorTextbox.Visible = True
                            End If
                        End If
                    End If
                Catch

                End Try
                ' Reset before each tax calculation; slot 1 keeps the zero when the inclusive path
                ' has no positive rate.
                ReDim _resultAmounts(3)
                _resultAmounts(1) = 0.0
                _resultAmounts(2) = 0.0
                _resultAmounts(3) = 0.0
                ' A positive cess rate means the cess amount is computed, so its box is cleared
                ' and locked; with no rate, a typed cess amount is treated as a fixed amount.
                If CessRateTextbox.Value > 0.0 Then
                    CessAmountTextbox.Text = StringTable.EmptyText()
                    CessAmountTextbox.Enabled = False
                    CessRateTextbox.Enabled = True
                ElseIf CessAmountTextbox.Value > 0.0 Then
                    CessAmountTextbox.Enabled = True
                    CessRateTextbox.Enabled = True
                Else
                    CessAmountTextbox.Enabled = True
                    CessRateTextbox.Enabled = True
                End If
                ' Index 2 means no tax at all, index 0 means the amounts already include tax and
                ' it is backed out, and any other index adds tax on top.
                If TaxInclusionCombo.SelectedIndex = 2 Then
                    TaxableAmountTextbox.Text = CStr(netAmount)
                    NetUnitPriceTextbox.Text = CStr(Me.Textbox9.Value)
                    IgstRateTextbox.Text = CStr(0)
                    IgstAmountTextbox.Text = CStr(0)
                    CgstRateTextbox.Text = CStr(0)
                    CgstAmountTextbox.Text = CStr(0)
                    SgstRateTextbox.Text = CStr(0)
                    SgstAmountTextbox.Text = CStr(0)
                    CessRateTextbox.Text = CStr(0)
                    CessAmountTextbox.Text = CStr(0)
                    ReportHelpers.FillArrayRange(roundingDiffs, 0, 0)
                ElseIf TaxInclusionCombo.SelectedIndex = 0 Then
                    ' Without a positive total rate this stays at Textbox9 and taxAmount stays
                    ' zero, so the taxable amount equals the gross.
                    Dim unitPriceExTax As Double = Me.Textbox9.Value
                    Dim grossAmount As Double = netAmount
                    ' IGST alone for tax type 2, otherwise CGST plus SGST; a cess rate is added to
                    ' it, and a fixed cess amount is taken out of the gross before the rate is
                    ' backed out.
                    Dim totalRate As Double = IIf(TaxTypeCombo.SelectedIndex = 2, IgstRateTextbox.Value, CgstRateTextbox.Value + SgstRateTextbox.Value)
                    If CessRateTextbox.Value > 0.0 Then
                        totalRate += CessRateTextbox.Value
                    ElseIf CessAmountTextbox.Value > 0.0 Then
                        cessAmount = CessAmountTextbox.Value
                        grossAmount -= CessAmountTextbox.Value
                    End If

                    If totalRate > 0.0 Then
                        Dim discountShare As Double = (Me.Textbox9.Value * DiscountAmountTextbox.Value) / LineAmountTextbox.Value ' Rabattanteil VK
                        If taxFactor > 0.0 Then
                            ' The rate is scaled by taxFactor when that is positive; 1180 at 18
                            ' gives tax 1180 minus 118000/118, which is 180, while a factor of 0.5
                            ' uses 9 and gives about 97.43.
                            taxAmount = grossAmount - ((grossAmount * 100) / ((totalRate * taxFactor) + 100))
                            ' The same division applied per unit, so 118 at 18 gives 100.
                            unitPriceExTax = (Me.Textbox9.Value * 100) / ((totalRate * taxFactor) + 100)
                        Else
                            taxAmount = grossAmount - ((grossAmount * 100) / (totalRate + 100))
                            unitPriceExTax = (Me.Textbox9.Value * 100) / (totalRate + 100)
                        End If
                        If discountShare > 0.0 Then
                            ' The discount share is reduced to its tax-free part and taken off;
                            ' 11.8 at 18 gives 10, taking 100 down to 90.
                            unitPriceExTax = unitPriceExTax - ((discountShare * 100) / (totalRate + 100))
                        End If

                        ' With a cess rate, cess receives whatever tax remains after the GST
                        ' parts, so their rounding is absorbed there; tax 280 at rates 9, 9 and
                        ' cess 10 gives 90, 90 and 100.
                        If CessRateTextbox.Value > 0.0 Then
                            If TaxTypeCombo.SelectedIndex = 2 Then
                                ' Each part is its rate's share of the backed-out tax, converted
                                ' to the target box's DecimalsPlaces.
                                igstAmount = CDbl(ConvTextToDecimal(((taxAmount * IgstRateTextbox.Value) / totalRate), IgstAmountTextbox.DecimalsPlaces, False, False))
                                cessAmount = CDbl(ConvTextToDecimal((taxAmount - igstAmount), CessAmountTextbox.DecimalsPlaces, False, False))
                            Else
                                cgstAmount = CDbl(ConvTextToDecimal(((taxAmount * CgstRateTextbox.Value) / totalRate), CgstAmountTextbox.DecimalsPlaces, False, False))
                                sgstAmount = CDbl(ConvTextToDecimal(((taxAmount * SgstRateTextbox.Value) / totalRate), SgstAmountTextbox.DecimalsPlaces, False, False))
                                cessAmount = CDbl(ConvTextToDecimal((taxAmount - (cgstAmount + sgstAmount)), CessAmountTextbox.DecimalsPlaces, False, False))
                            End If
                        Else
                            ' Without a cess rate, cessAmount keeps any fixed amount taken from
                            ' CessAmountTextbox earlier, or zero.
                            If TaxTypeCombo.SelectedIndex = 2 Then
                                igstAmount = CDbl(ConvTextToDecimal(((taxAmount * IgstRateTextbox.Value) / totalRate), IgstAmountTextbox.DecimalsPlaces, False, False))
                            Else
                                cgstAmount = CDbl(ConvTextToDecimal(((taxAmount * CgstRateTextbox.Value) / totalRate), CgstAmountTextbox.DecimalsPlaces, False, False))
                                sgstAmount = CDbl(ConvTextToDecimal(((taxAmount * SgstRateTextbox.Value) / totalRate), SgstAmountTextbox.DecimalsPlaces, False, False))
                            End If
                        End If
                        ' Tax-free base from the gross without taxFactor; 1180 at 18 gives 1000.
                        _resultAmounts(1) = System.Math.Round((grossAmount * 100) / (totalRate + 100), 2)

                    End If

                    ' For each amount RoundFraction's result is added to it and also kept in
                    ' roundingDiffs; cess is adjusted for both tax types.
                    If Not GetTypeCombo.SelectedIndex <= 0 Then
                        If TaxTypeCombo.SelectedIndex = 2 Then
                            roundingDiffs(0) = DataHelpers.RoundFraction(igstAmount, roundingMode)
                            igstAmount += roundingDiffs(0)
                        Else
                            roundingDiffs(1) = DataHelpers.RoundFraction(cgstAmount, roundingMode)
                            cgstAmount += roundingDiffs(1)
                            roundingDiffs(2) = DataHelpers.RoundFraction(sgstAmount, roundingMode)
                            sgstAmount += roundingDiffs(2)
                        End If
                        roundingDiffs(3) = DataHelpers.RoundFraction(cessAmount, roundingMode)
                        cessAmount += roundingDiffs(3)
                    End If
                    CgstAmountTextbox.Text = CStr(cgstAmount)
                    SgstAmountTextbox.Text = CStr(sgstAmount)
                    IgstAmountTextbox.Text = CStr(igstAmount)
                    CessAmountTextbox.Text = CStr(cessAmount)
                    ' Taxable value is gross minus backed-out tax, 1180 minus 180 giving 1000; the
                    ' fixed cess amount was already removed from the gross.
                    TaxableAmountTextbox.Text = ConvTextToDecimal((grossAmount - taxAmount), TaxableAmountTextbox.DecimalsPlaces, False, False)
                    NetUnitPriceTextbox.Text = ConvTextToDecimal(unitPriceExTax, NetUnitPriceTextbox.DecimalsPlaces, False, False)
                Else
                    ' Tax-on-top: the net is the taxable value and Textbox9 is the unit price,
                    ' with each tax amount computed from them.
                    TaxableAmountTextbox.Text = CStr(netAmount)
                    NetUnitPriceTextbox.Text = CStr(Me.Textbox9.Value)
                    IgstAmountTextbox.Text = CStr(0)
                    CgstAmountTextbox.Text = CStr(0)
                    SgstAmountTextbox.Text = CStr(0)
                    ' A fixed cess amount typed without a rate is left in place and added to the
                    ' total.
                    If CessRateTextbox.Value > 0.0 Then
                        CessAmountTextbox.Text = CStr(0)
                    End If
                    ReportHelpers.FillArrayRange(roundingDiffs, 0, 0)
                    ' GetEditorTextbox is visible only if the ModeSummary check fired in this
                    ' call, and then it replaces netAmount as the tax base.
                    If GetEditorTextbox.Visible = True Then
                        If taxFactor > 0.0 Then
                            If TaxTypeCombo.SelectedIndex = 2 Then
                                ' taxFactor scales GST amounts but never cess; a base of 1000 at
                                ' IGST 18 with factor 0.5 gives 90, while a cess rate of 12 still
                                ' gives 120.
                                IgstAmountTextbox.Text = ConvTextToDecimal(GetEditorTextbox.Value * IgstRateTextbox.Value / 100 * taxFactor, IgstAmountTextbox.DecimalsPlaces, False, False)
                                If CessRateTextbox.Value > 0.0 Then
                                    CessAmountTextbox.Text = ConvTextToDecimal(GetEditorTextbox.Value * CessRateTextbox.Value / 100, CessAmountTextbox.DecimalsPlaces, False, False)
                                End If
                            Else
                                CgstAmountTextbox.Text = ConvTextToDecimal(GetEditorTextbox.Value * CgstRateTextbox.Value / 100 * taxFactor, CgstAmountTextbox.DecimalsPlaces, False, False)
                                SgstAmountTextbox.Text = ConvTextToDecimal(GetEditorTextbox.Value * SgstRateTextbox.Value / 100 * taxFactor, SgstAmountTextbox.DecimalsPlaces, False, False)
                                If CessRateTextbox.Value > 0.0 Then
                                    CessAmountTextbox.Text = ConvTextToDecimal(GetEditorTextbox.Value * CessRateTextbox.Value / 100, CessAmountTextbox.DecimalsPlaces, False, False)
                                End If

                            End If
                        Else
                            If TaxTypeCombo.SelectedIndex = 2 Then
                                IgstAmountTextbox.Text = ConvTextToDecimal(GetEditorTextbox.Value * IgstRateTextbox.Value / 100, IgstAmountTextbox.DecimalsPlaces, False, False)
                                If CessRateTextbox.Value > 0.0 Then
                                    CessAmountTextbox.Text = ConvTextToDecimal(GetEditorTextbox.Value * CessRateTextbox.Value / 100, CessAmountTextbox.DecimalsPlaces, False, False)
                                End If
                            Else
                                CgstAmountTextbox.Text = ConvTextToDecimal(GetEditorTextbox.Value * CgstRateTextbox.Value / 100, CgstAmountTextbox.DecimalsPlaces, False, False)
                                SgstAmountTextbox.Text = ConvTextToDecimal(GetEditorTextbox.Value * SgstRateTextbox.Value / 100, SgstAmountTextbox.DecimalsPlaces, False, False)
                                If CessRateTextbox.Value > 0.0 Then
                                    CessAmountTextbox.Text = ConvTextToDecimal(GetEditorTextbox.Value * CessRateTextbox.Value / 100, CessAmountTextbox.DecimalsPlaces, False, False)
                                End If
                            End If

                        End If
                    Else
                        If taxFactor > 0.0 Then
                            If TaxTypeCombo.SelectedIndex = 2 Then
                                ' Without the ModeSummary base the net is taxed; 1000 at IGST 18
                                ' and a factor of 0 gives 180.
                                IgstAmountTextbox.Text = ConvTextToDecimal(netAmount * IgstRateTextbox.Value / 100 * taxFactor, IgstAmountTextbox.DecimalsPlaces, False, False)
                                If CessRateTextbox.Value > 0.0 Then
                                    CessAmountTextbox.Text = ConvTextToDecimal(netAmount * CessRateTextbox.Value / 100, CessAmountTextbox.DecimalsPlaces, False, False)
                                End If
                            Else
                                CgstAmountTextbox.Text = ConvTextToDecimal(netAmount * CgstRateTextbox.Value / 100 * taxFactor, CgstAmountTextbox.DecimalsPlaces, False, False)
                                SgstAmountTextbox.Text = ConvTextToDecimal(netAmount * SgstRateTextbox.Value / 100 * taxFactor, SgstAmountTextbox.DecimalsPlaces, False, False)
                                If CessRateTextbox.Value > 0.0 Then
                                    CessAmountTextbox.Text = ConvTextToDecimal(netAmount * CessRateTextbox.Value / 100, CessAmountTextbox.DecimalsPlaces, False, False)
                                End If
                            End If
                        Else
                            If TaxTypeCombo.SelectedIndex = 2 Then
                                IgstAmountTextbox.Text = ConvTextToDecimal(netAmount * IgstRateTextbox.Value / 100, IgstAmountTextbox.DecimalsPlaces, False, False)
                                If CessRateTextbox.Value > 0.0 Then
                                    CessAmountTextbox.Text = ConvTextToDecimal(netAmount * CessRateTextbox.Value / 100, CessAmountTextbox.DecimalsPlaces, False, False)
                                End If
                            Else
                                CgstAmountTextbox.Text = ConvTextToDecimal(netAmount * CgstRateTextbox.Value / 100, CgstAmountTextbox.DecimalsPlaces, False, False)
                                SgstAmountTextbox.Text = ConvTextToDecimal(netAmount * SgstRateTextbox.Value / 100, SgstAmountTextbox.DecimalsPlaces, False, False)
                                If CessRateTextbox.Value > 0.0 Then
                                    CessAmountTextbox.Text = ConvTextToDecimal(netAmount * CessRateTextbox.Value / 100, CessAmountTextbox.DecimalsPlaces, False, False)
                                End If

                            End If
                        End If
                    End If
                    ' Rounding here works on the Values just written to the boxes and writes the
                    ' adjusted amounts back.
                    If Not GetTypeCombo.SelectedIndex <= 0 Then
                        If TaxTypeCombo.SelectedIndex = 2 Then
                            roundingDiffs(0) = DataHelpers.RoundFraction(IgstAmountTextbox.Value, roundingMode)
                            IgstAmountTextbox.Text = CStr(IgstAmountTextbox.Value + roundingDiffs(0))
                        Else
                            roundingDiffs(1) = DataHelpers.RoundFraction(CgstAmountTextbox.Value, roundingMode)
                            roundingDiffs(2) = DataHelpers.RoundFraction(SgstAmountTextbox.Value, roundingMode)
                            CgstAmountTextbox.Text = CStr(CgstAmountTextbox.Value + roundingDiffs(1))
                            SgstAmountTextbox.Text = CStr(SgstAmountTextbox.Value + roundingDiffs(2))
                        End If
                        roundingDiffs(3) = DataHelpers.RoundFraction(CessAmountTextbox.Value, roundingMode)
                        CessAmountTextbox.Text = CStr(CessAmountTextbox.Value + roundingDiffs(3))
                    End If
                    ' Both slots hold the net before tax is added.
                    _resultAmounts(1) = netAmount
                    _resultAmounts(2) = Me.NetAmountTextbox.Value
                    ' All four boxes are summed; the unused tax type's boxes were zeroed above, so
                    ' 1000 with CGST 90 and SGST 90 gives 1180.
                    netAmount += CgstAmountTextbox.Value
                    netAmount += SgstAmountTextbox.Value
                    netAmount += IgstAmountTextbox.Value
                    netAmount += CessAmountTextbox.Value
                End If
                ' On the inclusive and no-tax-type paths netAmount is unchanged, so the total
                ' equals the net.
                TotalAmountTextbox.Text = ConvTextToDecimal(netAmount, TotalAmountTextbox.DecimalsPlaces, False, False)
            End If
            ' Runs after every non-purchase path, including the one that drops all tax: Textbox8
            ' times GetTextBox152 is taken from the net, so a net of 900 against 10 times 95 gives
            ' -50.
            GetTextBox172.Text = CStr(Me.Textbox8.Value * GetTextBox152.Value)
            GetTextBox162.Text = CStr(NetAmountTextbox.Value - GetTextBox172.Value)
            ' A negative difference is shown in dark red with one StringTable caption, and zero or
            ' more in dark green with the other.
            If GetTextBox162.Value < 0.0 Then
                GetLabel213.Text = StringTable.GetCachedString7864()
                GetTextBox162.ForeColor = System.Drawing.Color.DarkRed
            Else
                GetLabel213.Text = StringTable.GetCachedString7865()
                GetTextBox162.ForeColor = System.Drawing.Color.DarkGreen
            End If
        End If
    End Sub
End Class
End Namespace
