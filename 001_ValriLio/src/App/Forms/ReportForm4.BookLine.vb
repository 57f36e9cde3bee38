' Each call turns the current record of DataHelpers.Db.Record into report output appended to the
' buffer held in state(OptionTwo). The caller's state collection and the ByRef counters carry
' running totals, the current day, the line count and the page number from one call to the next. A
' call runs its steps in a fixed order. First it may write a one-time opening balance line. Next
' it may write a summary for the day that just ended, and for type 2 with showBalance a balance
' line when the date changes. Then it updates the running balance and builds the detail row for
' the report type. Last it writes the row with optional narration and breaks the page once more
' than 58 lines are used. The _isInitialized field gates the opening line, and each branch that
' writes that line clears it.
Imports Localization

Namespace App.Forms
Partial Public Class ReportForm4
    Inherits Form

    ''' <summary>
    ''' lineCount, pageNumber, dayHeaderWritten and lastDate are ByRef, so the caller's copies
    ''' advance with every call. state is indexed by the OptionN keys. OptionTwo is the output
    ''' buffer, OptionThree and OptionFour bound the dates that are reported, and OptionSeven is the
    ''' running balance. OptionFive and OptionSix are overall totals, OptionEight is the current day
    ''' key, and OptionNine and OptionTen are that day's totals. The only value returned is True.
    ''' </summary>
    Public Function WriteReportSection(ByRef lineCount As Object, ByVal state As Object, ByVal reportType As Object, ByVal showBalance As Object, ByVal showNarration As Object, ByVal headers As Object, ByRef pageNumber As Object, ByVal mode As Object, ByRef dayHeaderWritten As Object, ByVal level As Object, ByRef lastDate As Object, ByVal baseDate As Object) As Object
        Dim line, writeLine, narration, heading As Object
        ' headerText stays empty unless a page break asks BuildDisplayText for the header line.
        Dim headerText As String = StringTable.EmptyText
        Dim dayDate As Date

        ' The opening line is written only at the top level (level 0) and while _isInitialized is
        ' set. Each branch below clears the flag right after writing, so the line appears at most
        ' once until the flag is set again.
        If level = 0 Then
            If _isInitialized Then
                If reportType = 2 Then
                    ' Val turns both dates into numbers, so the comparison holds only if stored
                    ' dates sort numerically. The line is written when the period start is later
                    ' than baseDate and the current record has reached the period start. VB's And
                    ' evaluates both sides.
                    If Val(state(OptionThree)) > Val(baseDate) And Val(DataHelpers.Db.Record(StringTable.DateColumn)) >= Val(state(OptionThree)) Then
                        ' The Space(1), Space(12) and Space(1) pieces fill the positions of the
                        ' separator, the 12-character field and the separator in a detail row, so
                        ' the label and amount line up with the detail columns.
                        line = DateHelper.FormatMonthDay(state(OptionThree))
                        line += Space(1)
                        line += Space(12)
                        line += Space(1)
                        line += DataHelpers.PadRightText(StringTable.LazyStringAt32333, 36, " "c)
                        ' A positive balance goes in the first amount column and adds to
                        ' OptionFive. Zero or negative leaves a 10-space gap plus CachedText1480
                        ' and puts the absolute value in the second column, adding it to
                        ' OptionSix. Example: OptionSeven = -250 prints 250 in the second column
                        ' and raises OptionSix by 250.
                        If state(OptionSeven) > 0 Then
                            line += ReportHelpers.FormatNumberValue(state(OptionSeven), StringTable.AmountFormat)
                            state(OptionFive) += Math.Abs(state(OptionSeven))
                        Else
                            line += Space(10) + StringTable.CachedText1480
                            line += ReportHelpers.FormatNumberValue(Math.Abs(state(OptionSeven)), StringTable.AmountFormat)
                            state(OptionSix) += Math.Abs(state(OptionSeven))
                        End If
                        ReportHelpers.AppendToBuffer(state(OptionTwo), line)
                        lineCount += 1

                        ' Clearing the flag keeps later calls from writing the opening line again.
                        _isInitialized = False
                    End If
                ElseIf reportType = 6 Then
                    ' Type 6 follows the same layout as type 2. It reads its date from the
                    ' LazyStringAt32302 column instead of DateColumn and uses the
                    ' LazyStringAt32334 label.
                    If Val(state(OptionThree)) > Val(baseDate) And Val(DataHelpers.Db.Record(StringTable.LazyStringAt32302)) >= Val(state(OptionThree)) Then
                        line = DateHelper.FormatMonthDay(state(OptionThree))
                        line += Space(1)
                        line += Space(12)
                        line += Space(1)
                        line += DataHelpers.PadRightText(StringTable.LazyStringAt32334, 36, " "c)
                        If state(OptionSeven) > 0 Then
                            line += ReportHelpers.FormatNumberValue(state(OptionSeven), StringTable.AmountFormat)
                            state(OptionFive) += Math.Abs(state(OptionSeven))
                        Else
                            line += Space(10) + StringTable.CachedText1480
                            line += ReportHelpers.FormatNumberValue(Math.Abs(state(OptionSeven)), StringTable.AmountFormat)
                            state(OptionSix) += Math.Abs(state(OptionSeven))
                        End If
                        ReportHelpers.AppendToBuffer(state(OptionTwo), line)
                        lineCount += 1

                        _isInitialized = False
                    End If
                ElseIf reportType = 5 Then
                    If Val(state(OptionThree)) > Val(baseDate) And Val(DataHelpers.Db.Record(StringTable.DateColumn)) >= Val(state(OptionThree)) Then
                        ' Type 5 builds the opening row from the CachedString29243 and
                        ' CachedString29246 pieces around baseDate, to match the day-summary rows
                        ' written later for this type.
                        line = StringTable.CachedString29243
                        line += DataHelpers.FormatValue(baseDate, True)
                        line += StringTable.CachedString29246
                        line += DataHelpers.PadRightText(baseDate, 15, " "c)
                        line += StringTable.LazyStringAt32328
                        ' The amount is always shown unsigned. The suffix carries the sign:
                        ' LookupString28621 for a positive balance, LookupString28622 for zero or
                        ' negative.
                        line += ReportHelpers.FormatNumberValue(Math.Abs(state(OptionSeven)), StringTable.CachedText1486) + IIf(state(OptionSeven) > 0, StringTable.LookupString28621, StringTable.LookupString28622)
                        line += StringTable.LazyStringAt32329
                        ReportHelpers.AppendToBuffer(state(OptionTwo), line)
                        lineCount += 1

                        _isInitialized = False
                    End If
                ElseIf reportType = 1 Then
                    If Val(state(OptionThree)) > Val(baseDate) And Val(DataHelpers.Db.Record(StringTable.DateColumn)) >= Val(state(OptionThree)) Then
                        ' Type 1 writes the label, the display-format date and the balance with a
                        ' sign-dependent suffix, then one GetString1155 line. Each of the two
                        ' lines counts toward lineCount.
                        line = StringTable.LazyStringAt32335 + Me.DateTool.SetDateInShowFormat(state(OptionThree), True)
                        line += StringTable.LazyStringAt32336
                        If state(OptionSeven) > 0 Then
                            line += DataHelpers.TrimText(ReportHelpers.FormatNumberValue(state(OptionSeven), StringTable.CachedText1523) + StringTable.LazyStringAt32307)
                        Else
                            line += DataHelpers.TrimText(ReportHelpers.FormatNumberValue(Math.Abs(state(OptionSeven)), StringTable.CachedText1523) + StringTable.LazyStringAt32308)
                        End If
                        ReportHelpers.AppendToBuffer(state(OptionTwo), line)
                        lineCount += 1

                        ReportHelpers.AppendToBuffer(state(OptionTwo), StringTable.GetString1155)
                        lineCount += 1

                        _isInitialized = False
                    End If
                End If
            End If
        End If

        ' A day break happens when the current record's date differs from the stored day key in
        ' OptionEight. The finished day may get a summary, and then the key moves to the new date
        ' and the day totals restart at zero.
        If reportType = 1 Then
            If state(OptionEight) <> DataHelpers.Db.Record(StringTable.DateColumn) Then
                ' Only days inside the OptionThree..OptionFour range are summarised. The range
                ' test uses the same numeric Val comparison as the opening line.
                If Val(state(OptionEight)) >= Val(state(OptionThree)) And Val(state(OptionEight)) <= Val(state(OptionFour)) Then
                    ' An empty key (nothing seen yet) or a day with both totals at zero gets no
                    ' summary, but the key is still reset below.
                    If Trim(state(OptionEight)) <> StringTable.EmptyText And (Trim(state(OptionNine)) <> 0 Or Trim(state(OptionTen)) <> 0) Then
                        ' The rule line is sized to the length of headers(9), so it spans the same
                        ' width as the page header.
                        line = DataHelpers.FitText(StringTable.CachedText1480, Len(headers(9)))
                        ReportHelpers.AppendToBuffer(state(OptionTwo), line)
                        lineCount += 1

                        ' At the top level the summary starts with the running balance and its
                        ' sign suffix. Otherwise a 33-space prefix keeps the day totals in their
                        ' columns.
                        If level = 0 Then
                            line = StringTable.LazyStringAt32309
                            line += ReportHelpers.FormatNumberValue(Math.Abs(state(OptionSeven)), StringTable.CachedText1523) + IIf(state(OptionSeven) > 0, StringTable.LazyStringAt32307, StringTable.LazyStringAt32308)
                        Else
                            line = Space(33)
                        End If
                        line += Space(14)
                        line += ReportHelpers.FormatNumberValue(Math.Abs(state(OptionNine)), StringTable.CachedText1523)
                        line += ReportHelpers.FormatNumberValue(Math.Abs(state(OptionTen)), StringTable.AmountFormat)

                        ReportHelpers.AppendToBuffer(state(OptionTwo), line)
                        lineCount += 1

                        line = DataHelpers.FitText(StringTable.CachedText1480, Len(headers(9)))
                        ReportHelpers.AppendToBuffer(state(OptionTwo), line)
                        lineCount += 1
                    End If
                End If

                ' The key moves to the current record's date, and the day totals restart. Rows of
                ' this record add to them further down.
                state(OptionEight) = DataHelpers.Db.Record(StringTable.DateColumn)
                state(OptionNine) = 0
                state(OptionTen) = 0

                ' Resetting the flag makes the next written type 1 row print a heading for the new
                ' day.
                dayHeaderWritten = False
            End If
        ElseIf reportType = 5 Then
            ' Type 5 writes one summary row per day instead. That row holds the date, the weekday,
            ' both day totals and the signed balance, with no rule lines.
            If state(OptionEight) <> DataHelpers.Db.Record(StringTable.DateColumn) Then
                If Val(state(OptionEight)) >= Val(state(OptionThree)) And Val(state(OptionEight)) <= Val(state(OptionFour)) Then
                    If state(OptionEight) <> StringTable.EmptyText And (state(OptionNine) <> 0 Or state(OptionTen) <> 0) Then
                        ' The display-format date is parsed back into a Date only to get its
                        ' weekday. DayOfWeek runs from 0 (Sunday), while WeekdayName expects 1 to
                        ' 7, hence the +1. Example: a Wednesday has DayOfWeek 3 and becomes
                        ' WeekdayName(4).
                        dayDate = DateHelper.ParseToDateString(Me.DateTool.SetDateInShowFormat(state(OptionEight), True))

                        line = StringTable.CachedString29243
                        line += Me.DateTool.SetDateInShowFormat(state(OptionEight), True)
                        line += StringTable.CachedString29246
                        line += DataHelpers.PadRightText(WeekdayName(dayDate.DayOfWeek + 1), 15, " "c)
                        line += StringTable.CachedString29246
                        line += ReportHelpers.FormatNumberValue(state(OptionNine), StringTable.CachedText1486)
                        line += StringTable.CachedString29246
                        line += ReportHelpers.FormatNumberValue(state(OptionTen), StringTable.CachedText1486)
                        line += StringTable.CachedString29246
                        line += ReportHelpers.FormatNumberValue(Math.Abs(state(OptionSeven)), StringTable.CachedText1486) + IIf(state(OptionSeven) > 0, StringTable.LookupString28621, StringTable.LookupString28622)
                        line += StringTable.LazyStringAt32329

                        ReportHelpers.AppendToBuffer(state(OptionTwo), line)
                        lineCount += 1
                    End If
                End If

                state(OptionEight) = DataHelpers.Db.Record(StringTable.DateColumn)
                state(OptionNine) = 0
                state(OptionTen) = 0
            End If
        End If

        ' For type 2 with showBalance, a balance line is written whenever the record date differs
        ' from lastDate. An empty lastDate means no date has been seen, so the date is only
        ' recorded.
        If showBalance And reportType = 2 Then
            If lastDate <> StringTable.EmptyText Then
                If lastDate <> IIf(reportType = 6, DataHelpers.Db.Record(StringTable.LazyStringAt32302), DataHelpers.Db.Record(StringTable.DateColumn)) Then

                    line = DataHelpers.FitText(StringTable.LazyStringAt32332, 38) + StringTable.CachedText1480
                    ' The balance is printed unsigned. CachedString570 follows a positive balance,
                    ' and CachedText1480 follows zero or negative.
                    line += ReportHelpers.FormatNumberValue(Math.Abs(state(OptionSeven)), StringTable.AmountFormat) + IIf(state(OptionSeven) > 0, StringTable.CachedString570, StringTable.CachedText1480)

                    ReportHelpers.AppendToBuffer(state(OptionTwo), line)
                    lineCount += 1

                    lastDate = IIf(reportType = 6, DataHelpers.Db.Record(StringTable.LazyStringAt32302), DataHelpers.Db.Record(StringTable.DateColumn))
                End If
            Else
                lastDate = IIf(reportType = 6, DataHelpers.Db.Record(StringTable.LazyStringAt32302), DataHelpers.Db.Record(StringTable.DateColumn))
            End If
        End If

        ' line is rebuilt from empty for the detail row of the current record. writeLine decides
        ' whether it gets written at all.
        line = StringTable.EmptyText
        writeLine = False

        ' The running balance changes before the row is built, so any balance printed on this row
        ' already includes this record. Type 7 under ModeOne subtracts the amount; every other
        ' case adds it. Example: a balance of 100 and an amount of 40 give 60 for type 7 under
        ' ModeOne and 140 otherwise.
        If mode = ModeOne Then
            If reportType <> 7 Then
                state(OptionSeven) += DataHelpers.Db.Record(StringTable.AmountColumn)
            Else
                state(OptionSeven) -= DataHelpers.Db.Record(StringTable.AmountColumn)
            End If
        Else
            state(OptionSeven) += DataHelpers.Db.Record(StringTable.AmountColumn)
        End If

        ' Types above 1 begin each row with the month-day of the record. Type 1 rows leave it out
        ' because they sit under a day heading.
        If reportType > 1 Then
            line += DateHelper.FormatMonthDay(IIf(reportType = 6, Me.DateTool.SetDateInShowFormat(DataHelpers.Db.Record(StringTable.LazyStringAt32302), True), Me.DateTool.SetDateInShowFormat(DataHelpers.Db.Record(StringTable.DateColumn), True)))
            line += Space(1)
        End If

        ' The next fields are the 12-character reference field and a separator. Then comes a
        ' 35-character text fetched through GetScalarValue on the shared connection, with
        ' LookupPrefix followed by the record's LazyString2009 value. That is one query per row.
        line += DataHelpers.PadRightText(DataHelpers.Db.Record(StringTable.CachedText1485), 12, " "c)
        line += StringTable.GetString1155
        line += DataHelpers.PadRightText(DataHelpers.GetScalarValue(DataHelpers.DataConnection.Connection, StringTable.LookupPrefix & DataHelpers.Db.Record(StringTable.LazyString2009), True), 35, " "c)
        line += StringTable.GetString1155
        ' The report type picks the amount columns. Types 1, 2, 5 and 6 use two columns, and type
        ' 7 swaps their order and may add the balance. Type 3 keeps only second-kind entries and
        ' type 4 only first-kind ones. Any other type leaves writeLine False, so only the running
        ' balance changes.
        Select Case reportType
            Case 1, 2, 5, 6
                ' Under ModeOne, Choice01 or Choice05 in LazyString1962 fills the first column
                ' with the signed amount. Choice02 or Choice06 fills the second column with the
                ' absolute amount. For the totals, any record that is not Choice01 or Choice05
                ' counts as the second kind.
                If mode = ModeOne Then
                    line += IIf(DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice01 Or DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice05, ReportHelpers.FormatNumberValue(DataHelpers.Db.Record(StringTable.AmountColumn), StringTable.AmountFormat), Space(10) + StringTable.CachedText1480)
                    line += IIf(DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice02 Or DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice06, ReportHelpers.FormatNumberValue(Math.Abs(DataHelpers.Db.Record(StringTable.AmountColumn)), StringTable.AmountFormat), Space(10) + StringTable.CachedText1480)

                    If DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice01 Or DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice05 Then
                        state(OptionFive) += DataHelpers.Db.Record(StringTable.AmountColumn)
                        state(OptionNine) += DataHelpers.Db.Record(StringTable.AmountColumn)
                    Else
                        state(OptionSix) += Math.Abs(DataHelpers.Db.Record(StringTable.AmountColumn))
                        state(OptionTen) += Math.Abs(DataHelpers.Db.Record(StringTable.AmountColumn))
                    End If
                Else
                    ' In other modes a record also qualifies through LazyStringAt32298 (Choice03
                    ' or Choice04) or through Choice07 or Choice08 in LazyString1962.
                    line += IIf(DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice01 Or DataHelpers.Db.Record(StringTable.LazyStringAt32298) = BalanceTools.Choice03 Or DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice07, ReportHelpers.FormatNumberValue(DataHelpers.Db.Record(StringTable.AmountColumn), StringTable.AmountFormat), Space(10) + StringTable.CachedText1480)
                    line += IIf(DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice02 Or DataHelpers.Db.Record(StringTable.LazyStringAt32298) = BalanceTools.Choice04 Or DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice08, ReportHelpers.FormatNumberValue(Math.Abs(DataHelpers.Db.Record(StringTable.AmountColumn)), StringTable.AmountFormat), Space(10) + StringTable.CachedText1480)

                    If DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice01 Or DataHelpers.Db.Record(StringTable.LazyStringAt32298) = BalanceTools.Choice03 Or DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice07 Then
                        state(OptionFive) += DataHelpers.Db.Record(StringTable.AmountColumn)
                        state(OptionNine) += DataHelpers.Db.Record(StringTable.AmountColumn)
                    Else
                        state(OptionSix) += Math.Abs(DataHelpers.Db.Record(StringTable.AmountColumn))
                        state(OptionTen) += Math.Abs(DataHelpers.Db.Record(StringTable.AmountColumn))
                    End If
                End If

                ' Type 5 rows only feed the totals. The day summary written at the next date
                ' change is what appears in the output.
                If reportType = 5 Then
                    writeLine = False
                Else
                    writeLine = True
                End If
            ' Type 7 puts second-kind amounts in the first column and first-kind amounts in the
            ' second, both unsigned.
            Case 7
                writeLine = True

                If mode = ModeOne Then
                    line += IIf(DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice02 Or DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice06, ReportHelpers.FormatNumberValue(Math.Abs(DataHelpers.Db.Record(StringTable.AmountColumn)), StringTable.AmountFormat), Space(10) + StringTable.CachedText1480)
                    line += IIf(DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice01 Or DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice05, ReportHelpers.FormatNumberValue(Math.Abs(DataHelpers.Db.Record(StringTable.AmountColumn)), StringTable.AmountFormat), Space(10) + StringTable.CachedText1480)

                    ' Under ModeOne the absolute amounts add to the totals.
                    If DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice02 Or DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice06 Then
                        state(OptionFive) += Math.Abs(DataHelpers.Db.Record(StringTable.AmountColumn))
                        state(OptionNine) += Math.Abs(DataHelpers.Db.Record(StringTable.AmountColumn))
                    Else
                        state(OptionSix) += Math.Abs(DataHelpers.Db.Record(StringTable.AmountColumn))
                        state(OptionTen) += Math.Abs(DataHelpers.Db.Record(StringTable.AmountColumn))
                    End If
                Else
                    line += IIf(DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice02 Or DataHelpers.Db.Record(StringTable.LazyStringAt32298) = BalanceTools.Choice04 Or DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice08, ReportHelpers.FormatNumberValue(Math.Abs(DataHelpers.Db.Record(StringTable.AmountColumn)), StringTable.AmountFormat), Space(10) + StringTable.CachedText1480)
                    line += IIf(DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice01 Or DataHelpers.Db.Record(StringTable.LazyStringAt32298) = BalanceTools.Choice03 Or DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice07, ReportHelpers.FormatNumberValue(Math.Abs(DataHelpers.Db.Record(StringTable.AmountColumn)), StringTable.AmountFormat), Space(10) + StringTable.CachedText1480)

                    ' In other modes they are subtracted instead. Example: a Choice02 record of
                    ' -30 lowers OptionFive and OptionNine by 30.
                    If DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice02 Or DataHelpers.Db.Record(StringTable.LazyStringAt32298) = BalanceTools.Choice04 Or DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice08 Then
                        state(OptionFive) -= Math.Abs(DataHelpers.Db.Record(StringTable.AmountColumn))
                        state(OptionNine) -= Math.Abs(DataHelpers.Db.Record(StringTable.AmountColumn))
                    Else
                        state(OptionSix) -= Math.Abs(DataHelpers.Db.Record(StringTable.AmountColumn))
                        state(OptionTen) -= Math.Abs(DataHelpers.Db.Record(StringTable.AmountColumn))
                    End If
                End If

                ' With showBalance set, the row ends with the unsigned running balance and a sign
                ' suffix, the same form as the balance line.
                If showBalance And reportType <> 6 Then
                    line += ReportHelpers.FormatNumberValue(Math.Abs(state(OptionSeven)), StringTable.AmountFormat) + IIf(state(OptionSeven) > 0, StringTable.CachedString570, StringTable.CachedText1480)
                End If
            ' Type 3 lists only second-kind entries, unsigned. Records of the other kind produce
            ' no row and leave the totals unchanged.
            Case 3
                If mode = ModeOne Then
                    If DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice02 Or DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice06 Then
                        line += ReportHelpers.FormatNumberValue(Math.Abs(DataHelpers.Db.Record(StringTable.AmountColumn)), StringTable.CachedText1523)
                        state(OptionSix) += Math.Abs(DataHelpers.Db.Record(StringTable.AmountColumn))
                        state(OptionTen) += Math.Abs(DataHelpers.Db.Record(StringTable.AmountColumn))

                        writeLine = True
                    End If
                Else
                    If DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice02 Or DataHelpers.Db.Record(StringTable.LazyStringAt32298) = BalanceTools.Choice04 Or DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice08 Then
                        line += ReportHelpers.FormatNumberValue(Math.Abs(DataHelpers.Db.Record(StringTable.AmountColumn)), StringTable.CachedText1523)
                        state(OptionSix) += Math.Abs(DataHelpers.Db.Record(StringTable.AmountColumn))
                        state(OptionTen) += Math.Abs(DataHelpers.Db.Record(StringTable.AmountColumn))

                        writeLine = True
                    End If
                End If
            ' Type 4 lists only first-kind entries with their signed amount. Other records produce
            ' no row.
            Case 4
                If mode = ModeOne Then
                    If DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice01 Or DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice05 Then
                        line += ReportHelpers.FormatNumberValue(DataHelpers.Db.Record(StringTable.AmountColumn), StringTable.CachedText1523)
                        state(OptionFive) += DataHelpers.Db.Record(StringTable.AmountColumn)
                        state(OptionNine) += DataHelpers.Db.Record(StringTable.AmountColumn)

                        writeLine = True
                    End If
                Else
                    If DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice01 Or DataHelpers.Db.Record(StringTable.LazyStringAt32298) = BalanceTools.Choice03 Or DataHelpers.Db.Record(StringTable.LazyString1962) = BalanceTools.Choice07 Then
                        line += ReportHelpers.FormatNumberValue(DataHelpers.Db.Record(StringTable.AmountColumn), StringTable.CachedText1523)
                        state(OptionFive) += DataHelpers.Db.Record(StringTable.AmountColumn)
                        state(OptionNine) += DataHelpers.Db.Record(StringTable.AmountColumn)

                        writeLine = True
                    End If
                End If
        End Select

        If writeLine Then
            ' A type 1 row first gets a heading for its day, once per day. The heading holds the
            ' weekday, the day zero-padded to two digits (7 becomes "07"), GetString5772 and the
            ' month name. It is centred in the width of headers(9) and wrapped in the heading
            ' markup. OptionEight already holds this record's date because the day-break step ran
            ' first.
            If reportType = 1 And Not dayHeaderWritten Then
                Dim headingDate As Date = DateHelper.ParseToDateString(Me.DateTool.SetDateInShowFormat(state(OptionEight), True))
                heading = ReportHelpers.HeadingOpen + ReportHelpers.HeadingStyleOpen + DataHelpers.CenterText(WeekdayName(headingDate.DayOfWeek + 1) & StringTable.GetString1155 & DataHelpers.PadLeftText(DateHelper.ParseDay(state(OptionEight)), 2, "0"c) & StringTable.GetString5772 & MonthName(DateHelper.ParseMonth(state(OptionEight))), Len(headers(9))) + ReportHelpers.HeadingStyleClose + ReportHelpers.HeadingClose
                ReportHelpers.AppendToBuffer(state(OptionTwo), heading)
                lineCount += 1

                ' A filler line the width of headers(9) separates the heading from the first row.
                ReportHelpers.AppendToBuffer(state(OptionTwo), DataHelpers.FitText(StringTable.GetString1155, Len(headers(9))))
                lineCount += 1

                dayHeaderWritten = True
            End If

            ReportHelpers.AppendToBuffer(state(OptionTwo), line)
            lineCount += 1

            ' Narration takes up to 35 characters of NarrationColumn from position 1, trimmed, and
            ' is skipped when empty. The 19-space indent is for rows that begin with month-day,
            ' and the 13-space indent is for type 1 rows without it.
            If showNarration Then
                Dim narrationLines As Integer = 1
                For i As Integer = 1 To narrationLines
                    narration = DataHelpers.TrimText(ReportHelpers.SafeSubstring(DataHelpers.Db.Record(StringTable.NarrationColumn), i, 35))
                    If narration <> StringTable.EmptyText Then
                        line = Space(IIf(reportType > 1, 19, 13)) + StringTable.NarrationIndent
                        line += ReportHelpers.NarrationOpen + narration + ReportHelpers.NarrationClose
                        line += StringTable.LineEnd
                        ReportHelpers.AppendToBuffer(state(OptionTwo), line)
                        lineCount += 1

                        ' Narration can push a page past 58 lines, so the page break is checked
                        ' here as well. The header line (skipped for types 1 and 5), the page
                        ' label and the form feed go to Me.Handle rather than to the
                        ' state(OptionTwo) buffer.
                        If lineCount > 58 Then
                            If reportType <> 1 And reportType <> 5 Then
                                headerText = Me.BuildDisplayText(reportType, showBalance, headers, state, Space(54))
                                ReportHelpers.AppendToBuffer(Me.Handle, headers(9))
                                ReportHelpers.AppendToBuffer(Me.Handle, headerText)
                            End If
                            ReportHelpers.AppendToBuffer(Me.Handle, headers(9))
                            ' Str adds a leading space before a non-negative number (Str(3) is "
                            ' 3"), and TrimText removes it before the number follows the page
                            ' label.
                            ReportHelpers.AppendToBuffer(Me.Handle, StringTable.LazyStringAt32337 + DataHelpers.TrimText(Str(pageNumber)))
                            ReportHelpers.AppendToBuffer(Me.Handle, ReportHelpers.FormFeedChar)
                            pageNumber += 1
                            ' The count restarts at 1 for the new page. WriteRowFields then puts
                            ' the column headings into the buffer and receives lineCount, so it
                            ' can count its own lines.
                            lineCount = 1
                            Me.WriteRowFields(state(OptionTwo), headers, lineCount, False)
                        End If
                    End If
                Next
            End If

            ' OptionOne records that at least one detail row has been written.
            If Not state(OptionOne) Then state(OptionOne) = True
        End If

        ' This check runs on every call, including calls that wrote nothing, so a page that a
        ' summary or balance line filled still gets its footer and a fresh set of headings.
        If lineCount > 58 Then
            If reportType <> 1 And reportType <> 5 Then
                headerText = Me.BuildDisplayText(reportType, showBalance, headers, state, Space(54))
                ReportHelpers.AppendToBuffer(Me.Handle, headers(9))
                ReportHelpers.AppendToBuffer(Me.Handle, headerText)
                lineCount += 2
            End If
            ReportHelpers.AppendToBuffer(Me.Handle, headers(9))
            ReportHelpers.AppendToBuffer(Me.Handle, StringTable.LazyStringAt32337 + DataHelpers.TrimText(Str(pageNumber)))
            ReportHelpers.AppendToBuffer(Me.Handle, ReportHelpers.FormFeedChar)
            pageNumber += 1
            lineCount = 1
            Me.WriteRowFields(state(OptionTwo), headers, lineCount, False)
        End If

        ' The caller gets its progress from the ByRef arguments and state, not from this value.
        Return True
    End Function
End Class
End Namespace
