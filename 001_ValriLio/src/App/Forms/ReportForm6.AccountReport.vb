' Builds an account balance report for every account code after index 0, either as HTML filled
' into a template held in ReportHelpers.OutputBuffer or as fixed-width print lines appended to
' output. For each account it opens an OleDb reader on DataHelpers.ConnectionHolder2, gets
' schedule rows from BuildScheduleRows, and hands them to a BuildReport overload that takes
' per-account arguments. The amount that call returns is added to running totals, and the reader
' is closed at the end of that account's pass. mode 1 gives one summary with a line or row per
' account, and other modes give per-account detail. The cumulative check switches from one call
' for all rows to one call per row, and the final balance is also written to two form labels.
Namespace App.Forms
Partial Public Class ReportForm6
    Inherits Form

    ''' <summary>
    ''' Returns headerWidth, which stays 0 on the HTML path, is the value from BuildPrintHeader in
    ''' print mode 1, and is the length of header(8) in other print modes. The parameters are
    ''' untyped, so accountCodes must support Length and indexing; filter is passed unchanged to
    ''' BuildScheduleRows for each account.
    ''' </summary>
    Function BuildReport(output, accountCodes, printOption, mode, filter)
        ' total holds the signed net balance, and positive amounts feed debitTotal in the print
        ' summary; debitTotal and creditTotal only ever receive absolute amounts or sums from the
        ' per-account calls.
        Dim printLine, accountIdx, amount, total, debitTotal, creditTotal, rows, headerWidth, header
        Dim dateRange As String = Localization.StringTable.EmptyValue()
        ' A date range caption is built only when SixthOptionRadio is checked, with
        ' EndDatePicker's text placed before StartDatePicker's; otherwise the header sections get
        ' the empty value.
        If SixthOptionRadio.Checked = True Then dateRange = Localization.StringTable.GetCachedString8130() & (EndDatePicker.Text & (Localization.StringTable.GetCachedString8131() & StartDatePicker.Text))
        headerWidth = 0
        total = 0.0
        debitTotal = 0.0
        creditTotal = 0.0
        ' flags is shared by every per-row call and only flags(2) is set here, so the same array
        ' is rewritten before each call.
        Dim flags(2) As Object
        If My.Forms.ReportOptionsForm.HtmlOutputOption.Checked Then
            ' The template file name gets an extra part only when mode is 2, so mode 2 and all
            ' other modes read different templates from DataHelpers.TemplateFolder; the whole file
            ' text replaces OutputBuffer.
            ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.TemplateFolder & Localization.StringTable.StringAt32494() & IIf(mode = 2, Localization.StringTable.LookupString18513(), Localization.StringTable.EmptyValue()) & Localization.StringTable.CachedStringAt18835())
            Dim sections = New ArrayList
            Dim items = New ArrayList
            ' mode 1 builds one table for all accounts: one shared item list, one totals row at
            ' the end, and the net balance shown above the table.
            If mode = 1 Then
                Dim totalsRow(2) As Object
                ' columns has one slot more than totalsRow, here four: slot 0 later holds the item
                ' list and slots 1 to 3 hold the column headings.
                Dim columns(totalsRow.Length) As Object
                My.Forms.ReportHeaderForm.AddHeaderSection(sections, Localization.StringTable.StringAt32495(), False, dateRange, False, False)
                columns(1) = Localization.StringTable.StringAt32496()
                columns(2) = Localization.StringTable.StringAt32497()
                columns(3) = Localization.StringTable.StringAt32498()
                ' sums is filled by the per-account call; slots 1 and 2 are added to the debit and
                ' credit totals after each call, and slot 0 is not read here.
                Dim sums(2) As Double
                ' Index 0 of accountCodes is never processed, because each account loop in this
                ' method starts at 1.
                For accountIdx = 1 To accountCodes.Length - 1
                    ' The command text puts the account code between two fixed strings, and the
                    ' reader stays open on ConnectionHolder2 until CloseReader runs at the end of
                    ' this iteration, after the rows have been built and reported.
                    DataHelpers.ConnectionHolder2.Command = New System.Data.OleDb.OleDbCommand(Localization.StringTable.StringAt32499() & accountCodes(accountIdx) & Localization.StringTable.StringAt32500(), DataHelpers.ConnectionHolder2.connectionString)
                    DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader
                    ' Accounts whose schedule has one row or none are skipped by the rows.Length >
                    ' 1 checks in both branches below.
                    rows = BuildScheduleRows(accountCodes(accountIdx), BalanceTools.Choice15, filter)
                    If Me.GetCumulativeCheck.Checked = True Then
                        Dim accountItems = New ArrayList
                        If rows.Length > 1 Then
                            For i As Integer = 0 To rows.Length - 1
                                ' With three rows the flag goes False, False, True, so only the
                                ' last call for an account sees the end-of-account mark.
                                flags(2) = IIf(i = rows.Length - 1, True, False)
                                ' Each row's call returns that row's amount, which is added to the
                                ' net total; sums is read after every call rather than once per
                                ' account.
                                amount = (BuildReport(output, accountCodes(accountIdx), BalanceTools.Choice15, rows(i), False, , mode, accountItems, sums, flags))
                                total = total + amount
                                debitTotal = debitTotal + sums(1)
                                creditTotal = creditTotal + sums(2)
                            Next
                        End If
                        ' Each account starts an empty list, as BuildReport carries a balance in only
                        ' when the list already holds rows; its rows then join the table's list.
                        items.AddRange(accountItems)
                    Else
                        If rows.Length > 1 Then
                            ' Without the cumulative check the whole rows array goes in one call,
                            ' which appends straight to the shared items list.
                            amount = (BuildReport(output, accountCodes(accountIdx), BalanceTools.Choice15, rows, False, , mode, items, sums))
                            total = total + amount
                            debitTotal = debitTotal + sums(1)
                            creditTotal = creditTotal + sums(2)
                        End If
                    End If
                    ' Closing here, after both branches, releases the reader whether or not the
                    ' account produced any rows.
                    DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader)
                Next
                ' ReDim without Preserve gives a fresh array with upper bound 2 (Length 3 minus
                ' 1), so the totals row starts with all three slots empty before being filled.
                ReDim totalsRow(totalsRow.Length - 1)
                totalsRow(0) = Localization.StringTable.EmptyValue()
                totalsRow(1) = ReportHelpers.FormatNumberValue(debitTotal, Localization.StringTable.CachedText1523())
                totalsRow(2) = ReportHelpers.FormatNumberValue(creditTotal, Localization.StringTable.CachedText1523())
                ' The totals row is added after every account's items, so it is the last row of
                ' the table, with an empty first cell.
                items.Add(totalsRow)
                ' The net balance is shown unsigned, with a suffix chosen by total > 0; for
                ' example -40 shows 40 with the second suffix, and 0 also gets the second suffix.
                sections.Add({Localization.StringTable.StringAt32501(), ReportHelpers.FormatNumberValue(System.Math.Abs(total), Localization.StringTable.CachedText1523()) & IIf(total > 0, Localization.StringTable.StringAt32502(), Localization.StringTable.StringAt32503())})
                columns(0) = items
                ' Clone gives the section its own copy of the columns array, so a later change to
                ' columns(0) does not alter what was added; the item list inside it is still the
                ' same object.
                sections.Add({Localization.StringTable.StringAt32504(), columns.Clone})
                ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(sections, ReportHelpers.OutputBuffer)
            Else
                ' Other modes build one table per account, inserted between the template's fixed
                ' parts. totalsRow has eight slots, so columns has nine: slot 0 for items and 1 to
                ' 8 for headings.
                Dim totalsRow(7) As Object
                Dim columns(totalsRow.Length) As Object
                Dim body As String = Localization.StringTable.EmptyValue()
                columns(1) = Localization.StringTable.LookupString17194()
                columns(2) = Localization.StringTable.StringAt32505()
                columns(3) = Localization.StringTable.StringAt32506()
                columns(4) = Localization.StringTable.LookupString18573()
                columns(5) = Localization.StringTable.StringAt32507()
                columns(6) = Localization.StringTable.LookupString18588()
                columns(7) = Localization.StringTable.StringAt32497()
                columns(8) = Localization.StringTable.StringAt32498()
                ' The sections list is still empty here, so this render pass runs over the loaded
                ' template before it is split.
                ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(sections, ReportHelpers.OutputBuffer)
                ' SplitTemplate cuts the buffer at the two marker strings; template(1) is used as
                ' the per-account fragment, and template(2) and template(3) wrap the joined body
                ' at the end.
                Dim template = DataHelpers.SplitTemplate(Localization.StringTable.StringAt32508(), Localization.StringTable.StringAt32509(), ReportHelpers.OutputBuffer)
                For accountPos As Integer = 1 To accountCodes.Length - 1
                    ' items and sections are recreated per account, so one account's rows and
                    ' sections never reach the next account's table.
                    items = New ArrayList
                    sections = New ArrayList
                    My.Forms.ReportHeaderForm.AddHeaderSection(sections, Localization.StringTable.StringAt32462(), False, dateRange, False, False)
                    DataHelpers.ConnectionHolder2.Command = New System.Data.OleDb.OleDbCommand(Localization.StringTable.StringAt32499() & accountCodes(accountPos) & Localization.StringTable.StringAt32500(), DataHelpers.ConnectionHolder2.connectionString)
                    DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader
                    rows = BuildScheduleRows(accountCodes(accountPos), BalanceTools.Choice15, filter)
                    ' In cumulative mode an account is rendered even when it has one row or none,
                    ' showing a zero balance; the other branch skips such accounts entirely.
                    If Me.GetCumulativeCheck.Checked = True Then
                        amount = 0
                        ' The account name comes from a scalar query on ConnectionHolder, not
                        ' ConnectionHolder2, with the code appended to NameLookupSql.
                        sections.Add({Localization.StringTable.StringAt32496(), DataHelpers.GetScalarText(DataHelpers.ConnectionHolder.connectionString, Localization.StringTable.NameLookupSql() & accountCodes(accountPos), True)})
                        If rows.Length > 1 Then
                            For i As Integer = 0 To rows.Length - 1
                                flags(2) = IIf(i = rows.Length - 1, True, False)
                                amount = amount + (BuildReport(output, accountCodes(accountPos), BalanceTools.Choice15, rows(i), False, , mode, items, , flags))
                            Next
                        End If
                        ' amount is this account's own balance, reset to 0 above and added to
                        ' total only after all its rows are summed.
                        total = total + amount
                        columns(0) = items
                        sections.Add({Localization.StringTable.StringAt32504(), columns.Clone})
                        ' Here a zero balance takes the first suffix because the test is amount >=
                        ' 0, unlike the mode 1 summary, which tests total > 0.
                        sections.Add({Localization.StringTable.StringAt32501(), ReportHelpers.FormatNumberValue(System.Math.Abs(amount), Localization.StringTable.CachedText1523()) & IIf(amount >= 0, Localization.StringTable.StringAt32502(), Localization.StringTable.StringAt32503())})
                        ' Each rendered account fragment is followed by CachedText1528, and the
                        ' next statement adds it again together with DefaultSlot, so every account
                        ' block ends with both.
                        body &= ReportHelpers.RenderTableList(sections, template(1)) & Localization.StringTable.CachedText1528()
                        body = (body + (Localization.StringTable.CachedText1528() + ReportHelpers.DefaultSlot))
                    Else
                        If rows.Length > 1 Then
                            sections.Add({Localization.StringTable.StringAt32496(), DataHelpers.GetScalarText(DataHelpers.ConnectionHolder.connectionString, Localization.StringTable.NameLookupSql() & accountCodes(accountPos), True)})
                            amount = (BuildReport(output, accountCodes(accountPos), BalanceTools.Choice15, rows, False, , mode, items))
                            total = total + amount
                            columns(0) = items
                            sections.Add({Localization.StringTable.StringAt32504(), columns.Clone})
                            sections.Add({Localization.StringTable.StringAt32501(), ReportHelpers.FormatNumberValue(System.Math.Abs(amount), Localization.StringTable.CachedText1523()) & IIf(amount >= 0, Localization.StringTable.StringAt32502(), Localization.StringTable.StringAt32503())})
                            body &= ReportHelpers.RenderTableList(sections, template(1)) & Localization.StringTable.CachedText1528()
                            body = (body + (Localization.StringTable.CachedText1528() + ReportHelpers.DefaultSlot))
                        End If
                    End If
                    DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader)
                Next
                ' The final buffer is the template's leading part, then every account block in
                ' account order, then its trailing part.
                ReportHelpers.OutputBuffer = (template(2) & body & template(3))
            End If
        Else
            ' Print mode 1 writes one line per account with its balance in the debit or credit
            ' column, followed by totals and the net balance.
            If mode = 1 Then
                ' BuildPrintHeader writes the page header and returns the width that this method
                ' returns; LineCount and PageNumber live in ReportHelpers and carry across pages.
                headerWidth = BuildPrintHeader(output, ReportHelpers.LineCount, ReportHelpers.PageNumber)
                For accountIdx = 1 To accountCodes.Length - 1
                    DataHelpers.ConnectionHolder2.Command = New System.Data.OleDb.OleDbCommand(Localization.StringTable.StringAt32499() & accountCodes(accountIdx) & Localization.StringTable.StringAt32500(), DataHelpers.ConnectionHolder2.connectionString)
                    DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader
                    rows = BuildScheduleRows(accountCodes(accountIdx), BalanceTools.Choice15, filter)
                    If Me.GetCumulativeCheck.Checked = True Then
                        ' balance, entries and sumsRow are fresh for each account; entries and
                        ' sumsRow go to the per-row calls, but only the returned amounts are used
                        ' here.
                        Dim balance As Double = 0
                        Dim entries = New ArrayList
                        Dim sumsRow(2) As Double
                        ' This loop has no rows.Length > 1 check, so an account with a single row
                        ' is still summed and printed, and one with no rows prints a zero balance.
                        For i As Integer = 0 To rows.Length - 1
                            flags(2) = IIf(i = rows.Length - 1, True, False)
                            amount = (BuildReport(output, accountCodes(accountIdx), BalanceTools.Choice15, rows(i), printOption, , mode, entries, sumsRow, flags))
                            balance = balance + amount
                        Next
                        total = total + balance
                        entries = New ArrayList
                        ' The account name is padded to 35 characters and followed by two spaces,
                        ' so amounts start in a fixed column.
                        printLine = DataHelpers.PadText(DataHelpers.GetScalarText(DataHelpers.ConnectionHolder.connectionString, Localization.StringTable.NameLookupSql() & accountCodes(accountIdx), True), 35, " "c)
                        printLine += Space(2)
                        ' A positive balance goes in the first amount column. Anything else, zero
                        ' included, goes after 12 spaces, a marker and two spaces; for example
                        ' -250 prints 250 in that second position and adds 250 to creditTotal.
                        If balance > 0 Then
                            printLine += (ReportHelpers.FormatNumberValue(System.Math.Abs(balance), Localization.StringTable.CachedText1523()))
                            debitTotal += System.Math.Abs(balance)
                        Else
                            printLine += Space(12)
                            printLine += Localization.StringTable.CachedText1480()
                            printLine += Space(2)
                            printLine += (ReportHelpers.FormatNumberValue(System.Math.Abs(balance), Localization.StringTable.CachedText1523()))
                            creditTotal += System.Math.Abs(balance)
                        End If
                        ReportHelpers.AppendToBuffer(output, printLine)
                        ReportHelpers.LineCount = ReportHelpers.LineCount + 1
                        ' After the 59th line on a page, LineCount exceeds 58, so a 65-unit rule
                        ' and a form feed end the page. The count then restarts at 1 and the
                        ' header is printed again for the next page.
                        If ReportHelpers.LineCount > 58 Then
                            ReportHelpers.AppendToBuffer(output, DataHelpers.RepeatText(Localization.StringTable.StringAt32510(), 65))
                            ReportHelpers.AppendToBuffer(output, ReportHelpers.FormFeedChar)
                            ReportHelpers.LineCount = 1
                            ReportHelpers.PageNumber = ReportHelpers.PageNumber + 1
                            BuildPrintHeader(output, ReportHelpers.LineCount, ReportHelpers.PageNumber)
                        End If
                    Else
                        If rows.Length > 1 Then
                            ' The non-cumulative call passes mode as the literal 1 and no item
                            ' list, and the returned amount is printed the same way as above.
                            amount = (BuildReport(output, accountCodes(accountIdx), BalanceTools.Choice15, rows, printOption, , 1))
                            total = total + amount
                            printLine = DataHelpers.PadText(DataHelpers.GetScalarText(DataHelpers.ConnectionHolder.connectionString, Localization.StringTable.NameLookupSql() & accountCodes(accountIdx), True), 35, " "c)
                            printLine += Space(2)
                            If amount > 0 Then
                                printLine += (ReportHelpers.FormatNumberValue(System.Math.Abs(amount), Localization.StringTable.CachedText1523()))
                                debitTotal += System.Math.Abs(amount)
                            Else
                                printLine += Space(12)
                                printLine += Localization.StringTable.CachedText1480()
                                printLine += Space(2)
                                printLine += (ReportHelpers.FormatNumberValue(System.Math.Abs(amount), Localization.StringTable.CachedText1523()))
                                creditTotal += System.Math.Abs(amount)
                            End If
                            ReportHelpers.AppendToBuffer(output, printLine)
                            ReportHelpers.LineCount = ReportHelpers.LineCount + 1
                            If ReportHelpers.LineCount > 58 Then
                                ReportHelpers.AppendToBuffer(output, DataHelpers.RepeatText(Localization.StringTable.CachedText1435(), 65))
                                ReportHelpers.AppendToBuffer(output, ReportHelpers.FormFeedChar)
                                ReportHelpers.LineCount = 1
                                ReportHelpers.PageNumber = ReportHelpers.PageNumber + 1
                                BuildPrintHeader(output, ReportHelpers.LineCount, ReportHelpers.PageNumber)
                            End If
                        End If
                    End If
                    DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader)
                Next
                ' After all accounts come a rule, then the debit and credit totals aligned under
                ' the amount columns by the 35 + 2 leading spaces, another rule, and the net
                ' balance line.
                ReportHelpers.AppendToBuffer(output, DataHelpers.RepeatText(Localization.StringTable.CachedText1435(), 65))
                ReportHelpers.LineCount = ReportHelpers.LineCount + 1
                printLine = Space(35)
                printLine += Space(2)
                printLine += (ReportHelpers.FormatNumberValue(debitTotal, Localization.StringTable.CachedText1523()))
                printLine += Space(2)
                printLine += (ReportHelpers.FormatNumberValue(creditTotal, Localization.StringTable.CachedText1523()))
                ReportHelpers.AppendToBuffer(output, printLine)
                ReportHelpers.AppendToBuffer(output, DataHelpers.RepeatText(Localization.StringTable.CachedText1435(), 65))
                printLine = Localization.StringTable.StringAt32511()
                printLine += ReportHelpers.FormatNumberValue(System.Math.Abs(total), Localization.StringTable.CachedText1523())
                ' The side word is chosen by total > 0, so a zero net total takes the second word;
                ' the value itself is printed unsigned.
                printLine += Localization.StringTable.BalanceSeparator() + IIf(total > 0, Localization.StringTable.StringAt32512(), Localization.StringTable.StringAt32513()) + Localization.StringTable.BalanceTerminator()
                ReportHelpers.AppendToBuffer(output, printLine)
                ReportHelpers.AppendToBuffer(output, DataHelpers.RepeatText(Localization.StringTable.CachedText1435(), 65))
                ReportHelpers.AppendToBuffer(output, ReportHelpers.FormFeedChar)
            Else
                ' Other print modes build a ten-slot header array that is passed to each
                ' per-account call; slot 0 is left empty.
                header = New Object(9) {}
                header(7) = Localization.StringTable.StringAt32514()
                header(8) = Localization.StringTable.StringAt32515()
                ' The length of header(8) sets the width used for centering and for the rules in
                ' slots 6 and 9, and becomes the return value.
                headerWidth = Len(header(8))
                If ReportHelpers.WidePrintStart <> Localization.StringTable.EmptyValue() Then
                    ' When wide-print codes are set, the title sits between WidePrintStart and
                    ' WidePrintEnd and is centered in half the width; with a width of 80 it is
                    ' centered in 40.
                    header(1) = (ReportHelpers.WidePrintStart & DataHelpers.CenterText(DataHelpers.CleanText(DataHelpers.SettingsStore(DataHelpers.CurrentIndex)), headerWidth / 2) & ReportHelpers.WidePrintEnd)
                Else
                    header(1) = DataHelpers.CenterText(DataHelpers.CleanText(DataHelpers.SettingsStore(DataHelpers.CurrentIndex)), headerWidth)
                End If
                header(2) = DataHelpers.CenterText(Localization.StringTable.StringAt32462(), headerWidth)
                ' The period line joins three dates formatted by DataHelpers: NextPeriodStart,
                ' PeriodStart and PeriodEnd, in that order.
                header(3) = DataHelpers.CenterText(Localization.StringTable.LazyStringAt32326() & DataHelpers.FormatDate(DataHelpers.NextPeriodStart, True) & Localization.StringTable.LazyStringAt32327() & DataHelpers.FormatDate(DataHelpers.PeriodStart, True) & Localization.StringTable.GetCachedString7956() & DataHelpers.FormatDate(DataHelpers.PeriodEnd, True), headerWidth)
                header(4) = DataHelpers.CenterText(Localization.StringTable.GetString1155(), headerWidth)
                header(5) = Localization.StringTable.GetString1155()
                header(6) = DataHelpers.RepeatText(Localization.StringTable.CachedText1435(), headerWidth)
                header(9) = DataHelpers.RepeatText(Localization.StringTable.CachedText1435(), headerWidth)
                For accountIdx = 1 To accountCodes.Length - 1
                    DataHelpers.ConnectionHolder2.Command = New System.Data.OleDb.OleDbCommand(Localization.StringTable.StringAt32499() & accountCodes(accountIdx) & Localization.StringTable.StringAt32500(), DataHelpers.ConnectionHolder2.connectionString)
                    DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader
                    rows = BuildScheduleRows(accountCodes(accountIdx), BalanceTools.Choice15, filter)
                    ' Each account gets a new entryList, which is passed with the header array to
                    ' every per-row call.
                    If Me.GetCumulativeCheck.Checked = True Then
                        Dim entryList = New ArrayList
                        total = 0
                        For i As Integer = 0 To rows.Length - 1
                            flags(2) = IIf(i = rows.Length - 1, True, False)
                            total = total + (BuildReport(output, accountCodes(accountIdx), BalanceTools.Choice15, rows(i), printOption, header, mode, entryList, , flags))
                        Next
                    Else
                        ' Without the cumulative check an account needs more than one row, and the
                        ' call passes mode as 1 along with the header array.
                        If rows.Length > 1 Then amount = (BuildReport(output, accountCodes(accountIdx), BalanceTools.Choice15, rows, printOption, header, 1)) : total = total + amount
                    End If
                    DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader)
                Next
                ' The net balance line is printed only in cumulative mode, in the same format as
                ' the mode 1 summary.
                If Me.GetCumulativeCheck.Checked = True Then
                    printLine = Localization.StringTable.StringAt32511()
                    printLine += ReportHelpers.FormatNumberValue(System.Math.Abs(total), Localization.StringTable.CachedText1523())
                    printLine += Localization.StringTable.BalanceSeparator() + IIf(total > 0, Localization.StringTable.StringAt32512(), Localization.StringTable.StringAt32513()) + Localization.StringTable.BalanceTerminator()
                    ReportHelpers.AppendToBuffer(output, printLine)
                End If
            End If
        End If
        ' Both labels are set on every path; the caption suffix is chosen by total > 0, and the
        ' amount is shown unsigned.
        GetInterestTotalLabel.Text = (Localization.StringTable.StringAt32516() & IIf(total > 0, Localization.StringTable.StringAt32517(), Localization.StringTable.StringAt32518()))
        GetTotalLabel.Text = ReportHelpers.FormatNumberValue(System.Math.Abs(total), Localization.StringTable.CachedText1523())
        Return headerWidth
    End Function

End Class
End Namespace
