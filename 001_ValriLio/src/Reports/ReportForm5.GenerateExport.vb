Imports System.Data.OleDb
Imports App.Forms
Imports Localization
Imports mySWTOOL.melraRel

Namespace Reports
    Partial Public Class ReportForm5
        Inherits Form

        Public Function GenerateExport() As Object
            Dim transType As Object
            Dim fromDate As Object = GetFromDateBox().SetDateInSaveFormat()
            Dim toDate As Object = GetToDateBox().SetDateInSaveFormat()
            Dim helpIds As Object = New Object(1) {}
            helpIds = GetPrintSettings().HelpIDArr
            Dim selectedIds As Object = New Object(0) {}
            Dim templatePath As String, partyQuery As String
            Try
                Dim rowNo As Integer = 1
                For rowIndex As Integer = 0 To GetPartyGrid().RowCount - 1
                    If CBool(GetPartyGrid().Item(GetTickColumn().Name, rowIndex).Value) Then
                        ReDim Preserve selectedIds(rowNo)
                        selectedIds(rowNo) = GetPartyGrid().Item(GetSerialNoColumn().Name, rowIndex).Value
                        rowNo = rowNo + 1
                    End If
                Next
            Catch ex As Exception
            End Try
            transType = IIf(GetShipmentOption().Checked, 1, 2)
            templatePath = DataHelpers.ReportFolder & StringTable.CachedString18221()
            partyQuery = StringTable.CachedString18222() & IIf(FilterMode = BalanceTools.Choice31, StringTable.GetString14551(), StringTable.CachedString18223()) & StringTable.CachedString18224()
            partyQuery += IIf(transType = 1, StringTable.CachedString18225(), StringTable.ReturnTypeText())
            If My.Computer.FileSystem.FileExists(templatePath) Then
                Dim totals(CInt(IIf(transType = 1, 2, 11))) As Double
                Dim rowCount As Integer = 1
                Dim qty As Double = 0
                Dim dmg As Double = 0
                Dim batchQty As Double
                Dim totalQty As Double = 0
                Dim totalDmg As Double = 0
                Dim totalAmt As Double = 0
                Dim basicPrice As Double = 0
                Dim headerItems As New ArrayList
                Dim reportRows As New ArrayList
                Dim rowCells(CInt(IIf(transType = 1, 11, 23))) As Object
                Dim columnTotals(rowCells.Length) As Object
                Dim detailAmount As Double = 0
                Dim detailQty As Double = 0
                Dim idIndex As Integer = 0
                Dim sql As String = StringTable.CachedString18226() & IIf(FilterMode = BalanceTools.Choice31, StringTable.CachedText1277(), StringTable.CachedText1276()) & StringTable.CachedString18227()
                helpIds = GetPrintSettings().HelpIDArr
                Dim footerParts As Object
                Dim bodyText As String
                Dim headerParts As Object
                Dim currentGroup As String, nextGroup As String, groupFilter As String, passSql As String
                If CallByName(helpIds, StringTable.CountMemberName(), CallType.Get) > 1 Then
                    sql &= StringTable.GetString1052()
                    sql &= StringTable.CachedString18228()
                    For idIndex = 1 To CallByName(helpIds, StringTable.CountMemberName(), CallType.Get) - 1
                        sql += helpIds(idIndex).ToString() & IIf(idIndex < CallByName(helpIds, StringTable.CountMemberName(), CallType.Get) - 1, StringTable.GetString1076(), StringTable.CommonText())
                    Next
                    sql &= StringTable.ClosingText()
                End If
                If CallByName(selectedIds, StringTable.CountMemberName(), CallType.Get) > 1 Then
                    sql &= StringTable.GetString1052()
                    sql &= StringTable.CachedString18229()
                    For idIndex = 1 To CallByName(selectedIds, StringTable.CountMemberName(), CallType.Get) - 1
                        sql += selectedIds(idIndex).ToString() & IIf(idIndex < CallByName(selectedIds, StringTable.CountMemberName(), CallType.Get) - 1, StringTable.GetString1076(), StringTable.CommonText())
                    Next
                    sql &= StringTable.ClosingText()
                End If
                sql += IIf(fromDate = StringTable.CommonText(), StringTable.CommonText(), StringTable.CachedString18230() & Val(fromDate))
                sql += IIf(toDate = StringTable.CommonText(), StringTable.CommonText(), StringTable.CachedString18231() & Val(toDate))
                sql &= StringTable.CachedString18232()
                sql += StringTable.CachedString18233() & IIf(FilterMode = BalanceTools.Choice31, StringTable.CachedText1210(), StringTable.CachedText1437()) & StringTable.CachedString18234()
                ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(templatePath)
                Me.AddPartyRows(headerItems, partyQuery, False, StringTable.CommonText())
                footerParts = Nothing
                bodyText = StringTable.CommonText()
                If GetGroupByPartyOption().Checked Then
                    headerItems.Add(New Object() {StringTable.CachedString18235(), StringTable.GetString837()})
                ElseIf GetGroupByCodeOption().Checked Then
                    headerItems.Add(New Object() {StringTable.CachedString18235(), StringTable.LazyString2009()})
                ElseIf GetGroupByFieldOption().Checked Then
                    headerItems.Add(New Object() {StringTable.CachedString18235(), StringTable.ThirdGroupText()})
                Else
                    headerParts = DataHelpers.SplitAtMarkers(StringTable.CachedString18236(), StringTable.CachedString18237(), ReportHelpers.OutputBuffer)
                    If Not IsNothing(headerParts(1)) Then ReportHelpers.OutputBuffer = headerParts(2) & headerParts(3)
                End If
                headerItems.Add(New Object() {StringTable.LookupString17206(), IIf(fromDate <> StringTable.CommonText(), StringTable.GetCachedString8130() & CType(GetFromDateBox(), MaskedTextBox).Text, StringTable.CommonText()) & IIf(toDate <> StringTable.CommonText(), StringTable.GetCachedString8131() & CType(GetToDateBox(), MaskedTextBox).Text, StringTable.CommonText())})
                ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(headerItems, ReportHelpers.OutputBuffer)
                headerItems = New ArrayList
                footerParts = DataHelpers.SplitAtMarkers(StringTable.CachedString18238(), StringTable.CachedString18239(), ReportHelpers.OutputBuffer)
                currentGroup = StringTable.CommonText()
                nextGroup = StringTable.CommonText()
                groupFilter = StringTable.CommonText()
                passSql = sql
                Dim tailParts As Object
                For pass As Integer = 0 To 2
                    currentGroup = StringTable.CommonText()
                    nextGroup = StringTable.CommonText()
                    Try
                        If pass = 2 Then
                            passSql = sql
                        ElseIf pass = 1 Then
                            passSql = StringTable.CachedString18240() & (DataHelpers.RunCounter - 1) & StringTable.CachedString18241() & IIf(FilterMode = BalanceTools.Choice31, StringTable.CachedText1210(), StringTable.CachedText1437()) & StringTable.CachedString18242()
                        Else
                            passSql = StringTable.CachedString18243() & (DataHelpers.RunCounter - 1) & StringTable.CachedString18241() & IIf(FilterMode = BalanceTools.Choice31, StringTable.CachedText1210(), StringTable.CachedText1437()) & StringTable.CachedString18242()
                        End If
                        passSql += StringTable.OrderByText() & IIf(GetGroupByPartyOption().Checked, StringTable.CachedString18244(), StringTable.CommonText()) & IIf(GetGroupByFieldOption().Checked, StringTable.CachedString18245(), StringTable.CommonText()) & IIf(GetGroupByAreaOption().Checked, StringTable.CachedString18246(), StringTable.CommonText()) & IIf(GetGroupByCodeOption().Checked, StringTable.CachedString18247(), StringTable.CommonText()) & StringTable.CachedString18248()
                    Catch ex As Exception
                    End Try
                    DataHelpers.Db.command = New OleDbCommand(passSql, DataHelpers.Db.connectionString)
                    DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader()
                    Dim partyName As String, partyDetail As String, partyArea As String
                    Dim splitAmount As Double, plainAmount As Double, splitValue1 As Double, splitValue2 As Double, splitValue3 As Double
                    Dim partyNote As String, groupKey As String
                    Dim detailRows As ArrayList
                    Dim firstSplit As Double, firstPlain As Double, firstValue1 As Double, firstValue2 As Double, firstValue3 As Double
                    Dim decimals1 As Integer, decimals2 As Integer
                    Dim returnCommand As OleDbCommand
                    Dim returnReader As OleDbDataReader
                    Dim returnDetailRows As ArrayList
                    Dim retSplit As Double, retPlain As Double, retValue1 As Double, retValue2 As Double, retValue3 As Double
                    Dim returnDecimals1 As Integer, returnDecimals2 As Integer
                    Try
                    Do While DataHelpers.Db.reader.Read()
                        ReDim rowCells(rowCells.Length - 1)
                        partyName = DataHelpers.PadText(CStr(DataHelpers.LookupScalar(DataHelpers.DataConnection.connection, StringTable.PartyNameSql() & DataHelpers.Db.reader(StringTable.GetString837()), True)), 35, " "c).Trim()
                        partyDetail = CStr(DataHelpers.LookupScalar(DataHelpers.DataConnection.connection, StringTable.CachedText1527() & DataHelpers.Db.reader(StringTable.GetString837()), True))
                        partyArea = CStr(DataHelpers.LookupScalar(DataHelpers.DataConnection.connection, StringTable.GetString1145() & DataHelpers.Db.reader(StringTable.GetString837()), True))
                        qty = 0
                        dmg = 0
                        batchQty = 0
                        totalQty = 0
                        totalDmg = 0
                        totalAmt = 0
                        basicPrice = 0
                        detailAmount = 0
                        detailQty = 0
                        If Not GetNoGroupingOption().Checked Then
                            If GetGroupByPartyOption().Checked Then
                                partyNote = DataHelpers.PadText(CStr(DataHelpers.LookupScalar(DataHelpers.DataConnection.connection, StringTable.PartyNoteSql() & DataHelpers.Db.reader(StringTable.GetString837()), True)), 35, " "c).Trim()
                                nextGroup = partyName & IIf(GetGroupByAreaOption().Checked, IIf(partyName = StringTable.CommonText(), StringTable.CommonText(), StringTable.CachedText1480()) & partyArea, StringTable.CommonText()) & IIf(partyNote.Trim() = StringTable.CommonText(), StringTable.CommonText(), StringTable.NoteOpenText() & partyNote & StringTable.ClosingText())
                            ElseIf GetGroupByFieldOption().Checked Then
                                nextGroup = DataHelpers.Db.reader(StringTable.CachedString18249()).ToString().Trim()
                            Else
                                If DataHelpers.Db.reader(StringTable.StringAt6533()) > 0 And DataHelpers.Db.reader(StringTable.CachedString18250()).ToString().Trim() <> StringTable.CommonText() Then
                                    nextGroup = DataHelpers.Db.reader(StringTable.CachedString18250()).ToString().Trim()
                                Else
                                    nextGroup = DataHelpers.Db.reader(StringTable.CachedString18251()).ToString().Trim()
                                End If
                            End If
                            If currentGroup.Trim() = StringTable.CommonText() Or currentGroup.Trim() <> nextGroup Then
                                groupKey = nextGroup
                                If currentGroup.Trim() <> StringTable.CommonText() Then
                                    If GetGroupByPartyOption().Checked Then
                                        groupKey = currentGroup
                                        If groupKey.IndexOf(StringTable.NoteSeparator()) > -1 Then groupKey = Mid(groupKey, 1, groupKey.IndexOf(StringTable.NoteSeparator())).Trim()
                                    End If
                                End If
                                groupFilter = StringTable.CachedString18252() & IIf(GetGroupByPartyOption().Checked, StringTable.CachedString18253() & groupKey & StringTable.GetText3657(), IIf(GetGroupByFieldOption().Checked, StringTable.GetString1052() & IIf(DataHelpers.Db.reader(StringTable.StringAt6533()) > 0 And DataHelpers.Db.reader(StringTable.CachedString18250()).ToString().Trim() <> StringTable.CommonText(), StringTable.CachedString18250(), StringTable.CachedString18251()) & StringTable.CachedString9693() & currentGroup & StringTable.GetString1059(), IIf(GetGroupByAreaOption().Checked, StringTable.CachedString18254() & currentGroup & StringTable.GetString1059(), IIf(GetGroupByCodeOption().Checked, StringTable.CachedString18255() & currentGroup & StringTable.GetString1059(), StringTable.CommonText())))) & StringTable.FilterEndText()
                            End If
                            If currentGroup.Trim() <> nextGroup Then
                                Me.FillReportRows(groupFilter, reportRows, CInt(transType), totals, currentGroup, rowCells, partyName, partyDetail, partyArea)
                                bodyText += IIf(bodyText.Trim() = StringTable.CommonText(), StringTable.CommonText(), IIf(GetPageBreakOption().Checked, ReportHelpers.DefaultSlot, StringTable.EntrySeparator())) & Me.BuildReceiptText(reportRows, headerItems, columnTotals, currentGroup, footerParts, CInt(transType), totals)
                                currentGroup = nextGroup
                            End If
                            If currentGroup.Trim() = StringTable.CommonText() Then currentGroup = nextGroup
                        End If
                        splitAmount = 0
                        splitValue3 = 0
                        splitValue2 = 0
                        splitValue1 = 0
                        plainAmount = CDbl(DataHelpers.Db.reader(StringTable.GetStringSlot2512()))
                        If transType = 2 Then
                            For partIndex As Integer = 1 To 5
                                If DataHelpers.Db.reader(StringTable.GetStringSlot2491() & partIndex) > 0 And DataHelpers.Db.reader(StringTable.AmountFieldPrefix() & partIndex) <> 0 Then
                                    If DataHelpers.Db.reader(StringTable.GetStringSlot2484() & partIndex) > 0 Then
                                        splitAmount += DataHelpers.Db.reader(StringTable.AmountFieldPrefix() & partIndex)
                                        splitValue1 += DataHelpers.Db.reader(StringTable.GetStringSlot2495() & partIndex)
                                        splitValue2 += DataHelpers.Db.reader(StringTable.GetStringSlot2494() & partIndex)
                                        splitValue3 += DataHelpers.Db.reader(StringTable.GetStringSlot2493() & partIndex)
                                    Else
                                        plainAmount += DataHelpers.Db.reader(StringTable.AmountFieldPrefix() & partIndex)
                                    End If
                                Else
                                    plainAmount += DataHelpers.Db.reader(StringTable.AmountFieldPrefix() & partIndex)
                                End If
                            Next
                        End If
                        Select Case transType
                            Case 1
                                rowCells(0) = GetFromDateBox().SetDateInShowFormat(CStr(DataHelpers.Db.reader(StringTable.DateField())), True)
                                rowCells(1) = DataHelpers.PadText(CStr(DataHelpers.Db.reader(StringTable.GetCachedString7866())), 12, " "c)
                                Try
                                    If DataHelpers.Db.reader(StringTable.GetStringSlot2364()) = 2 Then rowCells(1) = IIf(pass = 1, StringTable.ResourceString14384(), StringTable.CachedString18256()) & StringTable.GetString1155() & rowCells(1)
                                Catch ex As Exception
                                End Try
                                If DataHelpers.Db.reader(StringTable.StringAt6533()) > 0 And DataHelpers.Db.reader(StringTable.CachedString18250()).ToString().Trim() <> StringTable.CommonText() Then
                                    rowCells(2) = DataHelpers.Db.reader(StringTable.CachedString18250()).ToString().Trim()
                                    rowCells(3) = DataHelpers.Db.reader(StringTable.LocalizedText7613()).ToString()
                                Else
                                    rowCells(2) = DataHelpers.Db.reader(StringTable.DocumentField()).ToString().Trim()
                                    rowCells(3) = DataHelpers.Db.reader(StringTable.StringAt7202()).ToString()
                                End If
                                rowCells(4) = DataHelpers.Db.reader(StringTable.CachedText6028()).ToString()
                                rowCells(5) = partyName
                                rowCells(6) = partyDetail
                                rowCells(7) = partyArea
                                rowCells(8) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.CachedString732()), StringTable.CachedText1523()).Trim()
                                rowCells(9) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetStringSlot2501()), StringTable.CachedText1523()).Trim()
                                rowCells(10) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.LocalizedText7648()), StringTable.CachedText1523()).Trim()
                                rowCells(11) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.LocalizedText7649()), StringTable.CachedText1523()).Trim()
                                reportRows.Add(rowCells)
                                totals(0) += DataHelpers.Db.reader(StringTable.CachedString732())
                                totals(1) += DataHelpers.Db.reader(StringTable.GetStringSlot2501())
                                totals(2) += DataHelpers.Db.reader(StringTable.LocalizedText7649())
                            Case 2
                                rowCells(0) = ToolModule.SetDateInShowFormat(CStr(DataHelpers.Db.reader(StringTable.DateField())))
                                rowCells(1) = DataHelpers.PadText(CStr(DataHelpers.Db.reader(StringTable.GetCachedString7866())), 12, " "c).Trim()
                                Try
                                    If DataHelpers.Db.reader(StringTable.GetStringSlot2364()) = 2 Then rowCells(1) = IIf(pass = 1, StringTable.ResourceString14384(), StringTable.CachedString18256()) & StringTable.GetString1155() & rowCells(1)
                                Catch ex As Exception
                                End Try
                                If DataHelpers.Db.reader(StringTable.StringAt6533()) > 0 And DataHelpers.Db.reader(StringTable.CachedString18250()).ToString().Trim() <> StringTable.CommonText() Then
                                    rowCells(2) = DataHelpers.Db.reader(StringTable.CachedString18250()).ToString().Trim()
                                    rowCells(3) = DataHelpers.Db.reader(StringTable.LocalizedText7613()).ToString()
                                Else
                                    rowCells(2) = DataHelpers.Db.reader(StringTable.DocumentField()).ToString()
                                    rowCells(3) = DataHelpers.Db.reader(StringTable.StringAt7202()).ToString()
                                End If
                                rowCells(4) = DataHelpers.Db.reader(StringTable.CachedText6028()).ToString()
                                rowCells(5) = partyName
                                rowCells(6) = partyDetail
                                rowCells(7) = partyArea
                                rowCells(8) = StringTable.CommonText()
                                rowCells(9) = StringTable.CommonText()
                                rowCells(10) = StringTable.CommonText()
                                rowCells(11) = StringTable.CommonText()
                                rowCells(12) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.StringAt6445()), StringTable.CachedString18257()).Trim()
                                rowCells(13) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetStringSlot2464()), StringTable.CachedString18257()).Trim()
                                rowCells(14) = ReportHelpers.FormatNumberValue(splitAmount, StringTable.CachedString18257()).Trim()
                                rowCells(15) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetStringSlot2501()) + splitAmount, StringTable.CachedString18257()).Trim()
                                rowCells(16) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.TaxField1()), StringTable.AmountFormat()).Trim()
                                rowCells(17) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.TaxField2()), StringTable.AmountFormat()).Trim()
                                rowCells(18) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.TaxField3()), StringTable.AmountFormat()).Trim()
                                rowCells(19) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetStringSlot2476()), StringTable.AmountFormat()).Trim()
                                rowCells(20) = ReportHelpers.FormatNumberValue(plainAmount, StringTable.CachedText1523()).Trim()
                                rowCells(21) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.TotalField()), StringTable.CachedString18257()).Trim()
                                rowCells(22) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.LocalizedText7648()), StringTable.CachedString18215()).Trim()
                                rowCells(23) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.LocalizedText7649()), StringTable.CachedString18257()).Trim()
                                detailRows = New ArrayList
                                Me.LoadRows(detailRows, detailAmount, detailQty, CInt(DataHelpers.Db.reader(StringTable.IdField())), FilterMode, DataHelpers.Db.connectionString)
                                firstSplit = splitAmount
                                firstValue3 = splitValue3
                                firstValue2 = splitValue2
                                firstValue1 = splitValue1
                                firstPlain = plainAmount
                                For detailIndex As Integer = 0 To detailRows.Count - 1
                                    If detailIndex = 1 Then
                                        rowCells(0) = StringTable.CommonText()
                                        rowCells(1) = StringTable.CommonText()
                                        rowCells(2) = StringTable.CommonText()
                                        rowCells(3) = StringTable.CommonText()
                                        rowCells(4) = StringTable.CommonText()
                                        rowCells(5) = StringTable.CommonText()
                                        rowCells(6) = StringTable.CommonText()
                                        rowCells(7) = StringTable.CommonText()
                                    End If
                                    rowCells(8) = detailRows(detailIndex)(9)
                                    rowCells(9) = detailRows(detailIndex)(8)
                                    decimals1 = CInt(DataHelpers.LookupScalar(DataHelpers.DataConnection.connection, StringTable.GetString8695() & detailRows(detailIndex)(2), False))
                                    decimals2 = CInt(DataHelpers.LookupScalar(DataHelpers.DataConnection.connection, StringTable.GetString8696() & detailRows(detailIndex)(2), False))
                                    rowCells(10) = ReportHelpers.FormatNumberValue(detailRows(detailIndex)(3), StringTable.DecimalFormatPrefix() & DataHelpers.FormatDigits(StringTable.CachedText1466(), decimals1)).Trim()
                                    rowCells(11) = ReportHelpers.FormatNumberValue(detailRows(detailIndex)(4), StringTable.DecimalFormatPrefix() & DataHelpers.FormatDigits(StringTable.CachedText1466(), CInt(IIf(decimals2 > 0, decimals2, 2))))
                                    rowCells(12) = ReportHelpers.FormatNumberValue(detailRows(detailIndex)(5), StringTable.GetString5828()).Trim()
                                    rowCells(13) = ReportHelpers.FormatNumberValue(detailRows(detailIndex)(6), StringTable.GetString5828()).Trim()
                                    rowCells(14) = ReportHelpers.FormatNumberValue(firstSplit, StringTable.GetString5828()).Trim()
                                    rowCells(15) = ReportHelpers.FormatNumberValue(detailRows(detailIndex)(7) + firstSplit, StringTable.GetString5828()).Trim()
                                    rowCells(16) = ReportHelpers.FormatNumberValue(detailRows(detailIndex)(10) + firstValue3, StringTable.GetString5828()).Trim()
                                    rowCells(17) = ReportHelpers.FormatNumberValue(detailRows(detailIndex)(11) + firstValue2, StringTable.GetString5828()).Trim()
                                    rowCells(18) = ReportHelpers.FormatNumberValue(detailRows(detailIndex)(12) + firstValue1, StringTable.GetString5828()).Trim()
                                    rowCells(19) = ReportHelpers.FormatNumberValue(detailRows(detailIndex)(13), StringTable.GetString5828()).Trim()
                                    rowCells(20) = ReportHelpers.FormatNumberValue(firstPlain, StringTable.CachedText1523()).Trim()
                                    rowCells(21) = ReportHelpers.FormatNumberValue(detailRows(detailIndex)(14) + firstSplit + firstPlain + firstValue3 + firstValue2 + firstValue1, StringTable.AmountFormat()).Trim()
                                    If detailIndex > 0 Then
                                        rowCells(22) = StringTable.CommonText()
                                        rowCells(23) = StringTable.CommonText()
                                    End If
                                    reportRows.Add(rowCells.Clone())
                                    firstSplit = 0
                                    firstValue3 = 0
                                    firstValue2 = 0
                                    firstValue1 = 0
                                    firstPlain = 0
                                Next
                                totals(0) += detailQty
                                totals(1) += detailAmount
                                totals(2) += DataHelpers.Db.reader(StringTable.GetStringSlot2464())
                                totals(3) += splitAmount
                                totals(4) += DataHelpers.Db.reader(StringTable.GetStringSlot2501()) + splitAmount
                                totals(5) += DataHelpers.Db.reader(StringTable.TaxField1())
                                totals(6) += DataHelpers.Db.reader(StringTable.TaxField2())
                                totals(7) += DataHelpers.Db.reader(StringTable.TaxField3())
                                totals(8) += DataHelpers.Db.reader(StringTable.GetStringSlot2476())
                                totals(9) += plainAmount
                                totals(10) += DataHelpers.Db.reader(StringTable.TotalField())
                                totals(11) += DataHelpers.Db.reader(StringTable.LocalizedText7649())
                                If reportRows.Count > 1 And detailRows.Count > 1 Then
                                    ReDim rowCells(rowCells.Length - 1)
                                    rowCells(0) = StringTable.CommonText()
                                    rowCells(1) = StringTable.CommonText()
                                    rowCells(2) = StringTable.CommonText()
                                    rowCells(3) = StringTable.CommonText()
                                    rowCells(4) = StringTable.CommonText()
                                    rowCells(5) = StringTable.CommonText()
                                    rowCells(6) = StringTable.CommonText()
                                    rowCells(7) = StringTable.CommonText()
                                    rowCells(8) = StringTable.CommonText()
                                    rowCells(9) = StringTable.CommonText()
                                    rowCells(10) = StringTable.CommonText()
                                    rowCells(11) = StringTable.CommonText()
                                    rowCells(12) = StringTable.MarkerStart() & ReportHelpers.FormatNumberValue(detailAmount, StringTable.CachedText1523()).Trim() & StringTable.GetCachedString8031()
                                    If DataHelpers.Db.reader(StringTable.GetStringSlot2464()) <> 0 Then
                                        rowCells(13) = StringTable.MarkerStart() & ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetStringSlot2464()), StringTable.AmountFormat()).Trim() & StringTable.GetCachedString8031()
                                    Else
                                        rowCells(13) = StringTable.CommonText()
                                    End If
                                    rowCells(14) = StringTable.MarkerStart() & ReportHelpers.FormatNumberValue(splitAmount, StringTable.CachedText1523()).Trim() & StringTable.GetCachedString8031()
                                    rowCells(15) = StringTable.MarkerStart() & ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetStringSlot2501()) + splitAmount, StringTable.CachedText1523()).Trim() & StringTable.GetCachedString8031()
                                    rowCells(16) = DataHelpers.Db.reader(StringTable.TaxField1())
                                    rowCells(17) = DataHelpers.Db.reader(StringTable.TaxField2())
                                    rowCells(18) = DataHelpers.Db.reader(StringTable.TaxField3())
                                    rowCells(19) = DataHelpers.Db.reader(StringTable.GetStringSlot2476())
                                    rowCells(20) = StringTable.MarkerStart() & ReportHelpers.FormatNumberValue(plainAmount, StringTable.CachedString18220()).Trim() & StringTable.GetCachedString8031()
                                    rowCells(21) = StringTable.MarkerStart() & ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.TotalField()), StringTable.CachedString18257()).Trim() & StringTable.GetCachedString8031()
                                    reportRows.Add(rowCells.Clone())
                                End If
                        End Select
                        Try
                            If DataHelpers.Db.reader(StringTable.GetStringSlot2364()) = 1 Then
                                returnCommand = New OleDbCommand(CStr(StringTable.CachedString18258() & DataHelpers.Db.reader(StringTable.IdField()) & StringTable.CachedString18259()), DataHelpers.Db.connectionString)
                                returnReader = returnCommand.ExecuteReader()
                                Try
                                Do While returnReader.Read()
                                    ReDim rowCells(rowCells.Length - 1)
                                    splitAmount = 0
                                    splitValue3 = 0
                                    splitValue2 = 0
                                    splitValue1 = 0
                                    plainAmount = CDbl(returnReader(StringTable.GetStringSlot2512()))
                                    If transType = 2 Then
                                        For returnPartIndex As Integer = 1 To 5
                                            If returnReader(StringTable.GetStringSlot2491() & returnPartIndex) > 0 And returnReader(StringTable.AmountFieldPrefix() & returnPartIndex) <> 0 Then
                                                If returnReader(StringTable.GetStringSlot2484() & returnPartIndex) > 0 Then
                                                    splitAmount += returnReader(StringTable.AmountFieldPrefix() & returnPartIndex)
                                                    splitValue1 += returnReader(StringTable.GetStringSlot2495() & returnPartIndex)
                                                    splitValue2 += returnReader(StringTable.GetStringSlot2494() & returnPartIndex)
                                                    splitValue3 += returnReader(StringTable.GetStringSlot2493() & returnPartIndex)
                                                Else
                                                    plainAmount += returnReader(StringTable.AmountFieldPrefix() & returnPartIndex)
                                                End If
                                            Else
                                                plainAmount += returnReader(StringTable.AmountFieldPrefix() & returnPartIndex)
                                            End If
                                        Next
                                    End If
                                    Select Case transType
                                        Case 1
                                            rowCells(0) = GetFromDateBox().SetDateInShowFormat(CStr(returnReader(StringTable.DateField())), True)
                                            rowCells(1) = StringTable.CachedString18260() & DataHelpers.PadText(CStr(returnReader(StringTable.GetCachedString7866())), 12, " "c)
                                            rowCells(2) = returnReader(StringTable.DocumentField()).ToString()
                                            rowCells(3) = returnReader(StringTable.StringAt7202()).ToString()
                                            rowCells(4) = returnReader(StringTable.CachedText6028()).ToString()
                                            rowCells(5) = partyName
                                            rowCells(6) = partyDetail
                                            rowCells(7) = partyArea
                                            rowCells(8) = ReportHelpers.FormatNumberValue(-returnReader(StringTable.CachedString732()), StringTable.CachedText1523()).Trim()
                                            rowCells(9) = ReportHelpers.FormatNumberValue(-returnReader(StringTable.GetStringSlot2501()), StringTable.CachedText1523()).Trim()
                                            rowCells(10) = ReportHelpers.FormatNumberValue(returnReader(StringTable.LocalizedText7648()), StringTable.CachedText1523()).Trim()
                                            rowCells(11) = ReportHelpers.FormatNumberValue(-returnReader(StringTable.LocalizedText7649()), StringTable.CachedText1523()).Trim()
                                            reportRows.Add(rowCells)
                                            totals(0) -= returnReader(StringTable.CachedString732())
                                            totals(1) -= returnReader(StringTable.GetStringSlot2501())
                                            totals(2) -= returnReader(StringTable.LocalizedText7649())
                                        Case 2
                                            rowCells(0) = ToolModule.SetDateInShowFormat(CStr(returnReader(StringTable.DateField())))
                                            rowCells(1) = StringTable.CachedString18260() & DataHelpers.PadText(CStr(returnReader(StringTable.GetCachedString7866())), 12, " "c).Trim()
                                            rowCells(2) = returnReader(StringTable.DocumentField()).ToString()
                                            rowCells(3) = returnReader(StringTable.StringAt7202()).ToString()
                                            rowCells(4) = returnReader(StringTable.CachedText6028()).ToString()
                                            rowCells(5) = partyName
                                            rowCells(6) = partyDetail
                                            rowCells(7) = partyArea
                                            rowCells(8) = StringTable.CommonText()
                                            rowCells(9) = StringTable.CommonText()
                                            rowCells(10) = StringTable.CommonText()
                                            rowCells(11) = StringTable.CommonText()
                                            rowCells(12) = ReportHelpers.FormatNumberValue(-returnReader(StringTable.StringAt6445()), StringTable.CachedString18257()).Trim()
                                            rowCells(13) = ReportHelpers.FormatNumberValue(-returnReader(StringTable.GetStringSlot2464()), StringTable.CachedString18257()).Trim()
                                            rowCells(14) = ReportHelpers.FormatNumberValue(-splitAmount, StringTable.CachedString18257()).Trim()
                                            rowCells(15) = ReportHelpers.FormatNumberValue(-(returnReader(StringTable.GetStringSlot2501()) + splitAmount), StringTable.CachedString18257()).Trim()
                                            rowCells(16) = ReportHelpers.FormatNumberValue(-returnReader(StringTable.TaxField1()), StringTable.AmountFormat()).Trim()
                                            rowCells(17) = ReportHelpers.FormatNumberValue(-returnReader(StringTable.TaxField2()), StringTable.AmountFormat()).Trim()
                                            rowCells(18) = ReportHelpers.FormatNumberValue(-returnReader(StringTable.TaxField3()), StringTable.AmountFormat()).Trim()
                                            rowCells(19) = ReportHelpers.FormatNumberValue(-(returnReader(StringTable.GetStringSlot2476()) + returnReader(StringTable.GetString8875())), StringTable.AmountFormat()).Trim()
                                            rowCells(20) = ReportHelpers.FormatNumberValue(-plainAmount, StringTable.CachedText1523()).Trim()
                                            rowCells(21) = ReportHelpers.FormatNumberValue(-returnReader(StringTable.TotalField()), StringTable.CachedString18257()).Trim()
                                            rowCells(22) = ReportHelpers.FormatNumberValue(returnReader(StringTable.LocalizedText7648()), StringTable.CachedString18215()).Trim()
                                            rowCells(23) = ReportHelpers.FormatNumberValue(-returnReader(StringTable.LocalizedText7649()), StringTable.CachedString18257()).Trim()
                                            returnDetailRows = New ArrayList
                                            Me.LoadRows(returnDetailRows, detailAmount, detailQty, CInt(returnReader(StringTable.IdField())), FilterMode, DataHelpers.Db.connectionString)
                                            retSplit = splitAmount
                                            retValue3 = splitValue3
                                            retValue2 = splitValue2
                                            retValue1 = splitValue1
                                            retPlain = plainAmount
                                            For returnIndex As Integer = 0 To returnDetailRows.Count - 1
                                                If returnIndex = 1 Then
                                                    rowCells(0) = StringTable.CommonText()
                                                    rowCells(1) = StringTable.CommonText()
                                                    rowCells(2) = StringTable.CommonText()
                                                    rowCells(3) = StringTable.CommonText()
                                                    rowCells(4) = StringTable.CommonText()
                                                    rowCells(5) = StringTable.CommonText()
                                                    rowCells(6) = StringTable.CommonText()
                                                    rowCells(7) = StringTable.CommonText()
                                                End If
                                                rowCells(8) = returnDetailRows(returnIndex)(9)
                                                rowCells(9) = returnDetailRows(returnIndex)(8)
                                                returnDecimals1 = CInt(DataHelpers.LookupScalar(DataHelpers.DataConnection.connection, StringTable.GetString8695() & returnDetailRows(returnIndex)(2), False))
                                                rowCells(10) = ReportHelpers.FormatNumberValue(returnDetailRows(returnIndex)(3), StringTable.DecimalFormatPrefix() & DataHelpers.FormatDigits(StringTable.CachedText1466(), CInt(IIf(returnDecimals1 > 0, returnDecimals1, 2)))).Trim()
                                                returnDecimals2 = CInt(DataHelpers.LookupScalar(DataHelpers.DataConnection.connection, StringTable.GetString8696() & returnDetailRows(returnIndex)(2), False))
                                                rowCells(11) = ReportHelpers.FormatNumberValue(returnDetailRows(returnIndex)(4), StringTable.DecimalFormatPrefix() & DataHelpers.FormatDigits(StringTable.CachedText1466(), returnDecimals2))
                                                rowCells(12) = ReportHelpers.FormatNumberValue(-returnDetailRows(returnIndex)(5), StringTable.GetString5828()).Trim()
                                                rowCells(13) = ReportHelpers.FormatNumberValue(-returnDetailRows(returnIndex)(6), StringTable.GetString5828()).Trim()
                                                rowCells(14) = ReportHelpers.FormatNumberValue(-retSplit, StringTable.GetString5828()).Trim()
                                                rowCells(15) = ReportHelpers.FormatNumberValue(-(returnDetailRows(returnIndex)(7) + retSplit), StringTable.GetString5828()).Trim()
                                                rowCells(16) = ReportHelpers.FormatNumberValue(-(returnDetailRows(returnIndex)(10) + retValue3), StringTable.GetString5828()).Trim()
                                                rowCells(17) = ReportHelpers.FormatNumberValue(-(returnDetailRows(returnIndex)(11) + retValue2), StringTable.GetString5828()).Trim()
                                                rowCells(18) = ReportHelpers.FormatNumberValue(-(returnDetailRows(returnIndex)(12) + retValue1), StringTable.GetString5828()).Trim()
                                                rowCells(19) = ReportHelpers.FormatNumberValue(-returnDetailRows(returnIndex)(13), StringTable.GetString5828()).Trim()
                                                rowCells(20) = ReportHelpers.FormatNumberValue(-retPlain, StringTable.CachedText1523()).Trim()
                                                rowCells(21) = ReportHelpers.FormatNumberValue(-(returnDetailRows(returnIndex)(14) + retSplit + retPlain + retValue3 + retValue2 + retValue1), StringTable.AmountFormat()).Trim()
                                                If returnIndex > 0 Then
                                                    rowCells(22) = StringTable.CommonText()
                                                    rowCells(23) = StringTable.CommonText()
                                                End If
                                                reportRows.Add(rowCells.Clone())
                                                retSplit = 0
                                                retValue3 = 0
                                                retValue2 = 0
                                                retValue1 = 0
                                                retPlain = 0
                                            Next
                                            totals(0) -= detailQty
                                            totals(1) -= detailAmount
                                            totals(2) -= returnReader(StringTable.GetStringSlot2464())
                                            totals(3) -= splitAmount
                                            totals(4) -= returnReader(StringTable.GetStringSlot2501()) + splitAmount
                                            totals(5) -= returnReader(StringTable.TaxField1())
                                            totals(6) -= returnReader(StringTable.TaxField2())
                                            totals(7) -= returnReader(StringTable.TaxField3())
                                            totals(8) -= returnReader(StringTable.GetStringSlot2476())
                                            totals(9) -= plainAmount
                                            totals(10) -= returnReader(StringTable.TotalField())
                                            totals(11) -= returnReader(StringTable.LocalizedText7649())
                                            If reportRows.Count > 1 And returnDetailRows.Count > 1 Then
                                                ReDim rowCells(rowCells.Length - 1)
                                                rowCells(0) = StringTable.CommonText()
                                                rowCells(1) = StringTable.CommonText()
                                                rowCells(2) = StringTable.CommonText()
                                                rowCells(3) = StringTable.CommonText()
                                                rowCells(4) = StringTable.CommonText()
                                                rowCells(5) = StringTable.CommonText()
                                                rowCells(6) = StringTable.CommonText()
                                                rowCells(7) = StringTable.CommonText()
                                                rowCells(8) = StringTable.CommonText()
                                                rowCells(9) = StringTable.CommonText()
                                                rowCells(10) = StringTable.CommonText()
                                                rowCells(11) = StringTable.CommonText()
                                                rowCells(12) = StringTable.MarkerStart() & ReportHelpers.FormatNumberValue(-detailAmount, StringTable.CachedText1523()).Trim() & StringTable.GetCachedString8031()
                                                If returnReader(StringTable.GetStringSlot2464()) <> 0 Then
                                                    rowCells(13) = StringTable.MarkerStart() & ReportHelpers.FormatNumberValue(-returnReader(StringTable.GetStringSlot2464()), StringTable.AmountFormat()).Trim() & StringTable.GetCachedString8031()
                                                Else
                                                    rowCells(13) = StringTable.CommonText()
                                                End If
                                                rowCells(14) = StringTable.MarkerStart() & ReportHelpers.FormatNumberValue(-splitAmount, StringTable.CachedText1523()).Trim() & StringTable.GetCachedString8031()
                                                rowCells(15) = StringTable.MarkerStart() & ReportHelpers.FormatNumberValue(-(returnReader(StringTable.GetStringSlot2501()) + splitAmount), StringTable.CachedText1523()).Trim() & StringTable.GetCachedString8031()
                                                rowCells(16) = ReportHelpers.FormatNumberValue(-returnReader(StringTable.TaxField1()), StringTable.CachedString18220()).Trim()
                                                rowCells(17) = ReportHelpers.FormatNumberValue(-returnReader(StringTable.TaxField2()), StringTable.CachedString18220()).Trim()
                                                rowCells(18) = ReportHelpers.FormatNumberValue(-returnReader(StringTable.TaxField3()), StringTable.CachedString18220()).Trim()
                                                rowCells(19) = ReportHelpers.FormatNumberValue(-(returnReader(StringTable.GetStringSlot2476()) + returnReader(StringTable.GetString8875())), StringTable.CachedString18220()).Trim()
                                                rowCells(20) = StringTable.MarkerStart() & ReportHelpers.FormatNumberValue(-plainAmount, StringTable.CachedString18220()).Trim() & StringTable.GetCachedString8031()
                                                rowCells(21) = StringTable.MarkerStart() & ReportHelpers.FormatNumberValue(-returnReader(StringTable.TotalField()), StringTable.CachedString18257()).Trim() & StringTable.GetCachedString8031()
                                                reportRows.Add(rowCells.Clone())
                                            End If
                                    End Select
                                Loop
                                Finally
                                DataHelpers.CloseReader(returnCommand, returnReader, Nothing)
                                End Try
                            End If
                        Catch ex As Exception
                        End Try
                        rowCount = rowCount + 1
                    Loop
                    Finally
                    DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
                    End Try
                Next
                bodyText += IIf(bodyText.Trim() = StringTable.CommonText(), StringTable.CommonText(), IIf(GetPageBreakOption().Checked, ReportHelpers.DefaultSlot, StringTable.EntrySeparator())) & Me.BuildReceiptText(reportRows, headerItems, columnTotals, currentGroup, footerParts, CInt(transType), totals)
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.CachedString18261(), bodyText)
                Try
                    If GetPageBreakOption().Checked And Not GetNoGroupingOption().Checked Then
                        tailParts = DataHelpers.SplitAtMarkers(StringTable.GetCachedString8046(), StringTable.GetCachedString8047(), ReportHelpers.OutputBuffer)
                        If Not IsNothing(tailParts(1)) Then ReportHelpers.OutputBuffer = tailParts(2) & tailParts(3)
                    End If
                Catch ex As Exception
                End Try
            Else
                Return False
            End If
            Return True
        End Function

    End Class
End Namespace
