' Computes running interest for one account's dated entries and reports it in three forms:
' fixed-width text lines appended to an output buffer, rows passed to a caller-supplied result
' collection, and one summary row added to the form's JV grid. BuildReport walks the entries in
' order. It charges interest on the balance held between consecutive entry dates, then on the
' final balance up to a closing date, and splits each amount into debit and credit sums. When the
' form's cumulative checkbox is ticked, a previous call's closing date and balance, passed in
' carryOver, seed an opening period, and the new closing values are written back for the next
' call. Page breaks depend on the shared ReportHelpers.LineCount, which each call resets at its
' start.
Imports mySWTOOL.melraRel
Imports Localization

Namespace App.Forms
Partial Public Class ReportForm6
    Inherits Form

    ''' <summary>
    ''' Returns interestDebit minus interestCredit. entries is read from index 1, and each item
    ''' gives a date at (1) and an amount at (2). pageHeader supplies the centering width at (2),
    ''' the name slot at (5) and the separator line at (9). totals and carryOver are written back to
    ''' the caller.
    ''' </summary>
    Public Function BuildReport(ByVal output, ByVal accountCode, ByVal extra, ByVal entries, ByVal showDetail, ByVal pageHeader, Optional ByVal mode = 1, Optional ByRef resultList = Nothing, Optional ByRef totals = Nothing, Optional ByRef carryOver() = Nothing)
        Dim currentDate, balance, interestDebit, interestCredit, line, days, interest, index
        ' Only read after it has been replaced by carryOver(0) on the cumulative path.
        Dim startDate As String = ((DataHelpers.RunCounter) + 1) & (StringTable.GetString4023())
        Dim endDate As String = StringTable.DefaultText()
        ' An upper bound of 7 gives eight cells when mode is 2; otherwise 3 gives four. Every
        ' later ReDim keeps this size.
        Dim row(IIf(mode = 2, 7, 3)) As Object
        ' Reset so that the 58-line page break counts from this account's first printed line.
        ReportHelpers.LineCount = 0
        If showDetail Then
            ' Puts the account's party name, centered to the width of pageHeader(2), into slot 5
            ' before the header is written.
            pageHeader(5) = DataHelpers.CenterText(DataHelpers.LookupScalar(DataHelpers.DataConnection.Connection, StringTable.PartyLookupText() & accountCode, True), Len(pageHeader(2)))
            ReportHelpers.WriteNestedItems(pageHeader, ReportHelpers.LineCount)
        End If
        ' The first entry seeds both the period start date and the running balance. The loop below
        ' starts at entry 2 and charges interest for the span between each entry and the one
        ' before it.
        currentDate = entries(1)(1)
        balance = entries(1)(2)
        interestDebit = 0.0
        interestCredit = 0.0
        Dim lastIndex As Integer = 0
        ' In cumulative mode the loop's last index comes from the member named by
        ' StringTable.GetString823, minus one. Otherwise it comes from the member named by
        ' StringTable.AltMemberName, also minus one.
        If GetCumulativeCheck().Checked = True Then
            lastIndex = CallByName(entries, StringTable.GetString823(), CallType.Get) - 1
            If IsNothing(resultList) = False Then
                ' The opening carry-over period runs only when that same member, read on
                ' resultList, is above zero. Otherwise balance stays at the first entry's amount.
                If CallByName(resultList, StringTable.GetString823(), CallType.Get) > 0 Then
                    startDate = StringTable.DefaultText()
                    Dim openingBalance As Double = 0
                    ' carryOver(0) and carryOver(1) are the closing date and closing balance that
                    ' a previous cumulative call stored at the end of this method.
                    startDate = carryOver(0)
                    openingBalance = carryOver(1)
                    days = ToolModule.GetDateDifference(startDate, currentDate, True)
                    balance = openingBalance
                    ' A negative day count means the carried date lies after the first entry's
                    ' date. In that case no opening interest is charged and no opening line or row
                    ' is produced, yet the carried balance is still kept.
                    If days >= 0 Then
                        ' Interest is the rounded balance times days times _savedFirstValue,
                        ' divided by _cachedData times 100. For example, balance 10000.4, 30 days,
                        ' _savedFirstValue 6 and _cachedData 300 give 10000*30*6/30000 = 60.
                        interest = ((Math.Round(balance) * days * _savedFirstValue) / (_cachedData * 100))
                        ' Bucket rule used for every period: a positive balance with positive
                        ' interest, or a negative balance with zero or negative interest, adds to
                        ' interestDebit; the other two pairings add to interestCredit.
                        ' Non-positive interest is rounded to a whole number first, positive
                        ' interest is not. A zero balance adds nothing.
                        If balance > 0 Then
                            If interest > 0 Then
                                interestDebit += interest
                            Else
                                interestCredit += Math.Round(interest)
                            End If
                        ElseIf balance < 0 Then
                            If interest > 0 Then
                                interestCredit += interest
                            Else
                                interestDebit += Math.Round(interest)
                            End If
                        End If
                        ''''''''''special infor detail begin'''''''''''
                        If showDetail Then
                            line = StringTable.DefaultText()
                            ' Opening detail line: the carried date, a fixed label, the period,
                            ' the balance with its sign suffix, the days, and the interest.
                            ' Interest that went to credit is shifted 14 spaces right into the
                            ' second amount column.
                            line += DateHelper.FormatMonthDay(startDate)
                            line += Space(2)
                            line += DataHelpers.PadTextLeft(StringTable.LookupString15297(), 14, " "c)
                            line += Space(2)
                            ' With a zero balance, only the date and the label are printed.
                            If balance <> 0 Then
                                line += DateHelper.FormatMonthDay(startDate) & StringTable.GetCachedString7956() & DateHelper.FormatMonthDay(currentDate)
                                line += Space(2)
                                line += ReportHelpers.FormatNumberValue(Math.Round(balance), StringTable.CachedText1523()) + IIf(balance > 0, StringTable.GetString4838(), StringTable.GetString4837())
                                line += Space(3)
                                line += ReportHelpers.FormatNumberValue(days, StringTable.CachedString29252())
                                line += Space(2)
                                If balance > 0 Then
                                    If interest > 0 Then
                                        line += ReportHelpers.FormatNumberValue(interest, StringTable.CachedText1523())
                                    Else
                                        line += Space(14)
                                        line += ReportHelpers.FormatNumberValue(Math.Round(interest), StringTable.CachedText1523())
                                    End If
                                Else
                                    If interest > 0 Then
                                        line += Space(14)
                                        line += ReportHelpers.FormatNumberValue(interest, StringTable.CachedText1523())
                                    Else
                                        line += ReportHelpers.FormatNumberValue(Math.Round(interest), StringTable.CachedText1523())
                                    End If
                                End If
                            End If
                            ReportHelpers.AppendToBuffer(output, line)
                            ReportHelpers.LineCount += 1
                            ' Once LineCount passes 58, the page is closed with the separator and
                            ' a form feed. LineCount is then set to 1 before the header is printed
                            ' again.
                            If ReportHelpers.LineCount > 58 Then
                                ReportHelpers.AppendToBuffer(output, pageHeader(9))
                                ReportHelpers.AppendToBuffer(output, ReportHelpers.FormFeedChar)
                                ReportHelpers.LineCount = 1 : ReportHelpers.WriteNestedItems(pageHeader, ReportHelpers.LineCount)
                            End If
                        ''''''''''special infor detail end'''''''''''
                        ElseIf mode = 2 Then
                            ' ReDim without Preserve yields a fresh, empty array of the same size.
                            ' Cells this row does not set therefore stay Nothing instead of
                            ' keeping the previous row's values.
                            ReDim row(row.Length - 1)
                            row(0) = ToolModule.SetDateInShowFormat(startDate)
                            row(1) = StringTable.LookupString15297()
                            If balance <> 0 Then
                                row(2) = ToolModule.SetDateInShowFormat(startDate)
                                row(3) = ToolModule.SetDateInShowFormat(currentDate)
                                row(4) = ReportHelpers.FormatNumberValue(Math.Round(balance), StringTable.CachedText1523()) + IIf(balance > 0, StringTable.GetString4838(), StringTable.GetString4837())
                                row(5) = ReportHelpers.FormatNumberValue(days, StringTable.CachedString29252())
                                ' Cells 6 and 7 are the debit and credit columns. Both start as
                                ' the default text, and only the one matching the bucket chosen
                                ' above is filled.
                                row(6) = StringTable.DefaultText()
                                row(7) = StringTable.DefaultText()
                                If balance > 0 Then
                                    If interest > 0 Then
                                        row(6) = ReportHelpers.FormatNumberValue(interest, StringTable.CachedText1523())
                                    Else
                                        row(7) = ReportHelpers.FormatNumberValue(Math.Round(interest), StringTable.CachedText1523())
                                    End If
                                Else
                                    If interest > 0 Then
                                        row(7) = ReportHelpers.FormatNumberValue(interest, StringTable.CachedText1523())
                                    Else
                                        row(6) = ReportHelpers.FormatNumberValue(Math.Round(interest), StringTable.CachedText1523())
                                    End If
                                End If
                            End If
                            ' Hands the row over by calling, by name, the method whose name
                            ' StringTable.AddMethodName returns.
                            CallByName(resultList, StringTable.AddMethodName(), CallType.Method, New Object() {row})
                        End If
                    End If
                    ' Adds the first entry's amount to the carried balance, whether or not opening
                    ' interest was charged.
                    balance += entries(1)(2)
                End If
            End If
        Else
            lastIndex = CallByName(entries, StringTable.AltMemberName(), CallType.Get) - 1
        End If
        ' If lastIndex is below 2, the loop body never runs and index is left at 2. After a full
        ' run, index is lastIndex + 1. Either way, entries(index - 1) in the closing code is the
        ' last entry added into balance.
        For index = 2 To lastIndex
            ' Days run from the previous entry's date to this entry's date. Interest is charged on
            ' the balance as it stood before this entry's amount is added at the bottom of the
            ' loop.
            days = ToolModule.GetDateDifference(currentDate, entries(index)(1), True)
            interest = ((Math.Round(balance) * days * _savedFirstValue) / (_cachedData * 100))
            If balance > 0 Then
                If interest > 0 Then
                    interestDebit += interest
                Else
                    interestCredit += Math.Round(interest)
                End If
            ElseIf balance < 0 Then
                If interest > 0 Then
                    interestCredit += interest
                Else
                    interestDebit += Math.Round(interest)
                End If
            End If
            ''''''''''special detail begin'''''''''''''''''''''
            If showDetail Then
                line = StringTable.DefaultText()
                line += DateHelper.FormatMonthDay(currentDate)
                line += Space(2)
                ' This column shows the amount of the entry that opens the period, not the running
                ' balance.
                line += ReportHelpers.FormatNumberValue(Math.Round(entries(index - 1)(2)), StringTable.CachedText1523()) + IIf((entries(index - 1)(2)) > 0, StringTable.GetString4838(), StringTable.GetString4837())
                line += Space(2)
                If balance <> 0 Then
                    line += DateHelper.FormatMonthDay(currentDate) & StringTable.GetCachedString7956() & DateHelper.FormatMonthDay(entries(index)(1))
                    line += Space(2)
                    line += ReportHelpers.FormatNumberValue(Math.Round(balance), StringTable.CachedText1523()) + IIf(balance > 0, StringTable.GetString4838(), StringTable.GetString4837())
                    line += Space(3)
                    line += ReportHelpers.FormatNumberValue(days, StringTable.CachedString29252())
                    line += Space(2)
                    If balance > 0 Then
                        If interest > 0 Then
                            line += ReportHelpers.FormatNumberValue(interest, StringTable.CachedText1523())
                        Else
                            line += Space(14)
                            line += ReportHelpers.FormatNumberValue(Math.Round(interest), StringTable.CachedText1523())
                        End If
                    Else
                        If interest > 0 Then
                            line += Space(14)
                            line += ReportHelpers.FormatNumberValue(interest, StringTable.CachedText1523())
                        Else
                            line += ReportHelpers.FormatNumberValue(Math.Round(interest), StringTable.CachedText1523())
                        End If
                    End If
                End If
                ReportHelpers.AppendToBuffer(output, line)
                ReportHelpers.LineCount += 1
                If ReportHelpers.LineCount > 58 Then
                    ReportHelpers.AppendToBuffer(output, pageHeader(9))
                    ReportHelpers.AppendToBuffer(output, ReportHelpers.FormFeedChar)
                    ReportHelpers.LineCount = 1 : ReportHelpers.WriteNestedItems(pageHeader, ReportHelpers.LineCount)
                End If

            ''''''''''special detail end'''''''''''''''''''''
            ElseIf (Not IsNothing(resultList) And mode = 2) Then
                ' An eight-cell row that mirrors the detail line. It is built only when showDetail
                ' is off, a result collection was passed and mode is 2.
                ReDim row(row.Length - 1)
                row(0) = ToolModule.SetDateInShowFormat(currentDate)
                row(1) = ReportHelpers.FormatNumberValue(Math.Round(entries(index - 1)(2)), StringTable.CachedText1523()) + IIf((entries(index - 1)(2)) > 0, StringTable.GetString4838(), StringTable.GetString4837())
                If balance <> 0 Then
                    row(2) = ToolModule.SetDateInShowFormat(currentDate)
                    row(3) = ToolModule.SetDateInShowFormat(entries(index)(1))
                    row(4) = ReportHelpers.FormatNumberValue(Math.Round(balance), StringTable.CachedText1523()) + IIf(balance > 0, StringTable.GetString4838(), StringTable.GetString4837())
                    row(5) = ReportHelpers.FormatNumberValue(days, StringTable.CachedString29252())
                    row(6) = StringTable.DefaultText()
                    row(7) = StringTable.DefaultText()
                    If balance > 0 Then
                        If interest > 0 Then
                            row(6) = ReportHelpers.FormatNumberValue(interest, StringTable.CachedText1523())
                        Else
                            row(7) = ReportHelpers.FormatNumberValue(Math.Round(interest), StringTable.CachedText1523())
                        End If
                    Else
                        If interest > 0 Then
                            row(7) = ReportHelpers.FormatNumberValue(interest, StringTable.CachedText1523())
                        Else
                            row(6) = ReportHelpers.FormatNumberValue(Math.Round(interest), StringTable.CachedText1523())
                        End If
                    End If
                End If
                CallByName(resultList, StringTable.AddMethodName(), CallType.Method, New Object() {row})
            End If

            ' The date and balance advance only after the period is reported. The next pass
            ' therefore measures from this entry's date, with its amount included.
            currentDate = entries(index)(1)
            balance += entries(index)(2)
        Next

        ' By default the closing date is the start date picker's value in save format.
        endDate = StartDatePicker().SetDateInSaveFormat()
        If GetCumulativeCheck().Checked = True Then
            ' Unless carryOver(2) is True, the closing date is rebuilt from the year of the last
            ' entry. With year Y, a non-negative difference from the date formed by Y and
            ' StringTable.GetString4023's text gives Y+1 joined with
            ' StringTable.ResourceString14359's text; a negative difference keeps Y.
            If carryOver(2) = False Then
                Dim year As Integer = DateHelper.ParseYear(currentDate)
                days = ToolModule.GetDateDifference(CStr(year) + (StringTable.GetString4023()), currentDate, True)
                endDate = (year + IIf(days >= 0, 1, 0)) & (StringTable.ResourceString14359())
            End If

        End If
        ' The +1 makes the closing period one day longer than the plain difference the earlier
        ' periods use. For example, a difference of 9 yields 10 days of interest.
        days = ToolModule.GetDateDifference(currentDate, endDate, True) + 1
        ' Same formula and bucket rule as the earlier periods, applied to the final balance.
        interest = ((Math.Round(balance) * days * _savedFirstValue) / (_cachedData * 100))
        If balance > 0 Then
            If interest > 0 Then
                interestDebit += interest
            Else
                interestCredit += Math.Round(interest)
            End If
        ElseIf balance < 0 Then
            If interest > 0 Then
                interestCredit += interest
            Else
                interestDebit += Math.Round(interest)
            End If
        End If

        'below is detail for special is show detail
        If showDetail Then
            line = StringTable.DefaultText()
            line += DateHelper.FormatMonthDay(currentDate)
            line += Space(2)
            ' index - 1 here is the last entry processed, as described at the loop.
            line += ReportHelpers.FormatNumberValue(Math.Round(entries(index - 1)(2)), StringTable.CachedText1523()) + IIf((entries(index - 1)(2)) > 0, StringTable.GetString4838(), StringTable.GetString4837())
            line += Space(2)
            If balance <> 0 Then
                line += DateHelper.FormatMonthDay(currentDate) & StringTable.GetCachedString7956() & DateHelper.FormatMonthDay(endDate)
                line += Space(2)
                line += ReportHelpers.FormatNumberValue(Math.Round(balance), StringTable.CachedText1523()) + IIf(balance > 0, StringTable.GetString4838(), StringTable.GetString4837())
                line += Space(3)
                line += ReportHelpers.FormatNumberValue(days, StringTable.CachedString29252())
                line += Space(2)
                If balance > 0 Then
                    If interest > 0 Then
                        line += ReportHelpers.FormatNumberValue(interest, StringTable.CachedText1523())
                    Else
                        line += Space(14)
                        line += ReportHelpers.FormatNumberValue(Math.Round(interest), StringTable.CachedText1523())
                    End If
                Else
                    If interest > 0 Then
                        line += Space(14)
                        line += ReportHelpers.FormatNumberValue(interest, StringTable.CachedText1523())
                    Else
                        line += ReportHelpers.FormatNumberValue(Math.Round(interest), StringTable.CachedText1523())
                    End If
                End If
            End If
            ReportHelpers.AppendToBuffer(output, line)

            ' Closing block: a separator, a totals line with the rounded final balance and both
            ' unrounded interest sums, then another separator.
            ReportHelpers.AppendToBuffer(output, pageHeader(9)) '一段结尾处分隔线   -------------------
            line = Space(7)
            line += Space(16)
            line += Space(15)
            line += ReportHelpers.FormatNumberValue(Math.Round(balance), StringTable.CachedText1523()) + IIf(balance > 0, StringTable.GetString4838(), StringTable.GetString4837())
            line += Space(8)
            line += ReportHelpers.FormatNumberValue(interestDebit, StringTable.CachedText1523())
            line += Space(1)
            line += ReportHelpers.FormatNumberValue(interestCredit, StringTable.CachedText1523())
            ReportHelpers.AppendToBuffer(output, line)
            ReportHelpers.AppendToBuffer(output, pageHeader(9))  '完成信息   -------------------

            ' Non-cumulative runs end the account with a net line and a form feed. The net line
            ' shows rounded credit minus debit, with a suffix chosen by which side is larger.
            ' Cumulative runs omit both the net line and the form feed.
            If GetCumulativeCheck().Checked = False Then
                line = (StringTable.StringAt32524() & ReportHelpers.FormatNumberValue(Math.Round((interestCredit - interestDebit)), StringTable.CachedText1523())) + IIf(interestDebit > interestCredit, StringTable.StringAt32502(), StringTable.StringAt32503())
                ReportHelpers.AppendToBuffer(output, line)
                ReportHelpers.AppendToBuffer(output, ReportHelpers.FormFeedChar) '一段结尾处分隔线   -------------------
            End If

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ''''''special infor for self write geo'''''
            ''''''''''''''''''''''''''''''''''''''''''''
            If IsNothing(resultList) = False Then
                ' With detail, mode 1 builds one four-cell summary row. Any other mode builds a
                ' closing-date row followed by a totals row.
                ReDim row(row.Length - 1)
                If mode = 1 Then
                    row(0) = DataHelpers.PadText(DataHelpers.LookupScalar(DataHelpers.DataConnection.Connection, StringTable.PartyLookupText() & accountCode, True), 35, " "c)
                    ' A positive net (debit above credit) goes in cell 1 and cell 2 is left empty.
                    ' Otherwise cell 1 gets StringTable.CachedText1480's text and cell 2 gets the
                    ' rounded net, which is then zero or negative. For example, debit 60 and
                    ' credit 15 put 45 in cell 1.
                    If interestDebit - interestCredit > 0 Then
                        row(1) = ReportHelpers.FormatNumberValue(Math.Round(interestDebit - interestCredit), StringTable.CachedText1523())
                        row(2) = StringTable.DefaultText()
                    Else
                        row(1) = StringTable.CachedText1480()
                        row(2) = ReportHelpers.FormatNumberValue(Math.Round(interestDebit - interestCredit), StringTable.CachedText1523())
                    End If
                    ' Cell 3 joins the closing date, padded to 8 characters, with the unformatted
                    ' final balance.
                    row(3) = DataHelpers.PadText(endDate, 8, " "c) & balance
                    CallByName(resultList, StringTable.AddMethodName(), CallType.Method, New Object() {row})
                    ' totals(2) receives credit minus debit, which is the negation of the value
                    ' this method returns.
                    If IsNothing(totals) = False Then
                        totals(1) = 0
                        totals(2) = interestCredit - interestDebit
                    End If
                Else
                    ' Mode 2 with detail adds a row holding only the closing date in cell 3. It
                    ' then adds a totals row with the balance, debit and credit in cells 4, 6 and
                    ' 7.
                    ReDim row(row.Length - 1)
                    row(3) = ToolModule.SetDateInShowFormat(endDate)
                    CallByName(resultList, StringTable.AddMethodName(), CallType.Method, New Object() {row})
                    ReDim row(row.Length - 1)
                    row(0) = StringTable.DefaultText()
                    row(1) = StringTable.DefaultText()
                    row(2) = StringTable.DefaultText()
                    row(3) = StringTable.DefaultText()
                    row(4) = ReportHelpers.FormatNumberValue(Math.Round(balance), StringTable.CachedText1523()) + IIf(balance > 0, StringTable.GetString4838(), StringTable.GetString4837())
                    row(5) = StringTable.DefaultText()
                    row(6) = ReportHelpers.FormatNumberValue(interestDebit, StringTable.CachedText1523())
                    row(7) = ReportHelpers.FormatNumberValue(interestCredit, StringTable.CachedText1523())
                    CallByName(resultList, StringTable.AddMethodName(), CallType.Method, New Object() {row})

                End If

            End If
        Else
            ' Without detail, result rows are still produced. For mode 2 they take the place of
            ' the closing detail line and the totals line.
            If IsNothing(resultList) = False Then
                ReDim row(row.Length - 1)
                If mode = 1 Then
                    ' Builds the same mode 1 summary row as in the detail branch. Here totals is
                    ' set before the row is added.
                    row(0) = DataHelpers.PadText(DataHelpers.LookupScalar(DataHelpers.DataConnection.Connection, StringTable.PartyLookupText() & accountCode, True), 35, " "c)
                    If interestDebit - interestCredit > 0 Then
                        row(1) = ReportHelpers.FormatNumberValue(Math.Round(interestDebit - interestCredit), StringTable.CachedText1523())
                        row(2) = StringTable.DefaultText()
                    Else
                        row(1) = StringTable.CachedText1480()
                        row(2) = ReportHelpers.FormatNumberValue(Math.Round(interestDebit - interestCredit), StringTable.CachedText1523())
                    End If
                    row(3) = DataHelpers.PadText(endDate, 8, " "c) & balance
                    If IsNothing(totals) = False Then
                        totals(1) = 0
                        totals(2) = interestCredit - interestDebit
                    End If
                    CallByName(resultList, StringTable.AddMethodName(), CallType.Method, New Object() {row})
                    ' In this branch totals ends up holding the debit and credit sums themselves,
                    ' replacing the 0 and the net written just above.
                    totals(1) = interestDebit
                    totals(2) = interestCredit
                Else
                    ' Builds the closing-period row that the detail line would have shown, running
                    ' from the last entry to endDate with the +1 day count.
                    row(0) = ToolModule.SetDateInShowFormat(currentDate)
                    row(1) = ReportHelpers.FormatNumberValue(Math.Round(entries(index - 1)(2)), StringTable.CachedText1523()) + IIf((entries(index - 1)(2)) > 0, StringTable.GetString4838(), StringTable.GetString4837())
                    If balance <> 0 Then
                        row(2) = ToolModule.SetDateInShowFormat(currentDate)
                        row(3) = ToolModule.SetDateInShowFormat(endDate)
                        row(4) = ReportHelpers.FormatNumberValue(Math.Round(balance), StringTable.CachedText1523()) + IIf(balance > 0, StringTable.GetString4838(), StringTable.GetString4837())
                        row(5) = ReportHelpers.FormatNumberValue(days, StringTable.CachedString29252())
                        row(6) = StringTable.DefaultText()
                        row(7) = StringTable.DefaultText()
                        If balance > 0 Then
                            If interest > 0 Then
                                row(6) = ReportHelpers.FormatNumberValue(interest, StringTable.CachedText1523())
                            Else
                                row(7) = ReportHelpers.FormatNumberValue(Math.Round(interest), StringTable.CachedText1523())
                            End If
                        Else
                            If interest > 0 Then
                                row(7) = ReportHelpers.FormatNumberValue(interest, StringTable.CachedText1523())
                            Else
                                row(6) = ReportHelpers.FormatNumberValue(Math.Round(interest), StringTable.CachedText1523())
                            End If
                        End If
                    End If
                    CallByName(resultList, StringTable.AddMethodName(), CallType.Method, New Object() {row})
                    ReDim row(row.Length - 1)
                    row(0) = StringTable.DefaultText()
                    row(1) = StringTable.DefaultText()
                    row(2) = StringTable.DefaultText()
                    row(3) = StringTable.DefaultText()
                    ' The totals row's balance, debit and credit are each wrapped in the
                    ' WrapPrefixText and GetCachedString8031 texts.
                    row(4) = StringTable.WrapPrefixText() & (ReportHelpers.FormatNumberValue(Math.Round(balance), StringTable.CachedText1523()) + IIf(balance > 0, StringTable.GetString4838(), StringTable.GetString4837())) & StringTable.GetCachedString8031()
                    row(5) = StringTable.DefaultText()
                    row(6) = StringTable.WrapPrefixText() & ReportHelpers.FormatNumberValue(interestDebit, StringTable.CachedText1523()) & StringTable.GetCachedString8031()
                    row(7) = StringTable.WrapPrefixText() & ReportHelpers.FormatNumberValue(interestCredit, StringTable.CachedText1523()) & StringTable.GetCachedString8031()
                    CallByName(resultList, StringTable.AddMethodName(), CallType.Method, New Object() {row})
                End If
            End If
        End If

        'below is a replace
        Try
            If GetCumulativeCheck().Checked = True Then
                ' ReDim replaces carryOver with a fresh three-cell array. Cell (0) gets the year
                ' of endDate joined with StringTable.GetString4023's text, and cell (1) the
                ' closing balance. Cell (2) is left empty, and any error here is swallowed.
                ReDim carryOver(2)
                carryOver(0) = DateHelper.ParseYear(endDate) & (StringTable.GetString4023())
                ' The net interest is folded into the balance carried forward. For example,
                ' balance 10000, debit 60 and credit 0 carry 10060.
                carryOver(1) = balance + interestDebit - interestCredit
            End If
        Catch

        End Try

        Try
            Dim rowIndex As Integer
            ' Each call adds one grid row: the account code, the looked-up party name, account
            ' type and JV id, credit in the IP amount column and debit in the IR amount column,
            ' each rounded to two places. If any step fails, filling stops there silently.
            GetJvDataGrid().Rows.Add(1)
            rowIndex = GetJvDataGrid().RowCount - 1
            GetJvDataGrid()(GetSerialNoColumn().Name, rowIndex).Value = accountCode
            GetJvDataGrid()(GetPartyNameColumn().Name, rowIndex).Value = DataHelpers.LookupScalar(DataHelpers.DataConnection.Connection, StringTable.PartyLookupText() & accountCode, True)
            GetJvDataGrid()(GetAccountTypeColumn().Name, rowIndex).Value = DataHelpers.LookupScalar(DataHelpers.DataConnection.Connection, StringTable.StringAt7245() & accountCode, True)
            GetJvDataGrid()(GetIpAmountColumn().Name, rowIndex).Value = Math.Round(interestCredit, 2)
            GetJvDataGrid()(GetIrAmountColumn().Name, rowIndex).Value = Math.Round(interestDebit, 2)
            GetJvDataGrid()(GetJvIdColumn().Name, rowIndex).Value = DataHelpers.LookupScalar(DataHelpers.DataConnection.Connection, StringTable.StringAt32525() & accountCode, True)
        Catch
        End Try

        ' A positive result means debit interest exceeds credit interest.
        BuildReport = interestDebit - interestCredit
    End Function


End Class
End Namespace
