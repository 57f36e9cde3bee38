' Keeps an entry form's price, quantity and percentage fields in step. When EnableCheckBox is
' checked, the TaxTypeCombo index decides which panels and captions show, every rate and share box
' is zeroed and reloaded from a database lookup or stored defaults, and RecalculateTotals2 then
' runs. RecalculateTotals2 derives quantity, rate and amount, then either takes the percentage
' shares out of the amount or adds them on top, and writes the results to the share boxes, the net
' and gross boxes and the _amounts array. Selecting a grid row copies that row into the detail
' editor, keeps its id values and locks the grid panel.
Namespace App.Forms
Partial Public Class EntryForm2
    Inherits Form

    Private Sub OnEnableCheckChanged(ea As Object, eb As System.EventArgs)

        ' Nothing happens when the box is unchecked, so unchecking leaves every field as it was.
        If Not EnableCheckBox.Checked Then Exit Sub
        Dim ed As Boolean = False
        ' Index thresholds move up by one when EntryMode is BalanceTools.Choice35, so 3 becomes 4,
        ' 4 becomes 5 and 5 becomes 6. The same offset appears in every index test below and in
        ' RecalculateTotals2.
        ed = IIf(TaxTypeCombo.SelectedIndex >= 3 + IIf(EntryMode = BalanceTools.Choice35, 1, 0), True, False)
        HostPanel14.Visible = ed
        ' Addition binds tighter than the equals test, so this checks index = 5 + offset. Indices
        ' 2 and 5 (6 in Choice35 mode) take the first text and all others take the second.
        CaptionLabel11.Text = IIf(TaxTypeCombo.SelectedIndex = 2 Or TaxTypeCombo.SelectedIndex = 5 + IIf(EntryMode = BalanceTools.Choice35, 1, 0), Localization.StringTable.CachedString29148, Localization.StringTable.CachedString29149)
        CaptionLabel08.Text = Localization.StringTable.CachedString29150 & IIf(TaxTypeCombo.SelectedIndex = 2 Or TaxTypeCombo.SelectedIndex = 5 + IIf(EntryMode = BalanceTools.Choice35, 1, 0), Localization.StringTable.CachedString29148, Localization.StringTable.CachedString29149)

        If TaxTypeCombo.SelectedIndex = 0 Then
            HostPanel05.Visible = False
        Else
            HostPanel05.Visible = True
        End If
        ' All fourteen rate and share boxes are zeroed before reloading. A box that is hidden, or
        ' is not reloaded for this index, therefore ends at 0 instead of keeping the previous
        ' type's value.
        EntryBox10.Text = 0
        EntryBox13.Text = 0
        EntryBox30.Text = 0
        EntryBox09.Text = 0
        EntryBox12.Text = 0
        EntryBox29.Text = 0
        EntryBox20.Text = 0
        EntryBox26.Text = 0
        EntryBox18.Text = 0
        EntryBox24.Text = 0
        EntryBox23.Text = 0
        EntryBox25.Text = 0
        EntryBox44.Text = 0
        EntryBox45.Text = 0

        If TaxTypeCombo.SelectedIndex > 0 Then
            If EntryBox10.Visible Then
                ' Indices 1 and 4 (5 in Choice35 mode) use the first query and default key pair.
                ' Indices 2 and 5 (6) use the second pair. Any other non-zero index leaves these
                ' boxes at 0.
                If TaxTypeCombo.SelectedIndex = 1 Or TaxTypeCombo.SelectedIndex = 4 + IIf(EntryMode = BalanceTools.Choice35, 1, 0) Then
                    ' The query is a stored prefix joined with the last entry of
                    ' AccountPicker.HelpValues. Val turns the scalar into a number, and a result
                    ' of 0 falls back to the stored default for the matching key.
                    EntryBox10.Text = Val(DataHelpers.GetScalarValue(DataHelpers.DataConnection.Connection, Localization.StringTable.CachedString29151 & AccountPicker.HelpValues(AccountPicker.HelpValues.Length - 1), True))
                    If EntryBox10.Value = 0 Then EntryBox10.Text = DataHelpers.TargetObject(DataHelpers.FirstTaxKey)
                ElseIf TaxTypeCombo.SelectedIndex = 2 Or TaxTypeCombo.SelectedIndex = 5 + IIf(EntryMode = BalanceTools.Choice35, 1, 0) Then
                    EntryBox10.Text = Val(DataHelpers.GetScalarValue(DataHelpers.DataConnection.Connection, Localization.StringTable.CachedString29152 & AccountPicker.HelpValues(AccountPicker.HelpValues.Length - 1), True))
                    If EntryBox10.Value = 0 Then EntryBox10.Text = DataHelpers.TargetObject(DataHelpers.DateKey)
                End If
            End If
            If EntryBox13.Visible Then
                If TaxTypeCombo.SelectedIndex = 1 Or TaxTypeCombo.SelectedIndex = 4 + IIf(EntryMode = BalanceTools.Choice35, 1, 0) Then
                    EntryBox13.Text = Val(DataHelpers.GetScalarValue(DataHelpers.DataConnection.Connection, Localization.StringTable.CachedString29153 & AccountPicker.HelpValues(AccountPicker.HelpValues.Length - 1), True))
                    If EntryBox13.Value = 0 Then EntryBox13.Text = DataHelpers.TargetObject(DataHelpers.SecondTaxKey)
                ElseIf TaxTypeCombo.SelectedIndex = 2 Or TaxTypeCombo.SelectedIndex = 5 + IIf(EntryMode = BalanceTools.Choice35, 1, 0) Then
                    EntryBox13.Text = Val(DataHelpers.GetScalarValue(DataHelpers.DataConnection.Connection, Localization.StringTable.CachedString29154 & AccountPicker.HelpValues(AccountPicker.HelpValues.Length - 1), True))
                    If EntryBox13.Value = 0 Then EntryBox13.Text = DataHelpers.TargetObject(DataHelpers.SecondTaxAltKey)
                End If
            End If
            ' These five boxes come straight from stored defaults with no lookup, and only while
            ' they are visible. RecalculateTotals2 reads them only at or above the threshold.
            If EntryBox20.Visible Then
                EntryBox20.Text = DataHelpers.TargetObject(DataHelpers.StartTimeKey)
            End If
            If EntryBox26.Visible Then
                EntryBox26.Text = DataHelpers.TargetObject(DataHelpers.EndTimeKey)
            End If
            If EntryBox30.Visible Then
                EntryBox30.Text = DataHelpers.TargetObject(DataHelpers.BreakKey)
            End If
            If EntryBox25.Visible Then
                EntryBox25.Text = DataHelpers.TargetObject(DataHelpers.ResumeKey)
            End If
            If EntryBox45.Visible Then
                EntryBox45.Text = DataHelpers.TargetObject(DataHelpers.TotalKey)
            End If
        End If

        ' Index 0 hides and disables the inclusion choice and every box, which matches the reload
        ' being skipped above.
        TaxInclusionCombo.Enabled = TaxTypeCombo.SelectedIndex >= 1
        TaxInclusionCombo.Visible = TaxTypeCombo.SelectedIndex >= 1
        EntryBox10.Enabled = TaxInclusionCombo.Enabled
        EntryBox13.Enabled = TaxInclusionCombo.Enabled
        EntryBox30.Enabled = TaxInclusionCombo.Enabled
        EntryBox09.Enabled = TaxInclusionCombo.Enabled
        EntryBox12.Enabled = TaxInclusionCombo.Enabled
        EntryBox29.Enabled = TaxInclusionCombo.Enabled
        EntryBox20.Enabled = TaxInclusionCombo.Enabled
        EntryBox26.Enabled = TaxInclusionCombo.Enabled
        EntryBox18.Enabled = TaxInclusionCombo.Enabled
        EntryBox24.Enabled = TaxInclusionCombo.Enabled
        EntryBox23.Enabled = TaxInclusionCombo.Enabled
        EntryBox25.Enabled = TaxInclusionCombo.Enabled
        EntryBox44.Enabled = TaxInclusionCombo.Enabled
        EntryBox45.Enabled = TaxInclusionCombo.Enabled

        ' Runs last so the derived fields reflect the zeroed and reloaded rates.
        RecalculateTotals2()

    End Sub

    ''' <summary>
    ''' Rebuilds every derived field from current control values. It writes only controls and
    ''' _amounts slots 1 to 7, so any handler can rerun it after an input changes.
    ''' </summary>
    Public Sub RecalculateTotals2()
        Dim ea As Double = 0
        ' Slot 0 is left alone. Slots that no branch below sets stay 0; for example, slots 1 to 4
        ' and 7 stay 0 below the threshold.
        _amounts(1) = 0
        _amounts(2) = 0
        _amounts(3) = 0
        _amounts(4) = 0
        _amounts(5) = 0
        _amounts(6) = 0
        _amounts(7) = 0

        ' EntryTypeCombo index 3 skips this step, so AmountTextBox keeps whatever was typed in it.
        If EntryTypeCombo.SelectedIndex <> 3 Then
            ' Quantity is editable only when all three pack inputs are 0. For example, 3 packs of
            ' 12 plus 5 loose locks the box at 41.
            QuantityTextBox.Enabled = PackCountTextBox.Value = 0 And PackSizeTextBox.Value = 0 And LooseQtyTextBox.Value = 0
            RateTextBox.Enabled = ListPriceTextBox.Value = 0
            If Not QuantityTextBox.Enabled Then QuantityTextBox.Text = (PackCountTextBox.Value * PackSizeTextBox.Value) + LooseQtyTextBox.Value
            ' A list price overrides the rate, less the rounded discount. For example, 200 at 12.5
            ' gives 200 - 25 = 175.
            If ListPriceTextBox.Value > 0 Then RateTextBox.Text = ListPriceTextBox.Value - Math.Round(ListPriceTextBox.Value * DiscountTextBox.Value / 100, 2)
            ea = RateTextBox.Value * QuantityTextBox.Value
            AmountTextBox.Text = Math.Round(ea, 2)
        End If

        Dim eb As Boolean = IIf(TaxTypeCombo.SelectedIndex = 3 + IIf(EntryMode = BalanceTools.Choice35, 1, 0), True, False)
        Dim ec As Double = AmountTextBox.Value
        Dim eh As Double
        Dim ei As Double
        Dim ej As Double
        Dim ek As Double
        Dim el As Double
        Dim em As Double
        Dim en As Double
        Dim eo As Double
        Dim ep As Double
        Dim eq As Double

        ' This branch treats the amount as already containing the percentages and works backwards
        ' to the base. The Else branch adds them on top instead.
        If TaxInclusionCombo.SelectedIndex = 0 And TaxTypeCombo.SelectedIndex <> 0 Then
            Dim er As Double = 0

            eo = ec
            ep = EntryBox10.Value + EntryBox13.Value

            If ep > 0 Then
                ' For example, an amount of 118 with 9 and 9 gives ep = 18, a base of 118*100/118
                ' = 100 and eh = 18, split 9 and 9 by each box's share of ep.
                ei = RateTextBox.Value * 100 / (ep + 100)
                eh = eo - (eo * 100) / (ep + 100)
                ej = (eh * EntryBox10.Value) / ep
                ek = (eh * EntryBox13.Value) / ep

                Dim et As Double = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(eo * 100 / (ep + 100), 2, True, False)
                _amounts(5) = et
                _amounts(6) = et
            Else
                ei = RateTextBox.Value
            End If

            eh = 0

            If TaxTypeCombo.SelectedIndex >= 3 + IIf(EntryMode = BalanceTools.Choice35, 1, 0) Then

                ' This is the second group's combined percentage. EntryBox26 and EntryBox30 count
                ' as percentages of EntryBox20's percentage, just as the other branch takes them
                ' off EntryBox18. For example, 10 with 5 adds 10.5.
                ep = EntryBox20.Value + EntryBox25.Value + EntryBox45.Value
                ep += EntryBox20.Value * EntryBox26.Value / 100
                ep += EntryBox20.Value * EntryBox30.Value / 100
                ep = Math.Round(ep, 2, MidpointRounding.AwayFromZero)

                ei = ei * 100 / (ep + 100)

                ' The first group's shares are removed before the second group is extracted, which
                ' reverses the other branch's order of adding. For example, 118 with EntryBox10 at
                ' 18 gives ej = 18 and eo = 100, and then ep = 10 gives eh = 100 - 9090.9/100,
                ' about 9.09.
                eo = eo - (ej + ek)
                eh = eo - (eo * 100) / (ep + 100)
                ' The weights below add up to the unrounded ep, so the shares add up to about eh.
                ' When ep is 0, eh is also 0 and the shares keep their default of 0.
                If ep > 0 Then
                    el = (eh * EntryBox20.Value) / ep
                    em = (eh * ((EntryBox20.Value * EntryBox26.Value) / 100)) / ep
                    en = (eh * ((EntryBox20.Value * EntryBox30.Value) / 100)) / ep
                    eq = (eh * EntryBox25.Value()) / ep
                    er = (eh * EntryBox45.Value()) / ep
                End If

                ' Slots 1, 4 and 7 get the base with both groups removed. Slots 2 and 3 get
                ' EntryBox20's share.
                Dim ev As Double = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(eo * 100 / (ep + 100), 2, True, False)
                _amounts(1) = ev
                _amounts(2) = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(el, 2, True, False)
                _amounts(3) = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(el, 2, True, False)
                _amounts(4) = ev
                _amounts(7) = ev
            End If

            EntryBox09.Text = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(ej, EntryBox09.DecimalsPlaces, False, False)
            EntryBox12.Text = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(ek, EntryBox12.DecimalsPlaces, False, False)

            EntryBox18.Text = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(el, EntryBox18.DecimalsPlaces, False, False)
            EntryBox24.Text = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(em, EntryBox24.DecimalsPlaces, False, False)
            EntryBox29.Text = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(en, EntryBox29.DecimalsPlaces, False, False)
            EntryBox23.Text = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(eq, EntryBox25.DecimalsPlaces, False, False)
            EntryBox44.Text = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(er, EntryBox45.DecimalsPlaces, False, False)


            ' The net amount is the entered amount less both groups of shares. Continuing the
            ' example, 118 - 9.09 - 18 = 90.91.
            EntryBox02.Text = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(AmountTextBox.Value - eh - (ej + ek), EntryBox02.DecimalsPlaces, False, False)
            NetRateTextBox.Text = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(ei, 2, False, False)
            NetAmountLabel.Visible = True
            EntryBox02.Visible = True

        Else
            ' In this branch the amount is the base, and each share is a percentage added on top
            ' of it.
            NetRateTextBox.Text = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(RateTextBox.Value, 2, False, False)
            EntryBox02.Text = ec

            If TaxTypeCombo.SelectedIndex >= 3 + IIf(EntryMode = BalanceTools.Choice35, 1, 0) Then
                If EntryBox20.Value <> 0 Then
                    ' For example, an amount of 100 with EntryBox20 at 10 gives 10. EntryBox24 and
                    ' EntryBox29 are then taken as percentages of that 10.
                    EntryBox18.Text = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(ec * EntryBox20.Value / 100, EntryBox18.DecimalsPlaces, False, False)
                End If
                If EntryBox26.Value <> 0 Then
                    EntryBox24.Text = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(EntryBox18.Value * EntryBox26.Value / 100, EntryBox24.DecimalsPlaces, False, False)
                End If
                If EntryBox30.Value <> 0 Then
                    EntryBox29.Text = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(EntryBox18.Value * EntryBox30.Value / 100, EntryBox29.DecimalsPlaces, False, False)
                End If
                ' The Double is converted to Boolean, so any non-zero value counts as True, the
                ' same as the <> 0 tests around it.
                If EntryBox25.Value Then
                    ' AmountTextBox still equals ec at this point, so this share uses the same
                    ' base as the others.
                    EntryBox23.Text = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(AmountTextBox.Value * EntryBox25.Value / 100, EntryBox25.DecimalsPlaces, False, False)
                End If
                If EntryBox45.Value <> 0 Then
                    EntryBox44.Text = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(ec * EntryBox45.Value / 100, EntryBox45.DecimalsPlaces, False, False)
                End If

                _amounts(1) = ec
                _amounts(2) = EntryBox18.Value
                _amounts(3) = EntryBox18.Value
                _amounts(4) = ec
                _amounts(7) = ec

                ' Adding the second group here means the first pair of percentages below applies
                ' to base plus second group. For example, 100 + 10 gives 110.
                ec += EntryBox23.Value
                ec += EntryBox44.Value
                ec += EntryBox18.Value
                ec += EntryBox24.Value
                ec += EntryBox29.Value
            End If

            ' Continuing the example, 110 at 18 gives 19.8.
            If EntryBox10.Value <> 0 Then
                EntryBox09.Text = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(ec * EntryBox10.Value / 100, EntryBox09.DecimalsPlaces, False, False)
            End If
            If EntryBox13.Value <> 0 Then
                EntryBox12.Text = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(ec * EntryBox13.Value / 100, EntryBox12.DecimalsPlaces, False, False)
            End If

            _amounts(5) = ec
            _amounts(6) = ec

            ' In this branch the box values are added back after conversion, so the gross total
            ' uses the displayed decimals.
            ec += EntryBox09.Value
            ec += EntryBox12.Value
        End If


        ' This is the gross total. In the first branch ec was never changed, so it equals the
        ' entered amount. In this branch the example gives 100 + 10 + 19.8 = 129.8.
        EntryBox04.Text = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(ec, EntryBox04.DecimalsPlaces, False, False)
    End Sub

    ''' <summary>
    ''' Takes no action of its own. Every input is read fresh from the controls, so this can serve
    ''' as the change handler for any field.
    ''' </summary>
    Private Sub OnRecalculateRequested(ea As Object, eb As System.EventArgs)
        RecalculateTotals2()
    End Sub

    ''' <summary>
    ''' RecordsGrid must have a current row, because every line reads CurrentRow.Cells and a missing
    ''' row throws.
    ''' </summary>
    Private Sub OnGridRowSelected(ea As Object, eb As System.EventArgs)
        GetReportDate.Text = RecordsGrid.CurrentRow.Cells(DateGridColumn.Name).Value
        DetailTextBox1.Text = RecordsGrid.CurrentRow.Cells(DetailColumn1.Name).Value
        TaxTextBox.Text = RecordsGrid.CurrentRow.Cells(TaxGridColumn.Name).Value
        DetailTextBox2.Text = RecordsGrid.CurrentRow.Cells(DetailColumn2.Name).Value
        DetailTextBox3.Text = RecordsGrid.CurrentRow.Cells(GetColumn51.Name).Value
        DetailTextBox4.Text = RecordsGrid.CurrentRow.Cells(GetColumn52.Name).Value

        ' The status cell picks a radio: EmptyValue selects active, AltStatus selects inactive,
        ' and any other value selects all.
        Select Case RecordsGrid.CurrentRow.Cells(GetColumn41.Name).Value
            Case EmptyValue
                GetActiveRadio.Checked() = True
            Case AltStatus
                GetInactiveRadio.Checked() = True
            Case Else
                GetAllRadio.Checked() = True
        End Select

        ' These fields keep the selected row's key values for the rest of the class after the grid
        ' is locked.
        _currentId = RecordsGrid.CurrentRow.Cells(GetSrNoColumn.Name).Value
        _batchNumber = RecordsGrid.CurrentRow.Cells(GetPartyColumn.Name).Value

        ' Builds the caption from four info cells placed between localized labels, and each line
        ' appends to the text set before it.
        SummaryLabel.Text = Localization.StringTable.DetailsPrefix & RecordsGrid.CurrentRow.Cells(InfoColumn1.Name).Value & Localization.StringTable.CachedText1528
        SummaryLabel.Text += Localization.StringTable.CachedString29155 & RecordsGrid.CurrentRow.Cells(InfoColumn2.Name).Value & Localization.StringTable.GetString8740
        SummaryLabel.Text += Localization.StringTable.CachedString29156 & RecordsGrid.CurrentRow.Cells(InfoColumn3.Name).Value & Localization.StringTable.GetString8740
        SummaryLabel.Text += Localization.StringTable.CachedString29157 & RecordsGrid.CurrentRow.Cells(InfoColumn4.Name).Value

        AttachmentBox.DbSourcePath = DataHelpers.CurrentPath
        ' The editor toolbar is shown in front, and the grid panel is disabled so no other row can
        ' be picked while editing.
        GetToolbarPanel.Visible = True
        GetToolbarPanel.BringToFront()
        RecordsPanel.Enabled = False
        GetReportDate.Focus()
    End Sub

End Class
End Namespace
