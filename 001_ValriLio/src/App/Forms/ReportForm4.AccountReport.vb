Imports Localization

Namespace App.Forms
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

    Public Function BuildReport2(accountId As Object, mode As Object, filePath As Object, reportType As Object, showSummary As Object, extraOption As Object,
                             startDate As Object,
                             endDate As Object, selection As Object) As Object
        Dim sectionText As String = vbNullString
        Dim lineText As String = vbNullString
        Dim rowWritten As Boolean = False
        Dim balance As Double
        Dim headerLines As Object
        Dim lineWidth As Object
        Dim summaryText As Object
        Dim selectionIndex As Object
        Dim totalLine As String
        headerLines = New Object(11) {}
        ReportHelpers.FillArrayRange(headerLines, vbNullString, 0)
        Select Case reportType
            Case 5
                headerLines(10) = StringTable.LazyStringAt32317()
            Case 1
                If mode = ModeOne Then
                    headerLines(10) = StringTable.LazyStringAt32318()
                Else
                    headerLines(10) = StringTable.LazyStringAt32319()
                End If
            Case 2, 6
                If mode = ModeOne Then
                    headerLines(10) = StringTable.LazyStringAt32320()
                Else
                    headerLines(10) = StringTable.LazyStringAt32321()
                End If
            Case 3
                If mode = ModeOne Then
                    headerLines(10) = StringTable.LazyStringAt32322()
                Else
                    headerLines(10) = StringTable.LazyStringAt32323()
                End If
            Case 4
                If mode = ModeOne Then
                    headerLines(10) = StringTable.LazyStringAt32322()
                Else
                    headerLines(10) = StringTable.LazyStringAt32323()
                End If
            Case 7
                headerLines(10) = StringTable.LazyStringAt32324()
        End Select
        If showSummary And (reportType = 2 Or reportType = 6) Then
            headerLines(10) += StringTable.LazyStringAt32325()
        End If

        lineWidth = Len(headerLines(10))
        headerLines(9) = DataHelpers.RepeatText(StringTable.CachedText1480(), lineWidth)
        headerLines(11) = DataHelpers.RepeatText(StringTable.CachedText1480(), lineWidth)
        If ReportHelpers.TitlePrefix.Trim <> vbNullString Then
            headerLines(1) = StringTable.GetString1155() + ReportHelpers.TitlePrefix + DataHelpers.CenterText(DataHelpers.NormalizeText(DataHelpers.SettingsStore(DataHelpers.HeaderKey1)), lineWidth / 2) + ReportHelpers.TitleSuffix
        Else
            headerLines(1) = DataHelpers.CenterText(DataHelpers.NormalizeText(DataHelpers.PrepareText(DataHelpers.SettingsStore(DataHelpers.HeaderKey1))), lineWidth)
        End If
        headerLines(2) = DataHelpers.CenterText(DataHelpers.PrepareText(DataHelpers.SettingsStore(DataHelpers.HeaderKey2)) + StringTable.GetString1076() + DataHelpers.PrepareText(DataHelpers.SettingsStore(DataHelpers.HeaderKey3)), lineWidth)
        headerLines(3) = DataHelpers.CenterText(DataHelpers.PrepareText(DataHelpers.SettingsStore(DataHelpers.HeaderKey4)) + StringTable.GetString1076() + DataHelpers.PrepareText(DataHelpers.SettingsStore(DataHelpers.HeaderKey5)) + StringTable.CachedText1480() + DataHelpers.PrepareText(DataHelpers.SettingsStore(DataHelpers.HeaderKey6)), lineWidth)
        headerLines(4) = StringTable.GetString1155()
        Select Case reportType
            Case 1
                headerLines(5) = IIf(mode = ModeOne, StringTable.LazyStringAt32251(), StringTable.LazyStringAt32252())
            Case 2
                headerLines(5) = IIf(mode = ModeOne, StringTable.GetText29997(), StringTable.GetText29999())
            Case 3
                headerLines(5) = IIf(mode = ModeOne, StringTable.LazyStringAt32256(), StringTable.LazyStringAt32257())
            Case 4
                headerLines(5) = IIf(mode = ModeOne, StringTable.LazyStringAt32258(), StringTable.LazyStringAt32259())
            Case 5
                headerLines(5) = StringTable.LazyStringAt32261()
            Case 6
                headerLines(5) = StringTable.LazyStringAt32263()
            Case 7
                headerLines(5) = StringTable.LazyStringAt32265()
        End Select

        headerLines(5) = ReportHelpers.HeadingStart + DataHelpers.CenterText(ReportHelpers.HeadingInnerStart + headerLines(5) + ReportHelpers.HeadingInnerEnd, lineWidth) + ReportHelpers.HeadingEnd
        headerLines(6) = DataHelpers.CenterText(StringTable.LazyStringAt32326() + DataHelpers.FormatDateValue(DataHelpers.NextPeriodStart, True) + StringTable.LazyStringAt32327() + StartDateField().SetDateInShowFormat(startDate, True) + StringTable.GetCachedString7956() + EndDateField().SetDateInShowFormat(endDate, True), lineWidth)
        headerLines(7) = DataHelpers.CenterText(StringTable.GetString1155(), lineWidth)
        headerLines(8) = DataHelpers.CenterText(DataHelpers.PrepareText(ReportHelpers.SafeSubstring(CType(TitleField(), TextBox).Text, 1, 45)), lineWidth)

        'Date Checking Print
        Dim reportState(10) As Object
        reportState(OptionOne) = False
        reportState(OptionTwo) = filePath    '1.FilePath
        reportState(OptionEight) = vbNullString '2.Previous Date
        reportState(OptionThree) = startDate 'Start Date
        reportState(OptionFour) = endDate

        reportState(OptionFive) = 0
        reportState(OptionSix) = 0

        reportState(OptionSeven) = 0
        reportState(OptionNine) = 0
        reportState(OptionTen) = 0
        WriteRowFields(reportState(OptionTwo), headerLines, ReportHelpers.LineCount, True)

        balance = DataHelpers.ExecuteScalarValue(DataHelpers.Db.connectionString, StringTable.GetCachedString26769() & accountId, True)
        selectionIndex = IIf(FilterField().Text <> vbNullString, CallByName(selection, StringTable.Text30762(), CallType.Get) - 1, 0)
        totalLine = StringTable.GetString1155()

        'Print Date Check
        If selectionIndex = 0 Then
            If reportState(OptionThree) = startDate And (reportType = 1 Or reportType = 2 Or reportType = 6) Then
                If (balance > 0) Then
                    reportState(OptionFive) += Math.Abs(balance)
                ElseIf (balance < 0) Then
                    reportState(OptionSix) += Math.Abs(balance)
                End If

                reportState(OptionSeven) += balance
                If reportState(OptionSeven) <> 0 Then
                    ReportHelpers.AppendToBuffer(reportState(OptionTwo), StringTable.GetString1155())
                    ReportHelpers.LineCount += 1

                    totalLine = Space(IIf(reportType = 1, 13, 19)) + StringTable.LazyStringAt32275()
                    If (balance > 0) Then
                        totalLine += DataHelpers.PadText(StringTable.LazyStringAt32276(), 20, " "c)
                        totalLine += ReportHelpers.FormatNumberValue(balance, StringTable.AmountFormatText())
                    Else
                        totalLine += DataHelpers.PadText(StringTable.LazyStringAt32277(), 20, " "c)
                        totalLine += Space(10) + StringTable.CachedText1480()
                        totalLine += ReportHelpers.FormatNumberValue(Math.Abs(balance), StringTable.AmountFormatText())
                    End If
                    ReportHelpers.AppendToBuffer(reportState(OptionTwo), totalLine)
                    ReportHelpers.LineCount += 1
                    ReportHelpers.AppendToBuffer(reportState(OptionTwo), StringTable.GetString1155())
                    ReportHelpers.LineCount += 1
                End If
            ElseIf reportType = 7 Then
                balance = DataHelpers.ExecuteScalarValue(DataHelpers.Db.connectionString, StringTable.StringAt7319() & accountId, True)
                If (balance > 0) Then
                    reportState(OptionFive) += Math.Abs(balance)
                ElseIf (balance < 0) Then
                    reportState(OptionSix) += Math.Abs(balance)
                End If

                reportState(OptionSeven) += balance
                If reportState(OptionSeven) <> 0 Then
                    ReportHelpers.AppendToBuffer(reportState(OptionTwo), vbNullString)
                    ReportHelpers.LineCount += 1

                    totalLine = Space(IIf(reportType = 1, 13, 19)) + StringTable.LazyStringAt32284()
                    If (balance > 0) Then
                        totalLine += DataHelpers.PadText(StringTable.LazyStringAt32276(), 11, " "c)
                        totalLine += ReportHelpers.FormatNumberValue(balance, StringTable.AmountFormatText())
                    Else
                        totalLine += DataHelpers.PadText(StringTable.LazyStringAt32277(), 11, " "c)
                        totalLine += Space(10) + StringTable.CachedText1480()
                        totalLine += ReportHelpers.FormatNumberValue(Math.Abs(balance), StringTable.AmountFormatText())
                    End If
                    ReportHelpers.AppendToBuffer(reportState(OptionTwo), totalLine)
                    ReportHelpers.LineCount += 1
                    ReportHelpers.AppendToBuffer(reportState(OptionTwo), StringTable.GetString1155())
                    ReportHelpers.LineCount += 1

                    ReportHelpers.AppendToBuffer(reportState(OptionTwo), StringTable.LazyStringAt32285())
                    ReportHelpers.LineCount += 1

                    ReportHelpers.AppendToBuffer(reportState(OptionTwo), vbNullString)
                    ReportHelpers.LineCount += 1
                End If
            Else
                reportState(OptionSeven) += balance
            End If
        End If

        If reportState(OptionThree) = startDate And reportType = 5 Then
            lineText = StringTable.CachedString29243()
            lineText += DataHelpers.FormatDateValue(DataHelpers.PeriodStart, True)
            lineText += StringTable.CachedString29246()
            lineText += DataHelpers.PadText(WeekdayName(DataHelpers.PeriodStart.DayOfWeek + 1, False, FirstDayOfWeek.System), 15, " "c)
            lineText += StringTable.LazyStringAt32328()
            lineText += ReportHelpers.FormatNumberValue(Math.Abs(balance), StringTable.CachedText1486()) + IIf(balance > 0, StringTable.LookupString28621(), StringTable.LookupString28622())
            lineText += StringTable.LazyStringAt32329()
            ReportHelpers.AppendToBuffer(reportState(OptionTwo), lineText)
            ReportHelpers.LineCount += 1
        End If
        rowWritten = False

        If mode = ModeOne Then
            _reportHeading = StringTable.LazyStringAt32286() & accountId & StringTable.LazyStringAt32279() & accountId & StringTable.QueryClosingText() & IIf(selectionIndex = 0, vbNullString, StringTable.LazyStringAt32280() & selection(1))
            Select Case reportType
                Case Is < 6
                    _reportHeading += StringTable.LazyStringAt32289() & Val(endDate)
                Case 6
                    _reportHeading += StringTable.LazyStringAt32281() & Val(endDate)
                Case 7
                    _reportHeading += StringTable.LazyStringAt32330() & Val(endDate) & StringTable.LazyStringAt32331() & Val(endDate) & StringTable.QueryClosingText()
            End Select
            _reportHeading += StringTable.LazyStringAt32295()
        Else
            _reportHeading = StringTable.LazyStringAt32296() & accountId & IIf(selectionIndex = 0, vbNullString, StringTable.LazyStringAt32280() & selection(1)) & StringTable.LazyStringAt32289() & Val(endDate) & StringTable.LazyStringAt32297()
        End If

        DataHelpers.Db.Command = New OleDb.OleDbCommand(_reportHeading, DataHelpers.Db.connectionString)
        DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader()

        Do While DataHelpers.Db.Reader.Read()
            WriteReportSection(ReportHelpers.LineCount, reportState, reportType, showSummary, extraOption, headerLines, ReportHelpers.PageNumber, mode, rowWritten, selectionIndex, sectionText, startDate)
        Loop

        DataHelpers.CloseCommand(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)

        If reportType = 1 And reportState(OptionEight) <> vbNullString Then
            lineText = DataHelpers.RepeatText(StringTable.CachedText1480(), Len(headerLines(9)))
            ReportHelpers.AppendToBuffer(reportState(OptionTwo), lineText)
            ReportHelpers.LineCount += 1

            If selectionIndex = 0 Then

                lineText = StringTable.LazyStringAt32309()
                lineText += ReportHelpers.FormatNumberValue(Math.Abs(reportState(OptionSeven)), StringTable.CachedText1523()) + IIf(reportState(OptionSeven) > 0, StringTable.LazyStringAt32307(), StringTable.LazyStringAt32308())
            Else
                lineText = Space(33)
            End If

            lineText += Space(14)
            lineText += ReportHelpers.FormatNumberValue(Math.Abs(reportState(OptionNine)), StringTable.CachedText1523())

            lineText += ReportHelpers.FormatNumberValue(Math.Abs(reportState(OptionTen)), StringTable.AmountFormatText())
            ReportHelpers.AppendToBuffer(reportState(OptionTwo), lineText)
            ReportHelpers.LineCount += 1

            If selectionIndex = 0 Then
                If reportState(OptionSeven) > 0 Then
                    reportState(OptionSix) += reportState(OptionSeven)
                Else
                    reportState(OptionFive) += Math.Abs(reportState(OptionSeven))
                End If
            End If
        End If

        If showSummary And reportType = 2 Then
            If sectionText <> vbNullString Then
                lineText = DataHelpers.RepeatText(StringTable.LazyStringAt32332(), 38) + StringTable.CachedText1480()
                lineText += ReportHelpers.FormatNumberValue(Math.Abs(reportState(OptionSeven)), StringTable.AmountFormatText()) + IIf(reportState(OptionSeven) > 0, StringTable.CachedString570(), StringTable.CachedText1480())
                ReportHelpers.AppendToBuffer(reportState(OptionTwo), lineText)
                ReportHelpers.LineCount += 1
            End If
        End If
        ' Print Sub Total
        ' Get Sub Total from Previous Date

        If reportType = 5 Then
            Dim dateprevious As Date = CDate(DateHelper.ParseToDateString(StartDateField().SetDateInShowFormat(CStr(reportState(OptionEight)), True)))
            lineText = StringTable.CachedString29243()
            lineText = lineText + StartDateField().SetDateInShowFormat(CStr(reportState(OptionEight)), True)
            lineText = lineText + StringTable.CachedString29246()
            lineText = lineText + DataHelpers.PadText(WeekdayName(dateprevious.DayOfWeek + 1, False, FirstDayOfWeek.System), 15, " "c)
            lineText = lineText + StringTable.CachedString29246()
            lineText = lineText + ReportHelpers.FormatNumberValue(reportState(OptionNine), StringTable.CachedText1486())
            lineText = lineText + StringTable.CachedString29246()
            lineText = lineText + ReportHelpers.FormatNumberValue(reportState(OptionTen), StringTable.CachedText1486())
            lineText = lineText + StringTable.CachedString29246()
            lineText = lineText + (ReportHelpers.FormatNumberValue(Math.Abs(reportState(OptionSeven)), StringTable.CachedText1486()) + IIf(reportState(OptionSeven) > 0, StringTable.LookupString28621(), StringTable.LookupString28622()))
            lineText = lineText + StringTable.LazyStringAt32329()
            ReportHelpers.AppendToBuffer(reportState(OptionTwo), lineText)
            ReportHelpers.LineCount += 1
        End If

        If reportType = 2 Or reportType = 6 Then
            ' Print line 1: ว่าง
            ReportHelpers.AppendToBuffer(reportState(OptionTwo), vbNullString)
            ReportHelpers.LineCount += 1
            ' Print line 2: ชื่อหัวข้อ
            totalLine = Space(19) + StringTable.LazyStringAt32313()
            ' Print the subtotal of account
            If reportState(OptionSeven) > 0 Then
                totalLine += DataHelpers.PadText(StringTable.LazyStringAt32276(), 20, " "c)
                totalLine += Space(10) + StringTable.CachedText1480()
                totalLine += ReportHelpers.FormatNumberValue(reportState(OptionSeven), StringTable.AmountFormatText())

                reportState(OptionSix) += reportState(OptionSeven)
            Else
                totalLine += DataHelpers.PadText(StringTable.LazyStringAt32277(), 20, " "c)
                totalLine += ReportHelpers.FormatNumberValue(Math.Abs(reportState(OptionSeven)), StringTable.AmountFormatText())

                reportState(OptionFive) += Math.Abs(reportState(OptionSeven))
            End If

            ReportHelpers.AppendToBuffer(reportState(OptionTwo), totalLine)
            ReportHelpers.LineCount += 1
            ReportHelpers.AppendToBuffer(reportState(OptionTwo), vbNullString)
            ReportHelpers.LineCount += 1
        ElseIf reportType = 7 Then
            ' Print line 1: ว่าง
            ReportHelpers.AppendToBuffer(reportState(OptionTwo), vbNullString)
            ReportHelpers.LineCount += 1
            ' Print line 2: ชื่อหัวข้อ
            totalLine = Space(19) + StringTable.LazyStringAt32283()
            ' Print the subtotal of account
            If reportState(OptionSeven) > 0 Then
                totalLine += DataHelpers.PadText(StringTable.LazyStringAt32276(), 8, " "c)
                totalLine += Space(10) + StringTable.CachedText1480()
                totalLine += ReportHelpers.FormatNumberValue(reportState(OptionSeven), StringTable.AmountFormatText())

                reportState(OptionSix) += reportState(OptionSeven)
            Else
                totalLine += DataHelpers.PadText(StringTable.LazyStringAt32277(), 8, " "c)
                totalLine += ReportHelpers.FormatNumberValue(Math.Abs(reportState(OptionSeven)), StringTable.AmountFormatText())

                reportState(OptionFive) += Math.Abs(reportState(OptionSeven))
            End If

            ReportHelpers.AppendToBuffer(reportState(OptionTwo), totalLine)
            ReportHelpers.LineCount += 1
            ReportHelpers.AppendToBuffer(reportState(OptionTwo), vbNullString)
            ReportHelpers.LineCount += 1
        End If
        If reportType <> 1 And reportType <> 5 Then
            summaryText = BuildDisplayText(reportType, showSummary, headerLines, reportState, Space(54))

            ReportHelpers.AppendToBuffer(filePath, headerLines(9))
            ReportHelpers.AppendToBuffer(filePath, summaryText)
            ReportHelpers.AppendToBuffer(filePath, headerLines(9))
            ReportHelpers.LineCount += 3
        Else
            ReportHelpers.AppendToBuffer(filePath, headerLines(9))
            ReportHelpers.LineCount += 1
        End If

        ReportHelpers.AppendToBuffer(filePath, StringTable.CachedText1465() + DataHelpers.PrepareText(Str(ReportHelpers.PageNumber)))
        ReportHelpers.LineCount += 1
        ReportHelpers.PageNumber += 1
        ReportHelpers.LineCount = 1

        Return lineWidth
    End Function

End Class
End Namespace
