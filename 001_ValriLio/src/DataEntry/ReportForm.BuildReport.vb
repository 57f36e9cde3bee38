Imports Microsoft.VisualBasic.CompilerServices
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form

    Public Function BuildReport() As Object
        Dim fromDate As Object = FromDateBox.SetDateInSaveFormat()
        Dim toDate As Object = ToDateBox.SetDateInSaveFormat()
        Dim accountIds As Object = New Object(0) {}
        Dim groupIds As Object = New Object(0) {}
        Dim branchIds As Object = New Object(0) {}
        If GetTitleTextBox().Value() = 0 Then GetTitleTextBox().Text = 15
        If GetEntryTextBox().Value() = 0 Then GetEntryTextBox().Text = 360
        If AccountFilterCheck.Checked Then
            accountIds = AccountHelpBox.HelpIDArr
        End If
        If GroupFilterCheck.Checked Then
            groupIds = GroupHelpBox.HelpIDArr
        End If
        If BranchFilterCheck.Checked Then
            branchIds = GetHelpBox().HelpIDArr
        End If
        Dim reportStyle As Object = IIf(SummaryRadio.Checked, 1, 2)
        Dim templatePath As String = DataHelpers.ReportsFolder + StringTable.GetString19589()
        Dim reportTitle As String = StringTable.EmptyText()
        Dim orderClause As String = StringTable.EmptyText()
        If Mode = CodeOne Then
            If IsCompact Then
                reportTitle = StringTable.Text19327()
            Else
                reportTitle = StringTable.GetString19590()
            End If
        ElseIf Mode = CodeThree Then
            reportTitle = StringTable.GetString19591()
        ElseIf Mode = CodeTwo Then
            reportTitle = StringTable.GetString19592()
        ElseIf Mode = CodeFour Then
            Dim titleArgs As Object() = {ImportModule.RecordValues(CInt(ImportModule.TitleIndex))}
            Dim titleCopyBack As Boolean() = {True}
            Dim titleText As Object = NewLateBinding.LateGet(Nothing, GetType(Strings), StringTable.GetStringSlot2617(), titleArgs, Nothing, Nothing, titleCopyBack)
            If titleCopyBack(0) Then ImportModule.RecordValues(CInt(ImportModule.TitleIndex)) = titleArgs(0)
            reportTitle = titleText & StringTable.GetString19593()
        ElseIf Mode = CodeFive Then
            reportTitle = StringTable.GetString19594()
        ElseIf Mode = CodeSix Then
            reportTitle = StringTable.GetString19595()
        ElseIf Mode = CodeSeven Then
            Dim titleArgs As Object() = {ImportModule.RecordValues(CInt(ImportModule.TitleIndex))}
            Dim titleCopyBack As Boolean() = {True}
            Dim titleText As Object = NewLateBinding.LateGet(Nothing, GetType(Strings), StringTable.GetStringSlot2617(), titleArgs, Nothing, Nothing, titleCopyBack)
            If titleCopyBack(0) Then ImportModule.RecordValues(CInt(ImportModule.TitleIndex)) = titleArgs(0)
            reportTitle = titleText & StringTable.GetString19596()
        End If
        reportTitle += IIf(reportStyle = 1, StringTable.GetString19597(), StringTable.GetString19598()) & StringTable.GetString19599()
        If App.Forms2.FileHelper.FileSystem.FileExists(templatePath) Then
            Dim totals(11) As Double
            Dim rowNumber As Integer = 1
            Dim groupPrefix As String = StringTable.EmptyText()
            Dim groupTotals(totals.Length - 1) As Double
            Dim currentGroupKey As String = StringTable.EmptyText()
            Dim previousGroupKey As String = StringTable.EmptyText()
            Dim groupCodeKey As String = StringTable.EmptyText()
            Dim groupNameKey As String = StringTable.EmptyText()
            Dim placeholders As New ArrayList
            Dim rows As New ArrayList
            Dim row(35) As Object
            Dim groupChanged As Boolean = False
            Dim rowTemplate(row.Length) As Object
            Dim i As Integer = 0
            Dim selectClause As String = StringTable.EmptyText()
            Dim whereClause As String = StringTable.EmptyText()
            Dim sectionParts As Object = Nothing
            Dim body As String = StringTable.EmptyText()
            Dim parts As Object

            ReportHelpers.OutputBuffer = App.Forms2.FileHelper.FileSystem.ReadAllText(templatePath)

            If AlternateLayoutCheck.Checked And NameAndDateRadio.Checked Then ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString19600(), StringTable.GetString19601())

            Dim logoWidth As Integer = 562 : Dim logoColumns As Integer = 3

            If HeaderCheck.Checked Then
                If ImportModule.RecordValues(CInt(ImportModule.LogoModeIndex)) > 0 Then
                    placeholders.Add(New Object() {StringTable.GetCachedString8037(), IIf(ImportModule.RecordValues(CInt(ImportModule.LogoModeIndex)) = 1, DataHelpers.ReportsFolder + StringTable.GetCachedString8038(), IIf(ImportModule.RecordValues(CInt(ImportModule.LogoModeIndex)) = 2, DataHelpers.ReportsFolder + StringTable.GetCachedString8039(), IIf(ImportModule.RecordValues(CInt(ImportModule.LogoModeIndex)) = 3, DataHelpers.ReportsFolder + StringTable.GetCachedString8040(), ImportModule.RecordValues(CInt(ImportModule.LogoPathIndex)))))})
                ElseIf ImportModule.RecordValues(CInt(ImportModule.LogoModeIndex)) > 0 Then
                    placeholders.Add(New Object() {StringTable.GetCachedString8037(), IIf(ImportModule.RecordValues(CInt(ImportModule.LogoModeIndex)) = 1, DataHelpers.ReportsFolder + StringTable.GetCachedString8038(), IIf(ImportModule.RecordValues(CInt(ImportModule.LogoModeIndex)) = 2, DataHelpers.ReportsFolder + StringTable.GetCachedString8039(), IIf(ImportModule.RecordValues(CInt(ImportModule.LogoModeIndex)) = 3, DataHelpers.ReportsFolder + StringTable.GetCachedString8040(), ImportModule.RecordValues(CInt(ImportModule.LogoPathIndex)))))})
                Else
                    Try
                        logoWidth = logoWidth + 64 : logoColumns = logoColumns - 1
                        parts = DataHelpers.SplitAtMarkers(StringTable.GetCachedString8041(), StringTable.GetCachedString8042(), ReportHelpers.OutputBuffer)
                        If Not IsNothing(parts(1)) Then
                            ReportHelpers.OutputBuffer = parts(2) & parts(3)
                        End If
                    Catch ex As Exception
                    End Try
                End If
                Try
                    If App.Forms2.FileHelper.FileSystem.FileExists(CStr(ImportModule.RecordValues(CInt(ImportModule.SignaturePathIndex)))) Then
                        placeholders.Add(New Object() {StringTable.GetCachedString8043(), ImportModule.RecordValues(CInt(ImportModule.SignaturePathIndex))})
                    Else
                        logoWidth = logoWidth + 64 : logoColumns = logoColumns - 1
                        parts = DataHelpers.SplitAtMarkers(StringTable.GetCachedString8044(), StringTable.GetCachedString8045(), ReportHelpers.OutputBuffer)
                        If Not IsNothing(parts(1)) Then
                            ReportHelpers.OutputBuffer = parts(2) & parts(3)
                        End If
                    End If
                    parts = DataHelpers.SplitAtMarkers(StringTable.GetCachedString8046(), StringTable.GetCachedString8047(), ReportHelpers.OutputBuffer)
                    If Not IsNothing(parts(1)) Then
                        parts(1) = CallByName(parts(1), StringTable.MemberNameText(), CallType.Get, StringTable.GetCachedString8048(), StringTable.GetCachedString8049())
                        parts(1) = CallByName(parts(1), StringTable.MemberNameText(), CallType.Get, StringTable.GetCachedString8050(), StringTable.GetCachedString8051())
                        If logoColumns > 1 Then
                            parts(1) = CallByName(parts(1), StringTable.MemberNameText(), CallType.Get, StringTable.GetCachedString8052(), StringTable.GetCachedString8053() & logoColumns & StringTable.LazyString1976())
                        Else
                            parts(1) = CallByName(parts(1), StringTable.MemberNameText(), CallType.Get, StringTable.GetCachedString8052(), StringTable.EmptyText())
                        End If
                        parts(1) = CallByName(parts(1), StringTable.MemberNameText(), CallType.Get, StringTable.GetCachedString8054(), StringTable.GetCachedString8055() & logoWidth & StringTable.LazyString1976())
                        ReportHelpers.OutputBuffer = parts(2) & parts(1) & parts(3)
                    End If
                Catch ex As Exception
                End Try
                If ImportModule.RecordValues(CInt(ImportModule.TopMarginIndex)) > 0 Then
                    parts = DataHelpers.SplitAtMarkers(StringTable.GetCachedString8046(), StringTable.GetCachedString8047(), ReportHelpers.OutputBuffer)
                    If Not IsNothing(parts(2)) Then
                        Dim padding As String = StringTable.EmptyText()
                        For lineIndex As Integer = 1 To CInt(ImportModule.RecordValues(CInt(ImportModule.TopMarginIndex)))
                            padding += StringTable.LineText()
                        Next
                        ReportHelpers.OutputBuffer = padding
                        ReportHelpers.OutputBuffer += parts(2)
                        ReportHelpers.OutputBuffer += parts(3)
                    End If
                End If
                placeholders.Add(New Object() {StringTable.Text19463(), IIf(DataHelpers.SettingsStore(DataHelpers.CompanyNameKey) = StringTable.EmptyText(), StringTable.GetString5775(), StringTable.DefaultCaptionText())})
                placeholders.Add(New Object() {StringTable.GetString5760(), IIf(DataHelpers.SettingsStore(DataHelpers.CompanyNameKey) = StringTable.EmptyText(), DataHelpers.SettingsStore(DataHelpers.DefaultCompanyNameKey), DataHelpers.SettingsStore(DataHelpers.CompanyNameKey))})
                placeholders.Add(New Object() {StringTable.GetString5761(), DataHelpers.SettingsStore(DataHelpers.CompanySubtitleKey)})
                placeholders.Add(New Object() {StringTable.GetString5770(),
                    StringTable.GetCachedString7952() & DataHelpers.SettingsStore(DataHelpers.AddressLine1Key) &
                    IIf(DataHelpers.SettingsStore(DataHelpers.AddressLine1Key) <> StringTable.EmptyText(), StringTable.GetString5772(), StringTable.EmptyText()) &
                    DataHelpers.SettingsStore(DataHelpers.AddressLine2Key) &
                    IIf(DataHelpers.SettingsStore(DataHelpers.AddressLine1Key) <> StringTable.EmptyText() Or DataHelpers.SettingsStore(DataHelpers.AddressLine2Key) <> StringTable.EmptyText(), StringTable.LineText(), StringTable.EmptyText()) &
                    DataHelpers.SettingsStore(DataHelpers.CityKey) &
                    IIf(DataHelpers.SettingsStore(DataHelpers.CityKey) <> StringTable.EmptyText(), StringTable.GetString5772(), StringTable.EmptyText()) &
                    DataHelpers.SettingsStore(DataHelpers.RegionKey) &
                    IIf(DataHelpers.SettingsStore(DataHelpers.PostalCodeKey) <> StringTable.EmptyText(), StringTable.GetCachedString7956(), StringTable.EmptyText()) &
                    DataHelpers.SettingsStore(DataHelpers.PostalCodeKey) &
                    StringTable.GetCachedString7953() &
                    StringTable.LineText() &
                    IIf(DataHelpers.SettingsStore(DataHelpers.PhoneKey) <> StringTable.EmptyText(),
                        StringTable.Text19464() & DataHelpers.SettingsStore(DataHelpers.PhoneKey) & StringTable.GetCachedString7953() &
                        IIf(DataHelpers.SettingsStore(DataHelpers.MobileKey) <> StringTable.EmptyText(), StringTable.GetString8679() & DataHelpers.SettingsStore(DataHelpers.MobileKey) & StringTable.GetCachedString7953(), StringTable.EmptyText()) &
                        IIf(DataHelpers.SettingsStore(DataHelpers.FaxKey) <> StringTable.EmptyText(), StringTable.Text19465() & DataHelpers.SettingsStore(DataHelpers.FaxKey) & StringTable.GetCachedString7953(), StringTable.EmptyText()),
                        StringTable.EmptyText()) &
                    IIf(DataHelpers.SettingsStore(DataHelpers.TaxNumberKey) <> StringTable.EmptyText(),
                        ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.GetString8681() & DataHelpers.SettingsStore(DataHelpers.TaxNumberKey) & StringTable.GetCachedString7953() &
                        IIf(DataHelpers.SettingsStore(DataHelpers.RegistrationKey) <> StringTable.EmptyText(), ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.GetString8682() & DataHelpers.SettingsStore(DataHelpers.RegistrationKey) & StringTable.GetCachedString7953(), StringTable.EmptyText()),
                        StringTable.EmptyText())})
                parts = DataHelpers.SplitAtMarkers(StringTable.GetCachedString8173(), StringTable.GetCachedString8174(), ReportHelpers.OutputBuffer)
                If Not IsNothing(parts(2)) Then
                    ReportHelpers.OutputBuffer = parts(2) & parts(3)
                End If
            Else
                parts = DataHelpers.SplitAtMarkers(StringTable.GetCachedString8046(), StringTable.GetCachedString8047(), ReportHelpers.OutputBuffer)
                If Not IsNothing(parts(2)) Then
                    ReportHelpers.OutputBuffer = parts(2) & parts(3)
                End If
            End If
            AddReportRows(placeholders, reportTitle, False, StringTable.EmptyText())
            If Mode = CodeThree Or Mode = CodeFour Then
                selectClause = StringTable.GetString14484()
                If Mode = CodeTwo Then whereClause += IIf(whereClause.Trim = StringTable.EmptyText(), StringTable.GetString1053(), StringTable.GetString1052()) + StringTable.GetString19602()
                If CallByName(accountIds, StringTable.ItemCountMemberText(), CallType.Get) > 1 Then
                    whereClause += IIf(whereClause.Trim = StringTable.EmptyText(), StringTable.GetString1053(), StringTable.GetString1052()) + StringTable.GetString19603()
                    For i = 1 To CallByName(accountIds, StringTable.ItemCountMemberText(), CallType.Get) - 1
                        whereClause += accountIds(i).ToString & IIf(i < CallByName(accountIds, StringTable.ItemCountMemberText(), CallType.Get) - 1, StringTable.GetString1076(), StringTable.EmptyText())
                    Next
                    whereClause &= StringTable.ClosingText()
                End If
                If CallByName(groupIds, StringTable.ItemCountMemberText(), CallType.Get) > 1 Then
                    whereClause += IIf(whereClause.Trim = StringTable.EmptyText(), StringTable.GetString1053(), StringTable.GetString1052()) + StringTable.GetString19604()
                    For i = 1 To CallByName(groupIds, StringTable.ItemCountMemberText(), CallType.Get) - 1
                        whereClause += groupIds(i).ToString & IIf(i < CallByName(groupIds, StringTable.ItemCountMemberText(), CallType.Get) - 1, StringTable.GetString1076(), StringTable.EmptyText())
                    Next
                    whereClause &= StringTable.ClosingText()
                End If
                If CallByName(branchIds, StringTable.ItemCountMemberText(), CallType.Get) > 1 Then
                    whereClause += IIf(whereClause.Trim = StringTable.EmptyText(), StringTable.GetString1053(), StringTable.GetString1052()) + StringTable.GetString19605()
                    For i = 1 To CallByName(branchIds, StringTable.ItemCountMemberText(), CallType.Get) - 1
                        whereClause += branchIds(i).ToString & IIf(i < CallByName(branchIds, StringTable.ItemCountMemberText(), CallType.Get) - 1, StringTable.GetString1076(), StringTable.EmptyText())
                    Next
                    whereClause &= StringTable.ClosingText()
                End If
                whereClause += IIf(fromDate = StringTable.EmptyText(), StringTable.EmptyText(), IIf(whereClause.Trim = StringTable.EmptyText(), StringTable.GetString1053(), StringTable.GetString1052()) + StringTable.GetString19606() & Val(fromDate))
                whereClause += IIf(toDate = StringTable.EmptyText(), StringTable.EmptyText(), IIf(whereClause.Trim = StringTable.EmptyText(), StringTable.GetString1053(), StringTable.GetString1052()) + StringTable.GetString19607() & Val(toDate))
                If CustomerFilterCheck.Checked And CustomerHelpBox.Text.Trim <> StringTable.EmptyText() Then whereClause += IIf(whereClause.Trim = StringTable.EmptyText(), StringTable.GetString1053(), StringTable.GetString1052()) + StringTable.GetString19608() & CustomerHelpBox.HelpValues(CustomerHelpBox.HelpValues.Length - 1)
                If SupplierFilterCheck.Checked And SupplierHelpBox.Text.Trim <> StringTable.EmptyText() Then whereClause += IIf(whereClause.Trim = StringTable.EmptyText(), StringTable.GetString1053(), StringTable.GetString1052()) + StringTable.GetString19609() & SupplierHelpBox.HelpValues(SupplierHelpBox.HelpValues.Length - 1)
                If SubtotalCheck.Checked Then
                    orderClause += IIf(NameRadio.Checked Or NameAndDateRadio.Checked, IIf(orderClause.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.GetString1076()) + StringTable.GetString19610(), StringTable.EmptyText())
                    orderClause += IIf(CodeRadio.Checked Or CodeAndDateRadio.Checked, IIf(orderClause.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.GetString1076()) + StringTable.GetString19611(), StringTable.EmptyText())
                Else
                    orderClause = IIf(NameAndDateRadio.Checked Or CodeAndDateRadio.Checked, StringTable.GetString4673(), StringTable.EmptyText())
                    orderClause += IIf(NameRadio.Checked Or NameAndDateRadio.Checked, IIf(orderClause.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.GetString1076()) + StringTable.Text19281(), StringTable.EmptyText())
                    orderClause += IIf(CodeRadio.Checked Or CodeAndDateRadio.Checked, IIf(orderClause.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.GetString1076()) + StringTable.Text19285(), StringTable.EmptyText())
                End If
                orderClause += IIf(orderClause.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.GetString19612())
                If orderClause.Trim <> StringTable.EmptyText() Then orderClause = StringTable.OrderPrefixText() & orderClause
                placeholders.Add(New Object() {StringTable.LookupString17206(), IIf(fromDate <> StringTable.EmptyText(), StringTable.GetCachedString8130() & FromDateBox.Text, StringTable.EmptyText()) & IIf(toDate <> StringTable.EmptyText(), StringTable.GetCachedString8131() & ToDateBox.Text, StringTable.EmptyText())})
                ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(placeholders, ReportHelpers.OutputBuffer) : placeholders = New ArrayList
                sectionParts = DataHelpers.SplitAtMarkers(StringTable.CachedString18238(), StringTable.CachedString18239(), ReportHelpers.OutputBuffer)
                Dim lastGroup As String = StringTable.EmptyText()
                Dim currentGroup As String = StringTable.EmptyText()
                DataHelpers.ConnectionHolder2.Command = New OleDb.OleDbCommand(selectClause + whereClause + orderClause, DataHelpers.ConnectionHolder2.connectionString)
                DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader

                Try
                While DataHelpers.ConnectionHolder2.Reader.Read
                    ReDim row(row.Length - 1)
                    Dim accountName As String = DataHelpers.FitText(CStr(DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.NameQueryText() & DataHelpers.ConnectionHolder2.Reader(StringTable.GetString14478()), True)), 35, " "c).Trim
                    Dim accountCode As String = CStr(DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText1527() & DataHelpers.ConnectionHolder2.Reader(StringTable.GetString14478()), True))
                    Try
                        If SubtotalCheck.Checked Then
                            groupCodeKey = DataHelpers.ConnectionHolder2.Reader(StringTable.Text19424()).ToString.Trim
                            groupNameKey = DataHelpers.ConnectionHolder2.Reader(StringTable.Text19423()).ToString.Trim
                            currentGroupKey = IIf(CodeRadio.Checked, groupCodeKey, groupNameKey)
                        End If
                    Catch ex As Exception
                    End Try
                    If Not NameAndDateRadio.Checked And Not CodeAndDateRadio.Checked Then
                        If NameRadio.Checked Then
                            currentGroup = accountName
                        Else
                            currentGroup = DataHelpers.ConnectionHolder2.Reader(StringTable.Text19285()).ToString.Trim
                        End If
                        If SubtotalCheck.Checked Then
                            If previousGroupKey <> currentGroupKey Or previousGroupKey.Trim = StringTable.EmptyText() Then groupChanged = True
                        End If
                        If lastGroup.Trim <> currentGroup Or groupChanged Then
                            Try
                                For i = 0 To totals.Length - 1 : groupTotals(i) += totals(i) : Next
                            Catch ex As Exception
                            End Try
                            body += IIf(body.Trim = StringTable.EmptyText(), StringTable.EmptyText(), IIf(PageBreakCheck.Checked And (Not SubtotalCheck.Checked Or SubtotalCheck.Checked And groupChanged), ReportHelpers.DefaultSlot, StringTable.LineText()))
                            If Mode = CodeFour Then
                                body = body & BuildReportText2(rows, placeholders, rowTemplate, groupPrefix & lastGroup, sectionParts, reportStyle, totals, IIf(groupChanged, groupTotals, Nothing))
                            Else
                                body = body & BuildReportText(rows, placeholders, rowTemplate, groupPrefix & lastGroup, sectionParts, reportStyle, totals, IIf(groupChanged, groupTotals, Nothing))
                            End If
                            If lastGroup.Trim <> currentGroup Then groupPrefix = StringTable.EmptyText()
                            lastGroup = currentGroup
                            If groupChanged Then
                                groupPrefix = StringTable.GetString19613() & currentGroupKey & StringTable.LineText()
                                previousGroupKey = currentGroupKey
                                ReportHelpers.FillArrayRange(groupTotals, 0, 0)
                                groupChanged = False
                            End If
                        End If
                        If lastGroup.Trim = StringTable.EmptyText() Then lastGroup = currentGroup
                    End If
                    row(0) = FormatDateText(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString4673())))
                    row(1) = DataHelpers.ConnectionHolder2.Reader(StringTable.Text19196()).ToString
                    row(2) = accountName
                    row(3) = accountCode
                    row(4) = DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8614() & DataHelpers.ConnectionHolder2.Reader(StringTable.GetString14478()), True)
                    row(5) = DataHelpers.ConnectionHolder2.Reader(StringTable.Text19285()).ToString
                    row(6) = DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText1527() & DataHelpers.ConnectionHolder2.Reader(StringTable.LazyString2286()), True)
                    row(7) = DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8614() & DataHelpers.ConnectionHolder2.Reader(StringTable.LazyString2286()), True)
                    Dim details As New ArrayList : Dim detailIndex As Integer = 0
                    _dbCommand = New OleDb.OleDbCommand(StringTable.GetString19614() & DataHelpers.ConnectionHolder2.Reader(StringTable.IdFieldText()) & StringTable.GetString14458(), DataHelpers.ConnectionHolder2.connectionString)
                    _dbReader = _dbCommand.ExecuteReader
                    While _dbReader.Read
                        Try
                            Dim detail(19) As Object
                            details.Add(detail) : detailIndex = details.Count - 1
                            details(detailIndex)(1) = FormatDateText(_dbReader(StringTable.GetString3827()).ToString)
                            details(detailIndex)(2) = _dbReader(StringTable.GetText3673())
                            details(detailIndex)(3) = _dbReader(StringTable.GetString19615())
                            details(detailIndex)(4) = _dbReader(StringTable.GetString19616())
                            details(detailIndex)(5) = _dbReader(StringTable.StringAt6503())
                            If DataHelpers.ConnectionHolder2.Reader(StringTable.GetString19617()) = StringTable.GetString1018() Then
                                details(detailIndex)(6) = _dbReader(StringTable.GetString14459()) + _dbReader(StringTable.GetString14460()) + _dbReader(StringTable.GetString14461()) + _dbReader(StringTable.GetString14462()) + _dbReader(StringTable.GetString14463())
                                details(detailIndex)(14) = _dbReader(StringTable.GetString14459())
                                details(detailIndex)(15) = _dbReader(StringTable.GetString14460())
                                details(detailIndex)(16) = _dbReader(StringTable.GetString14461())
                                details(detailIndex)(17) = _dbReader(StringTable.GetString14462())
                                details(detailIndex)(18) = _dbReader(StringTable.GetString14463())
                            End If
                            If Mode = CodeFour Then
                                details(detailIndex)(7) = details(detailIndex)(4) - details(detailIndex)(6)
                            Else
                                details(detailIndex)(7) = _dbReader(StringTable.CachedString732())
                            End If
                            details(detailIndex)(8) = _dbReader(StringTable.StringAt6508())
                            Dim paymentCommand As OleDb.OleDbCommand = Nothing
                            Dim paymentReader As OleDb.OleDbDataReader = Nothing
                            Try
                                paymentCommand = New OleDb.OleDbCommand(StringTable.Text19400() & _dbReader(StringTable.GetString19618()), DataHelpers.ConnectionHolder2.connectionString)
                                paymentReader = paymentCommand.ExecuteReader : paymentReader.Read()
                                If paymentReader.HasRows Then
                                    details(detailIndex)(11) = paymentReader(StringTable.StringAt6459())
                                    details(detailIndex)(12) = FormatDateText(CStr(paymentReader(StringTable.StringAt6464())))
                                    details(detailIndex)(13) = mySWTOOL.melraRel.ToolModule.GetDateDifference(CStr(paymentReader(StringTable.GetString3827())), CStr(paymentReader(StringTable.StringAt6464())), True)
                                End If
                            Catch ex As Exception
                            Finally
                                If paymentReader IsNot Nothing Then paymentReader.Close()
                                If paymentCommand IsNot Nothing Then paymentCommand.Dispose()
                            End Try
                        Catch ex As Exception
                        End Try
                    End While
                    _dbReader.Close() : _dbCommand.Dispose()
                    If Mode = CodeFour Then
                        If details.Count = 0 Then
                            row(10) = ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString732()), StringTable.CachedText1523()).Trim
                        Else
                            row(10) = 0
                            For detailRow As Integer = 0 To details.Count - 1
                                row(10) += details(detailRow)(4)
                            Next
                            row(10) = ReportHelpers.FormatNumberValue(row(10), StringTable.CachedText1523()).Trim
                        End If
                        row(11) = ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString19619()) + DataHelpers.ConnectionHolder2.Reader(StringTable.GetString19620()) + DataHelpers.ConnectionHolder2.Reader(StringTable.GetString19621()) + DataHelpers.ConnectionHolder2.Reader(StringTable.GetString19622()) + DataHelpers.ConnectionHolder2.Reader(StringTable.GetString19623()), StringTable.CachedText1523()).Trim
                    Else
                        row(10) = ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString19624()), StringTable.CachedText1523()).Trim
                        row(11) = ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString19619()) + DataHelpers.ConnectionHolder2.Reader(StringTable.GetString19620()) + DataHelpers.ConnectionHolder2.Reader(StringTable.GetString19621()) + DataHelpers.ConnectionHolder2.Reader(StringTable.GetString19622()) + DataHelpers.ConnectionHolder2.Reader(StringTable.GetString19623()), StringTable.CachedText1523()).Trim
                    End If
                    row(12) = ReportHelpers.FormatNumberValue(Val(row(10)), StringTable.CachedText1523()).Trim
                    row(13) = 0
                    For detailRow As Integer = 0 To details.Count - 1
                        If DataHelpers.ConnectionHolder2.Reader(StringTable.GetString19617()) <> StringTable.GetString1018() Then
                            If detailRow = 0 Then
                                details(detailRow)(6) = row(11)
                                details(detailRow)(7) -= row(11)
                                details(detailRow)(8) += row(11)
                            End If
                            row(13) += details(detailRow)(8)
                        Else
                            row(13) += details(detailRow)(8)
                        End If
                        If detailRow = 0 Then
                            details(detailRow)(9) = DataHelpers.ConnectionHolder2.Reader(StringTable.Text19198())
                            details(detailRow)(10) = DataHelpers.ConnectionHolder2.Reader(StringTable.Text19195())
                        End If
                    Next
                    row(13) = ReportHelpers.FormatNumberValue(row(13), StringTable.CachedText1523()).Trim
                    row(14) = ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString19625()), StringTable.CachedText1523()).Trim
                    row(15) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString767()).ToString.Trim
                    row(16) = details
                    row(17) = ReportHelpers.FormatNumberValue(0, StringTable.CachedText1523()).Trim
                    row(18) = ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.Text19195()), StringTable.CachedText1523()).Trim
                    row(19) = DataHelpers.ConnectionHolder2.Reader(StringTable.GetString19617())
                    row(20) = DataHelpers.ConnectionHolder2.Reader(StringTable.Text19197())
                    row(21) = DataHelpers.ConnectionHolder2.Reader(StringTable.GetString19626())
                    row(22) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString725())
                    row(23) = FormatDateText(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString14769()).ToString)
                    row(24) = DataHelpers.ConnectionHolder2.Reader(StringTable.GetString19627())
                    rows.Add(row)
                    totals(0) += Val(row(10)) : totals(1) += Val(row(11)) : totals(2) += Val(row(12)) : totals(3) += Val(row(13)) : totals(4) += Val(row(14)) : totals(5) += Val(row(18)) : totals(6) += Val(row(20))
                    rowNumber += 1
                End While
                Finally
                DataHelpers.CloseDbObjects(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)
                End Try
                body += IIf(body.Trim = StringTable.EmptyText(), StringTable.EmptyText(), IIf(PageBreakCheck.Checked And (Not SubtotalCheck.Checked Or SubtotalCheck.Checked And groupChanged), ReportHelpers.DefaultSlot, StringTable.LineText()))
                Try
                    If SubtotalCheck.Checked Then
                        For i = 0 To totals.Length - 1 : groupTotals(i) += totals(i) : Next
                    Else
                        groupTotals = Nothing
                    End If
                Catch ex As Exception
                End Try
                If Mode = CodeFour Then
                    body = body & BuildReportText2(rows, placeholders, rowTemplate, groupPrefix & lastGroup, sectionParts, reportStyle, totals, groupTotals)
                Else
                    body = body & BuildReportText(rows, placeholders, rowTemplate, groupPrefix & lastGroup, sectionParts, reportStyle, totals, groupTotals)
                End If
            Else
                selectClause = StringTable.GetString14476()
                If CallByName(accountIds, StringTable.ItemCountMemberText(), CallType.Get) > 1 Then
                    whereClause += IIf(whereClause.Trim = StringTable.EmptyText(), StringTable.GetString1053(), StringTable.GetString1052())
                    whereClause &= StringTable.GetString19603()
                    For i = 1 To CallByName(accountIds, StringTable.ItemCountMemberText(), CallType.Get) - 1
                        whereClause += accountIds(i).ToString & IIf(i < CallByName(accountIds, StringTable.ItemCountMemberText(), CallType.Get) - 1, StringTable.GetString1076(), StringTable.EmptyText())
                    Next
                    whereClause &= StringTable.ClosingText()
                End If
                If CallByName(groupIds, StringTable.ItemCountMemberText(), CallType.Get) > 1 Then
                    whereClause += IIf(whereClause.Trim = StringTable.EmptyText(), StringTable.GetString1053(), StringTable.GetString1052())
                    whereClause &= StringTable.GetString19604()
                    For i = 1 To CallByName(groupIds, StringTable.ItemCountMemberText(), CallType.Get) - 1
                        whereClause += groupIds(i).ToString & IIf(i < CallByName(groupIds, StringTable.ItemCountMemberText(), CallType.Get) - 1, StringTable.GetString1076(), StringTable.EmptyText())
                    Next
                    whereClause &= StringTable.ClosingText()
                End If
                If CallByName(branchIds, StringTable.ItemCountMemberText(), CallType.Get) > 1 Then
                    whereClause += IIf(whereClause.Trim = StringTable.EmptyText(), StringTable.GetString1053(), StringTable.GetString1052()) + StringTable.GetString19605()
                    For i = 1 To CallByName(branchIds, StringTable.ItemCountMemberText(), CallType.Get) - 1
                        whereClause += branchIds(i).ToString & IIf(i < CallByName(branchIds, StringTable.ItemCountMemberText(), CallType.Get) - 1, StringTable.GetString1076(), StringTable.EmptyText())
                    Next
                    whereClause &= StringTable.ClosingText()
                End If
                If CustomerFilterCheck.Checked And CustomerHelpBox.Text.Trim <> StringTable.EmptyText() Then whereClause += IIf(whereClause.Trim = StringTable.EmptyText(), StringTable.GetString1053(), StringTable.GetString1052()) + StringTable.GetString19608() & CustomerHelpBox.HelpValues(CustomerHelpBox.HelpValues.Length - 1)
                If SupplierFilterCheck.Checked And SupplierHelpBox.Text.Trim <> StringTable.EmptyText() Then whereClause += IIf(whereClause.Trim = StringTable.EmptyText(), StringTable.GetString1053(), StringTable.GetString1052()) + StringTable.GetString19609() & SupplierHelpBox.HelpValues(SupplierHelpBox.HelpValues.Length - 1)

                Dim groupCount As Integer = 0
                If Mode = CodeFive Then
                    orderClause = StringTable.GetString19628()
                    whereClause += IIf(fromDate = StringTable.EmptyText(), StringTable.EmptyText(), IIf(whereClause.Trim = StringTable.EmptyText(), StringTable.GetString1053(), StringTable.GetString1052()) + StringTable.GetString19629() & Val(fromDate))
                    whereClause += IIf(toDate = StringTable.EmptyText(), StringTable.EmptyText(), IIf(whereClause.Trim = StringTable.EmptyText(), StringTable.GetString1053(), StringTable.GetString1052()) + StringTable.GetString19630() & Val(toDate))
                Else
                    whereClause += IIf(fromDate = StringTable.EmptyText(), StringTable.EmptyText(), IIf(whereClause.Trim = StringTable.EmptyText(), StringTable.GetString1053(), StringTable.GetString1052()) + StringTable.GetString19631() & Val(fromDate))
                    whereClause += IIf(toDate = StringTable.EmptyText(), StringTable.EmptyText(), IIf(whereClause.Trim = StringTable.EmptyText(), StringTable.GetString1053(), StringTable.GetString1052()) + StringTable.GetString19632() & Val(toDate))

                    orderClause = StringTable.EmptyText()
                    If Mode = CodeTwo Or Mode = CodeSix Then
                        If SubtotalCheck.Checked Then
                            orderClause += IIf(NameRadio.Checked Or NameAndDateRadio.Checked, IIf(orderClause.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.GetString1076()) + StringTable.GetString19633(), StringTable.EmptyText())
                            orderClause += IIf(CodeRadio.Checked Or CodeAndDateRadio.Checked, IIf(orderClause.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.GetString1076()) + StringTable.GetString19611(), StringTable.EmptyText())
                        End If
                        If PaidRadio.Checked Or UnpaidRadio.Checked Then
                            whereClause += IIf(whereClause.Trim = StringTable.EmptyText(), StringTable.GetString1053(), StringTable.GetString1052()) + IIf(PaidRadio.Checked, StringTable.GetString19634(), IIf(UnpaidRadio.Checked, StringTable.GetString19635(), StringTable.EmptyText()))
                        End If
                        orderClause += IIf(NameAndDateRadio.Checked Or CodeAndDateRadio.Checked, IIf(orderClause.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.GetString1076()) + StringTable.Text19401(), StringTable.EmptyText())
                        orderClause += IIf(NameRadio.Checked Or NameAndDateRadio.Checked, IIf(orderClause.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.GetString1076()) + StringTable.Text19281(), StringTable.EmptyText())
                        orderClause += IIf(CodeRadio.Checked Or CodeAndDateRadio.Checked, IIf(orderClause.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.GetString1076()) + StringTable.Text19285(), StringTable.EmptyText())
                        orderClause += IIf(orderClause.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.GetString19636())
                    Else
                        If Mode = CodeSeven And (UnpaidRadio.Checked Or PaidRadio.Checked) Then whereClause += IIf(whereClause.Trim = StringTable.EmptyText(), StringTable.GetString1053(), StringTable.GetString1052()) + IIf(UnpaidRadio.Checked, StringTable.GetString19637(), StringTable.GetString19638())
                        If SubtotalCheck.Checked Then
                            orderClause += IIf(NameRadio.Checked Or NameAndDateRadio.Checked, IIf(orderClause.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.GetString1076()) + StringTable.Text19425(), StringTable.EmptyText())
                            orderClause += IIf(CodeRadio.Checked Or CodeAndDateRadio.Checked, IIf(orderClause.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.GetString1076()) + StringTable.Text19426(), StringTable.EmptyText())
                        End If
                        orderClause += IIf(orderClause.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.GetString1076()) + StringTable.Text19402()
                        orderClause += IIf(NameAndDateRadio.Checked Or CodeAndDateRadio.Checked, IIf(orderClause.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.GetString1076()) + StringTable.GetString3827(), StringTable.EmptyText())
                        orderClause += IIf(NameRadio.Checked Or NameAndDateRadio.Checked, IIf(orderClause.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.GetString1076()) + StringTable.Text19281(), StringTable.EmptyText())
                        orderClause += IIf(CodeRadio.Checked Or CodeAndDateRadio.Checked, IIf(orderClause.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.GetString1076()) + StringTable.Text19285(), StringTable.EmptyText())
                        orderClause += IIf(orderClause.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.GetString19639())
                    End If
                End If

                If orderClause.Trim <> StringTable.EmptyText() Then orderClause = StringTable.OrderPrefixText() & orderClause
                placeholders.Add(New Object() {StringTable.LookupString17206(), IIf(fromDate <> StringTable.EmptyText(), StringTable.GetCachedString8130() & FromDateBox.Text, StringTable.EmptyText()) & IIf(toDate <> StringTable.EmptyText(), StringTable.GetCachedString8131() & ToDateBox.Text, StringTable.EmptyText())})
                ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(placeholders, ReportHelpers.OutputBuffer) : placeholders = New ArrayList
                sectionParts = DataHelpers.SplitAtMarkers(StringTable.CachedString18238(), StringTable.CachedString18239(), ReportHelpers.OutputBuffer)
                Dim lastGroup As String = StringTable.EmptyText()
                Dim currentGroup As String = StringTable.EmptyText()
                DataHelpers.ConnectionHolder2.Command = New OleDb.OleDbCommand(selectClause + whereClause + orderClause, DataHelpers.ConnectionHolder2.connectionString)
                DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader
                Try
                While DataHelpers.ConnectionHolder2.Reader.Read
                    ReDim row(row.Length - 1)
                    Dim accountName As String = DataHelpers.FitText(CStr(DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.NameQueryText() & DataHelpers.ConnectionHolder2.Reader(StringTable.GetString14478()), True)), 35, " "c).Trim
                    Dim accountCode As String = CStr(DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText1527() & DataHelpers.ConnectionHolder2.Reader(StringTable.GetString14478()), True))
                    Try
                        If SubtotalCheck.Checked Then
                            groupCodeKey = DataHelpers.ConnectionHolder2.Reader(StringTable.Text19424()).ToString.Trim
                            groupNameKey = DataHelpers.ConnectionHolder2.Reader(StringTable.Text19423()).ToString.Trim
                            currentGroupKey = IIf(CodeRadio.Checked, groupCodeKey, groupNameKey)
                        End If
                    Catch ex As Exception
                    End Try
                    If Mode = CodeFive Then
                        If Not GetExportRadioButton().Checked Then
                            currentGroup = DataHelpers.ConnectionHolder2.Reader(StringTable.Text19417()).ToString.Trim
                            If lastGroup.Trim <> currentGroup Then
                                body += IIf(body.Trim = StringTable.EmptyText(), StringTable.EmptyText(), IIf(PageBreakCheck.Checked, ReportHelpers.DefaultSlot, StringTable.LineText()))
                                body = body & BuildReport(rows, placeholders, rowTemplate, lastGroup & IIf(_connectionString.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.JoinText()) + _connectionString, reportStyle, totals)
                                lastGroup = currentGroup
                                groupCount += 1
                            End If
                            If lastGroup.Trim = StringTable.EmptyText() Then lastGroup = currentGroup
                        End If
                    Else
                        If Not NameAndDateRadio.Checked And Not CodeAndDateRadio.Checked Then
                            If NameRadio.Checked Then
                                currentGroup = accountName
                            Else
                                currentGroup = DataHelpers.ConnectionHolder2.Reader(StringTable.Text19285()).ToString.Trim
                            End If
                            If SubtotalCheck.Checked Then
                                If previousGroupKey <> currentGroupKey Or previousGroupKey.Trim = StringTable.EmptyText() Then groupChanged = True
                            End If
                            If lastGroup.Trim <> currentGroup Or groupChanged Then
                                Try
                                    For i = 0 To totals.Length - 1 : groupTotals(i) += totals(i) : Next
                                Catch ex As Exception
                                End Try
                                body += IIf(body.Trim = StringTable.EmptyText(), StringTable.EmptyText(), IIf(PageBreakCheck.Checked And (Not SubtotalCheck.Checked Or SubtotalCheck.Checked And groupChanged), ReportHelpers.DefaultSlot, StringTable.LineText()))
                                If Mode = CodeTwo Then
                                    body = body & BuildReport2(rows, placeholders, rowTemplate, groupPrefix & lastGroup & IIf(_connectionString.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.JoinText()) + _connectionString, sectionParts, reportStyle, totals, IIf(groupChanged, groupTotals, Nothing))
                                ElseIf Mode = CodeSeven Then
                                    body = body & BuildReport4(rows, placeholders, rowTemplate, groupPrefix & lastGroup & IIf(_connectionString.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.JoinText()) + _connectionString, sectionParts, reportStyle, totals, IIf(groupChanged, groupTotals, Nothing))
                                ElseIf Mode = CodeSix Then
                                    body = body & BuildReport3(rows, placeholders, rowTemplate, groupPrefix & lastGroup & IIf(_connectionString.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.JoinText()) + _connectionString, sectionParts, reportStyle, totals, IIf(groupChanged, groupTotals, Nothing))
                                Else
                                    body = body & BuildReport(rows, placeholders, rowTemplate, groupPrefix & lastGroup & IIf(_connectionString.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.JoinText()) + _connectionString, sectionParts, reportStyle, totals, IIf(groupChanged, groupTotals, Nothing))
                                End If
                                If lastGroup.Trim <> currentGroup Then groupPrefix = StringTable.EmptyText()
                                lastGroup = currentGroup
                                If groupChanged Then
                                    groupPrefix = StringTable.GetString19613() & currentGroupKey & StringTable.LineText()
                                    previousGroupKey = currentGroupKey
                                    ReportHelpers.FillArrayRange(groupTotals, 0, 0)
                                    groupChanged = False
                                End If
                                If ShowCodeCheck.Checked Then _connectionString = ReportHelpers.BuildDatabaseRow(CallByName(DataHelpers.ConnectionHolder2.Reader, StringTable.GetStringSlot2363(), CallType.Get, IIf(NameRadio.Checked, StringTable.GetString14478(), StringTable.LazyString2286())))
                            End If
                            If lastGroup.Trim = StringTable.EmptyText() Then
                                lastGroup = currentGroup
                                If ShowCodeCheck.Checked Then _connectionString = ReportHelpers.BuildDatabaseRow(CallByName(DataHelpers.ConnectionHolder2.Reader, StringTable.GetStringSlot2363(), CallType.Get, IIf(NameRadio.Checked, StringTable.GetString14478(), StringTable.LazyString2286())))
                            End If
                        End If
                    End If
                    row(0) = FormatDateText(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.Text19401())))
                    row(1) = DataHelpers.ConnectionHolder2.Reader(StringTable.Text19402()).ToString
                    row(2) = FormatDateText(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString3827())))
                    row(3) = DataHelpers.ConnectionHolder2.Reader(StringTable.GetText3673()).ToString
                    row(4) = accountName
                    row(5) = accountCode
                    row(6) = DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2432()).ToString
                    row(7) = DataHelpers.ConnectionHolder2.Reader(StringTable.Text19285()).ToString
                    row(8) = DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6442()).ToString
                    row(9) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString5494()).ToString
                    Dim installments As New ArrayList : Dim itemIndex As Integer = 0
                    If DataHelpers.ConnectionHolder2.Reader(StringTable.LocalizedText7601()) = 1 Then
                        row(10) = ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.Text19407()), StringTable.CachedText1523()).Trim
                        row(11) = ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedText1390()), StringTable.CachedText1523()).Trim
                    Else
                        row(10) = ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2501()) - DataHelpers.ConnectionHolder2.Reader(StringTable.LocalizedText7656()), StringTable.CachedText1523()).Trim
                        row(11) = ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.AmountFieldOne()) + DataHelpers.ConnectionHolder2.Reader(StringTable.AmountFieldTwo()) + DataHelpers.ConnectionHolder2.Reader(StringTable.AmountFieldThree()) + DataHelpers.ConnectionHolder2.Reader(StringTable.DecodedText3294()), StringTable.CachedText1523()).Trim
                        _dbCommand = New OleDb.OleDbCommand(StringTable.GetString19640() & DataHelpers.ConnectionHolder2.Reader(StringTable.IdFieldText()), DataHelpers.ConnectionHolder2.connectionString)
                        _dbReader = _dbCommand.ExecuteReader
                        While _dbReader.Read
                            Try
                                Dim installment(11) As Object
                                installments.Add(installment) : itemIndex = installments.Count - 1
                                installments(itemIndex)(1) = _dbReader(StringTable.CachedText6064())
                                installments(itemIndex)(2) = IIf(DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString18264() & _dbReader(StringTable.GetStringSlot2440()), True) = 1, StringTable.CachedText1437(), StringTable.OtherFlagText())
                                installments(itemIndex)(3) = _dbReader(StringTable.GetStringSlot2502())
                                installments(itemIndex)(4) = _dbReader(StringTable.GetString3955())
                                installments(itemIndex)(5) = _dbReader(StringTable.GetStringSlot2458())
                                installments(itemIndex)(6) = _dbReader(StringTable.GetStringSlot2463())
                                installments(itemIndex)(7) = _dbReader(StringTable.GetStringSlot2464()) + _dbReader(StringTable.GetStringSlot2465())
                                installments(itemIndex)(8) = _dbReader(StringTable.AmountFieldFour())
                                installments(itemIndex)(9) = _dbReader(StringTable.ChargeFieldOne()) + _dbReader(StringTable.ChargeFieldTwo()) + _dbReader(StringTable.ChargeFieldThree())
                                installments(itemIndex)(10) = _dbReader(StringTable.GetStringSlot2478())
                                installments(itemIndex)(11) = _dbReader(StringTable.CachedString767())
                            Catch ex As Exception
                                installments.RemoveAt(itemIndex)
                            End Try
                        End While
                        _dbReader.Close() : _dbCommand.Dispose()
                    End If
                    row(12) = ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.Text19408()), StringTable.CachedText1523()).Trim
                    row(13) = ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString732()), StringTable.CachedText1523()).Trim
                    row(14) = FormatDateText(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6464())))
                    row(15) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString767()).ToString
                    row(16) = installments
                    row(17) = DataHelpers.ConnectionHolder2.Reader(StringTable.Text19404()).ToString
                    row(18) = FormatDateText(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.Text19405())))
                    row(19) = DataHelpers.ConnectionHolder2.Reader(StringTable.Text19406()).ToString
                    Dim payments As New ArrayList
                    _dbCommand = New OleDb.OleDbCommand(StringTable.GetString14457() & DataHelpers.ConnectionHolder2.Reader(StringTable.IdFieldText()) & StringTable.GetString14458(), DataHelpers.ConnectionHolder2.connectionString)
                    _dbReader = _dbCommand.ExecuteReader
                    If _dbReader.Read Then
                        Try
                            Dim payment(19) As Object
                            payments.Add(payment) : itemIndex = payments.Count - 1
                            payments(itemIndex)(1) = FormatDateText(CStr(DataHelpers.LookupScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString19641() & _dbReader(StringTable.GetString19642()), True)))
                            payments(itemIndex)(2) = DataHelpers.LookupScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString19643() & _dbReader(StringTable.GetString19642()), True)
                            payments(itemIndex)(3) = _dbReader(StringTable.GetString19615())
                            payments(itemIndex)(4) = _dbReader(StringTable.GetString19616())
                            payments(itemIndex)(5) = _dbReader(StringTable.StringAt6503())
                            Dim paymentType As String = FormatDateText(CStr(DataHelpers.LookupScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString19644() & _dbReader(StringTable.GetString19642()), True)))
                            If paymentType = StringTable.GetString1018() Then
                                payments(itemIndex)(6) = _dbReader(StringTable.GetString14459()) + _dbReader(StringTable.GetString14460()) + _dbReader(StringTable.GetString14461()) + _dbReader(StringTable.GetString14462()) + _dbReader(StringTable.GetString14463())
                                payments(itemIndex)(14) = _dbReader(StringTable.GetString14459())
                                payments(itemIndex)(15) = _dbReader(StringTable.GetString14460())
                                payments(itemIndex)(16) = _dbReader(StringTable.GetString14461())
                                payments(itemIndex)(17) = _dbReader(StringTable.GetString14462())
                                payments(itemIndex)(18) = _dbReader(StringTable.GetString14463())
                            End If
                            payments(itemIndex)(7) = _dbReader(StringTable.CachedString732())
                            payments(itemIndex)(8) = _dbReader(StringTable.StringAt6508())
                            Dim overdueDays As Integer = 0
                            Dim dueDate As String = CStr(DataHelpers.LookupScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString19641() & _dbReader(StringTable.GetString19642()), True))
                            overdueDays = mySWTOOL.melraRel.ToolModule.GetDateDifference(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt7231())), dueDate, True)
                            overdueDays = IIf(overdueDays > 0, overdueDays, 0)
                            payments(itemIndex)(9) = overdueDays
                            If GetTitleTextBox().Value() <> 0 Then
                                payments(itemIndex)(10) = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285(), New Object() {_dbReader(StringTable.PrincipalFieldText()) * overdueDays * GetTitleTextBox().Value() / (GetEntryTextBox().Value() * 100), 2}, Nothing, Nothing, Nothing)
                                row(29) += payments(itemIndex)(10)
                            Else
                                payments(itemIndex)(10) = 0
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                    If Mode = CodeSix Then
                        If DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6508()) > 0 Then
                            Try
                                Dim extraPayment(19) As Object
                                payments.Add(extraPayment) : itemIndex = payments.Count - 1
                                payments(itemIndex)(1) = StringTable.StringAt7231()
                                payments(itemIndex)(7) = DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6508())
                                Dim extraDays As Integer = 0
                                Dim asOfDate As String = AsOfDateBox.SetDateInSaveFormat()
                                extraDays = mySWTOOL.melraRel.ToolModule.GetDateDifference(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt7231())), asOfDate, True)
                                extraDays = IIf(extraDays > 0, extraDays, 0)
                                payments(itemIndex)(9) = extraDays
                                If GetTitleTextBox().Value() <> 0 Then
                                    payments(itemIndex)(10) = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285(), New Object() {payments(itemIndex)(7) * extraDays * GetTitleTextBox().Value() / (GetEntryTextBox().Value() * 100), 2}, Nothing, Nothing, Nothing)
                                    row(29) += payments(itemIndex)(10)
                                Else
                                    payments(itemIndex)(10) = 0
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    End If
                    _dbReader.Close() : _dbCommand.Dispose()
                    row(20) = payments
                    row(21) = DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6503())
                    row(22) = DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6508())
                    row(23) = DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6459())
                    Try
                        row(26) = mySWTOOL.melraRel.ToolModule.GetDateDifference(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6464())), AsOfDateBox.SetDateInSaveFormat(), True)
                        row(25) = DataHelpers.ConnectionHolder2.Reader(StringTable.Text19417()).ToString.Trim
                        row(24) = mySWTOOL.melraRel.ToolModule.GetDateDifference(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString3827())), AsOfDateBox.SetDateInSaveFormat(), True)
                    Catch ex As Exception
                    End Try
                    Try
                        row(27) = DataHelpers.ConnectionHolder2.Reader(StringTable.Text19420()).ToString.Trim
                    Catch ex As Exception
                    End Try
                    Try
                        row(28) = mySWTOOL.melraRel.ToolModule.GetDateDifference(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString3827()).ToString, DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6464()).ToString, True)
                        row(30) = DataHelpers.ConnectionHolder2.Reader(StringTable.Text19421()) : row(31) = DataHelpers.ConnectionHolder2.Reader(StringTable.Text19422()) : row(32) = DataHelpers.ConnectionHolder2.Reader(StringTable.Text19427()) : row(33) = DataHelpers.ConnectionHolder2.Reader(StringTable.Text19423()) : row(34) = DataHelpers.ConnectionHolder2.Reader(StringTable.Text19424())
                    Catch ex As Exception
                    End Try
                    Dim includeRow As Boolean = True
                    If Mode = CodeTwo Or Mode = CodeSix Then
                        If OverdueRadio.Checked Then
                            If row(26) <= 0 Then includeRow = False
                        ElseIf NotOverdueRadio.Checked Then
                            If row(26) > 0 Then includeRow = False
                        End If
                    End If
                    If includeRow Then
                        rows.Add(row)
                        If installments.Count = 0 Then
                            totals(0) += Val(row(10))
                        Else
                            For installmentRow As Integer = 0 To installments.Count - 1
                                totals(0) += installments(installmentRow)(6)
                                totals(1) += installments(installmentRow)(7)
                                If installmentRow = 0 Then
                                    Dim extraAmount As Double = DataHelpers.ConnectionHolder2.Reader(StringTable.GetString19645()) + DataHelpers.ConnectionHolder2.Reader(StringTable.GetString19646()) + DataHelpers.ConnectionHolder2.Reader(StringTable.GetString19647()) + DataHelpers.ConnectionHolder2.Reader(StringTable.DecodedText3294())
                                    installments(installmentRow)(9) += extraAmount - (DataHelpers.ConnectionHolder2.Reader(StringTable.GetString19648()) + DataHelpers.ConnectionHolder2.Reader(StringTable.GetString19649()) + DataHelpers.ConnectionHolder2.Reader(StringTable.GetString19650()))
                                    installments(installmentRow)(10) += extraAmount
                                End If
                            Next
                        End If
                        totals(2) += Val(row(10)) : totals(3) += Val(row(11)) : totals(4) += Val(row(12)) : totals(5) += Val(row(13)) : totals(6) += Val(row(21)) : totals(7) += Val(row(22))
                        Try
                            totals(8) += Val(row(27)) : totals(9) += Val(row(29))
                            If row(32) = StringTable.CachedText1437() Then totals(10) += Val(row(31)) Else totals(11) += Val(row(31))
                        Catch ex As Exception
                        End Try
                        rowNumber += 1
                    End If
                End While
                Finally
                DataHelpers.CloseDbObjects(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)
                End Try
                body += IIf(body.Trim = StringTable.EmptyText(), StringTable.EmptyText(), IIf(PageBreakCheck.Checked And (Not SubtotalCheck.Checked Or SubtotalCheck.Checked And groupChanged), ReportHelpers.DefaultSlot, StringTable.LineText()))
                Try
                    If SubtotalCheck.Checked Then
                        For i = 0 To totals.Length - 1 : groupTotals(i) += totals(i) : Next
                    Else
                        groupTotals = Nothing
                    End If
                Catch ex As Exception
                End Try

                If Mode = CodeTwo Then
                    body = body & BuildReport2(rows, placeholders, rowTemplate, groupPrefix & lastGroup & IIf(_connectionString.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.JoinText()) + _connectionString, sectionParts, reportStyle, totals, groupTotals)
                ElseIf Mode = CodeSeven Then
                    body = body & BuildReport4(rows, placeholders, rowTemplate, groupPrefix & lastGroup & IIf(_connectionString.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.JoinText()) + _connectionString, sectionParts, reportStyle, totals, groupTotals)
                ElseIf Mode = CodeSix Then
                    body = body & BuildReport3(rows, placeholders, rowTemplate, groupPrefix & lastGroup & IIf(_connectionString.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.JoinText()) + _connectionString, sectionParts, reportStyle, totals, groupTotals)
                ElseIf Mode = CodeFive Then
                    body = body & BuildReport(rows, placeholders, rowTemplate, groupPrefix & lastGroup & IIf(_connectionString.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.JoinText()) + _connectionString, reportStyle, totals)
                    If reportStyle = 1 Then
                        If groupCount > 1 And lastGroup.Trim <> StringTable.EmptyText() Then
                            body &= StringTable.GetString19651()
                            body &= StringTable.GetString5837()
                            body += ReportHelpers.BuildFormattedElement(60, 2, 0, StringTable.CachedText1209(), 1, StringTable.AlignmentText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19652() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            body += ReportHelpers.BuildFormattedElement(30, 0, 0, StringTable.CachedText1438(), 1, StringTable.AlignmentText(), StringTable.GetString5838(), False, False, False, 0, 0) + totals(8).ToString + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            body &= StringTable.GetString5844()
                            body &= StringTable.GetString5846()
                        End If
                    End If
                Else
                    body = body & BuildReport(rows, placeholders, rowTemplate, groupPrefix & lastGroup & IIf(_connectionString.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.JoinText()) + _connectionString, sectionParts, reportStyle, totals, groupTotals)
                End If
            End If
            If Not IsCompact Then
                If Not App.Forms.DateHelper.IsBlankDateValue(AsOfDateBox.Text) Then body = body & StringTable.GetString19653() & AsOfDateBox.Text
            End If
            If Mode = CodeSix Then body = body & ReportHelpers.Indent(5) & StringTable.GetString19654() & GetTitleTextBox().Value()
            ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.CachedString18261(), body)
        End If
        Return True
    End Function
End Class
End Namespace
