' Drives the entry form's pricing and summary screens. Handlers switch between the edit panel and
' a details summary, and a master checkbox enables each group of option checkboxes. Price handlers
' turn the checked combination of options into an amount, write it to a text box, then call
' RecalculateTotals, so every option change ends in a totals refresh. CalculateTaxAmount splits an
' 18 percent tax into either equal central and state shares or one integrated share, depending on
' the state code. A shared _highlightColor field lets SaveColorState and ApplyStoredColor swap a
' control's color and later put the saved color back.
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class EntryForm2
    Inherits Form

    ''' <summary>
    ''' Reverses the panel swap made by ConfirmAndShowSummary. Focus goes to a different button
    ''' depending on IsEditMode, so the default action matches whether an existing record is being
    ''' edited.
    ''' </summary>
    Private Sub ReturnToEditPanel(sender As Object, e As EventArgs)
        DetailsPanel.Visible = False
        GetPanelItem37.Visible = True

        If IsEditMode Then
            SecondaryStylishButton.Focus()
        Else
            PrimaryStylishButton.Focus()

        End If
    End Sub

    Private Sub ConfirmAndShowSummary(sender As Object, e As EventArgs)

        ' The summary is refused while the value box still shows the default text, so no details
        ' panel is built from an unfilled form.
        If GetValueTextbox.Text.Trim = StringTable.DefaultText() Then
            MsgBox(StringTable.LazyString2203())
            Exit Sub
        End If


        ' A saved record has a positive CurrentId. The two labels are then filled by scalar
        ' lookups whose command text is a StringTable string with the id appended. A new record,
        ' with an id of zero or less, shows the default text instead.
        If CurrentId > 0 Then
            TaxLabel.Text = CStr(DataHelpers.GetScalar(DataHelpers.ConnectionHolder.Connection, StringTable.GetString1145() & CurrentId, True))
            ShippingLabel.Text = CStr(DataHelpers.GetScalar(DataHelpers.ConnectionHolder.Connection, StringTable.GetString1144() & CurrentId, True))
        Else
            TaxLabel.Text = StringTable.DefaultText()
            ShippingLabel.Text = StringTable.DefaultText()
        End If

        GetLabel2.Text = DatePicker.Text
        FooterLabel.Text = AmountTextBox.Text
        GetLabelItem20.Text = NoteTextBox.Text
        GrandTotalLabel.Text = GetValueTextbox.Text
        ' The reference text has one StringTable string replaced by another before it is shown.
        ' The source text box is not changed.
        Dim newstring As String = ReferenceTextBox.Text.Replace(StringTable.CachedText1528(), StringTable.CachedText1480())
        GetLabelThree.Text = newstring

        ' These two lines mirror ReturnToEditPanel, so only one of the two panels is visible at a
        ' time.
        DetailsPanel.Visible = True
        GetPanelItem37.Visible = False

        ' GetCheckBox20 is the master checkbox of the plan options (see ToggleSecondGroup), so the
        ' user lands on the first choice of the summary step.
        GetCheckBox20.Focus()

    End Sub

    ''' <summary>
    ''' Each dependent checkbox takes its Enabled state from the master. Disabling does not clear
    ''' Checked, so UpdateAddonPrice still counts a box that was checked before its group was turned
    ''' off. The same holds for the other toggle groups.
    ''' </summary>
    Private Sub ToggleFirstGroup(sender As Object, e As EventArgs)
        GetCheckBox17.Enabled = GetCheckBox21.Checked
        GetCheckBox15.Enabled = GetCheckBox21.Checked
        GetCheckBox14.Enabled = GetCheckBox21.Checked
        GetCheckBox12.Enabled = GetCheckBox21.Checked
        GetCheckBox10.Enabled = GetCheckBox21.Checked
        GetCheckBox9.Enabled = GetCheckBox21.Checked
        GetCheckBox13.Enabled = GetCheckBox21.Checked
        GetCheckBox8.Enabled = GetCheckBox21.Checked
        GetCheckBox16.Enabled = GetCheckBox21.Checked
        GetCheckBox11.Enabled = GetCheckBox21.Checked
    End Sub

    ''' <summary>
    ''' These are the checkboxes that UpdatePlanPrice reads as its options.
    ''' </summary>
    Private Sub ToggleSecondGroup(sender As Object, e As EventArgs)
        GetCheckBoxItem06.Enabled = GetCheckBox20.Checked
        GetCheckBoxItem04.Enabled = GetCheckBox20.Checked
        GetCheckBoxItem03.Enabled = GetCheckBox20.Checked
        GetCheckBox27.Enabled = GetCheckBox20.Checked
        GetCheckBox25.Enabled = GetCheckBox20.Checked
        GetCheckBox24.Enabled = GetCheckBox20.Checked
        GetCheckBoxItem02.Enabled = GetCheckBox20.Checked
        GetCheckBox18.Enabled = GetCheckBox20.Checked
        GetCheckBoxItem05.Enabled = GetCheckBox20.Checked
        GetCheckBox26.Enabled = GetCheckBox20.Checked
    End Sub

    ''' <summary>
    ''' GetTextbox3 is the seat count that UpdateSeatPrice multiplies.
    ''' </summary>
    Private Sub ToggleThirdGroup(sender As Object, e As EventArgs)
        GetCheckBox7.Enabled = GetCheckBox23.Checked
        GetCheckBox6.Enabled = GetCheckBox23.Checked
        GetCheckBox5.Enabled = GetCheckBox23.Checked
        GetTextbox3.Enabled = GetCheckBox23.Checked
    End Sub

    Private Sub ToggleFourthGroup(sender As Object, e As EventArgs)
        GetCheckBox4.Enabled = GetCheckBox22.Checked
        GetCheckBox3.Enabled = GetCheckBox22.Checked
        GetCheckBox2.Enabled = GetCheckBox22.Checked
        GetComboBox1.Enabled = GetCheckBox22.Checked
    End Sub

    Private Sub ToggleFifthOption(sender As Object, e As EventArgs)
        GetTextbox2.Enabled = GetCheckBox1.Checked
    End Sub

    Private Sub ToggleSixthOption(sender As Object, e As EventArgs)
        GetTextbox1.Enabled = GetCheckBox19.Checked
    End Sub

    Private Sub ApplyStoredColor(sender As Object, e As EventArgs)
        ' Late binding sets the property named by CachedText1529 on any sender type. The one
        ' _highlightColor field is shared by all controls, so a restore is only correct if no
        ' other control has saved its color in the meantime.
        CallByName(sender, StringTable.CachedText1529(), CallType.Set, _highlightColor)
    End Sub

    ''' <summary>
    ''' The guard skips saving when the control already shows the highlight color.
    ''' Otherwise ApplyStoredColor would restore LightCoral instead of the original.
    ''' </summary>
    Private Sub SaveColorState(sender As Object, e As EventArgs)
        Dim currentColor As Color = CType(CallByName(sender, StringTable.CachedText1529(), CallType.Get), Color)
        If currentColor <> Color.LightCoral Then
            _highlightColor = currentColor
        End If
        CallByName(sender, StringTable.CachedText1529(), CallType.Set, Color.LightCoral)
    End Sub

    ''' <summary>
    ''' The details panel is disabled while the overlay is shown. BringToFront puts the overlay
    ''' above the other controls that share its parent.
    ''' </summary>
    Private Sub OpenOverlay(sender As Object, e As EventArgs)
        DetailsPanel.Enabled = False
        GetPanelItem41.Visible = True
        GetPanelItem41.Enabled = True
        GetPanelItem41.BringToFront()

        ' The overlay's date is seeded from the main date picker only when it still shows the
        ' default text or the CachedText1227 text. A date the user has already chosen is kept.
        If GetDatePicker.Text = StringTable.DefaultText() Or GetDatePicker.Text = StringTable.CachedText1227() Then
            GetDatePicker.Text = DatePicker.Text
        End If
    End Sub

    ''' <summary>
    ''' Adapts RecalculateTotals to the event handler signature so it can be wired to control
    ''' events.
    ''' </summary>
    Private Sub RefreshTotals(sender As Object, e As EventArgs)
        RecalculateTotals()
    End Sub

    Public Function CalculateTaxAmount(amount As Double, stateCode As String) As Double
        Dim taxAmount As Double = 0
        Dim fullTax As Double = 0
        Dim centralTax As Double = 0
        Dim stateTax As Double = 0
        Dim integratedTax As Double = 0
        Dim grandTotal As Double = 0

        ' When the region setting matches either exempt code, every share stays zero and the
        ' amount passes through untaxed.
        If DataHelpers.SettingsStore(DataHelpers.RegionKey) = StringTable.GetTaxExemptCode() Or DataHelpers.SettingsStore(DataHelpers.RegionKey) = StringTable.GetString1018() Then
        Else
            ' fullTax is 18 percent of the amount, each share passed through ConvTextToDecimal
            ' with the argument 2. For example, 1000 gives 180.
            fullTax = CDbl(mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(amount * 18 / 100, 2, False, False))

            ' For the home state, the tax is split into two 9 percent shares: 1000 gives 90
            ' central plus 90 state. Any other state code puts the whole 180 into integratedTax.
            ' Either way the returned total is 180.
            If stateCode.ToString.Trim.ToUpper = StringTable.GetHomeStateCode() Then
                centralTax = CDbl(mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(amount * 9 / 100, 2, False, False))
                stateTax = CDbl(mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(amount * 9 / 100, 2, False, False))
            Else
                integratedTax = fullTax
            End If
        End If

        grandTotal = amount + centralTax + stateTax + integratedTax

        GetTextItem52.Text = CStr(centralTax)
        GetTextItem51.Text = CStr(stateTax)
        GetTextItem50.Text = CStr(integratedTax)
        ' The two remaining tax fields are always reset to zero, so stale values from an earlier
        ' calculation never show.
        GetTextItem49.Text = CStr(0)
        GetTextItem48.Text = CStr(0)

        taxAmount = centralTax + stateTax + integratedTax
        Return taxAmount
    End Function

    Private Sub UpdatePlanPrice(sender As Object, e As EventArgs)
        Dim price As Double = 0
        Dim option1 As Boolean = GetCheckBoxItem06.Checked
        Dim option2 As Boolean = GetCheckBoxItem04.Checked
        Dim option3 As Boolean = GetCheckBoxItem03.Checked
        Dim option4 As Boolean = GetCheckBox27.Checked
        Dim option5 As Boolean = GetCheckBox24.Checked
        Dim option6 As Boolean = GetCheckBox25.Checked
        Dim option7 As Boolean = GetCheckBox18.Checked
        Dim option8 As Boolean = GetCheckBoxItem05.Checked

        _memoText = StringTable.DefaultText()

        ' The ElseIf chain is ordered from the largest combination to the smallest, and the first
        ' match wins. Options 1, 2 and 5 without 3 give 4900. Options 1, 2, 3 and 5 together give
        ' 5400. Any combination not listed, including none checked, leaves the price at 0 and the
        ' memo at the default text.
        If option1 And option2 And option3 And option5 Then
            price = 5400
            _memoText = StringTable.GetPlanText01()
        ElseIf option1 And option2 And option5 Then
            price = 4900
            _memoText = StringTable.GetPlanText02()
        ElseIf option1 And option2 And option3 Then
            price = 4900
            _memoText = StringTable.GetPlanText03()
        ElseIf option1 And option2 Then
            price = 4400
            _memoText = StringTable.GetPlanText04()
        ElseIf option1 And option3 Then
            price = 4400
            _memoText = StringTable.GetPlanText05()
        ElseIf option2 And option3 Then
            price = 4400
            _memoText = StringTable.GetPlanText06()
        ElseIf option1 And option5 Then
            price = 3900
            _memoText = StringTable.GetPlanText07()
        ElseIf option2 And option5 Then
            price = 3900
            _memoText = StringTable.GetPlanText08()
        ElseIf option3 And option5 Then
            price = 3900
            _memoText = StringTable.GetPlanText09()
        ElseIf option1 Then
            price = 2900
            _memoText = StringTable.CachedText1321()
        ElseIf option2 Then
            price = 2900
            _memoText = StringTable.GetPlanText10()
        ElseIf option3 Then
            price = 2900
            _memoText = StringTable.CachedText1323()
        ElseIf option5 Then
            price = 1000
            _memoText = StringTable.CachedText1326()
        End If

        ' Unlike UpdateAddonPrice, this handler also shows _memoText in GetTextItem47.
        GetDescriptionTextBox.Text = CStr(price)
        GetTextItem47.Text = _memoText
        RecalculateTotals()
    End Sub

    Private Sub UpdateAddonPrice(sender As Object, e As EventArgs)
        Dim price As Double = 0
        Dim option1 As Boolean = GetCheckBox17.Checked
        Dim option2 As Boolean = GetCheckBox15.Checked
        Dim option3 As Boolean = GetCheckBox14.Checked
        Dim option4 As Boolean = GetCheckBox12.Checked
        Dim option5 As Boolean = GetCheckBox9.Checked
        Dim option6 As Boolean = GetCheckBox10.Checked
        Dim option7 As Boolean = GetCheckBox8.Checked
        Dim option8 As Boolean = GetCheckBox16.Checked

        _memoText = StringTable.DefaultText()

        ' The radio buttons choose a price table. SixthRadio prices only four combinations and
        ' FifthRadio only two, so any other selection under those radios gives 0. For example,
        ' option 1 alone under FifthRadio gives 0, but under neither radio it gives 3900.
        If SixthRadio.Checked Then
            If option1 And option2 And option3 And option5 Then
                price = 5900
                _memoText = StringTable.GetPlanText11()
            ElseIf option1 And option2 And option3 And Not option5 Then
                price = 4900
                _memoText = StringTable.GetPlanText12()
            ElseIf option2 And option3 And option5 Then
                price = 4900
                _memoText = StringTable.GetPlanText13()
            ElseIf option1 And option2 Then
                price = 3500
                _memoText = StringTable.GetPlanText14()
            End If
        ElseIf FifthRadio.Checked Then
            If option1 And option2 And option3 And option5 Then
                price = 7900
                _memoText = StringTable.GetPlanText15()
            ElseIf option1 And option2 And option3 Then
                price = 5900
                _memoText = StringTable.GetPlanText03()
            End If
        Else
            If option1 And option2 And option3 And option5 Then
                price = 9900
                _memoText = StringTable.GetPlanText01()
            ElseIf option1 And option2 And option3 Then
                price = 7900
                _memoText = StringTable.GetPlanText03()
            ElseIf option1 And option2 And option5 Then
                price = 7900
                _memoText = StringTable.GetPlanText02()
            ElseIf option2 And option3 And option5 Then
                price = 7900
                _memoText = StringTable.GetPlanText16()
            ElseIf option1 And option2 Then
                price = 4900
                _memoText = StringTable.GetPlanText17()
            ElseIf option1 And option3 Then
                price = 4900
                _memoText = StringTable.GetPlanText18()
            ElseIf option1 Then
                price = 3900
                _memoText = StringTable.CachedText1321()
            ElseIf option2 Then
                price = 3900
                _memoText = StringTable.GetPlanText10()
            ElseIf option4 Then
                price = 3900
                _memoText = StringTable.GetPlanText19()
            ElseIf option3 Then
                price = 3900
                _memoText = StringTable.CachedText1323()
            ElseIf option5 Then
                price = 2900
                _memoText = StringTable.CachedText1326()
            End If
        End If

        ' _memoText is shared with UpdatePlanPrice. Here it is updated but not written to any
        ' label, so whichever handler ran last decides its value.
        GetUnitTextBox.Text = CStr(price)
        RecalculateTotals()
    End Sub

    Private Sub UpdateSeatPrice(sender As Object, e As EventArgs)
        ' Each seat costs 750, so a count of 4 gives 3000.
        GetRemarkTextBox.Text = CStr(GetTextbox3.Value() * 750.0)
        RecalculateTotals()
    End Sub

    Private Sub UpdateSupportPrice(sender As Object, e As EventArgs)
        Dim price As Double = 0

        ' GetCheckBoxItem05 is also a plan checkbox. Its support charge is a flat 1000 here, kept
        ' apart from the plan price.
        If GetCheckBoxItem05.Checked Then
            price = 1000
        End If

        GetValueTextBox2.Text = CStr(price)
        RecalculateTotals()
    End Sub

End Class

End Namespace
