' Drives a report form's option panel and its schedule and template preparation. Radio-button
' handlers pick the report type and period, and write a from/to date pair into the two date boxes,
' built from DataHelpers.RunCounter plus fixed text. GenerateSchedule walks the months between
' those dates and runs one SQL statement per month. ExpandTemplate fills one numbered block of a
' report template from an ArrayList of groups. These members communicate only through the form's
' controls, SelectedPeriod, _accountNames and the helper modules.
Imports App
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class ReportForm7
    Inherits Form

    Private Sub RefreshOptionState(t As Object, v As EventArgs)
        ' The summary option is offered only for sale, purchase or combined reports, and is also
        ' unchecked when none of those is selected, so a hidden box cannot stay set.
        SummaryCheckBox().Visible = SaleRadioButton().Checked Or PurchaseRadioButton().Checked Or CombinedRadioButton().Checked
        If Not SaleRadioButton().Checked And Not PurchaseRadioButton().Checked And Not CombinedRadioButton().Checked Then SummaryCheckBox().Checked = False
        ' If none of these four buttons is checked (for example when combined is selected),
        ' SelectedPeriod keeps its previous value.
        If SaleRadioButton().Checked Then SelectedPeriod = BalanceTools.Choice35 Else If PurchaseRadioButton().Checked Then SelectedPeriod = BalanceTools.Choice33 Else If SaleReturnRadioButton().Checked Then SelectedPeriod = BalanceTools.Choice34 Else If PurchaseReturnRadioButton().Checked Then SelectedPeriod = BalanceTools.Choice36

        ' In a single-line If, both statements after Then belong to the true branch: the
        ' gross-amount box is forced on and hidden. Otherwise it is hidden whenever any of the
        ' four option boxes is checked.
        If DataHelpers.SettingsStore(DataHelpers.OptionKey) = StringTable.GetString1018() And SaleRadioButton().Checked Then GrAmtCheckBox().Checked = True : GrAmtCheckBox().Visible = False Else GrAmtCheckBox().Visible = IIf(OptionCheckBox1().Checked Or OptionCheckBox2().Checked Or OptionCheckBox3().Checked Or OptionCheckBox4().Checked, False, True)

        ' Only the third entry of _accountNames changes, and only after the array exists. Choice33
        ' and Choice34 share one label, and every other period gets the other label.
        If Not IsNothing(_accountNames) Then _accountNames(2) = IIf(SelectedPeriod = BalanceTools.Choice33 Or SelectedPeriod = BalanceTools.Choice34, StringTable.GetString3807(), StringTable.CachedText1434())
    End Sub

    Private Sub GenerateSchedule()
        Try
            ' Val turns a missing or non-numeric query result into 0, so the setup statement also
            ' runs in that case.
            If Val(DataHelpers.QueryValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14657(), True)) = 0 Then DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14658(), True, True, StringTable.EmptyString())

            ' The period number is the date text from position 8 onward, followed by characters
            ' 4–5. The loop below reads characters 3–4 of this number as the month, so it expects
            ' a four-digit year-month value.
            Dim tym1 As Integer = Mid(FromDateBox().Text, 8) & Mid(FromDateBox().Text, 4, 2)
            Dim tym2 As Integer = Mid(ToDateBox().Text, 8) & Mid(ToDateBox().Text, 4, 2)
            For tym3 = tym1 To tym2
                Dim bb = PeriodHelpers.MonthAbbreviation(Mid(tym3, 3, 2))
                ' The statement always starts with the same base text. The sale part (with the
                ' month abbreviation) is added for sale or combined, the joining text only for
                ' combined, and the purchase part for purchase or combined.
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedStringAt19087() & IIf(SaleRadioButton().Checked Or CombinedRadioButton().Checked, bb & StringTable.CachedStringAt19088(), StringTable.EmptyString()) & IIf(CombinedRadioButton().Checked, StringTable.GetString1076(), StringTable.EmptyString()) & IIf(PurchaseRadioButton().Checked Or CombinedRadioButton().Checked, bb & StringTable.CachedStringAt19089(), StringTable.EmptyString()), False, True, StringTable.EmptyString())
                ' After month 12 the counter is rebuilt from its first two digits plus one,
                ' followed by fixed text, and Next then increments it. With 2312, for example, 23
                ' + 1 gives 24 as the new leading digits, so the loop carries on in the next
                ' year's range instead of counting through 2313.
                If Mid(tym3, 3, 2) >= 12 Then tym3 = Mid(tym3, 1, 2) + 1 & StringTable.CachedStringAt19090()
            Next
            ' Runs once, after every monthly statement has executed.
            DataHelpers.LoadDatabaseValues()
        Catch
            ' Any failure stops the remaining months and is only reported to the user.
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub OnTextKeyDown(t As Object, v As KeyEventArgs)
        DataHelpers.HandleNavigationKey(t, v.KeyCode)
    End Sub

    Private Sub ShowMonthView(t As Object, v As EventArgs)
        If MonthRadioButton().Checked Then MonthComboBox().Visible = True
        WeekComboBox().Visible = False
        ' Falls back to the first entry so the date arithmetic below always has a valid index.
        If MonthComboBox().SelectedIndex < 0 Then MonthComboBox().SelectedIndex = 0
        FromDateBox().Visible = False
        ToDateBox().Visible = False
        DateRangeLabel().Visible = False
        ' Index 0–8 maps to month index+4 (0→04, 8→12) in year RunCounter. Index 9–11 maps to
        ' index−8 (9→01, 11→03) in RunCounter+1. The month is padded to two digits, then fixed
        ' text is added.
        FromDateBox().SetDateInShowFormat((DataHelpers.RunCounter + IIf(MonthComboBox().SelectedIndex > 8, 1, 0)) & (MonthComboBox().SelectedIndex + IIf(MonthComboBox().SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0") & StringTable.GetString4785(), False)
        ' Uses the same year and month as the from date. Index 10 (month 02) chooses between two
        ' suffixes by testing the year Mod 4; with RunCounter 2023 that year is 2024, which
        ' divides by 4. Indices 0, 2, 5 and 7 (months 04, 06, 09, 11) share one suffix, and all
        ' others use another.
        ToDateBox().SetDateInShowFormat((DataHelpers.RunCounter + IIf(MonthComboBox().SelectedIndex > 8, 1, 0)) & (MonthComboBox().SelectedIndex + IIf(MonthComboBox().SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0") & IIf(MonthComboBox().SelectedIndex = 10, IIf((DataHelpers.RunCounter + IIf(MonthComboBox().SelectedIndex > 8, 1, 0)) Mod 4 = 0, StringTable.LookupString17215(), StringTable.GetString4047()), IIf(MonthComboBox().SelectedIndex = 0 Or MonthComboBox().SelectedIndex = 2 Or MonthComboBox().SelectedIndex = 5 Or MonthComboBox().SelectedIndex = 7, StringTable.StringAt6565(), StringTable.LookupString17216())), False)
    End Sub

    Private Sub ShowWeekView(t As Object, v As EventArgs)
        If WeekRadioButton().Checked Then WeekComboBox().Visible = True
        MonthComboBox().Visible = False
        If WeekComboBox().SelectedIndex < 0 Then WeekComboBox().SelectedIndex = 0

        FromDateBox().Visible = False
        ToDateBox().Visible = False
        DateRangeLabel().Visible = False

        ' Only index 3 moves the year forward by one. Indices 1–3 each have their own fixed text,
        ' and index 0 and any other index use the same text as the default view's from date.
        FromDateBox().SetDateInShowFormat((DataHelpers.RunCounter + IIf(WeekComboBox().SelectedIndex = 3, 1, 0)) & IIf(WeekComboBox().SelectedIndex = 1, StringTable.LookupString17217(), IIf(WeekComboBox().SelectedIndex = 2, StringTable.LookupString17218(), IIf(WeekComboBox().SelectedIndex = 3, StringTable.LookupString17219(), StringTable.GetString4023()))), False)
        ' End date for the same choice. Index 3 ends with the same text as the default view's to
        ' date.
        ToDateBox().SetDateInShowFormat((DataHelpers.RunCounter + IIf(WeekComboBox().SelectedIndex = 3, 1, 0)) & IIf(WeekComboBox().SelectedIndex = 1, StringTable.LookupString17220(), IIf(WeekComboBox().SelectedIndex = 2, StringTable.LookupString17221(), IIf(WeekComboBox().SelectedIndex = 3, StringTable.ResourceString14359(), StringTable.LookupString17222()))), False)
    End Sub

    Private Sub ShowDefaultView(t As Object, v As EventArgs)
        MonthComboBox().Visible = False
        WeekComboBox().Visible = False

        FromDateBox().Visible = False
        ToDateBox().Visible = False
        DateRangeLabel().Visible = False

        FromDateBox().SetDateInShowFormat(DataHelpers.RunCounter & StringTable.GetString4023(), False)
        ' + is evaluated before &, so the year is incremented first and then joined to the text.
        ToDateBox().SetDateInShowFormat(DataHelpers.RunCounter + 1 & StringTable.ResourceString14359(), False)
    End Sub

    Private Sub ShowEditView(t As Object, v As EventArgs)
        MonthComboBox().Visible = False
        WeekComboBox().Visible = False

        FromDateBox().Visible = True
        ToDateBox().Visible = True
        DateRangeLabel().Visible = True

        ' Unlike the other views, this one leaves the date boxes unchanged and hands them to the
        ' user for editing.
        FromDateBox().Focus()
    End Sub

    Private Sub OnMaskKeyDown(t As Object, v As KeyEventArgs)
        DataHelpers.HandleNavigationKey(t, v.KeyCode)
    End Sub

    Private Sub ExpandTemplate(ByRef t As String, v As ArrayList, w As Integer)
        Dim bb As Object
        Try
            ' w is incremented before use, so all markers built here carry the level number w+1.
            w += 1
            ' The code treats z(1) as the repeatable body and z(2) and z(3) as the text before and
            ' after it. A Nothing z(1) leaves t unchanged.
            Dim z() As Object = DataHelpers.ExtractBlock(StringTable.CachedStringAt19091() & CStr(w) & StringTable.GetString5209(), StringTable.CachedStringAt19092() & CStr(w) & StringTable.GetString5209(), t)
            If (DetailCheckBox().Checked Or GroupCheckBox().Checked) And v.Count > 0 Then
                If Not IsNothing(z(1)) Then
                    Dim ca As String = StringTable.EmptyString()
                    Dim cb As String = StringTable.EmptyString()
                    Dim y1 As Integer = 0
                    Dim y2 As Integer = 0
                    For y1 = 0 To v.Count - 1
                        ' cb accumulates the expanded text of every earlier entry. Later Replace
                        ' and ExtractBlock calls work on that whole text, and earlier entries have
                        ' already had their markers removed.
                        cb += z(1)
                        cb = cb.Replace(StringTable.CachedText1503(), v(y1)(0))
                        If GroupCheckBox().Checked Then
                            ' In group mode the inner block is dropped, keeping only the text
                            ' around it.
                            bb = DataHelpers.ExtractBlock(StringTable.CachedStringAt19093() & CStr(w) & StringTable.GetString5209(), StringTable.CachedStringAt19094() & CStr(w) & StringTable.GetString5209(), cb)
                            If Not IsNothing(bb(2)) Then cb = bb(2) & bb(3)
                        Else
                            bb = DataHelpers.ExtractBlock(StringTable.CachedStringAt19095() & CStr(w) & StringTable.GetString5209(), StringTable.CachedStringAt19096() & CStr(w) & StringTable.GetString5209(), cb)
                            ca = StringTable.EmptyString()
                            ' The row count is read by late binding through a property name, so
                            ' v(y1)(1) must expose that property. Each row supplies six fields,
                            ' indices 0–5.
                            For y2 = 0 To CallByName(v(y1)(1), StringTable.GetString823(), CallType.Get) - 1
                                ca += bb(1)
                                ca = ca.Replace(StringTable.CachedStringAt19097(), v(y1)(1)(y2)(0))
                                ca = ca.Replace(StringTable.CachedStringAt19098(), v(y1)(1)(y2)(1))
                                ca = ca.Replace(StringTable.CachedStringAt19099(), v(y1)(1)(y2)(2))
                                ca = ca.Replace(StringTable.CachedStringAt19100(), v(y1)(1)(y2)(3))
                                ca = ca.Replace(StringTable.CachedText1506(), v(y1)(1)(y2)(4))
                                ca = ca.Replace(StringTable.CachedStringAt19101(), v(y1)(1)(y2)(5))
                            Next
                            cb = bb(2) & ca & bb(3)
                            cb = cb.Replace(StringTable.CachedStringAt19095() & CStr(w) & StringTable.GetString5209(), StringTable.EmptyString())
                            cb = cb.Replace(StringTable.CachedStringAt19096() & CStr(w) & StringTable.GetString5209(), StringTable.EmptyString())
                        End If
                        cb = cb.Replace(StringTable.CachedStringAt19091() & CStr(w) & StringTable.GetString5209(), StringTable.EmptyString())
                        cb = cb.Replace(StringTable.CachedStringAt19094() & CStr(w) & StringTable.GetString5209(), StringTable.EmptyString())

                        ' Each entry's item 2 must hold four values. They are formatted with the
                        ' same format text into this level's four total placeholders.
                        cb = cb.Replace(StringTable.CachedStringAt19102() & CStr(w) & StringTable.GetString5740(), ReportHelpers.FormatNumberValue(v(y1)(2)(0), StringTable.CachedText1523()))
                        cb = cb.Replace(StringTable.CachedStringAt19103() & CStr(w) & StringTable.GetString5740(), ReportHelpers.FormatNumberValue(v(y1)(2)(1), StringTable.CachedText1523()))
                        cb = cb.Replace(StringTable.CachedStringAt19104() & CStr(w) & StringTable.GetString5740(), ReportHelpers.FormatNumberValue(v(y1)(2)(2), StringTable.CachedText1523()))
                        cb = cb.Replace(StringTable.CachedStringAt19105() & CStr(w) & StringTable.GetString5740(), ReportHelpers.FormatNumberValue(v(y1)(2)(3), StringTable.CachedText1523()))
                    Next
                    t = z(2) & cb & z(3)
                    t = t.Replace(StringTable.CachedStringAt19095() & CStr(w) & StringTable.GetString5209(), StringTable.EmptyString())
                    t = t.Replace(StringTable.CachedStringAt19096() & CStr(w) & StringTable.GetString5209(), StringTable.EmptyString())
                    t = t.Replace(StringTable.CachedStringAt19091() & CStr(w) & StringTable.GetString5209(), StringTable.EmptyString())
                    t = t.Replace(StringTable.CachedStringAt19092() & CStr(w) & StringTable.GetString5209(), StringTable.EmptyString())
                End If
            Else
                ' Without detail or group mode, or with an empty list, the whole numbered block is
                ' removed from t.
                If Not IsNothing(z(2)) Then t = z(2) & z(3)
            End If
        Catch
            ' The message includes the level number, so the failing block can be identified.
            MsgBox(CStr(w) & StringTable.CachedText1480() & Err.Description)
        End Try
    End Sub

    Private Sub UpdateTimeVisibility(t As Object, v As EventArgs)

        ' Combined reports always show the time range, whatever the state of the time box.
        FromTimeBox().Visible = TimeCheckBox().Checked Or CombinedRadioButton().Checked
        ToTimeBox().Visible = TimeCheckBox().Checked Or CombinedRadioButton().Checked
    End Sub

    Private Sub OnGridKeyDown(t As Object, v As KeyEventArgs)
        DataHelpers.HandleNavigationKey(t, v.KeyCode)
    End Sub
End Class
End Namespace
