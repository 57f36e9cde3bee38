' Handles fee entry, tax calculation and saving for one record on this form. Handlers that price
' the selected options (UpdateBasePrice, UpdateFeeSchedule, UpdateAmountFromQuantity,
' UpdateSurcharge) write a line amount and then call RefreshTotals, which taxes each line through
' CalculateTax and rebuilds the totals. EditRecord opens ThirdPanel for editing. ConfirmSave
' writes the computed boxes to the database through WriteSummaryLog and then closes the panel.
' Every update statement ends with the GetString1100 fragment followed by _pageIndex. SaveRecord
' separately stores the checkbox selections through TextFormatter.SaveSelections and can step the
' grid to the next row.
Imports mySWTOOL.melraRel.ToolModule
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class EntryForm
    Inherits Form

#Region "Declaration"

#End Region
#Region "SubMain"

    ''' <summary>
    ''' Builds _currentMode from the unticked boxes, stores the ticked boxes as flags for the year,
    ''' clears the boxes and, in _isReadOnly mode, moves to the next grid row.
    ''' </summary>
    Private Sub SaveRecord(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim flags(12) As Boolean
        Dim year As Integer = 2025
        ' Val yields 0 for non-numeric text, so text such as "abc" or "23" ends up as 2024 after
        ' the clamp below, and the 2025 default never survives.
        year = Val(ThirdComboBox.Text)
        If year < 2024 Then
            year = 2024
        End If
        ' Each picture box that is visible while its paired checkbox is unticked appends one
        ' StringTable text, in this fixed order. An exception part way through is swallowed and
        ' keeps whatever was appended so far.
        _currentMode = StringTable.BlankText()
        Try
            If PictureBoxThree.Visible And Not CheckBoxFifteen.Checked Then
                _currentMode &= StringTable.CachedText1434()
            End If
            If PictureBoxTwo.Visible And Not CheckBoxThirteen.Checked Then
                _currentMode &= StringTable.CachedText1416()
            End If
            If PictureBoxFour.Visible And Not CheckBoxTwelve.Checked Then
                _currentMode &= StringTable.CachedText1436()
            End If
            If PictureBoxFive.Visible And Not CheckBoxEleven.Checked Then
                _currentMode &= StringTable.CachedText1437()
            End If
            If PictureBoxSeven.Visible And Not CheckBoxNine.Checked Then
                _currentMode &= StringTable.CachedString700()
            End If
            If PictureBoxSix.Visible And Not CheckBoxEight.Checked Then
                _currentMode &= StringTable.SectionNotice7()
            End If
            If PictureBoxOne.Visible And Not CheckBoxSeven.Checked Then
                _currentMode &= StringTable.SectionNotice8()
            End If
            If PictureBoxEight.Visible And Not CheckBoxFourteen.Checked Then
                _currentMode &= StringTable.CachedText1442()
            End If
        Catch
        End Try
        RoundFraction(_pageIndex, year)

        'SAVE
        If _isReadOnly = True Then
            ' Runs only in _isReadOnly mode and before the selections are saved, using the current
            ' row index for both row arguments.
            FillGridRow(_currentRowIndex2, Nothing, _currentRowIndex2)
        End If

        ' flags has indexes 0 to 12. Only the slots named by TextFormatter's SectionIndex
        ' constants are set from the checkboxes.
        ReportHelpers.FillArrayRange(flags, False, 0)
        If CheckBoxFifteen.Checked Then
            flags(TextFormatter.SectionIndex1) = True
        End If
        If CheckBoxThirteen.Checked Then
            flags(TextFormatter.SectionIndex2) = True
        End If
        If CheckBoxTwelve.Checked Then
            flags(TextFormatter.SectionIndex3) = True
        End If
        If CheckBoxEleven.Checked Then
            flags(TextFormatter.SectionIndex4) = True
        End If
        If CheckBoxNine.Checked Then
            flags(TextFormatter.SectionIndex5) = True
        End If
        If CheckBoxEight.Checked Then
            flags(TextFormatter.SectionIndex6) = True
        End If
        If CheckBoxSeven.Checked Then
            flags(TextFormatter.SectionIndex7) = True
        End If
        If CheckBoxSeventeen.Checked Then
            flags(TextFormatter.SectionIndex8) = True
        End If
        ' The first save uses the eight checkbox flags. These are the same boxes whose unticked
        ' state fed _currentMode above.
        TextFormatter.SaveSelections(CurrentCode, flags, year.ToString, LabelNine.Text)
        CheckBoxFifteen.Checked = False
        CheckBoxThirteen.Checked = False
        CheckBoxTwelve.Checked = False
        CheckBoxEleven.Checked = False
        CheckBoxNine.Checked = False
        CheckBoxEight.Checked = False
        CheckBoxSeven.Checked = False


        ' flags is not reset after the first save, so this second call sends the earlier flags
        ' plus SectionIndex9, and SectionIndex10 when CheckBoxSixteen is ticked.
        If CheckBoxFourteen.Checked Then
            flags(TextFormatter.SectionIndex9) = True
            If CheckBoxSixteen.Checked Then
                flags(TextFormatter.SectionIndex10) = True
            End If
            TextFormatter.SaveSelections(CurrentCode, flags, year.ToString, LabelNine.Text)
        End If
        CheckBoxFourteen.Checked = False

        If _isReadOnly = True Then
            ' RowCount - 1 is the last row index. With 5 rows and the current index at 4 the row
            ' stays put. With the index at 2 it moves to 3 and that row's details load.
            If MainGrid.RowCount - 1 <> _currentRowIndex2 Then
                _currentRowIndex2 += 1
                LoadRowDetails(_currentRowIndex2)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes the whole entry to the database in five update statements, built by concatenating
    ''' StringTable fragments with the current box values.
    ''' </summary>
    Private Sub WriteSummaryLog(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' A line's quantity count is read from slot 6 of its paired help box only when that
            ' line's amount is positive, otherwise it is stored as 0. Any exception here leaves
            ' the remaining counts at their previous values.
            If TextBox18.Value > 0 Then
                PrimaryQuantityCount = HelpBox05.HelpValues(6)
            Else
                PrimaryQuantityCount = 0
            End If
            If TextBox15.Value > 0 Then
                SecondaryQuantityCount = HelpBox04.HelpValues(6)
            Else
                SecondaryQuantityCount = 0
            End If
            If TextBox12.Value > 0 Then
                TertiaryQuantityCount = HelpBox03.HelpValues(6)
            Else
                TertiaryQuantityCount = 0
            End If
            If TextBox09.Value > 0 Then
                QuaternaryQuantityCount = HelpBox02.HelpValues(6)
            Else
                QuaternaryQuantityCount = 0
            End If
            If TextBox06.Value > 0 Then
                FifthQuantityCount = HelpBox01.HelpValues(6)
            Else
                FifthQuantityCount = 0
            End If
            If EighthTextBox.Value > 0 Then
                SixthQuantityCount = SecondHelpBox.HelpValues(6)
            Else
                SixthQuantityCount = 0
            End If
            If FirstNameTextbox.Value > 0 Then
                SeventhQuantityCount = HelpBox.HelpValues(6)
            Else
                SeventhQuantityCount = 0
            End If
        Catch
        End Try


        ' The box values are written as they stand, so RefreshTotals must already have run for the
        ' tax, total and breakdown boxes (TextBox24 to TextBox20) to match the amounts.
        ' SecondCheckBox is stored as 1 or 0.
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.SummarySql01() & PrimaryQuantityCount & StringTable.SummarySql02() & SecondaryQuantityCount & _
                         StringTable.SummarySql03() & TertiaryQuantityCount & StringTable.SummarySql04() & QuaternaryQuantityCount & _
                         StringTable.SummarySql05() & FifthQuantityCount & StringTable.SummarySql06() & SixthQuantityCount & _
                         StringTable.SummarySql07() & TextBox30.Value & StringTable.SummarySql08() & TextBox29.Value & _
                         StringTable.SummarySql09() & TextBox28.Value & StringTable.SummarySql10() & TextBox27.Value & _
                         StringTable.SummarySql11() & TextBox26.Value & StringTable.SummarySql12() & TextBox25.Value & _
                         StringTable.SummarySql13() & TextBox18.Value & StringTable.SummarySql14() & TextBox15.Value & _
                         StringTable.SummarySql15() & TextBox12.Value & StringTable.SummarySql16() & TextBox09.Value & _
                         StringTable.SummarySql17() & TextBox06.Value & StringTable.SummarySql18() & EighthTextBox.Value & _
                         StringTable.SummarySql19() & TextBox17.Value & StringTable.SummarySql20() & TextBox14.Value & _
                         StringTable.SummarySql21() & TextBox11.Value & StringTable.SummarySql22() & TextBox08.Value & _
                         StringTable.SummarySql23() & TextBox05.Value & StringTable.SummarySql24() & SeventhTextBox.Value & _
                         StringTable.SummarySql25() & TextBox19.Value & StringTable.SummarySql26() & TextBox16.Value & _
                         StringTable.SummarySql27() & TextBox13.Value & StringTable.SummarySql28() & TextBox10.Value & _
                         StringTable.SummarySql29() & TextBox07.Value & StringTable.SummarySql30() & NinthTextBox.Value & _
                         StringTable.SummarySql31() & TextBox04.Value & StringTable.SummarySql32() & TextBox03.Value & _
                         StringTable.SummarySql33() & FifthTextBox.Value & StringTable.SummarySql34() & TenthTextBox.Value & _
                         StringTable.SummarySql35() & TextBox02.Value & StringTable.SummarySql36() & TextBox01.Value & _
                         StringTable.SummarySql37() & SixthTextBox.Value & StringTable.SummarySql38() & FourthTextBox.Value & _
                         StringTable.SummarySql39() & TextBox24.Value & StringTable.SummarySql40() & TextBox23.Value & _
                         StringTable.SummarySql41() & TextBox22.Value & StringTable.SummarySql42() & TextBox21.Value & _
                         StringTable.SummarySql43() & TextBox20.Value & StringTable.SummarySql44() & IIf(SecondCheckBox.Checked, 1, 0) & _
                         StringTable.GetString1100() & _pageIndex, True, True, StringTable.BlankText())

        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.TypeUpdateSql() & ComboBox1.SelectedIndex & _
            StringTable.GetString1100() & _pageIndex, True, True, StringTable.BlankText())

        ' The same status statement is also run by ConfirmSave after this method returns, so with
        ' a Yes answer it executes twice.
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StatusUpdateSql() & IIf(CheckBox1.Checked, 1, 0) & _
            StringTable.GetString1100() & _pageIndex, True, True, StringTable.BlankText())

        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.DateUpdateSql() & DateBox1.SetDateInSaveFormat & _
            StringTable.GetString1100() & _pageIndex, True, True, StringTable.BlankText())

        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ExtraSql01() & SeventhQuantityCount & _
            StringTable.ExtraSql02() & CodeTextbox.Value & StringTable.ExtraSql03() & LastNameTextbox.Value & _
            StringTable.ExtraSql04() & MiddleNameTextbox.Value & StringTable.ExtraSql05() & FirstNameTextbox.Value & _
            StringTable.ExtraSql06() & CityTextbox.Value & StringTable.ExtraSql07() & ZipTextbox.Value & _
            StringTable.GetString1100() & _pageIndex, True, True, StringTable.BlankText())
    End Sub
    ''' <summary>
    ''' The full write happens only when FourthButton is enabled and the user answers Yes. The
    ''' status update and grid refresh below run in every case.
    ''' </summary>
    Private Sub ConfirmSave(ByVal sender As Object, ByVal e As System.EventArgs)
        If FourthButton.Enabled = True Then
            'CANH BAO
            If (MsgBox(StringTable.ConfirmUpdatePrompt(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes) Then
                WriteSummaryLog(sender, e)
            End If
        End If
        'Cap nhat trang thai
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StatusUpdateSql() & IIf(CheckBox1.Checked, 1, 0) & _
            StringTable.GetString1100() & _pageIndex, True, True, StringTable.BlankText())

        'Cap nhat hien thi tren table
        Try

            ' Mirrors the saved status into the current grid row. If there is no current row, the
            ' outer Catch skips the whole refresh and the panel is still closed.
            MainGrid.Rows(MainGrid.CurrentRow.Index).Cells(DgBillVerify.Name).Value = IIf(CheckBox1.Checked, 1, 0)
            Try
                ' The inner Catch lets the row colours refresh even when the status query fails.
                MainGrid.Rows(MainGrid.CurrentRow.Index).Cells(StatusColumn.Name).Value = DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.ReporterQuerySql() & _pageIndex, False)
            Catch
            End Try
            ApplyRowColors(MainGrid.CurrentRow.Index)
        Catch
        End Try
        ' Undoes EditRecord: hides the edit panel and hands input back to ContentPanel.
        ThirdPanel.Visible = False
        ContentPanel.Enabled = True
        ContentPanel.Focus()
    End Sub
    ''' <summary>
    ''' Locks ContentPanel while ThirdPanel is in front, and ConfirmSave later reverses this. An
    ''' empty DateBox1, or one equal to CachedText1227, takes the entry date.
    ''' </summary>
    Private Sub EditRecord(ByVal sender As Object, ByVal e As System.EventArgs)
        ContentPanel.Enabled = False
        ThirdPanel.Visible = True
        ThirdPanel.Enabled = True
        ThirdPanel.BringToFront()
        If DateBox1.Text = StringTable.BlankText() Or DateBox1.Text = StringTable.CachedText1227() Then
            DateBox1.Text = EntryDate.Text
        End If
        HelpBox05.Focus()
    End Sub
    Private Sub RecalculateAll(ByVal sender As Object, ByVal e As System.EventArgs)
        RefreshTotals()
    End Sub
    ''' <summary>
    ''' The state code is fetched once by CurrentCode and reused for every line. Each CalculateTax
    ''' call overwrites TextBox24 to TextBox20, so afterwards those boxes hold the breakdown of the
    ''' last call, the one made on SixthTextBox.
    ''' </summary>
    Private Sub RefreshTotals()
        Dim stateCode As String = DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.StateQuerySql() & CurrentCode, True)
        TextBox17.Text = CalculateTax(TextBox18.Value, stateCode)
        TextBox14.Text = CalculateTax(TextBox15.Value, stateCode)
        TextBox11.Text = CalculateTax(TextBox12.Value, stateCode)
        TextBox08.Text = CalculateTax(TextBox09.Value, stateCode)
        TextBox05.Text = CalculateTax(TextBox06.Value, stateCode)
        SeventhTextBox.Text = CalculateTax(EighthTextBox.Value, stateCode)
        CityTextbox.Text = CalculateTax(FirstNameTextbox.Value, stateCode)
        ' Example: amounts of 7000 and 5900 with other lines and TextBox03 at 0 give TextBox04 =
        ' 12900 and SixthTextBox = 12900. In the home state FourthTextBox = 1161 + 1161 = 2322.
        TextBox04.Text = TextBox18.Value + TextBox15.Value + TextBox12.Value +
                         TextBox09.Value + TextBox06.Value + EighthTextBox.Value + FirstNameTextbox.Value
        SixthTextBox.Text = TextBox04.Value - TextBox03.Value
        FourthTextBox.Text = CalculateTax(SixthTextBox.Value, stateCode)
        ' TextBox02 is recomputed only for a non-zero ComboBox1 index. At index 0 its previous
        ' value is kept and still added into TextBox01.
        If ComboBox1.SelectedIndex <> 0 Then
            Dim total As Double = SixthTextBox.Value + FourthTextBox.Value - FifthTextBox.Value + TenthTextBox.Value
            TextBox02.Text = ConvTextToDecimal(RoundFraction(total, ComboBox1.SelectedIndex), TextBox02.DecimalsPlaces, False, False)
        End If
        TextBox01.Text = SixthTextBox.Value + FourthTextBox.Value - FifthTextBox.Value + TenthTextBox.Value + TextBox02.Value
    End Sub
    ''' <summary>
    ''' Returns the tax on amount and writes its split into TextBox24 (central), TextBox23 (state)
    ''' and TextBox22 (interstate), while TextBox21 and TextBox20 are always set to 0.
    ''' </summary>
    Public Function CalculateTax(ByVal amount As Double, ByVal stateCode As String) As Double
        Dim taxTotal As Double = 0
        Dim fullTax As Double = 0
        Dim centralTax As Double = 0
        Dim stateTax As Double = 0
        Dim interstateTax As Double = 0
        Dim grossAmount As Double = 0
        ' When the tax-mode setting equals either StringTable value, all parts stay 0 and the
        ' result is 0.
        If DataHelpers.SettingsStore(DataHelpers.TaxModeKey) = StringTable.CompositionScheme() Or DataHelpers.SettingsStore(DataHelpers.TaxModeKey) = StringTable.GetString1018() Then
        Else
            fullTax = ConvTextToDecimal(amount * 18 / 100, 2, False, False)
            ' The comparison is trimmed and upper-cased. For amount 5900 the home state gives 531
            ' + 531 = 1062, split into two halves each converted to 2 decimals. Any other state
            ' gives a single 1062 as interstateTax.
            If stateCode.ToString.Trim.ToUpper = StringTable.HomeStateCode() Then
                centralTax = ConvTextToDecimal(amount * 9 / 100, 2, False, False)
                stateTax = ConvTextToDecimal(amount * 9 / 100, 2, False, False)
            Else
                interstateTax = fullTax
            End If
        End If
        grossAmount = amount + centralTax + stateTax + interstateTax
        TextBox24.Text = centralTax
        TextBox23.Text = stateTax
        TextBox22.Text = interstateTax
        TextBox21.Text = 0
        TextBox20.Text = 0
        taxTotal = centralTax + stateTax + interstateTax
        Return taxTotal
    End Function
    ''' <summary>
    ''' Branches are tested in order and the first match wins, so larger combinations must stay
    ''' above their subsets. Example: CheckBoxSix, CheckBoxFour and Option6 ticked with
    ''' CheckBoxThree unticked fail the first test and match the second, giving 6900.
    ''' </summary>
    Private Sub UpdateBasePrice(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim amount As Double = 0
        Dim choice1 As Boolean = CheckBoxSix.Checked
        Dim choice2 As Boolean = CheckBoxFour.Checked
        Dim choice3 As Boolean = CheckBoxThree.Checked
        Dim choice4 As Boolean = Option9.Checked
        Dim choice5 As Boolean = Option6.Checked
        Dim choice6 As Boolean = Option7.Checked
        Dim choice7 As Boolean = Flag17.Checked
        Dim choice8 As Boolean = CheckBoxFive.Checked
        _gstinText = StringTable.BlankText()
        ' When no branch matches, the amount is 0 and _gstinText stays blank. Both are still
        ' written and the totals refreshed.
        If choice1 And choice2 And choice3 And choice5 Then
            amount = 7000
            _gstinText = StringTable.FeeText01()
        ElseIf choice1 And choice2 And choice5 Then
            amount = 6900
            _gstinText = StringTable.FeeText02()
        ElseIf choice1 And choice2 And choice3 Then
            amount = 6900
            _gstinText = StringTable.FeeText03()
        ElseIf choice1 And choice2 Then
            amount = 5900
            _gstinText = StringTable.FeeText04()
        ElseIf choice1 And choice3 Then
            amount = 5900
            _gstinText = StringTable.FeeText05()
        ElseIf choice2 And choice3 Then
            amount = 5900
            _gstinText = StringTable.FeeText06()
        ElseIf choice1 And choice5 Then
            amount = 4900
            _gstinText = StringTable.FeeText07()
        ElseIf choice2 And choice5 Then
            amount = 4900
            _gstinText = StringTable.FeeText08()
        ElseIf choice3 And choice5 Then
            amount = 4900
            _gstinText = StringTable.FeeText09()
        ElseIf choice1 Then
            amount = 3900
            _gstinText = StringTable.CachedText1321()
        ElseIf choice2 Then
            amount = 3900
            _gstinText = StringTable.FeeText10()
        ElseIf choice3 Then
            amount = 3900
            _gstinText = StringTable.CachedText1323()
        ElseIf choice5 Then
            amount = 1000
            _gstinText = StringTable.CachedText1326()
        End If
        TextBox18.Text = amount
        TextBox30.Text = _gstinText
        RefreshTotals()
    End Sub
    Private Sub UpdateFeeSchedule(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim amount As Double = 0
        Dim choice1 As Boolean = Flag16.Checked
        Dim choice2 As Boolean = Flag14.Checked
        Dim choice3 As Boolean = Flag13.Checked
        Dim choice4 As Boolean = Flag11.Checked
        Dim choice5 As Boolean = Flag8.Checked
        Dim choice6 As Boolean = Flag9.Checked
        Dim choice7 As Boolean = Flag7.Checked
        Dim choice8 As Boolean = Flag15.Checked
        _gstinText = StringTable.BlankText()
        ' ThirdRadioButton, then SecondRadioButton, then neither, select one of three price tables
        ' for the same flags. Under SecondRadioButton only two combinations are priced and every
        ' other combination gives 0.
        If ThirdRadioButton.Checked Then
            If choice1 And choice2 And choice3 And choice5 Then
                amount = 5900
                _gstinText = StringTable.FeeText11()
            ElseIf choice1 And choice2 And choice3 And Not choice5 Then
                amount = 4900
                _gstinText = StringTable.FeeText12()
            ElseIf choice2 And choice3 And choice5 Then
                amount = 4900
                _gstinText = StringTable.FeeText13()
            ElseIf choice1 And choice2 Then
                amount = 5900
                _gstinText = StringTable.FeeText14()
            End If
        ElseIf SecondRadioButton.Checked Then
            If choice1 And choice2 And choice3 And choice5 Then
                amount = 7900
                _gstinText = StringTable.FeeText15()
            ElseIf choice1 And choice2 And choice3 Then
                amount = 8900
                _gstinText = StringTable.FeeText03()
            End If
        Else
            If choice1 And choice2 And choice3 And choice5 Then
                amount = 14000
                _gstinText = StringTable.FeeText01()
            ElseIf choice1 And choice2 And choice3 Then
                amount = 11900
                _gstinText = StringTable.FeeText03()
            ElseIf choice1 And choice2 And choice5 Then
                amount = 11900
                _gstinText = StringTable.FeeText02()
            ElseIf choice2 And choice3 And choice5 Then
                amount = 11900
                _gstinText = StringTable.FeeText16()
            ElseIf choice1 And choice2 Then
                amount = 7900
                _gstinText = StringTable.FeeText17()
            ElseIf choice1 And choice3 Then
                amount = 7900
                _gstinText = StringTable.FeeText18()
            ElseIf choice1 Then
                amount = 5900
                _gstinText = StringTable.CachedText1321()
            ElseIf choice2 Then
                amount = 5900
                _gstinText = StringTable.FeeText10()
            ElseIf choice4 Then
                amount = 3900
                _gstinText = StringTable.FeeText19()
            ElseIf choice3 Then
                amount = 5900
                _gstinText = StringTable.CachedText1323()
            ElseIf choice5 Then
                amount = 3900
                _gstinText = StringTable.CachedText1326()
            End If
        End If
        TextBox15.Text = amount
        TextBox29.Text = _gstinText
        RefreshTotals()
    End Sub
    ''' <summary>
    ''' The quantity is priced at 500 per unit, so 3 units give 1500 in TextBox06 before the totals
    ''' refresh.
    ''' </summary>
    Private Sub UpdateAmountFromQuantity(ByVal sender As Object, ByVal e As System.EventArgs)
        TextBox06.Text = AuxTextbox.Value * 500
        RefreshTotals()
    End Sub
    ''' <summary>
    ''' EighthTextBox holds 1900 when CheckBoxFive is ticked, otherwise 0, and the totals are then
    ''' refreshed.
    ''' </summary>
    Private Sub UpdateSurcharge(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim amount As Double = 0
        If CheckBoxFive.Checked Then
            amount = 1900
        End If
        EighthTextBox.Text = amount
        RefreshTotals()
    End Sub

#End Region
End Class
End Namespace
