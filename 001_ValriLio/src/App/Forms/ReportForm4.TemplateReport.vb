Imports Localization
Imports Microsoft.VisualBasic.CompilerServices

Namespace App.Forms
Partial Public Class ReportForm4
    Inherits Form

    Private Function BuildReport(accounts As Object, mode As Object, record As Object, reportKind As Object, showBalance As Object, showReference As Object, lowerLimit As Object, upperLimit As Object, filters As Object) As String
        Dim templatePath As String = DataHelpers.BasePath & StringTable.GetString1043()
        Dim title As String = StringTable.EmptyText()
        Dim template As String = StringTable.EmptyText()
        Select Case reportKind
            Case 1
                templatePath &= StringTable.LazyStringAt32250()
                title = IIf(mode = ModeOne, StringTable.LazyStringAt32251(), StringTable.LazyStringAt32252())
            Case 2
                templatePath += StringTable.LazyStringAt32253() & IIf(showBalance, StringTable.CachedText1438(), StringTable.EmptyText()) & StringTable.LazyStringAt32254() & StringTable.CachedText1499()
                title = IIf(mode = ModeOne, StringTable.GetText29997(), StringTable.GetText29999())
            Case 3
                templatePath &= StringTable.LazyStringAt32255()
                title = IIf(mode = ModeOne, StringTable.LazyStringAt32256(), StringTable.LazyStringAt32257())
            Case 4
                templatePath &= StringTable.LazyStringAt32255()
                title = IIf(mode = ModeOne, StringTable.LazyStringAt32258(), StringTable.LazyStringAt32259())
            Case 5
                templatePath &= StringTable.LazyStringAt32260()
                title = StringTable.LazyStringAt32261()
            Case 6
                templatePath += StringTable.CachedString793() & IIf(showBalance, StringTable.CachedText1438(), StringTable.EmptyText()) & StringTable.LazyStringAt32262() & StringTable.CachedText1499()
                title = StringTable.LazyStringAt32263()
            Case 7
                templatePath &= StringTable.LazyStringAt32264()
                title = StringTable.LazyStringAt32265()
            Case Else
                templatePath &= StringTable.CachedText1499()
        End Select
        '
        If My.Computer.FileSystem.FileExists(templatePath) Then
            Dim index As Integer = 0
            Dim balance As Double = 0.0
            Dim rows As New ArrayList
            Dim details As New ArrayList
            Dim row(5) As Object
            Dim templateParts() As Object
            Dim detailBlock(row.Length) As Object
            Dim body As String = StringTable.EmptyText()
            Dim lastDate As String = StringTable.EmptyText()
            Dim filterCount As Object = IIf(AccountsTextBox.Text <> StringTable.EmptyText(), CallByName(filters, StringTable.Text30762(), CallType.Get) - 1, 0)
            Dim dayHeaderAdded As Boolean = False
            Dim hasRows As Boolean = False
            Dim dayHeaders As New ArrayList
            Dim dayBlock(1) As Object
            '
            template = My.Computer.FileSystem.ReadAllText(templatePath)
            My.Forms.MainForm.AddReportHeader(rows, title, True, StringTable.EmptyText(), False, False)
            rows.Add(New Object() {StringTable.LazyStringAt32266(), IIf(mode = ModeOne, StringTable.ModeLabel(), StringTable.LazyStringAt32267())})
            If reportKind = 1 Or reportKind = 2 Or reportKind = 5 Or reportKind = 6 Then
                rows.Add(New Object() {StringTable.LazyStringAt32268(), IIf(mode = ModeOne, StringTable.LazyStringAt32269(), StringTable.LazyStringAt32270())})
                rows.Add(New Object() {StringTable.LazyStringAt32271(), IIf(mode = ModeOne, StringTable.LazyStringAt32272(), StringTable.LazyStringAt32273())})
            Else
                rows.Add(New Object() {StringTable.LazyStringAt32268(), IIf(reportKind = 7, StringTable.CreditLabel(), StringTable.AmountColumn())})
                rows.Add(New Object() {StringTable.LazyStringAt32271(), IIf(reportKind = 7, StringTable.CreditCaption(), StringTable.AmountColumn())})
            End If
            template = ReportHelpers.RenderTableList(rows, template)
            templateParts = DataHelpers.SplitTemplate(StringTable.SectionStartMarker(), StringTable.SectionEndMarker(), template)
            '
            dayBlock(1) = StringTable.LookupString17194()
            detailBlock(1) = StringTable.LookupString17194()
            detailBlock(2) = StringTable.CachedString29201()
            detailBlock(3) = StringTable.GetString5822()
            detailBlock(4) = StringTable.LazyStringAt32209()
            detailBlock(5) = StringTable.LazyStringAt32210()
            detailBlock(6) = StringTable.LazyStringAt32274()
            'Inicio del Proceso
            For index = 1 To CallByName(accounts, StringTable.GetString5707(), CallType.Get) - 1
                rows = New ArrayList : details = New ArrayList : dayHeaderAdded = False : hasRows = False : _isInitialized = True
                lastDate = StringTable.EmptyText()
                Dim totals(10) As Object
                totals(OptionOne) = False : totals(OptionTwo) = record : totals(OptionEight) = StringTable.EmptyText()
                totals(OptionThree) = StartDatePicker.SetDateInSaveFormat() : totals(OptionFour) = EndDatePicker.SetDateInSaveFormat()
                totals(OptionFive) = 0 : totals(OptionSix) = 0 : totals(OptionSeven) = 0 : totals(OptionNine) = 0 : totals(OptionTen) = 0
                '
                balance = DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.GetCachedString26769() & accounts(index), True)
                rows.Add(New Object() {StringTable.CachedText1503(), DataHelpers.CleanText(ReportHelpers.SafeSubstring(TitleTextBox.Text, 1, 45))})
                If filterCount = 0 Then
                    If totals(OptionThree) = lowerLimit And (reportKind = 1 Or reportKind = 2 Or reportKind = 6) Then
                        If balance > 0 Then
                            totals(OptionFive) += Math.Abs(balance)
                        ElseIf balance < 0 Then
                            totals(OptionSix) += Math.Abs(balance)
                        End If
                        totals(OptionSeven) += balance
                        If totals(OptionSeven) <> 0 Then
                            ReDim row(row.Length - 1)
                            Dim openingDate As String = DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.LookupString28428() & accounts(index), False)
                            row(0) = StartDatePicker.SetDateInShowFormat(openingDate, True)
                            row(1) = StringTable.EmptyText()
                            row(2) = StringTable.LazyStringAt32275()
                            If balance > 0 Then
                                row(2) = StringTable.HighlightPrefix() & row(2) & StringTable.LazyStringAt32276() & StringTable.GetCachedString8031()
                                row(3) = ReportHelpers.FormatNumberValue(Math.Abs(balance), StringTable.AmountFormat())
                                row(4) = StringTable.CachedText1480()
                            ElseIf balance < 0 Then
                                row(2) = StringTable.HighlightPrefix() & row(2) & StringTable.LazyStringAt32277() & StringTable.GetCachedString8031()
                                row(3) = StringTable.CachedText1480()
                                row(4) = ReportHelpers.FormatNumberValue(Math.Abs(balance), StringTable.AmountFormat())
                            End If
                            row(5) = ReportHelpers.FormatNumberValue(Math.Abs(totals(OptionFive) - totals(OptionSix)), StringTable.AmountFormat()) & IIf(totals(OptionFive) - totals(OptionSix) > 0, StringTable.LookupString28639(), StringTable.LookupString28640())
                            details.Add(row)
                            '
                            If reportKind = 1 Then
                                detailBlock(0) = details : rows.Add(New Object() {StringTable.LazyStringAt32194(), detailBlock.Clone()}) : details = New ArrayList
                            End If
                        End If
                    ElseIf reportKind = 7 Then
                        If GroupedCheck.Checked Then
                            totals(OptionSeven) = Val(DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.LazyStringAt32278() & accounts(index) & StringTable.LazyStringAt32279() & accounts(index) & StringTable.ClosingText() & IIf(filterCount = 0, StringTable.EmptyText(), StringTable.LazyStringAt32280() & filters(1)) & StringTable.LazyStringAt32281() & Val(totals(OptionFour)), True))
                            totals(OptionSeven) += Val(DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.LazyStringAt32282() & accounts(index), True))
                            If totals(OptionSeven) <> 0 Then
                                ReDim row(row.Length - 1)
                                row(0) = StringTable.EmptyText() : row(1) = StringTable.EmptyText()
                                row(2) = StringTable.LazyStringAt32283()
                                If totals(OptionSeven) <= 0 Then
                                    row(2) = StringTable.HighlightPrefix() & row(2) & StringTable.LazyStringAt32276() & StringTable.GetCachedString8031() : row(3) = StringTable.CachedText1480() : row(4) = ReportHelpers.FormatNumberValue(Math.Abs(totals(OptionSeven)), StringTable.AmountFormat()) : totals(OptionSix) += Math.Abs(totals(OptionSeven))
                                Else
                                    row(2) = StringTable.HighlightPrefix() & row(2) & StringTable.LazyStringAt32277() & StringTable.GetCachedString8031() : row(3) = ReportHelpers.FormatNumberValue(Math.Abs(totals(OptionSeven)), StringTable.AmountFormat()) : row(4) = StringTable.CachedText1480() : totals(OptionFive) += Math.Abs(totals(OptionSeven))
                                End If
                                row(5) = StringTable.EmptyText()
                                details.Add(row)
                            End If
                        Else
                            balance = DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.StringAt7319() & accounts(index), True)
                            If balance > 0 Then
                                totals(OptionFive) += Math.Abs(balance)
                            ElseIf balance < 0 Then
                                totals(OptionSix) += Math.Abs(balance)
                            End If
                            totals(OptionSeven) += balance
                            If totals(OptionSeven) <> 0 Then
                                ReDim row(row.Length - 1)
                                row(0) = StringTable.EmptyText() : row(1) = StringTable.EmptyText()
                                row(2) = StringTable.LazyStringAt32284()
                                If balance > 0 Then
                                    row(2) = StringTable.HighlightPrefix() & row(2) & StringTable.LazyStringAt32276() & StringTable.GetCachedString8031()
                                    row(3) = ReportHelpers.FormatNumberValue(Math.Abs(balance), StringTable.AmountFormat())
                                    row(4) = StringTable.CachedText1480()
                                ElseIf balance < 0 Then
                                    row(2) = StringTable.HighlightPrefix() & row(2) & StringTable.LazyStringAt32277() & StringTable.GetCachedString8031()
                                    row(3) = StringTable.CachedText1480()
                                    row(4) = ReportHelpers.FormatNumberValue(Math.Abs(balance), StringTable.AmountFormat())
                                End If
                                row(2) = row(2) & StringTable.Separator() & StringTable.LazyStringAt32285()
                                row(5) = ReportHelpers.FormatNumberValue(Math.Abs(totals(OptionFive) - totals(OptionSix)), StringTable.AmountFormat()) & IIf(totals(OptionFive) - totals(OptionSix) > 0, StringTable.LookupString28639(), StringTable.LookupString28640())
                                details.Add(row)
                            End If
                        End If
                    Else
                        totals(OptionSeven) += balance
                    End If
                End If
                '' Validando Ajustes
                If totals(OptionThree) = lowerLimit And reportKind = 5 Then
                    ReDim row(row.Length - 1)
                    row(0) = StringTable.EmptyText()
                    row(1) = StringTable.EmptyText()
                    row(2) = StringTable.GetString14548()
                    row(3) = StringTable.EmptyText()
                    row(4) = StringTable.EmptyText()
                    row(5) = ReportHelpers.FormatNumberValue(Math.Abs(balance), StringTable.CachedText1486()) + IIf(balance > 0, StringTable.LookupString28621(), StringTable.LookupString28622())
                    details.Add(row)
                End If
                '
                Dim filterClause As String = StringTable.EmptyText()
                If SingleRadio.Checked Then
                    If filterCount = 1 Then
                        filterClause = StringTable.StringAt7205() & filters(1)
                    ElseIf filterCount > 1 Then
                        filterClause = StringTable.GetCachedString2911()
                        For position As Integer = 1 To CallByName(filters, StringTable.FilterCountMember(), CallType.Get) - 1
                            filterClause += IIf(position > 1, StringTable.GetCachedString2909(), StringTable.EmptyText()) & StringTable.GetString8608() & filters(position)
                        Next
                        filterClause &= StringTable.ClosingText()
                    End If
                End If
                '
                If mode = ModeOne Then
                    _reportHeading = StringTable.LazyStringAt32286() & accounts(index) & StringTable.LazyStringAt32279() & accounts(index) & StringTable.ClosingText() & filterClause
                    Select Case reportKind
                        Case 3, 4
                            _reportHeading &= StringTable.LazyStringAt32287() & Val(totals(OptionThree)) & StringTable.LazyStringAt32288() & Val(totals(OptionFour))
                        Case Is < 6
                            _reportHeading &= StringTable.LazyStringAt32289() & Val(totals(OptionFour))
                        Case 6
                            _reportHeading &= StringTable.LazyStringAt32281() & Val(totals(OptionFour))
                        Case 7
                            _reportHeading &= StringTable.LazyStringAt32290() & Val(totals(OptionFour)) & StringTable.LazyStringAt32291() & Val(totals(OptionFour)) & StringTable.LazyStringAt32292()
                    End Select
                    If reportKind = 7 And GroupedCheck.Checked Then
                        _reportHeading &= StringTable.LazyStringAt32293()
                    ElseIf reportKind = 6 Then
                        _reportHeading &= StringTable.LazyStringAt32294()
                    Else
                        _reportHeading &= StringTable.LazyStringAt32295()
                    End If
                Else
                    If reportKind = 3 Or reportKind = 4 Then
                        _reportHeading = StringTable.LazyStringAt32296() & accounts(index) & filterClause & StringTable.LazyStringAt32287() & Val(totals(OptionThree)) & StringTable.LazyStringAt32289() & Val(totals(OptionFour)) & StringTable.LazyStringAt32297()
                    Else
                        _reportHeading = StringTable.LazyStringAt32296() & accounts(index) & filterClause & StringTable.LazyStringAt32289() & Val(totals(OptionFour)) & StringTable.LazyStringAt32297()
                    End If
                End If
                '
                Dim lastGroup As Integer = -1
                DataHelpers.Db.command = New System.Data.OleDb.OleDbCommand(_reportHeading, DataHelpers.Db.connectionString)
                DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader()
                While DataHelpers.Db.reader.Read()
                    If reportKind = 7 And GroupedCheck.Checked And lastGroup <> DataHelpers.Db.reader(StringTable.LazyStringAt32298()) Then
                        ReDim row(row.Length - 1)
                        row(0) = StringTable.EmptyText()
                        row(1) = StringTable.EmptyText()
                        row(2) = StringTable.HighlightPrefix() + IIf(DataHelpers.Db.reader(StringTable.LazyStringAt32298()) = BalanceTools.Choice02, StringTable.LazyStringAt32299(), StringTable.LazyStringAt32300()) + StringTable.GetCachedString8031()
                        row(3) = StringTable.EmptyText()
                        row(4) = StringTable.EmptyText()
                        row(5) = StringTable.EmptyText()
                        details.Add(row)
                        lastGroup = DataHelpers.Db.reader(StringTable.LazyStringAt32298())
                    End If
                    Try
                        If reportKind = 1 And Not dayHeaderAdded Then
                            If Val(totals(OptionThree)) >= Val(lowerLimit) And Val(DataHelpers.Db.reader(StringTable.DateColumn())) >= Val(totals(OptionThree)) Then
                                If totals(OptionEight).ToString.Trim = StringTable.EmptyText() Then totals(OptionEight) = DataHelpers.Db.reader(StringTable.DateColumn())
                                Dim dayDate As Date = Date.MinValue
                                Try
                                    dayDate = DateHelper.ParseToDateString(StartDatePicker.SetDateInShowFormat(totals(OptionEight), True))
                                Catch
                                    dayDate = DateHelper.ParseToDateString(totals(OptionEight))
                                End Try
                                dayHeaders.Add(StringTable.GetCachedString7952() & WeekdayName(dayDate.DayOfWeek + 1) & StringTable.GetString1155() & DataHelpers.PadText(DateHelper.ParseDay(totals(OptionEight)), 2, "0"c) & StringTable.GetString5772() & MonthName(DateHelper.ParseMonth(totals(OptionEight))) & StringTable.GetCachedString7953())
                                dayBlock(0) = dayHeaders : rows.Add(New Object() {StringTable.LazyStringAt32301(), dayBlock.Clone()}) : dayHeaders = New ArrayList : dayHeaderAdded = True
                            End If
                            dayHeaderAdded = True
                        End If
                        If filterCount = 0 Then
                            If _isInitialized Then
                                Select Case reportKind
                                    Case 2, 6
                                        If Val(totals(OptionThree)) > Val(lowerLimit) And IIf(reportKind = 2, Val(DataHelpers.Db.reader(StringTable.DateColumn())), Val(DataHelpers.Db.reader(StringTable.LazyStringAt32302()))) >= Val(totals(OptionThree)) Then
                                            ReDim row(row.Length - 1)
                                            row(0) = StringTable.EmptyText()
                                            row(1) = StringTable.EmptyText()
                                            row(2) = IIf(reportKind = 2, StringTable.LazyStringAt32303() & StartDatePicker.SetDateInShowFormat(totals(OptionThree), True), StringTable.LazyStringAt32304())
                                            If totals(OptionSeven) > 0 Then
                                                row(3) = ReportHelpers.FormatNumberValue(totals(OptionSeven), StringTable.AmountFormat())
                                                row(4) = StringTable.CachedText1480()
                                            Else
                                                row(3) = StringTable.CachedText1480()
                                                row(4) = ReportHelpers.FormatNumberValue(Math.Abs(totals(OptionSeven)), StringTable.AmountFormat())
                                            End If
                                            row(5) = StringTable.EmptyText()
                                            totals(OptionFive) = 0
                                            totals(OptionSix) = 0
                                            If totals(OptionSeven) > 0 Then
                                                totals(OptionFive) = Math.Abs(totals(OptionSeven))
                                            Else
                                                totals(OptionSix) = Math.Abs(totals(OptionSeven))
                                            End If
                                            details.Add(row)
                                            _isInitialized = False
                                        End If
                                    Case 5
                                        If Val(totals(OptionThree)) > Val(lowerLimit) And Val(DataHelpers.Db.reader(StringTable.DateColumn())) >= Val(totals(OptionThree)) Then
                                            ReDim row(row.Length - 1)
                                            row(0) = StartDatePicker.SetDateInShowFormat(totals(OptionThree), True) : row(1) = StringTable.EmptyText()
                                            row(2) = StringTable.GetString14548()
                                            row(3) = StringTable.EmptyText()
                                            row(4) = StringTable.EmptyText()
                                            row(5) = ReportHelpers.FormatNumberValue(Math.Abs(totals(OptionSeven)), StringTable.CachedText1486()) + IIf(totals(OptionSeven) > 0, StringTable.LookupString28621(), StringTable.LookupString28622())
                                            details.Add(row)
                                            _isInitialized = False
                                        End If
                                    Case 1
                                        If Val(totals(OptionThree)) > Val(lowerLimit) And Val(DataHelpers.Db.reader(StringTable.DateColumn())) >= Val(totals(OptionThree)) Then
                                            ReDim row(row.Length - 1)
                                            row(0) = StringTable.EmptyText() : row(1) = StringTable.EmptyText()
                                            row(2) = StringTable.LazyStringAt32305() & StartDatePicker.SetDateInShowFormat(totals(OptionThree), True) & StringTable.LazyStringAt32306()
                                            If totals(OptionSeven) > 0 Then
                                                row(2) += ReportHelpers.FormatNumberValue(totals(OptionSeven), StringTable.CachedText1523()) & StringTable.LazyStringAt32307()
                                            Else
                                                row(2) += ReportHelpers.FormatNumberValue(Math.Abs(totals(OptionSeven)), StringTable.CachedText1523()) & StringTable.LazyStringAt32308()
                                            End If
                                            row(4) = StringTable.EmptyText() : row(5) = StringTable.EmptyText()
                                            details.Add(row)
                                            _isInitialized = False
                                        End If
                                End Select
                            End If
                        End If
                        If reportKind = 1 Then
                            If totals(OptionEight) <> DataHelpers.Db.reader(StringTable.DateColumn()) Then
                                If Val(totals(OptionEight)) >= Val(totals(OptionThree)) And Val(totals(OptionEight)) <= Val(totals(OptionFour)) Then
                                    If Trim(totals(OptionEight)) <> StringTable.EmptyText() And (Trim(totals(OptionNine)) <> 0 Or Trim(totals(OptionTen)) <> 0) Then
                                        ReDim row(row.Length - 1)
                                        row(0) = StringTable.EmptyText() : row(1) = StringTable.EmptyText()
                                        If filterCount = 0 Then
                                            row(2) = StringTable.LazyStringAt32309() & ReportHelpers.FormatNumberValue(Math.Abs(totals(OptionSeven)), StringTable.CachedText1523()) + IIf(totals(OptionSeven) > 0, StringTable.LazyStringAt32307(), StringTable.LazyStringAt32308())
                                        Else
                                            row(2) = StringTable.EmptyText()
                                        End If
                                        row(3) = ReportHelpers.FormatNumberValue(Math.Abs(totals(OptionNine)), StringTable.CachedText1523())
                                        row(4) = ReportHelpers.FormatNumberValue(Math.Abs(totals(OptionTen)), StringTable.AmountFormat())
                                        row(5) = StringTable.EmptyText()
                                        details.Add(row)
                                        detailBlock(0) = details : rows.Add(New Object() {StringTable.LazyStringAt32194(), detailBlock.Clone()}) : details = New ArrayList
                                    End If
                                End If
                                totals(OptionEight) = DataHelpers.Db.reader(StringTable.DateColumn())
                                totals(OptionNine) = 0 : totals(OptionTen) = 0 : dayHeaderAdded = False
                            End If
                        ElseIf reportKind = 5 Then
                            If totals(OptionEight) <> DataHelpers.Db.reader(StringTable.DateColumn()) Then
                                If Val(totals(OptionEight)) >= Val(totals(OptionThree)) And Val(totals(OptionEight)) <= Val(totals(OptionFour)) Then
                                    If totals(OptionEight) <> StringTable.EmptyText() And (totals(OptionNine) <> 0 Or totals(OptionTen) <> 0) Then
                                        Dim weekDate As Date = DateHelper.ParseToDateString(StartDatePicker.SetDateInShowFormat(totals(OptionEight), True))
                                        ReDim row(row.Length - 1)
                                        row(0) = StartDatePicker.SetDateInShowFormat(totals(OptionEight), True) : row(1) = StringTable.EmptyText()
                                        row(2) = WeekdayName(weekDate.DayOfWeek + 1)
                                        row(3) = ReportHelpers.FormatNumberValue(totals(OptionNine), StringTable.CachedText1486())
                                        row(4) = ReportHelpers.FormatNumberValue(totals(OptionTen), StringTable.CachedText1486())
                                        row(5) = ReportHelpers.FormatNumberValue(Math.Abs(totals(OptionSeven)), StringTable.CachedText1486()) + IIf(totals(OptionSeven) > 0, StringTable.LookupString28621(), StringTable.LookupString28622())
                                        details.Add(row)
                                    End If
                                End If
                                totals(OptionEight) = DataHelpers.Db.reader(StringTable.DateColumn())
                                totals(OptionNine) = 0 : totals(OptionTen) = 0
                            End If
                        End If
                        If IIf(reportKind = 6, DataHelpers.Db.reader(StringTable.LazyStringAt32302()), DataHelpers.Db.reader(StringTable.DateColumn())) >= Val(totals(OptionThree)) Then
                            If showBalance And reportKind = 2 Then
                                If lastDate <> StringTable.EmptyText() Then
                                    If lastDate <> IIf(reportKind = 6, DataHelpers.Db.reader(StringTable.LazyStringAt32302()), DataHelpers.Db.reader(StringTable.DateColumn())) Then
                                        ReDim row(row.Length - 1)
                                        row(0) = StringTable.EmptyText() : row(1) = StringTable.EmptyText() : row(2) = StringTable.EmptyText() : row(3) = StringTable.EmptyText() : row(4) = StringTable.EmptyText()
                                        row(5) = ReportHelpers.FormatNumberValue(Math.Abs(totals(OptionSeven)), StringTable.AmountFormat()) + IIf(totals(OptionSeven) > 0, StringTable.CachedString570(), StringTable.CachedText1480())
                                        details.Add(row)
                                        lastDate = IIf(reportKind = 6, DataHelpers.Db.reader(StringTable.LazyStringAt32302()), DataHelpers.Db.reader(StringTable.DateColumn()))
                                    End If
                                Else
                                    lastDate = IIf(reportKind = 6, DataHelpers.Db.reader(StringTable.LazyStringAt32302()), DataHelpers.Db.reader(StringTable.DateColumn()))
                                End If
                            End If
                        End If
                        If mode = ModeOne Then
                            If reportKind <> 7 Then
                                totals(OptionSeven) += DataHelpers.Db.reader(StringTable.AmountColumn())
                            Else
                                totals(OptionSeven) += DataHelpers.Db.reader(StringTable.AmountColumn())
                            End If
                        Else
                            totals(OptionSeven) += DataHelpers.Db.reader(StringTable.AmountColumn())
                        End If
                        ' Agregando Datos
                        ReDim row(row.Length - 1)
                        If reportKind > 1 Then
                            row(0) = IIf(reportKind = 6, StartDatePicker.SetDateInShowFormat(DataHelpers.Db.reader(StringTable.LazyStringAt32302()), True), StartDatePicker.SetDateInShowFormat(DataHelpers.Db.reader(StringTable.DateColumn()), True))
                        Else
                            row(0) = StringTable.EmptyText()
                        End If
                        row(1) = DataHelpers.Db.reader(StringTable.CachedText1485()).ToString
                        row(2) = DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.ConceptQueryPrefix() & DataHelpers.Db.reader(StringTable.LazyString2009()), True)
                        If DataHelpers.Db.reader(StringTable.AmountColumn()) = 0 Then row(2) &= StringTable.LazyStringAt32310()
                        '
                        Try
                            If mode = ModeOne Then
                                If DataHelpers.Db.reader(StringTable.CachedText1317()) > 0 Then
                                    row(2) += IIf(row(2) <> StringTable.EmptyText(), StringTable.Separator(), StringTable.EmptyText()) & DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.ConceptQueryPrefix() & DataHelpers.Db.reader(StringTable.CachedString778()), True)
                                End If
                            End If
                        Catch
                        End Try
                        If showReference And DataHelpers.Db.reader(StringTable.ReferenceColumn()).ToString.Trim <> StringTable.EmptyText() Then row(2) &= StringTable.LazyStringAt32311() & DataHelpers.Db.reader(StringTable.ReferenceColumn()).ToString.Trim & StringTable.LazyStringAt32312()
                        Select Case reportKind
                            Case 1, 2, 5, 6
                                If mode = ModeOne Then
                                    row(3) = IIf(DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice01 Or DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice05, ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.AmountColumn()), StringTable.AmountFormat()), StringTable.CachedText1480())
                                    row(4) = IIf(DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice02 Or DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice06, ReportHelpers.FormatNumberValue(Math.Abs(DataHelpers.Db.reader(StringTable.AmountColumn())), StringTable.AmountFormat()), StringTable.CachedText1480())
                                    If DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice01 Or DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice05 Then
                                        totals(OptionFive) += DataHelpers.Db.reader(StringTable.AmountColumn())
                                        totals(OptionNine) += DataHelpers.Db.reader(StringTable.AmountColumn())
                                    Else
                                        totals(OptionSix) += Math.Abs(DataHelpers.Db.reader(StringTable.AmountColumn()))
                                        totals(OptionTen) += Math.Abs(DataHelpers.Db.reader(StringTable.AmountColumn()))
                                    End If
                                Else
                                    row(3) = IIf(DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice01 Or DataHelpers.Db.reader(StringTable.LazyStringAt32298()) = BalanceTools.Choice03 Or DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice07, ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.AmountColumn()), StringTable.AmountFormat()), StringTable.CachedText1480())
                                    row(4) = IIf(DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice02 Or DataHelpers.Db.reader(StringTable.LazyStringAt32298()) = BalanceTools.Choice04 Or DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice08, ReportHelpers.FormatNumberValue(Math.Abs(DataHelpers.Db.reader(StringTable.AmountColumn())), StringTable.AmountFormat()), StringTable.CachedText1480())
                                    If DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice01 Or DataHelpers.Db.reader(StringTable.LazyStringAt32298()) = BalanceTools.Choice03 Or DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice07 Then
                                        totals(OptionFive) += DataHelpers.Db.reader(StringTable.AmountColumn())
                                        totals(OptionNine) += DataHelpers.Db.reader(StringTable.AmountColumn())
                                    Else
                                        totals(OptionSix) += Math.Abs(DataHelpers.Db.reader(StringTable.AmountColumn()))
                                        totals(OptionTen) += Math.Abs(DataHelpers.Db.reader(StringTable.AmountColumn()))
                                    End If
                                End If
                                row(5) = ReportHelpers.FormatNumberValue(Math.Abs(totals(OptionFive) - totals(OptionSix)), StringTable.AmountFormat()) & IIf(totals(OptionFive) - totals(OptionSix) > 0, StringTable.LookupString28639(), StringTable.LookupString28640())
                                If reportKind = 5 Then
                                    hasRows = False
                                ElseIf IIf(reportKind = 6, DataHelpers.Db.reader(StringTable.LazyStringAt32302()), DataHelpers.Db.reader(StringTable.DateColumn())) >= Val(totals(OptionThree)) Then
                                    details.Add(row) : hasRows = True
                                End If
                            Case 7
                                hasRows = True
                                If mode = ModeOne Then
                                    row(3) = IIf(DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice02 Or DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice06, ReportHelpers.FormatNumberValue(Math.Abs(DataHelpers.Db.reader(StringTable.AmountColumn())), StringTable.AmountFormat()), StringTable.CachedText1480())
                                    row(4) = IIf(DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice01 Or DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice05, ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.AmountColumn()), StringTable.AmountFormat()), StringTable.CachedText1480())
                                    If DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice02 Or DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice06 Then
                                        totals(OptionFive) += Math.Abs(DataHelpers.Db.reader(StringTable.AmountColumn()))
                                        totals(OptionNine) += Math.Abs(DataHelpers.Db.reader(StringTable.AmountColumn()))
                                    Else
                                        totals(OptionSix) += Math.Abs(DataHelpers.Db.reader(StringTable.AmountColumn()))
                                        totals(OptionTen) += Math.Abs(DataHelpers.Db.reader(StringTable.AmountColumn()))
                                    End If
                                Else
                                    row(3) = IIf(DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice02 Or DataHelpers.Db.reader(StringTable.LazyStringAt32298()) = BalanceTools.Choice04 Or DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice08, ReportHelpers.FormatNumberValue(Math.Abs(DataHelpers.Db.reader(StringTable.AmountColumn())), StringTable.AmountFormat()), StringTable.CachedText1480())
                                    row(4) = IIf(DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice01 Or DataHelpers.Db.reader(StringTable.LazyStringAt32298()) = BalanceTools.Choice03 Or DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice07, ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.AmountColumn()), StringTable.AmountFormat()), StringTable.CachedText1480())
                                    If DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice02 Or DataHelpers.Db.reader(StringTable.LazyStringAt32298()) = BalanceTools.Choice04 Or DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice08 Then
                                        totals(OptionFive) -= Math.Abs(DataHelpers.Db.reader(StringTable.AmountColumn()))
                                        totals(OptionNine) -= Math.Abs(DataHelpers.Db.reader(StringTable.AmountColumn()))
                                    Else
                                        totals(OptionSix) -= Math.Abs(DataHelpers.Db.reader(StringTable.AmountColumn()))
                                        totals(OptionTen) -= Math.Abs(DataHelpers.Db.reader(StringTable.AmountColumn()))
                                    End If
                                End If
                                If showBalance And reportKind <> 6 Then
                                    row(5) = ReportHelpers.FormatNumberValue(Math.Abs(totals(OptionSeven)), StringTable.AmountFormat()) + IIf(totals(OptionSeven) > 0, StringTable.CachedString570(), StringTable.CachedText1480())
                                Else
                                    row(5) = StringTable.EmptyText()
                                End If
                                details.Add(row)
                            Case 3
                                If mode = ModeOne Then
                                    If DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice02 Or DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice06 Then
                                        row(3) = ReportHelpers.FormatNumberValue(Math.Abs(DataHelpers.Db.reader(StringTable.AmountColumn())), StringTable.CachedText1523())
                                        row(4) = StringTable.EmptyText() : row(5) = StringTable.EmptyText()
                                        details.Add(row)
                                        totals(OptionSix) += Math.Abs(DataHelpers.Db.reader(StringTable.AmountColumn()))
                                        totals(OptionTen) += Math.Abs(DataHelpers.Db.reader(StringTable.AmountColumn()))
                                        hasRows = True
                                    End If
                                Else
                                    If DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice02 Or DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice04 Or DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice08 Then
                                        row(3) = ReportHelpers.FormatNumberValue(Math.Abs(DataHelpers.Db.reader(StringTable.AmountColumn())), StringTable.CachedText1523())
                                        row(4) = StringTable.EmptyText() : row(5) = StringTable.EmptyText()
                                        details.Add(row)
                                        totals(OptionSix) += Math.Abs(DataHelpers.Db.reader(StringTable.AmountColumn()))
                                        totals(OptionTen) += Math.Abs(DataHelpers.Db.reader(StringTable.AmountColumn()))
                                        hasRows = True
                                    End If
                                End If
                            Case 4
                                If mode = ModeOne Then
                                    If DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice01 Or DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice05 Then
                                        row(3) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.AmountColumn()), StringTable.CachedText1523())
                                        row(4) = StringTable.EmptyText() : row(5) = StringTable.EmptyText()
                                        details.Add(row)
                                        totals(OptionFive) += DataHelpers.Db.reader(StringTable.AmountColumn())
                                        totals(OptionNine) += DataHelpers.Db.reader(StringTable.AmountColumn())
                                        hasRows = True
                                    End If
                                Else
                                    If DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice01 Or DataHelpers.Db.reader(StringTable.LazyStringAt32298()) = BalanceTools.Choice03 Or DataHelpers.Db.reader(StringTable.LazyString1962()) = BalanceTools.Choice07 Then
                                        row(3) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.AmountColumn()), StringTable.CachedText1523())
                                        row(4) = StringTable.EmptyText() : row(5) = StringTable.EmptyText()
                                        details.Add(row)
                                        totals(OptionFive) += DataHelpers.Db.reader(StringTable.AmountColumn())
                                        totals(OptionNine) += DataHelpers.Db.reader(StringTable.AmountColumn())
                                        hasRows = True
                                    End If
                                End If
                        End Select
                    Catch
                    End Try
                End While
                ' Limpiando
                DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
                '
                If reportKind = 1 And Not dayHeaderAdded Then
                    If totals(OptionEight).ToString.Trim <> StringTable.EmptyText() Then
                        Dim headerDate As Date = DateHelper.ParseToDateString(StartDatePicker.SetDateInShowFormat(totals(OptionEight), True))
                        Try
                            dayHeaders.Add(StringTable.GetCachedString7952() & WeekdayName(headerDate.DayOfWeek + 1) & StringTable.GetString1155() & DataHelpers.PadText(DateHelper.ParseDay(totals(OptionEight)), 2, "0"c) & StringTable.GetString5772() & MonthName(DateHelper.ParseMonth(totals(OptionEight))) & StringTable.GetCachedString7953())
                        Catch
                        End Try
                    End If
                    '
                    dayBlock(0) = dayHeaders : rows.Add(New Object() {StringTable.LazyStringAt32301(), dayBlock.Clone()}) : dayHeaders = New ArrayList
                End If
                '' Validando Totales Debito/Credito
                If reportKind = 1 And totals(OptionEight) <> StringTable.EmptyText() Then
                    ReDim row(row.Length - 1)
                    row(0) = StringTable.EmptyText() : row(1) = StringTable.EmptyText()
                    If filterCount = 0 Then
                        row(2) = StringTable.LazyStringAt32309() & ReportHelpers.FormatNumberValue(Math.Abs(totals(OptionSeven)), StringTable.CachedText1523()) + IIf(totals(OptionSeven) > 0, StringTable.LazyStringAt32307(), StringTable.LazyStringAt32308())
                    Else
                        row(2) = StringTable.EmptyText()
                    End If
                    row(3) = ReportHelpers.FormatNumberValue(Math.Abs(totals(OptionNine)), StringTable.CachedText1523())
                    row(4) = ReportHelpers.FormatNumberValue(Math.Abs(totals(OptionTen)), StringTable.AmountFormat())
                    row(5) = StringTable.EmptyText()
                    details.Add(row)
                    If filterCount = 0 Then
                        If totals(OptionSeven) > 0 Then
                            totals(OptionSix) += totals(OptionSeven)
                        Else
                            totals(OptionFive) += Math.Abs(totals(OptionSeven))
                        End If
                    End If
                End If
                If showBalance And reportKind = 2 Then
                    If lastDate <> StringTable.EmptyText() Then
                        ReDim row(row.Length - 1)
                        row(0) = StringTable.EmptyText() : row(1) = StringTable.EmptyText() : row(2) = StringTable.EmptyText() : row(3) = StringTable.EmptyText() : row(4) = StringTable.EmptyText()
                        row(5) = ReportHelpers.FormatNumberValue(Math.Abs(totals(OptionSeven)), StringTable.AmountFormat()) + IIf(totals(OptionSeven) > 0, StringTable.CachedString570(), StringTable.CachedText1480())
                        details.Add(row)
                    End If
                End If
                ''' Validando Ajustes
                If reportKind = 5 Then
                    Dim closingDate As Date = DateHelper.ParseToDateString(StartDatePicker.SetDateInShowFormat(totals(OptionEight), True))
                    ReDim row(row.Length - 1)
                    row(0) = StartDatePicker.SetDateInShowFormat(totals(OptionEight), True) : row(1) = StringTable.EmptyText()
                    row(2) = WeekdayName(closingDate.DayOfWeek + 1)
                    row(3) = ReportHelpers.FormatNumberValue(totals(OptionNine), StringTable.CachedText1486())
                    row(4) = ReportHelpers.FormatNumberValue(totals(OptionTen), StringTable.CachedText1486())
                    row(5) = ReportHelpers.FormatNumberValue(Math.Abs(totals(OptionSeven)), StringTable.CachedText1486()) + IIf(totals(OptionSeven) > 0, StringTable.LookupString28621(), StringTable.LookupString28622())
                    details.Add(row)
                End If
                Select Case reportKind
                    Case 2, 6, 7
                        Dim addBalanceRow As Boolean = True
                        ''
                        If reportKind = 7 Then
                            If GroupedCheck.Checked Then
                                addBalanceRow = False
                                If totals(OptionFive) > 0 Or totals(OptionSix) > 0 Then
                                    ReDim row(row.Length - 1)
                                    row(0) = StringTable.EmptyText() : row(1) = StringTable.EmptyText()
                                    row(2) = StringTable.LazyStringAt32284()
                                    If totals(OptionSeven) > 0 Then
                                        row(2) = StringTable.HighlightPrefix() & row(2) & StringTable.LazyStringAt32276() & StringTable.GetCachedString8031()
                                        row(3) = ReportHelpers.FormatNumberValue(Math.Abs(totals(OptionSeven)), StringTable.AmountFormat())
                                        row(4) = StringTable.CachedText1480()
                                    ElseIf totals(OptionSeven) < 0 Then
                                        row(2) = StringTable.HighlightPrefix() & row(2) & StringTable.LazyStringAt32277() & StringTable.GetCachedString8031()
                                        row(3) = StringTable.CachedText1480()
                                        row(4) = ReportHelpers.FormatNumberValue(Math.Abs(totals(OptionSeven)), StringTable.AmountFormat())
                                    End If
                                    row(2) = row(2) & StringTable.Separator() & StringTable.LazyStringAt32285()
                                    row(5) = ReportHelpers.FormatNumberValue(Math.Abs(totals(OptionFive) - totals(OptionSix)), StringTable.AmountFormat()) & IIf(totals(OptionFive) - totals(OptionSix) > 0, StringTable.LookupString28639(), StringTable.LookupString28640())
                                    details.Add(row)
                                End If
                            End If
                        End If
                        If addBalanceRow Then
                            If totals(OptionFive) > 0 Or totals(OptionSix) > 0 Then
                                ReDim row(row.Length - 1)
                                row(0) = StringTable.EmptyText() : row(1) = StringTable.EmptyText()
                                row(2) = IIf(reportKind = 7, StringTable.LazyStringAt32283(), StringTable.LazyStringAt32313())
                                If totals(OptionSeven) > 0 Then
                                    row(2) = StringTable.HighlightPrefix() & row(2) & StringTable.LazyStringAt32276() & StringTable.GetCachedString8031()
                                    row(3) = StringTable.CachedText1480()
                                    row(4) = ReportHelpers.FormatNumberValue(totals(OptionSeven), StringTable.AmountFormat())
                                    totals(OptionSix) += totals(OptionSeven)
                                Else
                                    row(2) = StringTable.HighlightPrefix() & row(2) & StringTable.LazyStringAt32277() & StringTable.GetCachedString8031()
                                    row(3) = ReportHelpers.FormatNumberValue(Math.Abs(totals(OptionSeven)), StringTable.AmountFormat())
                                    row(4) = StringTable.CachedText1480()
                                    totals(OptionFive) += Math.Abs(totals(OptionSeven))
                                End If
                                row(5) = StringTable.EmptyText()
                                details.Add(row)
                            End If
                        End If
                End Select
                detailBlock(0) = details : rows.Add(New Object() {StringTable.LazyStringAt32194(), detailBlock.Clone()}) : details = New ArrayList
                If reportKind = 1 Then
                    body = BuildFilteredRows(rows, templateParts(1), StringTable.LazyStringAt32301(), StringTable.LazyStringAt32194(), False, StringTable.EmptyText())
                Else
                    If reportKind <> 1 And reportKind <> 5 Then
                        details.Add(New Object() {
                            ReportHelpers.FormatNumberValue(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.LookupString28637(), New Object() {totals(OptionFive), totals(OptionSix)}, Nothing, Nothing, Nothing), StringTable.AmountFormat()),
                            ReportHelpers.FormatNumberValue(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.LookupString28637(), New Object() {totals(OptionFive), totals(OptionSix)}, Nothing, Nothing, Nothing), StringTable.AmountFormat()),
                            ReportHelpers.FormatNumberValue(Math.Abs(totals(OptionSeven)), StringTable.AmountFormat()) & IIf(totals(OptionSeven) > 0, StringTable.CachedString570(), StringTable.CachedText1480())})
                        rows.Add(New Object() {StringTable.CachedText1524(), New Object() {details, StringTable.LazyStringAt32314(), StringTable.LazyStringAt32315(), StringTable.LazyStringAt32316()}})
                    End If
                    body &= ReportHelpers.RenderTableList(rows, templateParts(1))
                End If
            Next
            '
            template = templateParts(2) & body & templateParts(3)
            If reportKind = 6 Then
                ReportHelpers.OutputBuffer += template & StringTable.SectionSeparator() & ReportHelpers.DefaultSlot
                ReportHelpers.OutputBuffer &= BuildReport(accounts, mode, record, 7, False, AllRadio.Checked, lowerLimit, upperLimit, filters)
            Else
                ReportHelpers.OutputBuffer &= template
            End If
        End If
        BuildReport = template
    End Function

End Class
End Namespace
