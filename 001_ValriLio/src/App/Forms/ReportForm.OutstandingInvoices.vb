' Builds a plain-text report into a caller-supplied output buffer from rows chosen by a date range
' and up to three optional filters. BuildReport2 assembles one SQL string, then follows one of two
' layouts. Mode 2 uses a fixed 226-column table driven by PrintReport and PrintRow, with page and
' grand totals. Every other mode builds an eight-row header, streams rows through BuildReportLines
' and ends with footer rows written by WriteRecordLine. Mode 3 can first run the same query
' against folders of earlier years, subtotalling each year before the current period. The header
' rows, totals arrays and printState array are handed to those helpers, so their index layout must
' match what the helpers expect.
Imports System.Data.OleDb
Imports Localization

Namespace App.Forms
Partial Public Class ReportForm
    Inherits Form

#Region "Function"
    ''' <summary>
    ''' Every parameter is a late-bound Object, so the comparisons and arithmetic below depend on
    ''' runtime conversion. Only element 1 of each filter argument is read, and a value above 0
    ''' turns that filter on.
    ''' </summary>
    Public Function BuildReport2(firstFilter As Object,
                                 reportType As Object,
                                 outputBuffer As Object,
                                 reportMode As Object,
                                 fromDate As Object,
                                 toDate As Object,
                                 detailFlag As Object,
                                 extraOption As Object,
                                 secondFilter As Object,
                                 previousYears As Object,
                                 thirdFilter As Object) As Object
        ' totals and previousTotals start as Nothing and only get arrays in modes 3 and 4.
        ' groupTotals is never given an array in this method, so BuildReportLines receives it as
        ' Nothing on every path.
        Dim recordIndex, pageNo, lineCount, loopIndex, pageTotals, grandTotals, headerLines, hasRecords, lineWidth, headerRows, groupTotals, totals, yearPath, hasPreviousYears, previousTotals As Object
        ' Becomes True only when the user answers Yes in mode 3 or 4. It is then passed to every
        ' BuildReportLines call.
        Dim includeConfirmed As Boolean = False
        Dim lineText As String = StringTable.GetDefaultText()
        Dim printState() As Object
        Dim yearDb As DataHelpers.DataAccessor

        yearPath = StringTable.GetDefaultText()
        hasPreviousYears = False
        previousTotals = Nothing
        totals = Nothing
        groupTotals = Nothing

        ' The query is built once from fixed fragments. The report type picks one of two middle
        ' fragments, each active filter adds its id, and the date range comes last.
        Dim sqlText As String = StringTable.GetCachedString2947() & IIf(reportType = BalanceTools.Choice33, StringTable.CachedText1277(), StringTable.CachedText1276()) & StringTable.GetString1053()
        ' When element 1 is above 0, its value is placed between two fixed fragments. When it is 0
        ' or less, the empty default text is added, which leaves the query unchanged.
        sqlText = sqlText + IIf(thirdFilter(1) > 0, StringTable.LookupString18532() & thirdFilter(1) & StringTable.GetString1052(), StringTable.GetDefaultText())
        sqlText = sqlText + IIf(secondFilter(1) > 0, StringTable.StringAt32638() & secondFilter(1) & StringTable.GetString1052(), StringTable.GetDefaultText())
        sqlText = sqlText + IIf(firstFilter(1) > 0, StringTable.StringAt32639() & firstFilter(1) & StringTable.GetString1052(), StringTable.GetDefaultText())
        ' Val keeps only the leading numeric part of each date value, so the range is embedded as
        ' numbers and a non-numeric date becomes 0.
        sqlText = sqlText & StringTable.StringAt32614() & Val(fromDate) & StringTable.CachedString18231() & Val(toDate)

        ' Every mode except 2 uses the header-and-footer layout below. Mode 2 takes the wide
        ' tabular branch at the Else.
        If reportMode <> 2 Then
            pageNo = 1
            lineCount = 1
            ' Eight rows are addressed through the _code…B constants. They all start as default
            ' text, so any row a mode does not set keeps that value.
            headerRows = New Object(7) {}
            ReportHelpers.FillArrayRange(headerRows, StringTable.GetDefaultText(), 0)
            If reportType = BalanceTools.Choice33 Then
                headerRows(_codeTwoB) = StringTable.LazyStringAt32347()
            Else
                headerRows(_codeTwoB) = StringTable.LazyStringAt32348()
            End If
            ' The mode picks a title suffix and the column-heading row. The length of that heading
            ' row later fixes lineWidth for every centred line.
            Select Case reportMode
                Case 1
                    headerRows(_codeTwoB) += StringTable.CachedString18225()
                    headerRows(_codeFiveB) = StringTable.StringAt32640()
                Case 2
                    headerRows(_codeTwoB) += StringTable.LookupString18518()
                    headerRows(_codeFiveB) = StringTable.StringAt32641()
                    headerRows(_codeSixB) = StringTable.StringAt32642()
                Case 3
                    headerRows(_codeTwoB) += StringTable.LookupString18519()
                    ' A positive previousYears adds the year count to the title. For example, 2
                    ' inserts the normalised Str(2) between two fixed fragments.
                    If previousYears > 0 Then
                        headerRows(_codeTwoB) += StringTable.LookupString18521() & DataHelpers.NormalizeText(Str(previousYears)) & StringTable.LookupString18522()
                    End If
                    If detailFlag = 0 Then
                        headerRows(_codeFiveB) = StringTable.StringAt32643()
                    Else
                        headerRows(_codeFiveB) = StringTable.StringAt32644()
                    End If
                    ' Modes 3 and 4 ask one Yes/No question before any row is read.
                    If MsgBox(StringTable.StringAt32624(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then includeConfirmed = True
                    ' Mode 3 keeps three slots and zeroes two of them. The footer prints the
                    ' first, the second, and the sum of the two.
                    totals = New Object(2) {}
                    totals(_codeOneC) = 0.0
                    totals(_codeTwoC) = 0.0
                Case 4
                    headerRows(_codeTwoB) += StringTable.LookupString18520()
                    If reportType = BalanceTools.Choice33 Then
                        headerRows(_codeFiveB) = StringTable.StringAt32645()
                    Else
                        headerRows(_codeFiveB) = StringTable.StringAt32646()
                    End If
                    If detailFlag <> 0 Then
                        headerRows(_codeFiveB) += StringTable.StringAt32647()
                    End If
                    If MsgBox(StringTable.StringAt32624(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then includeConfirmed = True
                    ' Mode 4 keeps six slots, and five of them are zeroed here for the wider
                    ' footer built after the rows.
                    totals = New Object(5) {}
                    totals(_codeOneC) = 0.0
                    totals(_codeTwoC) = 0.0
                    totals(_codeThreeC) = 0.0
                    totals(_codeFourC) = 0.0
                    totals(_codeFiveC) = 0.0
            End Select
            ' The heading row sets the width. For example, a 132-character heading centres the
            ' title, subtitle and date line in 132 columns and gives a 132-character rule.
            lineWidth = Len(headerRows(_codeFiveB))
            ' When PrefixCode is set, the settings line is centred in half the width (66 of 132 in
            ' the example above) and wrapped in PrefixCode and SuffixCode. Otherwise it is centred
            ' in the full width.
            If ReportHelpers.PrefixCode <> StringTable.GetDefaultText() Then
                headerRows(_codeOneB) = ReportHelpers.PrefixCode & DataHelpers.CenterText(DataHelpers.ConvertText(DataHelpers.PadRightText(DataHelpers.SettingsStore(DataHelpers.SettingsKey), 35, " "c).Trim()), lineWidth / 2) & ReportHelpers.SuffixCode
            Else
                headerRows(_codeOneB) = DataHelpers.CenterText(DataHelpers.ConvertText(DataHelpers.PadRightText(DataHelpers.SettingsStore(DataHelpers.SettingsKey), 35, " "c).Trim()), lineWidth)
            End If
            headerRows(_codeTwoB) = DataHelpers.CenterText(DataHelpers.NormalizeText(headerRows(_codeTwoB)), lineWidth)
            ' This line shows the text in the from and to date pickers, not the fromDate and
            ' toDate arguments.
            headerRows(_codeThreeB) = DataHelpers.CenterText(StringTable.LazyStringAt32326() & DataHelpers.FormatDateValue(DataHelpers.NextPeriodStart, True) & StringTable.LazyStringAt32327() & GetFromDatePicker().Text & StringTable.GetCachedString7956() & GetToDatePicker().Text, lineWidth)
            headerRows(_codeFourB) = DataHelpers.RepeatText(StringTable.CachedText1480(), lineWidth)
            ' printState is shared with BuildReportLines and WriteRecordLine. Slot _codeTwoA holds
            ' the output buffer and _codeThreeA and _codeFourA hold the date range. _codeFiveA
            ' starts at 0.0 and is printed in the closing footer.
            printState = New Object(7) {}
            printState(_codeOneA) = False
            printState(_codeTwoA) = outputBuffer
            printState(_codeThreeA) = fromDate
            printState(_codeFourA) = toDate
            printState(_codeFiveA) = 0.0
            WriteSection(printState(_codeTwoA), headerRows, pageNo)
            ' lineCount started at 1, so adding the header's size minus one leaves it equal to
            ' that size. The size is read late-bound through the member named by GetMemberName.
            lineCount += CallByName(headerRows, StringTable.GetMemberName(), CallType.Get) - 1
            If reportMode = 3 Then
                hasPreviousYears = False
                If previousYears > 0 Then
                    yearDb = New DataHelpers.DataAccessor
                    previousTotals = New Object(2) {}
                    ReportHelpers.FillArrayRange(previousTotals, 0, 0)
                    ' previousYears is a ByVal local, so counting it down does not change the
                    ' caller's value. With RunCounter 10 and previousYears 2, folders for 8 and
                    ' then 9 are tried. A missing folder is skipped, but the count still drops.
                    Do While previousYears > 0
                        yearPath = DataHelpers.BasePath & StringTable.GetString1043() & DataHelpers.NormalizeText(Str(DataHelpers.RunCounter - previousYears))
                        If App.Forms2.FileHelper.FileSystem.DirectoryExists(yearPath) Then
                            ' Each year opens its own accessor on the file inside that folder. It
                            ' runs the query without the period filter that is added later for the
                            ' current year.
                            yearDb.Open(StringTable.GetString1037() & yearPath & StringTable.LazyString1956() & StatusFiles.TitleText)
                            ' Reset for each year, so each subtotal line covers only that year.
                            ReportHelpers.FillArrayRange(totals, 0, 0)
                            recordIndex = 1
                            ' A year heading and an underline of the same length are written, and
                            ' each adds one to lineCount.
                            lineText = StringTable.StringAt32648() & DataHelpers.NormalizeText(Str(DataHelpers.RunCounter - previousYears))
                            ReportHelpers.AppendToBuffer(printState(_codeTwoA), lineText)
                            lineCount += 1
                            lineText = DataHelpers.RepeatText(StringTable.CachedText1480(), Len(lineText))
                            ReportHelpers.AppendToBuffer(printState(_codeTwoA), lineText)
                            lineCount += 1
                            ' The party radio button chooses which of two closing fragments sets
                            ' the row order.
                            yearDb.Command = New OleDbCommand(sqlText & IIf(GetSortByPartyRadio().Checked, StringTable.LazyStringAt32354(), StringTable.LazyStringAt32355()), yearDb.Connection)
                            yearDb.Reader = yearDb.Command.ExecuteReader()
                            While yearDb.Reader.Read()
                                BuildReportLines(yearDb, recordIndex, lineCount, printState, reportMode, headerRows, pageNo, reportType, groupTotals, totals, detailFlag, extraOption, includeConfirmed)
                            End While
                            yearDb.Close(yearDb)
                            ' Subtotal row: 97 spaces (65 + 13 + 19) come before the first total.
                            ' When detailFlag is set, the second total and the sum of both follow,
                            ' each after one space.
                            headerRows(_codeSevenB) = Space(65)
                            headerRows(_codeSevenB) += Space(13)
                            headerRows(_codeSevenB) += Space(19)
                            headerRows(_codeSevenB) += ReportHelpers.FormatNumberValue(totals(_codeOneC), StringTable.CachedString18257())
                            If detailFlag <> 0 Then
                                headerRows(_codeSevenB) += Space(1)
                                headerRows(_codeSevenB) += ReportHelpers.FormatNumberValue(totals(_codeTwoC), StringTable.CachedString18257())
                                headerRows(_codeSevenB) += Space(1)
                                headerRows(_codeSevenB) += ReportHelpers.FormatNumberValue(totals(_codeTwoC) + totals(_codeOneC), StringTable.CachedString18257())
                            End If
                            ' A year is printed and folded into previousTotals only when its first
                            ' total or printState(_codeFiveA) is positive. Otherwise
                            ' hasPreviousYears is not set by that year.
                            If totals(_codeOneC) > 0 Or printState(_codeFiveA) > 0 Then
                                WriteRecordLine(lineCount, printState(_codeTwoA), headerRows, pageNo, True)
                                ' Folding runs from index 0 across the array and zeroes each slot
                                ' of totals after adding it.
                                For index As Integer = 0 To CallByName(totals, StringTable.GetMemberName(), CallType.Get) - 1
                                    previousTotals(index) += totals(index)
                                    totals(index) = 0
                                Next
                                hasPreviousYears = True
                            End If
                        End If
                        previousYears -= 1
                    Loop
                    ' Once the earlier years are done, a heading and underline for the current
                    ' year (RunCounter) come before the main query.
                    lineText = StringTable.StringAt32648() & DataHelpers.NormalizeText(Str(DataHelpers.RunCounter))
                    ReportHelpers.AppendToBuffer(printState(_codeTwoA), lineText)
                    lineCount += 1
                    lineText = DataHelpers.RepeatText(StringTable.CachedText1480(), Len(lineText))
                    ReportHelpers.AppendToBuffer(printState(_codeTwoA), lineText)
                    lineCount += 1
                End If
                ' In mode 3 the main query gains a filter on PeriodValue, whether or not earlier
                ' years were read, and totals is cleared again.
                sqlText = sqlText & StringTable.StringAt32629() & Val(DataHelpers.PeriodValue) & StringTable.LookupString18593()
                ReportHelpers.FillArrayRange(totals, 0, 0)
            End If
            recordIndex = 1
            ' The main query uses the shared connection, and its rows go through the same
            ' BuildReportLines as the year queries. lineCount, pageNo, printState and totals
            ' therefore keep running across both.
            DataHelpers.Db.Command = New OleDbCommand(sqlText & IIf(GetSortByPartyRadio().Checked, StringTable.LazyStringAt32354(), StringTable.LazyStringAt32355()), DataHelpers.Db.connectionString)
            DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader()
            While DataHelpers.Db.Reader.Read()
                BuildReportLines(DataHelpers.Db, recordIndex, lineCount, printState, reportMode, headerRows, pageNo, reportType, groupTotals, totals, detailFlag, extraOption, includeConfirmed)
            End While
            ' The command and reader are released before the footer is built.
            DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
            If reportMode = 3 Then
                ' When earlier years were printed, the current period first gets its own subtotal
                ' line. It is then folded into previousTotals, and the closing footer prints the
                ' combined figures.
                If hasPreviousYears Then
                    headerRows(_codeSevenB) = Space(65)
                    headerRows(_codeSevenB) += Space(13)
                    headerRows(_codeSevenB) += Space(19)
                    headerRows(_codeSevenB) += ReportHelpers.FormatNumberValue(totals(_codeOneC), StringTable.CachedString18257())
                    If detailFlag <> 0 Then
                        headerRows(_codeSevenB) += Space(1)
                        headerRows(_codeSevenB) += ReportHelpers.FormatNumberValue(totals(_codeTwoC), StringTable.CachedString18257())
                        headerRows(_codeSevenB) += Space(1)
                        headerRows(_codeSevenB) += ReportHelpers.FormatNumberValue(totals(_codeTwoC) + totals(_codeOneC), StringTable.CachedString18257())
                    End If
                    WriteRecordLine(lineCount, printState(_codeTwoA), headerRows, pageNo, True)
                    For index As Integer = 1 To CallByName(totals, StringTable.GetMemberName(), CallType.Get) - 1
                        previousTotals(index) += totals(index)
                        totals(index) = 0
                    Next
                    ' The closing footer puts printState(_codeFiveA) after 65 spaces, then 19
                    ' spaces, then the combined totals.
                    headerRows(_codeSevenB) = Space(65)
                    headerRows(_codeSevenB) += ReportHelpers.FormatNumberValue(printState(_codeFiveA), StringTable.CachedText1523())
                    headerRows(_codeSevenB) += Space(19)
                    headerRows(_codeSevenB) += ReportHelpers.FormatNumberValue(previousTotals(_codeOneC), StringTable.CachedString18257())
                    If detailFlag <> 0 Then
                        headerRows(_codeSevenB) += Space(1)
                        headerRows(_codeSevenB) += ReportHelpers.FormatNumberValue(previousTotals(_codeTwoC), StringTable.CachedString18257())
                        headerRows(_codeSevenB) += Space(1)
                        headerRows(_codeSevenB) += ReportHelpers.FormatNumberValue(previousTotals(_codeTwoC) + previousTotals(_codeOneC), StringTable.CachedString18257())
                    End If
                Else
                    ' Without earlier years, the footer uses only the current totals.
                    headerRows(_codeSevenB) = Space(65)
                    headerRows(_codeSevenB) += ReportHelpers.FormatNumberValue(printState(_codeFiveA), StringTable.CachedText1523())
                    headerRows(_codeSevenB) += Space(19)
                    headerRows(_codeSevenB) += ReportHelpers.FormatNumberValue(totals(_codeOneC), StringTable.CachedString18257())
                    If detailFlag <> 0 Then
                        headerRows(_codeSevenB) += Space(1)
                        headerRows(_codeSevenB) += ReportHelpers.FormatNumberValue(totals(_codeTwoC), StringTable.CachedString18257())
                        headerRows(_codeSevenB) += Space(1)
                        headerRows(_codeSevenB) += ReportHelpers.FormatNumberValue(totals(_codeTwoC) + totals(_codeOneC), StringTable.CachedString18257())
                    End If
                End If
            ElseIf reportMode = 4 Then
                ' Mode 4 footer: _codeThreeC, _codeFourC, _codeFiveC and the sum of the last two,
                ' then _codeOneC, with the second total and sum only when detailFlag is set.
                headerRows(_codeSevenB) = Space(65)
                headerRows(_codeSevenB) += ReportHelpers.FormatNumberValue(printState(_codeFiveA), StringTable.CachedText1523())
                headerRows(_codeSevenB) += Space(1)
                headerRows(_codeSevenB) += ReportHelpers.FormatNumberValue(totals(_codeThreeC), StringTable.CachedString18257())
                headerRows(_codeSevenB) += Space(13)
                headerRows(_codeSevenB) += ReportHelpers.FormatNumberValue(totals(_codeFourC), StringTable.CachedString18257())
                headerRows(_codeSevenB) += Space(1)
                headerRows(_codeSevenB) += ReportHelpers.FormatNumberValue(totals(_codeFiveC), StringTable.CachedString18257())
                headerRows(_codeSevenB) += Space(1)
                headerRows(_codeSevenB) += ReportHelpers.FormatNumberValue(totals(_codeFourC) + totals(_codeFiveC), StringTable.CachedString18257())
                headerRows(_codeSevenB) += Space(19)
                headerRows(_codeSevenB) += ReportHelpers.FormatNumberValue(totals(_codeOneC), StringTable.CachedString18257())
                If detailFlag <> 0 Then
                    headerRows(_codeSevenB) += Space(1)
                    headerRows(_codeSevenB) += ReportHelpers.FormatNumberValue(totals(_codeTwoC), StringTable.CachedString18257())
                    headerRows(_codeSevenB) += Space(1)
                    headerRows(_codeSevenB) += ReportHelpers.FormatNumberValue(totals(_codeTwoC) + totals(_codeOneC), StringTable.CachedString18257())
                End If
            Else
                ' Mode 1 has no totals array, so its footer shows only printState(_codeFiveA).
                headerRows(_codeSevenB) = Space(65)
                headerRows(_codeSevenB) += ReportHelpers.FormatNumberValue(printState(_codeFiveA), StringTable.CachedText1523())
            End If
            ' The closing footer is written with False, while the subtotal lines above pass True.
            WriteRecordLine(lineCount, printState(_codeTwoA), headerRows, pageNo, False)
        Else
            ' Mode 2 is a tabular layout fixed at 226 columns, with its own header array, paging,
            ' and page and grand totals.
            recordIndex = 1
            lineCount = 0
            pageNo = 1
            hasRecords = False
            lineWidth = 226
            ' Only indexes 1 to 7 are filled, so index 0 stays Nothing.
            headerLines = New Object(7) {}
            If ReportHelpers.PrefixCode <> StringTable.GetDefaultText() Then
                headerLines(1) = ReportHelpers.PrefixCode & DataHelpers.CenterText(DataHelpers.SettingsStore(DataHelpers.SettingsKey), lineWidth / 2) & ReportHelpers.SuffixCode
            Else
                headerLines(1) = DataHelpers.CenterText(DataHelpers.SettingsStore(DataHelpers.SettingsKey), lineWidth)
            End If
            headerLines(2) = DataHelpers.CenterText(IIf(reportType = BalanceTools.Choice33, StringTable.GetText29925(), StringTable.GetText29909()), lineWidth)
            ' Unlike the other modes, the date line shows the fromDate and toDate arguments,
            ' formatted through the from-date picker's SetDateInShowFormat.
            headerLines(3) = DataHelpers.CenterText(StringTable.LazyStringAt32326() & DataHelpers.FormatDateValue(DataHelpers.NextPeriodStart, True) & StringTable.LazyStringAt32327() & GetFromDatePicker().SetDateInShowFormat(fromDate, True) & StringTable.GetCachedString7956() & GetFromDatePicker().SetDateInShowFormat(toDate, True), lineWidth)
            headerLines(4) = StringTable.GetDefaultText()
            headerLines(5) = DataHelpers.RepeatText(StringTable.CachedText1480(), lineWidth)
            ' Column labels come from TargetObject at fixed column indexes. Each label is padded
            ' to a set width (8, 5, then 10) so the data columns line up beneath it.
            headerLines(6) = StringTable.StringAt32649() & DataHelpers.PadRightText(DataHelpers.TargetObject(DataHelpers.ColumnIndex1), 8, " "c) &
                             StringTable.StringAt32650() & DataHelpers.PadLeftText(DataHelpers.NormalizeText(DataHelpers.TargetObject(DataHelpers.ColumnIndex2)), 5, " "c) &
                             StringTable.GetString1155() & DataHelpers.PadLeftText(DataHelpers.NormalizeText(DataHelpers.TargetObject(DataHelpers.ColumnIndex3)), 10, " "c) &
                             StringTable.StringAt32651() & DataHelpers.PadLeftText(DataHelpers.NormalizeText(DataHelpers.TargetObject(DataHelpers.ColumnIndex4)), 10, " "c) &
                             StringTable.GetString1155() & DataHelpers.PadLeftText(DataHelpers.NormalizeText(DataHelpers.TargetObject(DataHelpers.BlankObject)), 10, " "c) &
                             StringTable.GetString1155() & DataHelpers.PadLeftText(DataHelpers.NormalizeText(DataHelpers.TargetObject(DataHelpers.ColumnIndex5)), 10, " "c) &
                             StringTable.GetString1155() & DataHelpers.PadLeftText(DataHelpers.NormalizeText(DataHelpers.TargetObject(DataHelpers.ColumnIndex6)), 10, " "c) &
                             StringTable.GetString1155() & DataHelpers.PadLeftText(DataHelpers.NormalizeText(DataHelpers.TargetObject(DataHelpers.ColumnIndex7)), 10, " "c) &
                             StringTable.StringAt32652()
            headerLines(7) = DataHelpers.RepeatText(StringTable.CachedText1480(), lineWidth)
            ' 18 slots each for page and grand totals, all zeroed from index 0.
            pageTotals = New Object(17) {}
            grandTotals = New Object(17) {}
            ReportHelpers.FillArrayRange(pageTotals, 0, 0)
            ReportHelpers.FillArrayRange(grandTotals, 0, 0)
            DataHelpers.Db.Command = New OleDbCommand(sqlText & IIf(GetSortByPartyRadio().Checked, StringTable.LazyStringAt32354(), StringTable.LazyStringAt32355()), DataHelpers.Db.connectionString)
            DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader()
            ' PrintReport handles each row and receives hasRecords, lineCount, pageNo and both
            ' totals arrays, which the closing block reads afterward.
            While DataHelpers.Db.Reader.Read()
                PrintReport(1, hasRecords, DataHelpers.Db, headerLines, recordIndex, lineCount, grandTotals, pageTotals, pageNo, reportType, lineWidth)
            End While
            DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
            ' When no row was read, nothing is written after the header: no rule, totals, page
            ' number or form feed.
            If hasRecords Then
                ReportHelpers.AppendToBuffer(outputBuffer, DataHelpers.RepeatText(StringTable.CachedText1480(), 226))
                PrintRow(1, outputBuffer, pageTotals)
                ' Grand totals appear only when there is more than one page. The last page's
                ' totals are first folded in from index 1 and cleared.
                If pageNo > 1 Then
                    For loopIndex = 1 To CallByName(pageTotals, StringTable.GetMemberName(), CallType.Get) - 1
                        grandTotals(loopIndex) += pageTotals(loopIndex)
                        pageTotals(loopIndex) = 0
                    Next
                    ReportHelpers.AppendToBuffer(outputBuffer, DataHelpers.RepeatText(StringTable.StringAt32510(), 226))
                    PrintRow(1, outputBuffer, grandTotals)
                End If
                ReportHelpers.AppendToBuffer(outputBuffer, DataHelpers.RepeatText(StringTable.StringAt32510(), 226))
                ' The report ends with a page-number line and a form feed.
                ReportHelpers.AppendToBuffer(outputBuffer, StringTable.CachedText1465() & DataHelpers.NormalizeText(Str(pageNo)))
                ReportHelpers.AppendToBuffer(outputBuffer, ReportHelpers.FormFeedChar)
            End If
        End If
        ' The caller gets the width used: the heading-row length in the other modes, or 226 in
        ' mode 2.
        Return lineWidth
    End Function
#End Region

End Class
End Namespace
