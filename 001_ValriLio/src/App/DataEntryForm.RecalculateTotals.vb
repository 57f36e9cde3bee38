' Recomputes the form's subtotal, share, VAT, rounding, surcharge and discount fields from the
' detail grid and the entry textboxes, then writes every result back into controls. Control runs
' top to bottom through one method. Grid sums seed the amount fields. The subtotal and shares
' start a running total, LTotal. Five amount/rate rows add their VAT. Rounding then gives the
' grand total in Textbox2, and the surcharge and discount read it back. Most steps read a value an
' earlier step has just written through a control's Value, so moving a block changes the results.
' The method also depends on form state it does not own: CurrentMode, _hasDefaultSelection,
' _isReady, HighlightEmptyFourth and HighlightEmptySecond.
Imports mySWTOOL.melraRel
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace App
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. All input comes from controls, form fields and the
    ''' DataHelpers and ImportModule settings. LTotal is a local accumulator that is only ever shown
    ''' through Textbox2.
    ''' </summary>
    Public Sub RecalculateTotals()

        Dim LTotal As Double
        Dim VatMode As Integer
        Dim LremovOtherAIU As Double
        Dim LpOpSc As Double
        Dim LpNoSc As Double
        Dim LOrOmIV As Double
        Dim LTotManoDopera As Double
        Dim LTAIU As Double
        Dim Ltotprezzi1 As Double
        Dim Ltotprezzi2 As Double
        Dim Ltotprezzi3 As Double
        Dim LTotNoOpere As Double
        Dim LTotCeco As Double
        ' Set when this call overwrote the share textboxes, from the grid or from the percentage.
        ' Near the end it decides whether the VAT sums are also shown inside the share fields.
        Dim LSharesRecomputed As Boolean = False

        ' The grid is summed only for calculation mode 0 or when there is no default selection.
        ' Otherwise the amount and share fields keep whatever they hold.
        If Me.CalcModeCombo.SelectedIndex = 0 Or Not _hasDefaultSelection Then
            Dim LEPTot As Double = 0
            ' Each cell Value is an Object that is converted implicitly when added to a Double. An
            ' empty cell (Nothing) adds 0, while a DBNull cell would throw.
            For I = 0 To Me.DataGrid2.RowCount - 1
                ' This branch reads columns named by StringTable and feeds one column into both
                ' LTotManoDopera and Ltotprezzi1. LTAIU and LTotCeco stay 0 here, so Textbox6 and
                ' ExtraCostTextbox are set to 0.
                If HighlightEmptyFourth Then
                    LTotManoDopera += Me.DataGrid2.Item(StringTable.LocalizedText7673(), I).Value
                    Ltotprezzi1 += Me.DataGrid2.Item(StringTable.LocalizedText7673(), I).Value
                    Ltotprezzi2 += Me.DataGrid2.Item(StringTable.CachedText6079(), I).Value
                    Ltotprezzi3 += Me.DataGrid2.Item(StringTable.CachedText6080(), I).Value
                    LTotNoOpere += Me.DataGrid2.Item(StringTable.CachedText6081(), I).Value
                Else
                    LTotManoDopera += Me.DataGrid2.Item(ManodoperaColumn.Name, I).Value
                    LTAIU += Me.DataGrid2.Item(AIUColumn.Name, I).Value
                    Ltotprezzi1 += Me.DataGrid2.Item(Prezzi1Column.Name, I).Value
                    Ltotprezzi2 += Me.DataGrid2.Item(Prezzi2Column.Name, I).Value
                    Ltotprezzi3 += Me.DataGrid2.Item(Prezzi3Column.Name, I).Value
                    LTotNoOpere += Me.DataGrid2.Item(NonOpereColumn.Name, I).Value
                    LTotCeco += Me.DataGrid2.Item(CecoColumn.Name, I).Value
                End If
            Next

            ' The Double values are turned into text with the current culture and read back later
            ' through each control's Value. The subtotal written here is replaced unconditionally
            ' a few lines below.
            Me.Textbox7.Text = LTotManoDopera
            Me.Textbox6.Text = LTAIU
            Me.SubtotalTextbox.Text = Ltotprezzi1
            Me.SecondShareTextbox.Text = Ltotprezzi2
            Me.ThirdShareTextbox.Text = Ltotprezzi3
            '10.04.2023
            Me.SingleShareTextbox.Text = LTotNoOpere
            Me.ExtraCostTextbox.Text = LTotCeco
            LSharesRecomputed = True

            ' When _isReady, GetErrorTextbox2 is added on top of the grid sum. For example, 100
            ' from the grid plus 20 gives 120, which the subtotal then subtracts.
            If _isReady Then
                Me.Textbox6.Text = Me.Textbox6.Value + Me.GetErrorTextbox2.Value
            End If

        End If

        LTotal = 0
        'Totale Subtotal
        Me.SubtotalTextbox.Text = Me.Textbox7.Value - Me.Textbox6.Value
        LTotal += Me.SubtotalTextbox.Value

        ' Shares are derived from a percentage only in the two categories, and only when
        ' AIUPercentTextbox is positive and calculation mode 1 is chosen. The derived fields are
        ' disabled so they cannot be typed over.
        If CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense Then
            '05.03.2015
            LremovOtherAIU = Me.AIUPercentTextbox.Value
            If LremovOtherAIU > 0 And Me.CalcModeCombo.SelectedIndex = 1 Then
                LSharesRecomputed = True
                ' Split mode 2 puts the whole percentage into the single share. Otherwise it is
                ' halved across the second and third shares. With LTotal 880 and 10%, that gives
                ' 88.00, or 44.00 in each half, each at its own decimal places.
                If Me.SplitModeCombo.SelectedIndex = 2 Then
                    Me.SingleShareTextbox.Enabled = False
                    Me.SingleShareTextbox.Text = ConvTextToDecimal(LTotal * LremovOtherAIU / 100, Me.DecimalsTextbox1.DecimalsPlaces, False, False)
                Else
                    Me.ThirdShareTextbox.Enabled = False
                    Me.SecondShareTextbox.Enabled = False

                    Me.SecondShareTextbox.Text = ConvTextToDecimal(LTotal * (LremovOtherAIU / 2) / 100, Me.DecimalsTextbox2.DecimalsPlaces, False, False)
                    Me.ThirdShareTextbox.Text = ConvTextToDecimal(LTotal * (LremovOtherAIU / 2) / 100, Me.DecimalsTextbox3.DecimalsPlaces, False, False)
                End If
            Else
                ' Every call that does not derive the shares re-enables the fields, which undoes a
                ' lock left by an earlier call.
                If Me.SplitModeCombo.SelectedIndex = 2 Then
                    Me.SingleShareTextbox.Enabled = True
                Else
                    Me.SecondShareTextbox.Enabled = True
                    Me.ThirdShareTextbox.Enabled = True
                End If

            End If

        End If

        ' Only the fields of the active split mode count toward LTotal. Values left in the other
        ' mode's fields are ignored.
        If Me.SplitModeCombo.SelectedIndex = 2 Then
            LTotal += Me.SingleShareTextbox.Value
        Else
            LTotal += Me.SecondShareTextbox.Value
            LTotal += Me.ThirdShareTextbox.Value

        End If
        '10.04.2023
        LTotal += Me.ExtraCostTextbox.Value

        ' LvatA keeps the per-row rounding adjustment: index 0 for the single field, 1 and 2 for
        ' the two halves. The first row's three VAT fields are cleared here so that a skipped row
        ' adds nothing to the sums below.
        Dim LvatA(2) As Double
        Dim LVATDgMERCE As Integer = 0
        Me.GetTextbox25.Text = StringTable.DefaultText()
        Me.GetTextBox02.Text = StringTable.DefaultText()
        Me.GetTextbox26.Text = StringTable.DefaultText()

        ' VatMode stays -1 unless the lookup succeeds. Any exception from the query, including an
        ' empty HelpValues array (index Length−1 = −1), is swallowed and leaves -1.
        VatMode = -1

        Try
            If CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense Then
                If Me.VatOptionCheckBox.Checked Then
                    ' The query text is a StringTable prefix plus the last HelpValues entry, with
                    ' single quotes doubled. The checkbox picks which prefix is used, and the
                    ' returned number is only tested for 2 below.
                    VatMode = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7674() & Replace(Me.CodeHelpBox.HelpValues(Me.CodeHelpBox.HelpValues.Length - 1), "'", "''"), True)
                Else
                    VatMode = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7675() & Replace(Me.CodeHelpBox.HelpValues(Me.CodeHelpBox.HelpValues.Length - 1), "'", "''"), True)
                End If
            End If
        Catch

        End Try


        ' If any of these conditions holds, all three VAT sums are 0 and no row VAT is computed.
        ' The other rows' VAT fields are not touched on this path.
        If Me.VatTypeCombo.SelectedIndex = 1 Or VatMode = 2 Or ((Me.VatTypeCombo.SelectedIndex = 2 Or Me.VatTypeCombo.SelectedIndex = 3 Or Me.VatTypeCombo.SelectedIndex = 7 Or Me.VatTypeCombo.SelectedIndex = 9) And Me.ExemptionCombo.SelectedIndex = 1) Or ((DataHelpers.SettingsStore(DataHelpers.SettingKey) = StringTable.ModeText() Or DataHelpers.SettingsStore(DataHelpers.SettingKey) = StringTable.GetString1018()) And (CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense) And Me.VatOptionCheckBox.Checked) Then

            ' The zeroed sums add nothing to LTotal below. Because they are zero, the share fields
            ' also stay unchanged when LSharesRecomputed is set.
            LpOpSc = 0
            LpNoSc = 0
            LOrOmIV = 0

        Else
            ' This is the first of five identical blocks, each pairing an amount with a rate:
            ' 07/12, 06/11, 05/10, 04/9 and 03/8. A block runs only when its help box is not blank
            ' and its amount is non-zero.
            If Me.GetHelpBox05.Text.Trim <> StringTable.DefaultText() And Me.GetTextBox07.Value <> 0 Then
                ' Combo index 0 or -1 selects rounding mode 3; any other index selects index − 1,
                ' so index 2 gives mode 1.
                LVATDgMERCE = IIf(Me.GetSourceCombo.SelectedIndex <= 0, 3, Me.GetSourceCombo.SelectedIndex - 1)

                If Me.SplitModeCombo.SelectedIndex = 2 Then

                    ' The amount × rate / 100 is rounded to 2 decimals, for example 1000 × 22 /
                    ' 100 = 220.00. RoundFraction's result is then added as an adjustment.
                    ' Math.Round uses banker's rounding by default.
                    Me.GetTextbox25.Text = Math.Round(Me.GetTextBox07.Value * Me.GetTextbox12.Value / 100, 2)

                    LvatA(0) = DataHelpers.RoundFraction(Me.GetTextbox25.Value, LVATDgMERCE)
                    Me.GetTextbox25.Text = Me.GetTextbox25.Value + LvatA(0)

                    Me.GetTextBox02.Text = StringTable.DefaultText()
                    Me.GetTextbox26.Text = StringTable.DefaultText()
                Else
                    Me.GetTextbox25.Text = StringTable.DefaultText()
                    ' Dividing by 200 gives each half directly: 1000 × 22 / 200 = 110.00 in both
                    ' fields. Each half is rounded and adjusted on its own, so the two halves need
                    ' not add up to the single-mode figure.
                    Me.GetTextBox02.Text = Math.Round(Me.GetTextBox07.Value * Me.GetTextbox12.Value / 200, 2)
                    Me.GetTextbox26.Text = Math.Round(Me.GetTextBox07.Value * Me.GetTextbox12.Value / 200, 2)

                    LvatA(1) = DataHelpers.RoundFraction(Me.GetTextBox02.Value, LVATDgMERCE)
                    LvatA(2) = DataHelpers.RoundFraction(Me.GetTextbox26.Value, LVATDgMERCE)

                    Me.GetTextBox02.Text = Me.GetTextBox02.Value + LvatA(1)
                    Me.GetTextbox26.Text = Me.GetTextbox26.Value + LvatA(2)

                End If
            End If

            ' The next row's fields are cleared up front so that a skipped row contributes nothing
            ' to the sums below.
            Me.GetTextbox22.Text = StringTable.DefaultText()
            Me.GetTextbox24.Text = StringTable.DefaultText()
            Me.GetTextbox23.Text = StringTable.DefaultText()
            If Me.GetHelpBox04.Text.Trim <> StringTable.DefaultText() And Me.GetTextBox06.Value <> 0 Then

                LVATDgMERCE = IIf(Me.GetGroupCombo.SelectedIndex <= 0, 3, Me.GetGroupCombo.SelectedIndex - 1)

                If Me.SplitModeCombo.SelectedIndex = 2 Then

                    Me.GetTextbox22.Text = Math.Round(Me.GetTextBox06.Value * Me.GetTextbox11.Value / 100, 2)
                    LvatA(0) = DataHelpers.RoundFraction(Me.GetTextbox22.Value, LVATDgMERCE)
                    Me.GetTextbox22.Text = Me.GetTextbox22.Value + LvatA(0)
                    Me.GetTextbox24.Text = StringTable.DefaultText()
                    Me.GetTextbox23.Text = StringTable.DefaultText()
                Else
                    Me.GetTextbox22.Text = StringTable.DefaultText()
                    Me.GetTextbox24.Text = Math.Round(Me.GetTextBox06.Value * Me.GetTextbox11.Value / 200, 2)
                    Me.GetTextbox23.Text = Math.Round(Me.GetTextBox06.Value * Me.GetTextbox11.Value / 200, 2)
                    LvatA(1) = DataHelpers.RoundFraction(Me.GetTextbox24.Value, LVATDgMERCE)
                    LvatA(2) = DataHelpers.RoundFraction(Me.GetTextbox23.Value, LVATDgMERCE)
                    Me.GetTextbox24.Text = Me.GetTextbox24.Value + LvatA(1)
                    Me.GetTextbox23.Text = Me.GetTextbox23.Value + LvatA(2)

                End If


            End If

            Me.GetTextbox19.Text = StringTable.DefaultText()
            Me.GetTextbox21.Text = StringTable.DefaultText()
            Me.GetTextbox20.Text = StringTable.DefaultText()
            If Me.GetHelpBox03.Text.Trim <> StringTable.DefaultText() And Me.GetTextBox05.Value <> 0 Then

                LVATDgMERCE = IIf(Me.GetSortCombo.SelectedIndex <= 0, 3, Me.GetSortCombo.SelectedIndex - 1)

                If Me.SplitModeCombo.SelectedIndex = 2 Then

                    Me.GetTextbox19.Text = Math.Round(Me.GetTextBox05.Value * Me.GetTextbox10.Value / 100, 2)

                    LvatA(0) = DataHelpers.RoundFraction(Me.GetTextbox19.Value, LVATDgMERCE)
                    Me.GetTextbox19.Text = Me.GetTextbox19.Value + LvatA(0)
                    Me.GetTextbox21.Text = StringTable.DefaultText()
                    Me.GetTextbox20.Text = StringTable.DefaultText()
                Else
                    Me.GetTextbox19.Text = StringTable.DefaultText()
                    Me.GetTextbox21.Text = Math.Round(Me.GetTextBox05.Value * Me.GetTextbox10.Value / 200, 2)
                    Me.GetTextbox20.Text = Math.Round(Me.GetTextBox05.Value * Me.GetTextbox10.Value / 200, 2)

                    LvatA(1) = DataHelpers.RoundFraction(Me.GetTextbox21.Value, LVATDgMERCE)
                    LvatA(2) = DataHelpers.RoundFraction(Me.GetTextbox20.Value, LVATDgMERCE)

                    Me.GetTextbox21.Text = Me.GetTextbox21.Value + LvatA(1)
                    Me.GetTextbox20.Text = Me.GetTextbox20.Value + LvatA(2)
                End If


            End If

            Me.GetTextbox16.Text = StringTable.DefaultText()
            Me.GetTextbox18.Text = StringTable.DefaultText()
            Me.GetTextbox17.Text = StringTable.DefaultText()

            If Me.GetHelpBox02.Text.Trim <> StringTable.DefaultText() And Me.GetTextBox04.Value <> 0 Then

                LVATDgMERCE = IIf(Me.GetFilterCombo.SelectedIndex <= 0, 3, Me.GetFilterCombo.SelectedIndex - 1)

                If Me.SplitModeCombo.SelectedIndex = 2 Then

                    Me.GetTextbox16.Text = Math.Round(Me.GetTextBox04.Value * Me.GetTextbox9.Value / 100, 2)
                    LvatA(0) = DataHelpers.RoundFraction(Me.GetTextbox16.Value, LVATDgMERCE)
                    Me.GetTextbox16.Text = Me.GetTextbox16.Value + LvatA(0)
                    Me.GetTextbox18.Text = StringTable.DefaultText()
                    Me.GetTextbox17.Text = StringTable.DefaultText()
                Else
                    Me.GetTextbox16.Text = StringTable.DefaultText()
                    Me.GetTextbox18.Text = Math.Round(Me.GetTextBox04.Value * Me.GetTextbox9.Value / 200, 2)
                    Me.GetTextbox17.Text = Math.Round(Me.GetTextBox04.Value * Me.GetTextbox9.Value / 200, 2)

                    LvatA(1) = DataHelpers.RoundFraction(Me.GetTextbox18.Value, LVATDgMERCE)
                    LvatA(2) = DataHelpers.RoundFraction(Me.GetTextbox17.Value, LVATDgMERCE)
                    Me.GetTextbox18.Text = Me.GetTextbox18.Value + LvatA(1)
                    Me.GetTextbox17.Text = Me.GetTextbox17.Value + LvatA(2)

                End If
            End If

            Me.GetTextbox13.Text = StringTable.DefaultText()
            Me.GetTextbox15.Text = StringTable.DefaultText()
            Me.GetTextbox14.Text = StringTable.DefaultText()

            If Me.GetHelpBox01.Text.Trim <> StringTable.DefaultText() And Me.GetTextBox03.Value <> 0 Then
                LVATDgMERCE = IIf(Me.GetOwnerCombo.SelectedIndex <= 0, 3, Me.GetOwnerCombo.SelectedIndex - 1)
                If Me.SplitModeCombo.SelectedIndex = 2 Then

                    Me.GetTextbox13.Text = Math.Round(Me.GetTextBox03.Value * Me.GetTextbox8.Value / 100, 2)
                    LvatA(0) = DataHelpers.RoundFraction(Me.GetTextbox13.Value, LVATDgMERCE)
                    Me.GetTextbox13.Text = Me.GetTextbox13.Value + LvatA(0)
                    Me.GetTextbox15.Text = StringTable.DefaultText()
                    Me.GetTextbox14.Text = StringTable.DefaultText()
                Else
                    Me.GetTextbox13.Text = StringTable.DefaultText()
                    Me.GetTextbox15.Text = Math.Round(Me.GetTextBox03.Value * Me.GetTextbox8.Value / 200, 2)
                    Me.GetTextbox14.Text = Math.Round(Me.GetTextBox03.Value * Me.GetTextbox8.Value / 200, 2)

                    LvatA(1) = DataHelpers.RoundFraction(Me.GetTextbox15.Value, LVATDgMERCE)
                    LvatA(2) = DataHelpers.RoundFraction(Me.GetTextbox14.Value, LVATDgMERCE)
                    Me.GetTextbox15.Text = Me.GetTextbox15.Value + LvatA(1)
                    Me.GetTextbox14.Text = Me.GetTextbox14.Value + LvatA(2)

                End If

            End If

            ' LpOpSc sums the five single-mode fields, LpNoSc sums the 02/24/21/18/15 halves, and
            ' LOrOmIV sums the 26/23/20/17/14 halves.
            LpOpSc = Me.GetTextbox25.Value + Me.GetTextbox22.Value + Me.GetTextbox19.Value + Me.GetTextbox16.Value + Me.GetTextbox13.Value
            LpNoSc = Me.GetTextBox02.Value + Me.GetTextbox24.Value + Me.GetTextbox21.Value + Me.GetTextbox18.Value + Me.GetTextbox15.Value
            LOrOmIV = Me.GetTextbox26.Value + Me.GetTextbox23.Value + Me.GetTextbox20.Value + Me.GetTextbox17.Value + Me.GetTextbox14.Value

        End If

        ' The five amounts are summed whether or not VAT applied to them. The result is copied as
        ' text to GetCountTextbox.
        Me.GetTextBox08.Text = Me.GetTextBox07.Value + Me.GetTextBox06.Value + Me.GetTextBox05.Value + Me.GetTextBox04.Value + Me.GetTextBox03.Value
        Me.GetCountTextbox.Text = Me.GetTextBox08.Text


        ' When the shares were recomputed above, the VAT is shown inside the share fields only
        ' after those fields were added to LTotal. It reaches LTotal once, through the sum of the
        ' three VAT totals below.
        If LSharesRecomputed Then
            ' LpNoSc goes into the third share and LOrOmIV into the second. All three fields are
            ' updated whatever the split mode is.
            Me.SingleShareTextbox.Text = Me.SingleShareTextbox.Value + LpOpSc
            Me.ThirdShareTextbox.Text = Me.ThirdShareTextbox.Value + LpNoSc
            Me.SecondShareTextbox.Text = Me.SecondShareTextbox.Value + LOrOmIV
        End If

        LTotal += Me.GetTextBox08.Value
        LTotal += LpOpSc + LpNoSc + LOrOmIV

        ' Index 4 keeps a typed rounding value. Any other index computes it with RoundFraction
        ' using the combo index as the mode, and the result is added to LTotal as an adjustment.
        If Me.RoundingCombo.SelectedIndex <> 4 Then
            Me.RoundingTextbox.Text = ConvTextToDecimal(DataHelpers.RoundFraction(LTotal, Me.RoundingCombo.SelectedIndex), Me.RoundingTextbox.DecimalsPlaces, False, False)
        End If

        LTotal += Me.RoundingTextbox.Value
        Me.GetTotalTextbox2.Text = Me.RoundingTextbox.Text

        '19.05.2023
        Me.Textbox2.Text = ConvTextToDecimal(LTotal, Me.Textbox2.DecimalsPlaces, False, False)

        ' Only surcharge modes 2, 3 and 4 compute anything. Every other index zeroes or blanks all
        ' surcharge inputs and outputs.
        If Me.SurchargeModeCombo.SelectedIndex = 2 Or Me.SurchargeModeCombo.SelectedIndex = 3 Or Me.SurchargeModeCombo.SelectedIndex = 4 Then
            ' Here the base is the sum of the amounts whose rate is positive. With 1000 at 22 and
            ' 500 at 0, a 4% surcharge is 40.00. Only mode 4 also fills GetEntryTextbox from
            ' GetNameTextbox2.
            If HighlightEmptySecond Then

                Dim sbaseCalc As Double = 0
                sbaseCalc += IIf(Me.GetTextbox12.Value > 0, Me.GetTextBox07.Value, 0)
                sbaseCalc += IIf(Me.GetTextbox11.Value > 0, Me.GetTextBox06.Value, 0)
                sbaseCalc += IIf(Me.GetTextbox10.Value > 0, Me.GetTextBox05.Value, 0)
                sbaseCalc += IIf(Me.GetTextbox9.Value > 0, Me.GetTextBox04.Value, 0)
                sbaseCalc += IIf(Me.GetTextbox8.Value > 0, Me.GetTextBox03.Value, 0)
                Me.SurchargeAmountTextbox.Text = Math.Round((sbaseCalc * Me.SurchargePercentTextbox.Value) / 100, 2)

                If Me.SurchargeModeCombo.SelectedIndex = 4 Then
                    Me.GetEntryTextbox.Text = Math.Round((sbaseCalc * Me.GetNameTextbox2.Value) / 100, 2)
                Else
                    Me.GetEntryTextbox.Text = 0
                End If

            Else
                ' CALCIdeti adds the positive-rate amounts only when GetActiveCheckBox is checked.
                ' Otherwise the base below falls back to the subtotal alone.
                Dim CALCIdeti As Double = 0

                If Me.GetActiveCheckBox.Checked Then
                    CALCIdeti += IIf(Me.GetTextbox12.Value > 0, Me.GetTextBox07.Value, 0)
                    CALCIdeti += IIf(Me.GetTextbox11.Value > 0, Me.GetTextBox06.Value, 0)
                    CALCIdeti += IIf(Me.GetTextbox10.Value > 0, Me.GetTextBox05.Value, 0)
                    CALCIdeti += IIf(Me.GetTextbox9.Value > 0, Me.GetTextBox04.Value, 0)
                    CALCIdeti += IIf(Me.GetTextbox8.Value > 0, Me.GetTextBox03.Value, 0)
                End If

                If Me.SurchargeModeCombo.SelectedIndex = 2 Then
                    ' The base is Textbox2 when the setting equals 1, and otherwise the subtotal
                    ' plus CALCIdeti. Mode 2 reads DataHelpers.TargetObject, while modes 3 and 4
                    ' read ImportModule.RecordValues.
                    Me.SurchargeAmountTextbox.Text = Math.Round((IIf(DataHelpers.TargetObject(DataHelpers.TargetKey) = 1, Me.Textbox2.Value, ((Me.SubtotalTextbox.Value) + CALCIdeti)) * Me.SurchargePercentTextbox.Value / 100), 2)
                Else
                    Me.SurchargeAmountTextbox.Text = Math.Round((IIf(ImportModule.RecordValues(ImportModule.SurchargeBaseIndex) = 1, Me.Textbox2.Value, ((Me.SubtotalTextbox.Value) + CALCIdeti)) * Me.SurchargePercentTextbox.Value / 100), 2)
                End If

                ' Only a positive amount is reshaped. GetCategoryCombo 1 rounds up, 2 rounds down,
                ' 3 keeps 2 decimals and any other index rounds to whole units, so 40.30 becomes
                ' 41, 40, 40.30 or 40.
                If Me.SurchargeAmountTextbox.Value > 0 Then
                    Select Case Me.GetCategoryCombo.SelectedIndex
                        Case 1
                            Me.SurchargeAmountTextbox.Text = Math.Ceiling(Me.SurchargeAmountTextbox.Value)
                        Case 2
                            Me.SurchargeAmountTextbox.Text = Math.Floor(Me.SurchargeAmountTextbox.Value)
                        Case 3
                            Me.SurchargeAmountTextbox.Text = Math.Round(Me.SurchargeAmountTextbox.Value, 2)
                        Case Else
                            Me.SurchargeAmountTextbox.Text = Math.Round(Me.SurchargeAmountTextbox.Value, 0)
                    End Select
                End If

                If Me.SurchargeModeCombo.SelectedIndex = 4 Then

                    ' The base test here always reads DataHelpers.TargetObject, even though this
                    ' branch runs in mode 4, where the surcharge used ImportModule.
                    Me.GetEntryTextbox.Text = Math.Round((IIf(DataHelpers.TargetObject(DataHelpers.TargetKey) = 1, Me.Textbox2.Value, ((Me.SubtotalTextbox.Value) + CALCIdeti)) * Me.GetNameTextbox2.Value / 100), 2)
                Else
                    Me.GetEntryTextbox.Text = 0
                End If


                If Me.GetEntryTextbox.Value > 0 Then
                    Select Case Me.GetCategoryCombo.SelectedIndex
                        Case 1
                            Me.GetEntryTextbox.Text = Math.Ceiling(Me.GetEntryTextbox.Value)
                        Case 2
                            Me.GetEntryTextbox.Text = Math.Floor(Me.GetEntryTextbox.Value)
                        Case 3
                            Me.GetEntryTextbox.Text = Math.Round(Me.GetEntryTextbox.Value, 2)
                        Case Else
                            Me.GetEntryTextbox.Text = Math.Round(Me.GetEntryTextbox.Value, 0)
                    End Select
                End If

            End If
        Else
            ' Clearing the inputs as well means a later switch back to modes 2–4 starts from zero
            ' percentages.
            Me.SurchargePercentTextbox.Text = 0
            Me.SurchargeAmountTextbox.Text = 0
            Me.GetSecondaryHelpBox.Text = StringTable.DefaultText()
            Me.GetNameTextbox2.Text = 0
            Me.GetEntryTextbox.Text = 0
            Me.GetHelpBox2.Text = StringTable.DefaultText()

        End If


        '15.03.2023
        Dim LpecFRATELLI As Double

        LpecFRATELLI = 0
        ' A non-blank DiscountCodeTextbox fills GetDefaultTextbox from LTotal and LpecFRATELLI.
        ' Otherwise the field is blanked.
        If Me.DiscountCodeTextbox.Text.Trim <> StringTable.DefaultText() Then
            Me.GetDefaultTextbox.Text = ConvTextToDecimal(LTotal * LpecFRATELLI / 100, Me.GetDefaultTextbox.DecimalsPlaces, True, False)
        Else
            Me.GetDefaultTextbox.Text = StringTable.DefaultText()
        End If
        ' A positive GetDescriptionTextbox percentage replaces that value and locks the field. The
        ' base is Textbox2 or the subtotal depending on the ImportModule setting, rounded to whole
        ' units, so 880 × 5 / 100 = 44. Otherwise the field stays editable.
        If Me.GetDescriptionTextbox.Value > 0 Then
            Me.GetDefaultTextbox.Text = Math.Round(IIf(ImportModule.RecordValues(ImportModule.DiscountBaseIndex) = 1, Me.Textbox2.Value, Me.SubtotalTextbox.Value) * Me.GetDescriptionTextbox.Value / 100, 0)
            Me.GetDefaultTextbox.Enabled = False
        Else
            Me.GetDefaultTextbox.Enabled = True
        End If

    End Sub

End Class
End Namespace
