' Turns one report row into fixed-width text lines and appends them to the shared text buffer held
' in state(_codeTwoA), choosing the layout by printType. Layouts 3 and 4 also read the row's
' related records through an OleDb query, work out simple interest on them and on the row's
' outstanding remainder, and can add indented detail lines beneath the main line. Every call adds
' to the shared running values: state(_codeFiveA), the totals array, rowNumber, lineCount and
' pageNumber. The _initialized field makes the detail headings print only once per page. A page
' break is written once lineCount passes 58.
Imports mySWTOOL.melraRel
Imports myGTOOL
Imports mySWTOOL
Imports Localization

Namespace App.Forms
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Always returns True. rowNumber, lineCount and pageNumber are passed ByRef so the caller's
    ''' counters carry on to the next row. Fields are read late-bound with CallByName, so the row
    ''' needs the property named by StringAt32653 and, for layouts 3 and 4, the one named by
    ''' LookupString17095, which supplies the connection.
    ''' </summary>
    Public Function BuildReportLines(row, ByRef rowNumber, ByRef lineCount, state, printType, pageHeader, ByRef pageNumber, reportKind, reserved, totals, rate, yearDays, showDetails) As Object

        ' These are declared without a type, so they are Object and take part in late-bound
        ' arithmetic and string concatenation.
        Dim docln, docln2, days, interestAmount, ictxtd
        Dim interestTotal As Double = 0
        ' Running sums over the related records, split by record type: type 1 into myperiodsub,
        ' type 2 into myperiodtotal, type 3 into myperiodtotal2.
        Dim myperiodsub As Double = 0
        Dim myperiodtotal As Double = 0
        Dim myperiodtotal2 As Double = 0

        Dim s As String = StringTable.EmptyString()

        ' Holds the detail lines for this row only; they are printed after the main line, and only
        ' when showDetails is set.
        Dim acountofdocls As New ArrayList()

        If Not state(_codeOneA) Then state(_codeOneA) = True

        docln = StringTable.EmptyString()
        docln2 = StringTable.EmptyString()

        ' The amount is added to this running total for every row, whatever the layout.
        state(_codeFiveA) += CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.AmountField())

        ' Only layouts 3 and 4 show a 5-wide running row number and a short month-day date;
        ' rowNumber advances only here.
        If printType = 3 Or printType = 4 Then
            docln += DataHelpers.PadLeftTo(DataHelpers.TrimText(ReportHelpers.FormatNumberValue(rowNumber, StringTable.LookupString15360())), 5, " "c)
            rowNumber += 1
            docln += Space(2)
            docln += DateHelper.FormatMonthDay(CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.DateField()))
            docln += Space(2)
        Else
            docln += GetFromDatePicker().SetDateInShowFormat(CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.DateField()), True)
            docln += Space(4)
        End If

        docln += DataHelpers.PadRightTo(CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.GetCachedString7866()), 12, " "c)
        docln += Space(2)
        ' The name comes from a lookup on the shared connection using NamePrefix plus the row's
        ' LazyString2009 value, padded to 35 so the columns line up.
        docln += DataHelpers.PadRightTo(DataHelpers.LookupText(DataHelpers.ConnectionHolder.Connection, StringTable.NamePrefix() & CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.LazyString2009()), True), 35, " "c)
        docln += Space(2)

        ' Layout 1 is complete after the amount, so its line is written and counted at once.
        If printType = 1 Then
            docln += ReportHelpers.FormatNumberValue(CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.AmountField()), StringTable.CachedText1523())
            ReportHelpers.AppendToBuffer(state(_codeTwoA), docln)
            lineCount += 1
        End If

        If printType = 3 Or printType = 4 Then

            docln += ReportHelpers.FormatNumberValue(CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.AmountField()), StringTable.CachedText1523())
            docln += Space(2)
            If printType = 4 Then
                docln += ReportHelpers.FormatNumberValue(CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.GetString802()), StringTable.CachedText1523())
                docln += Space(2)
                ' An empty date is replaced by ten spaces so the following columns keep their
                ' positions.
                If CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.LookupString18598()).ToString() = StringTable.EmptyString() Then
                    docln += Space(10)
                Else
                    docln += GetFromDatePicker().SetDateInShowFormat(CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.LookupString18598()), True)
                End If
                docln += Space(2)

                docln += ReportHelpers.FormatNumberValue(CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.LookupString18597()), StringTable.CachedText1523())
                docln += Space(2)
                docln += ReportHelpers.FormatNumberValue(CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.StringAt6511()), StringTable.CachedText1523())
                docln += Space(2)
                ' This column is the sum of the two preceding values, not a separate field.
                docln += ReportHelpers.FormatNumberValue(CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.LookupString18597()) + CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.StringAt6511()), StringTable.CachedText1523())
                docln += Space(2)

                ' These totals build up only for layout 4, while _codeOneC and _codeTwoC below
                ' build up for both 3 and 4.
                totals(_codeThreeC) += CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.GetString802())
                totals(_codeFourC) += CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.LookupString18597())
                totals(_codeFiveC) += CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.StringAt6511())

            End If
            If CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.StringAt7231()).ToString() = StringTable.EmptyString() Then
                docln += Space(10)
            Else
                docln += DataHelpers.PadRightTo(GetFromDatePicker().SetDateInShowFormat(CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.StringAt7231()), True), 10, " "c)
            End If
            docln += Space(2)

            ' Reset before the record loop; the interest and per-type sums must cover only this
            ' row's records.
            interestTotal = 0
            myperiodsub = 0
            myperiodtotal = 0
            myperiodtotal2 = 0

            ' The SQL is put together from StringAt32632, then 1 when reportKind equals Choice33
            ' and 2 otherwise, then StringAt7263 and the row's id. It runs on the connection taken
            ' from the row itself.
            _dbCommand = New OleDb.OleDbCommand(StringTable.StringAt32632() & IIf(reportKind = BalanceTools.Choice33, 1, 2) & StringTable.StringAt7263() & CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.IdField()), CallByName(row, StringTable.LookupString17095(), CallType.Get))
            _dataReader = _dbCommand.ExecuteReader

            Do While _dataReader.Read()

                ' Days run from the row's StringAt7231 date to the record's date. Negative results
                ' are clamped to zero, so a record dated before it earns no interest.
                days = ToolModule.GetDateDifference(CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.StringAt7231()), _dataReader(StringTable.DateField()), True)
                days = IIf(days > 0, days, 0)

                s = GetFromDatePicker().SetDateInShowFormat(_dataReader(StringTable.DateField()), True)
                s += Space(2)
                s += ReportHelpers.FormatNumberValue(_dataReader(StringTable.AmountField()), StringTable.AmountFormat())
                s += Space(1)
                ' The type code picks the label: 1 gives FirstTypeLabel, 2 gives GetString3807,
                ' and any other value gives LazyString2147.
                s += IIf(_dataReader(StringTable.TypeField()) = 1, StringTable.FirstTypeLabel(), IIf(_dataReader(StringTable.TypeField()) = 2, StringTable.GetString3807(), StringTable.LazyString2147()))

                ' With a zero rate the detail line has no days or interest columns.
                If rate <> 0 Then

                    If _dataReader(StringTable.TypeField()) = 1 Then
                        ' Only type 1 records earn interest, as amount × days × rate / (yearDays ×
                        ' 100). For example, 1000 over 30 days at rate 10 with yearDays 365 is
                        ' 300000 / 36500 ≈ 8.22.
                        interestAmount = _dataReader(StringTable.AmountField()) * days * rate / (yearDays * 100)
                        interestTotal += interestAmount
                    Else
                        interestAmount = 0
                    End If

                    s += ReportHelpers.FormatNumberValue(days, StringTable.LookupString15360())
                    s += Space(1)
                    s += ReportHelpers.FormatNumberValue(interestAmount, StringTable.StringAt32654())

                Else
                    interestAmount = 0
                End If

                acountofdocls.Add(s)

                myperiodsub += IIf(_dataReader(StringTable.TypeField()) = 1, _dataReader(StringTable.AmountField()), 0)
                myperiodtotal += IIf(_dataReader(StringTable.TypeField()) = 2, _dataReader(StringTable.AmountField()), 0)
                myperiodtotal2 += IIf(_dataReader(StringTable.TypeField()) = 3, _dataReader(StringTable.AmountField()), 0)

            Loop
            ' Closes the command and reader held in the class fields before the row's other
            ' lookups run.
            DataHelpers.CloseReader(_dbCommand, _dataReader, Nothing)

            ' When the LookupString18597 value equals the full amount, days are counted from the
            ' StringAt7231 date to the LookupString18598 date, or are 0 if that date is empty.
            ' Otherwise they are counted to the current date, but only if the current date is
            ' numerically later by Val.
            If CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.LookupString18597()) = CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.AmountField()) Then
                If CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.LookupString18598()) <> StringTable.EmptyString() Then
                    days = ToolModule.GetDateDifference(CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.StringAt7231()), CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.LookupString18598()), True)
                Else
                    days = 0
                End If
            Else
                If Val(DataHelpers.CurrentDate) > Val(CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.StringAt7231())) Then
                    days = ToolModule.GetDateDifference(CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.StringAt7231()), DataHelpers.CurrentDate, True)
                Else
                    days = 0
                End If
            End If

            docln += ReportHelpers.FormatNumberValue(days, StringTable.GetString9040()) ' ilosc dni
            docln += Space(2)

            ' The remainder is the amount minus the LookupString18597 and GetString802 values. For
            ' example, 500 − 200 − 100 gives 200. It is added to totals(_codeOneC) even when it is
            ' negative.
            ictxtd = CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.AmountField()) - CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.LookupString18597()) - CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.GetString802())
            docln += ReportHelpers.FormatNumberValue(ictxtd, StringTable.CachedText1523()) ' reszta
            totals(_codeOneC) += ictxtd

            interestAmount = 0

            If rate <> 0 Then
                If ictxtd > 0 Then
                    ' Only a positive remainder earns interest, using the same formula and the
                    ' days worked out above.
                    interestAmount = ictxtd * days * rate / (yearDays * 100)
                    interestTotal += interestAmount
                Else
                    interestAmount = 0
                End If

                ' An extra detail line for the remainder is added only when the remainder, its
                ' days and the type 1 sum are all positive. Its interest is worked out again from
                ' the same inputs.
                If ictxtd > 0 And days > 0 And myperiodsub > 0 Then
                    s = StringTable.StringAt6392()
                    s += Space(2)
                    s += ReportHelpers.FormatNumberValue(ictxtd, StringTable.AmountFormat())
                    s += Space(1)
                    s += StringTable.LazyString2010()
                    s += ReportHelpers.FormatNumberValue(days, StringTable.LookupString15360())
                    s += Space(1)
                    s += ReportHelpers.FormatNumberValue(ictxtd * days * rate / (yearDays * 100), StringTable.StringAt32654())
                    acountofdocls.Add(s)
                End If

                ' days is recalculated here for the LookupString18597 value and no longer holds
                ' the remainder's period shown earlier in the line.
                If CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.LookupString18598()) <> StringTable.EmptyString() Then
                    days = ToolModule.GetDateDifference(CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.StringAt7231()), CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.LookupString18598()), True)
                Else
                    days = 0
                End If

                ' Interest on the LookupString18597 value is counted only for a positive period
                ' ending at the LookupString18598 date.
                If days > 0 Then
                    interestAmount += CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.LookupString18597()) * days * rate / (yearDays * 100)
                    interestTotal += CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.LookupString18597()) * days * rate / (yearDays * 100)
                End If

                docln += Space(2)

                ' Accrued interest minus the type 2 sum, floored at zero. For example, 12.5 − 5
                ' gives 7.5, while 12.5 − 20 gives 0. The last column is remainder plus this
                ' amount.
                Dim unpaidInterest As Double = IIf(interestTotal - myperiodtotal > 0, interestTotal - myperiodtotal, 0)
                docln += ReportHelpers.FormatNumberValue(unpaidInterest, StringTable.CachedText1523())
                docln += Space(2)
                docln += ReportHelpers.FormatNumberValue(ictxtd + unpaidInterest, StringTable.CachedText1523())
                totals(_codeTwoC) += unpaidInterest

            End If

            ' Layouts 3 and 4 write their main line here, after the interest columns are complete.
            ReportHelpers.AppendToBuffer(state(_codeTwoA), docln)
            lineCount += 1

            If showDetails Then

                If acountofdocls.Count > 0 Then
                    ' The two heading lines come before the first detail block on a page. They
                    ' depend on whether a rate is in use, and _initialized is cleared again at
                    ' each page break.
                    If Not _initialized Then
                        _initialized = True
                        If rate <> 0 Then
                            ReportHelpers.AppendToBuffer(state(_codeTwoA), Space(28) + StringTable.StringAt32655())
                            ReportHelpers.AppendToBuffer(state(_codeTwoA), Space(28) + StringTable.StringAt32656())
                        Else
                            ReportHelpers.AppendToBuffer(state(_codeTwoA), Space(28) + StringTable.StringAt32657())
                            ReportHelpers.AppendToBuffer(state(_codeTwoA), Space(28) + StringTable.StringAt32658())
                        End If
                    End If
                End If

                ' Detail lines are indented 28 spaces to sit under the main line's later columns,
                ' and each one counts toward the page length.
                For x As Integer = 0 To acountofdocls.Count - 1
                    ReportHelpers.AppendToBuffer(state(_codeTwoA), Space(28) + acountofdocls(x))
                    lineCount += 1
                Next

                ' A summary follows only when there is more than one detail line. With a rate it
                ' shows the type 1 sum with interestTotal, and, if the type 2 sum is positive,
                ' that sum with interestTotal minus it, which is not floored here. Without a rate
                ' it shows the type 1 and type 2 sums combined.
                If acountofdocls.Count > 1 Then
                    If rate <> 0 Then
                        ReportHelpers.AppendToBuffer(state(_codeTwoA), Space(28) + StringTable.StringAt32656())
                        ReportHelpers.AppendToBuffer(state(_codeTwoA), Space(28) + StringTable.StringAt32659() + ReportHelpers.FormatNumberValue(myperiodsub, StringTable.AmountFormat()) + StringTable.StringAt32660() + ReportHelpers.FormatNumberValue(interestTotal, StringTable.GetString5828()))

                        If myperiodtotal > 0 Then
                            ReportHelpers.AppendToBuffer(state(_codeTwoA), Space(28) + StringTable.StringAt32661() + ReportHelpers.FormatNumberValue(myperiodtotal, StringTable.AmountFormat()) + StringTable.StringAt32662() + ReportHelpers.FormatNumberValue(interestTotal - myperiodtotal, StringTable.GetString5828()))
                        End If
                        ReportHelpers.AppendToBuffer(state(_codeTwoA), Space(28) + StringTable.StringAt32656())
                    Else
                        ReportHelpers.AppendToBuffer(state(_codeTwoA), Space(28) + StringTable.StringAt32658())
                        ReportHelpers.AppendToBuffer(state(_codeTwoA), Space(28) + StringTable.StringAt32663() + ReportHelpers.FormatNumberValue(myperiodsub + myperiodtotal, StringTable.AmountFormat()))
                    End If
                End If

            End If

        End If

        ' Layout 2 writes two lines: three month-day dates and a padded field, then a second line
        ' indented 28 whose first value depends on reportKind.
        If printType = 2 Then
            docln += ReportHelpers.FormatNumberValue(CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.AmountField()), StringTable.CachedText1523())
            docln += Space(2)
            docln += DateHelper.FormatMonthDay(CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.StringAt7231()))
            docln += Space(1)
            docln += DateHelper.FormatMonthDay(CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.StringAt7234()))
            docln += Space(9)
            docln += DateHelper.FormatMonthDay(CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.StringAt7232()))
            docln += Space(9)
            docln += DataHelpers.PadRightTo(CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.CachedString29090()), 20, " "c)

            docln2 += Space(28)
            If reportKind = BalanceTools.Choice33 Then
                docln2 += CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.AltField())
            Else
                docln2 += CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.GetString895()).ToString()
            End If
            docln2 += Space(23)
            docln2 += CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.StringAt7235())
            docln2 += Space(2)
            docln2 += CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.StringAt7233())
            docln2 += Space(2)
            docln2 += CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.CachedString29091())

            ReportHelpers.AppendToBuffer(state(_codeTwoA), docln)
            lineCount += 1
            ReportHelpers.AppendToBuffer(state(_codeTwoA), docln2)
            lineCount += 1
        End If

        ' After the two lines, ProcessRecords receives the form handle, lineCount, the row id,
        ' reportKind and the row for this row's layout 2 output.
        If printType = 2 Then Me.ProcessRecords(Me.Handle, lineCount, CallByName(row, StringTable.StringAt32653(), CallType.Get, StringTable.IdField()), reportKind, row)

        ' Once more than 58 lines are used, the closing text from pageHeader(_codeFourB) and a
        ' form feed are written. Then pageNumber goes up, the header is reprinted through
        ' WriteSection, and lineCount restarts at the pageHeader CountMember value minus 1.
        If lineCount > 58 Then
            ReportHelpers.AppendToBuffer(Me.Handle, pageHeader(_codeFourB))
            ReportHelpers.AppendToBuffer(Me.Handle, ReportHelpers.FormFeedChar)
            pageNumber += 1
            Me.WriteSection(state(_codeTwoA), pageHeader, pageNumber)
            lineCount = CallByName(pageHeader, StringTable.CountMember(), CallType.Get) - 1
            _initialized = False
        End If

        Return True

    End Function

End Class
End Namespace
