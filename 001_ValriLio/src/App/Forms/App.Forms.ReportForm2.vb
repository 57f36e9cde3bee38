' Formats a fixed-width, paged text report into the outLines buffer from OleDb queries and returns
' the length of its column-heading line. BuildReport picks one of three layouts. reportMode 6 and
' reportMode 4 both walk an outer query built from mainKey(1) and run one inner query per outer
' row, printing a group heading, item lines and a group subtotal. Any other mode runs a single
' query over mainKey, subKey and the dateRange bounds and prints page totals and grand totals. All
' layouts share the line count ReportHelpers.LineCount and the page number ReportHelpers.agcy:
' each appended line adds to the count, and once it passes 58 the page is closed with a
' page-number line and FormFeedChar and the heading lines in docPrt are printed again through
' WriteNestedItems.
Imports System.Data.OleDb
Imports mySWTOOL
Imports Localization

Namespace App.Forms
Partial Public Class ReportForm2
    Inherits System.Windows.Forms.Form

    ' Builds the report lines into the output buffer.
    ' Returns the width of the report lines.
    Public Function BuildReport(ByVal outLines, ByVal mainKey, ByVal subKey, ByVal dateRange, ByVal reportMode) As Object
        ' Arguments are read from index 1. mainKey(1) and subKey(1) are joined into SQL text, and
        ' dateRange(1) and dateRange(2) are the period bounds shown in the heading; the default
        ' layout also passes them through Val into its query. Every branch sets prtLen before it
        ' returns.
        Dim curPtc, curValriLioItem, itemProv, subjName, sTmpItem, docItemLen, j, vNoteNo As Object
        Dim itemDesc, docInfo, docData As Object
        ' prtLen fixes the width of every rule line, title and period line, so it is taken from
        ' the column heading before any of those are built.
        Dim prtLen As Integer
        Dim docPrt, tmpItem, tObjs, docItemLength, iCustSup As Object
        Dim isNewPage, isRead As Object
        ' k walks the running-total arrays when a page's totals are folded into the grand totals.
        Dim k As Integer

        ' Mode 6 keeps the current LineCount and page number agcy instead of resetting them to 0
        ' and 1 as the two layouts in the Else branch do, so whatever state the caller left
        ' carries into this report.
        If reportMode = 6 Then
            BalanceTools.ExportAccumulatedTotals()
            ' curPtc chooses which column supplies the unit price in the item loop below; it is 1
            ' here, so the Case Else column is used.
            curPtc = 1
            isNewPage = False
            ' docPrt holds the heading lines in slots 1 to 7 that WriteNestedItems prints at the
            ' top of each page; slot 0 is not assigned. Slot 6 is the column heading and is built
            ' first because its length becomes prtLen.
            docPrt = New Object(7) {}
            docPrt(6) = StringTable.StringAt32764 & DataHelpers.A(CStr(DataHelpers.TargetObject(DataHelpers.Bl)), 8, " "c) & StringTable.GetString8683 & DataHelpers.a(StringTable.ar, 10, " "c) & StringTable.StringAt32765

            prtLen = Len(docPrt(6))
            ' When ageu differs from StringTable.A, the title text is sized to half of prtLen and
            ' placed between ageu and agev; otherwise it is sized to the full prtLen.
            If ReportHelpers.ageu <> StringTable.A Then
                docPrt(1) = ReportHelpers.ageu & DataHelpers.A(DataHelpers.A(CStr(DataHelpers.SettingsStore(DataHelpers.aggx))), CInt(prtLen / 2)) & ReportHelpers.agev
            Else
                docPrt(1) = DataHelpers.A(DataHelpers.A(CStr(DataHelpers.SettingsStore(DataHelpers.aggx))), prtLen)
            End If
            ' The period line joins DataHelpers.NextPeriodStart with dateRange(1) and
            ' dateRange(2), which are formatted through the DtFrom and DtTo controls, and is sized
            ' to prtLen like the title.
            docPrt(2) = DataHelpers.A(StringTable.StringAt32766, prtLen)
            docPrt(3) = DataHelpers.A(StringTable.LazyStringAt32326 & DataHelpers.A(DataHelpers.NextPeriodStart, True) & StringTable.LazyStringAt32327 & DtFrom.SetDateInShowFormat(CStr(dateRange(1)), True) & StringTable.GetCachedString7956 & DtTo.SetDateInShowFormat(CStr(dateRange(2)), True), prtLen)
            docPrt(4) = StringTable.A
            docPrt(5) = DataHelpers.a(StringTable.CachedText1435, prtLen)
            docPrt(7) = DataHelpers.a(StringTable.CachedText1435, prtLen)
            ' The first page heading is written before the outer query runs, so a report with no
            ' groups still gets one. The code never sets LineCount back after a heading, so the
            ' count after this call is whatever WriteNestedItems leaves in it.
            ReportHelpers.WriteNestedItems(docPrt, ReportHelpers.LineCount)
            docItemLength = DataHelpers.a(StringTable.CachedText1480, prtLen)
            ' tmpItem slots 1 and 2 collect the quantity total and value total of the current
            ' group; FillArrayRange resets the array before each group.
            tmpItem = New Object(2) {}
            ReportHelpers.FillArrayRange(tmpItem, 0, 0)
            ' The outer query text is StringTable.CachedString14887 followed directly by
            ' mainKey(1). Its reader lives in the form fields _command and _reader, which are
            ' separate from the Db.agpx and Db.agpz pair used by the inner query, so both readers
            ' can be open together.
            _command = New OleDbCommand(StringTable.CachedString14887 & mainKey(1), DataHelpers.Db.connectionString)
            _reader = _command.ExecuteReader
            Do While _reader.Read()
                isRead = False
                ' The totals are reset for each outer row, so each subtotal row covers only its
                ' own group.
                ReportHelpers.FillArrayRange(tmpItem, 0, 0)
                ' The inner query is built from the outer row's GetStringSlot2343 column and
                ' BalanceTools.Choice09, and its reader is stored in the shared Db.agpz field.
                DataHelpers.Db.agpx = New OleDbCommand(StringTable.fRT & _reader.Item(StringTable.GetStringSlot2343) & StringTable.StringAt22904 & BalanceTools.Choice09 & StringTable.StringAt32767, DataHelpers.Db.connectionString)
                DataHelpers.Db.agpz = DataHelpers.Db.agpx.ExecuteReader
                ' This Read moves to the first inner row before HasRows is checked, and the Do ...
                ' Loop While below prints that row before it calls Read again, so no row is
                ' skipped. Example: with 3 inner rows, this Read takes row 1, the loop's Read
                ' calls take rows 2 and 3, and the fourth Read returns False.
                DataHelpers.Db.agpz.Read()

                ' Check rows
                If DataHelpers.Db.agpz.HasRows Then
                    ' isRead was cleared at the start of this outer row, so the group heading is
                    ' written once for each group that has rows and never for a group whose inner
                    ' query is empty.
                    If Not (isRead) Then
                        ' The name is sized to 25 and then trimmed. The second field is added
                        ' between StringTable.aPC and GetStringSlot2359 only when it differs from
                        ' StringTable.A, and the underline written below takes Len(iCustSup), so
                        ' it matches the heading text exactly.
                        iCustSup = DataHelpers.A(CStr(DataHelpers.Db.agpz.Item(StringTable.LookupString18744)), 25, " "c).Trim
                        If DataHelpers.Db.agpz.Item(StringTable.LookupString18747) <> StringTable.A Then iCustSup += StringTable.aPC & DataHelpers.a(CStr(DataHelpers.Db.agpz.Item(StringTable.LookupString18747))) & StringTable.GetStringSlot2359
                        ' The three heading lines add to LineCount one at a time, but they are not
                        ' checked against the page limit until after the first item line.
                        ReportHelpers.AppendToBuffer(outLines, StringTable.GetString1155)
                        ReportHelpers.LineCount += 1
                        ReportHelpers.AppendToBuffer(outLines, iCustSup)
                        ReportHelpers.LineCount += 1
                        ReportHelpers.AppendToBuffer(outLines, DataHelpers.a(StringTable.CachedText1480, Len(iCustSup)))
                        ReportHelpers.LineCount += 1
                        isRead = True ' Write custSup. header once.
                    End If

                    ' Print Item order.
                    curValriLioItem = 1
                    ' Each item line is built in a fixed column order. The Space runs between
                    ' fields keep it aligned with the docPrt(6) heading, so a changed width here
                    ' needs a matching change there.
                    Do
                        ' curValriLioItem numbers the items 1, 2, 3 and so on within a group, and
                        ' restarts at 1 for the next group.
                        itemDesc = ReportHelpers.FormatNumberValue(curValriLioItem, StringTable.GetString9040)
                        curValriLioItem += 1
                        itemDesc += Space(2)
                        itemDesc += DateHelper.FormatMonthDay(CStr(DataHelpers.Db.agpz.Item(StringTable.dR)))
                        itemDesc += Space(2)
                        itemDesc += DataHelpers.A(CStr(DataHelpers.Db.agpz.Item(StringTable.LazyStringAt32360)), 26, " "c)
                        itemDesc += Space(1)
                        itemDesc += DataHelpers.A(CStr(DataHelpers.Db.agpz.Item(StringTable.CachedStringAt18914)), 12, " "c)
                        itemDesc += Space(1)
                        itemDesc += DataHelpers.A(CStr(DataHelpers.Db.agpz.Item(StringTable.fRh)), 8, " "c)
                        itemDesc += Space(2)
                        ' The quantity printed is GetStringSlot2452 minus fqz. Example: 10 and 3
                        ' print 7.
                        itemDesc += ReportHelpers.FormatNumberValue((DataHelpers.Db.agpz.Item(StringTable.GetStringSlot2452) - DataHelpers.Db.agpz.Item(StringTable.fqz)), StringTable.CachedString29274)
                        itemDesc += Space(1)
                        ' Case 3 reads its price from the outer reader _reader, while the other
                        ' cases read from the inner reader.
                        Select Case curPtc
                            Case Is = 2
                                itemProv = DataHelpers.Db.agpz.Item(StringTable.fRG)
                            Case Is = 3
                                itemProv = _reader.Item(StringTable.CachedStringAt18891)
                            Case Else
                                itemProv = DataHelpers.Db.agpz.Item(StringTable.CachedText6073)
                        End Select
                        itemDesc += ReportHelpers.FormatNumberValue(itemProv, StringTable.bbk)
                        itemDesc += Space(1)
                        ' The line value is the net quantity times itemProv. tmpItem(1) and
                        ' tmpItem(2) sum the same two figures for the subtotal. Example: net 7 at
                        ' price 2.5 prints 17.5 and adds 7 and 17.5 to the group totals.
                        itemDesc += ReportHelpers.FormatNumberValue(((DataHelpers.Db.agpz.Item(StringTable.GetStringSlot2452) - DataHelpers.Db.agpz.Item(StringTable.fqz)) * itemProv), StringTable.CachedText1523)
                        tmpItem(1) += (DataHelpers.Db.agpz.Item(StringTable.GetStringSlot2452) - DataHelpers.Db.agpz.Item(StringTable.fqz))
                        tmpItem(2) += ((DataHelpers.Db.agpz.Item(StringTable.GetStringSlot2452) - DataHelpers.Db.agpz.Item(StringTable.fqz)) * itemProv)
                        ReportHelpers.AppendToBuffer(outLines, itemDesc)
                        ReportHelpers.LineCount += 1

                        ' Break page if over allowed maximum.
                        If ReportHelpers.LineCount > 58 Then
                            ' The limit is tested after a line is written, so the line that brings
                            ' LineCount to 59 stays on the page before the break, while a count of
                            ' 58 does not break. A page closes with a rule, the page number from
                            ' agcy and FormFeedChar, then agcy advances and the docPrt heading is
                            ' printed again.
                            ReportHelpers.AppendToBuffer(outLines, DataHelpers.a(StringTable.CachedText1435, prtLen))
                            ReportHelpers.AppendToBuffer(outLines, StringTable.CachedText1465 & ReportHelpers.FormatNumberValue(ReportHelpers.agcy, StringTable.CachedString29252))
                            ReportHelpers.AppendToBuffer(outLines, ReportHelpers.FormFeedChar)
                            ReportHelpers.agcy += 1
                            ReportHelpers.WriteNestedItems(docPrt, ReportHelpers.LineCount)
                        End If
                    Loop While DataHelpers.Db.agpz.Read()

                    ' Release cursor.
                    DataHelpers.A(DataHelpers.Db.agpx, DataHelpers.Db.agpz, Nothing)
                    If isRead Then
                        ' Print custsup sum() row
                        docData = StringTable.StringAt32768 & Space(12)
                        docData += Space(29)
                        docData += Space(6)
                        docData += ReportHelpers.FormatNumberValue(tmpItem(1), StringTable.CachedStringAt18892)
                        docData += Space(13)
                        docData += ReportHelpers.FormatNumberValue(tmpItem(2), StringTable.CachedText1523)

                        ReportHelpers.AppendToBuffer(outLines, DataHelpers.a(StringTable.CachedText1435, prtLen))
                        ReportHelpers.AppendToBuffer(outLines, docData)
                        ReportHelpers.AppendToBuffer(outLines, DataHelpers.a(StringTable.CachedText1480, prtLen))
                        ' The rule, totals and underline lines appended above are counted together
                        ' here, not one at a time.
                        ReportHelpers.LineCount += 3
                    End If
                End If

                ' Reset cursor for next reading.
                DataHelpers.A(DataHelpers.Db.agpx, DataHelpers.Db.agpz, Nothing)
            Loop
            ' Release cursor.
            DataHelpers.A(_command, _reader, Nothing)

            ' Break page if over allowed maximum.
            If (ReportHelpers.LineCount > 58) Then
                ' After the last group, a count above 58 closes the page with the StringAt32510
                ' rule rather than the CachedText1435 rule used inside the loop, then advances
                ' agcy and prints the heading. Otherwise mode 6 ends with no page-number line or
                ' form feed.
                ReportHelpers.AppendToBuffer(outLines, DataHelpers.a(StringTable.StringAt32510, prtLen))
                ReportHelpers.AppendToBuffer(outLines, StringTable.CachedText1465 & ReportHelpers.FormatNumberValue(ReportHelpers.agcy, StringTable.CachedString29252))
                ReportHelpers.AppendToBuffer(outLines, ReportHelpers.FormFeedChar)
                ReportHelpers.agcy += 1
                ReportHelpers.WriteNestedItems(docPrt, ReportHelpers.LineCount)
            End If

        Else
            ' Outside mode 6, reportMode 4 selects layout 2 and any other value selects layout 1.
            curPtc = IIf(reportMode = 4, 2, 1)
            Select Case curPtc

                Case 1
                    ' Layouts 1 and 2 both start a fresh report, with the line count at 0 and the
                    ' page number at 1.
                    ReportHelpers.LineCount = 0
                    ReportHelpers.agcy = 1
                    isNewPage = False
                    ' docPrt has slots 1 to 8. Slot 7 is the column heading whose length sets
                    ' prtLen, and slot 6 is a two-part line sized to 116 and 90 characters
                    ' regardless of prtLen.
                    docPrt = New Object(8) {}
                    docPrt(7) = StringTable.StringAt32769 & DataHelpers.A(CStr(DataHelpers.TargetObject(DataHelpers.Bl)), 8, " "c) & StringTable.GetString1155 & DataHelpers.a(CStr(DataHelpers.TargetObject(DataHelpers.BM)), 5, " "c) & StringTable.GetString1155 & DataHelpers.a(CStr(DataHelpers.TargetObject(DataHelpers.Bm)), 10, " "c) & StringTable.StringAt32770 & DataHelpers.A(CStr(DataHelpers.TargetObject(DataHelpers.Bl)), 8, " "c) & StringTable.GetString1155 & DataHelpers.a(CStr(DataHelpers.TargetObject(DataHelpers.BM)), 5, " "c) & StringTable.GetString1155 & DataHelpers.a(CStr(DataHelpers.TargetObject(DataHelpers.Bm)), 10, " "c) & StringTable.StringAt32771

                    prtLen = Len(docPrt(7))
                    If ReportHelpers.ageu <> StringTable.A Then
                        docPrt(1) = ReportHelpers.ageu & DataHelpers.A(DataHelpers.A(CStr(DataHelpers.SettingsStore(DataHelpers.aggx))), CInt(prtLen / 2)) & ReportHelpers.agev
                    Else
                        docPrt(1) = DataHelpers.A(DataHelpers.A(CStr(DataHelpers.SettingsStore(DataHelpers.aggx))), prtLen)
                    End If
                    docPrt(2) = DataHelpers.A(StringTable.StringAt32772, prtLen)
                    docPrt(3) = DataHelpers.A(StringTable.LazyStringAt32326 & DataHelpers.A(DataHelpers.NextPeriodStart, True) & StringTable.LazyStringAt32327 & DtFrom.SetDateInShowFormat(CStr(dateRange(1)), True) & StringTable.GetCachedString7956 & DtTo.SetDateInShowFormat(CStr(dateRange(2)), True), prtLen)
                    docPrt(4) = StringTable.A
                    docPrt(5) = DataHelpers.a(StringTable.CachedText1435, prtLen)
                    docPrt(6) = DataHelpers.A(StringTable.StringAt32773, 116) & DataHelpers.A(StringTable.StringAt32774, 90)
                    docPrt(8) = DataHelpers.a(StringTable.CachedText1435, prtLen)

                    ' tmpItem collects the current page's totals in the slots named by
                    ' _debitIndex, _creditIndex and _thirdColumnKey. tObjs collects the grand
                    ' totals as each page's figures are folded in at a page break and at the end.
                    tmpItem = New Object(3) {}
                    tObjs = New Object(3) {}
                    ReportHelpers.FillArrayRange(tmpItem, 0, 0)
                    ReportHelpers.FillArrayRange(tObjs, 0, 0)
                    ' One SQL string joins mainKey(1), subKey(1), BalanceTools.Choice09 and the
                    ' Val of both dateRange bounds. Val reads only the leading number of each
                    ' bound, so a bound with no leading digits becomes 0.
                    DataHelpers.Db.agpx = New OleDbCommand(StringTable.fRT & mainKey(1) & StringTable.GetString8788 & subKey(1) & StringTable.StringAt22904 & BalanceTools.Choice09 & StringTable.CachedString18230 & Val(dateRange(1)) & StringTable.CachedString18231 & Val(dateRange(2)) & StringTable.StringAt32775, DataHelpers.Db.connectionString)
                    DataHelpers.Db.agpz = DataHelpers.Db.agpx.ExecuteReader

                    Do While DataHelpers.Db.agpz.Read()
                        ' Write the page header once.
                        If Not (isNewPage) Then
                            ReportHelpers.WriteNestedItems(docPrt, ReportHelpers.LineCount)
                            isNewPage = True
                        End If

                        docInfo = StringTable.A
                        docInfo += DateHelper.FormatMonthDay(CStr(DataHelpers.Db.agpz.Item(StringTable.dR)))
                        ' A row whose ResourceString14254 equals BalanceTools.Choice87 gets the
                        ' CachedText1457 marker after the date; any other row gets one space.
                        docInfo += IIf(DataHelpers.Db.agpz.Item(StringTable.ResourceString14254) = BalanceTools.Choice87, StringTable.CachedText1457, Space(1))
                        ' The name is sized to 20. When the trimmed second field is not
                        ' StringTable.A, it is appended between GetStringSlot2350 and
                        ' GetStringSlot2359, and the result is sized to 28 so the columns that
                        ' follow stay aligned.
                        docInfo += DataHelpers.A(DataHelpers.A(CStr(DataHelpers.Db.agpz.Item(StringTable.LookupString18744)), 20, " "c) + IIf(DataHelpers.Db.agpz.Item(StringTable.LookupString18747).ToString.Trim = StringTable.A, StringTable.A, StringTable.GetStringSlot2350 & DataHelpers.Db.agpz.Item(StringTable.LookupString18747) & StringTable.GetStringSlot2359), 28, " "c)
                        docInfo += Space(2)
                        docInfo += DataHelpers.A(CStr(DataHelpers.Db.agpz.Item(StringTable.LazyStringAt32360)), 13, " "c)
                        docInfo += Space(1)
                        docInfo += DataHelpers.A(CStr(DataHelpers.Db.agpz.Item(StringTable.CachedStringAt18914)), 12, " "c)
                        docInfo += Space(1)
                        docInfo += DataHelpers.A(CStr(DataHelpers.Db.agpz.Item(StringTable.fRh)), 8, " "c)
                        docInfo += Space(1)
                        docInfo += ReportHelpers.FormatNumberValue(DataHelpers.Db.agpz.Item(StringTable.GetString823), StringTable.LookupString15360)
                        docInfo += Space(1)
                        docInfo += ReportHelpers.FormatNumberValue(DataHelpers.Db.agpz.Item(StringTable.GetStringSlot2452), StringTable.CachedString29274)
                        docInfo += Space(1)
                        docInfo += ReportHelpers.FormatNumberValue(DataHelpers.Db.agpz.Item(StringTable.CachedText6073), StringTable.bbk)
                        docInfo += Space(1)
                        docInfo += ReportHelpers.FormatNumberValue((DataHelpers.Db.agpz.Item(StringTable.GetStringSlot2452) * DataHelpers.Db.agpz.Item(StringTable.CachedText6073)), StringTable.CachedText1523)
                        ' docItemLen records the width of the main part of the line before any
                        ' sub-rows are appended. Continuation lines begin with that many spaces,
                        ' so their sub-row columns fall under the first sub-row.
                        docItemLen = Len(docInfo)
                        ' The row value GetStringSlot2452 times CachedText6073 goes into the
                        ' _debitIndex page total. Example: 4 at 5 adds 20.
                        tmpItem(_debitIndex) += (DataHelpers.Db.agpz.Item(StringTable.GetStringSlot2452) * DataHelpers.Db.agpz.Item(StringTable.CachedText6073))
                        ' subjName, sTmpItem and vNoteNo are reset for every row. When fRh is
                        ' StringTable.A, LoadRows is not called, vNoteNo stays 0, and the
                        ' remainder below equals the full quantity.
                        subjName = New Object(0) {}
                        sTmpItem = 0
                        vNoteNo = 0
                        If DataHelpers.Db.agpz.Item(StringTable.fRh) <> StringTable.A Then ' WorkNote Exist.
                            ' LoadRows receives the row's GetStringSlot2440 and fRh values along
                            ' with subjName, sTmpItem and vNoteNo. Afterwards sTmpItem is added to
                            ' the _creditIndex total, subjName supplies the sub-rows, and vNoteNo
                            ' is subtracted from the main quantity.
                            LoadRows(subjName, sTmpItem, DataHelpers.Db.agpz.Item(StringTable.GetStringSlot2440), DataHelpers.Db.agpz.Item(StringTable.fRh), vNoteNo)
                            tmpItem(_creditIndex) += sTmpItem
                            ' Sub-rows run from index 1 to one less than the count read from the
                            ' member named by StringTable.aot through CallByName, so entry 0 is
                            ' never printed. Each entry supplies a date (1), text fields (8), (3)
                            ' and (4), and numbers (5), (6) and (7), and its value is printed as
                            ' (6) times (7).
                            For j = 1 To (CallByName(subjName, StringTable.aot, CallType.Get) - 1) Step 1
                                docInfo += StringTable.StringAt32776
                                docInfo += DateHelper.FormatMonthDay(CStr(subjName(j)(1)))
                                docInfo += Space(1)
                                docInfo += DataHelpers.A(CStr(subjName(j)(8)), 13, " "c)
                                docInfo += Space(1)
                                docInfo += DataHelpers.A(CStr(subjName(j)(3)), 12, " "c)
                                docInfo += Space(1)
                                docInfo += DataHelpers.A(CStr(subjName(j)(4)), 8, " "c)
                                docInfo += Space(1)
                                docInfo += ReportHelpers.FormatNumberValue(subjName(j)(5), StringTable.LookupString15360)
                                docInfo += Space(1)
                                docInfo += ReportHelpers.FormatNumberValue(subjName(j)(6), StringTable.CachedString29274)
                                docInfo += Space(1)
                                docInfo += ReportHelpers.FormatNumberValue(subjName(j)(7), StringTable.bbk)
                                docInfo += Space(1)
                                docInfo += ReportHelpers.FormatNumberValue((subjName(j)(6) * subjName(j)(7)), StringTable.CachedText1523)
                                ' When the count exceeds 2, every sub-row except the last is
                                ' written on its own line and docInfo becomes docItemLen spaces.
                                ' The last sub-row stays on docInfo and shares a line with the
                                ' remainder. Example: count 3 gives j = 1 and 2, where j = 1 is
                                ' written and j = 2 is kept. With count 2, the only sub-row stays
                                ' on the main line.
                                If (CallByName(subjName, StringTable.aot, CallType.Get) > 2) Then
                                    If j <> (CallByName(subjName, StringTable.aot, CallType.Get) - 1) Then
                                        ReportHelpers.AppendToBuffer(outLines, docInfo)
                                        ReportHelpers.LineCount += 1

                                        ' Break page if over allowed maximum.
                                        If (ReportHelpers.LineCount > 58) Then
                                            ' Print columns total.
                                            ReportHelpers.AppendToBuffer(outLines, DataHelpers.a(StringTable.CachedText1435, prtLen))
                                            ' Before the form feed, the page's running totals are
                                            ' printed through WriteHeader and then added into
                                            ' tObjs and cleared. Each page therefore shows only
                                            ' its own figures, while tObjs keeps the running grand
                                            ' total.
                                            WriteHeader(outLines, tmpItem)
                                            ReportHelpers.AppendToBuffer(outLines, DataHelpers.a(StringTable.CachedText1435, prtLen))
                                            ReportHelpers.AppendToBuffer(outLines, StringTable.CachedText1465 & ReportHelpers.FormatNumberValue(ReportHelpers.agcy, StringTable.CachedString29252))
                                            ReportHelpers.AppendToBuffer(outLines, ReportHelpers.FormFeedChar)

                                            For k = 1 To (CallByName(tmpItem, StringTable.aot, CallType.Get) - 1)
                                                tObjs(k) += tmpItem(k)
                                                tmpItem(k) = 0
                                            Next
                                            ReportHelpers.agcy += 1
                                            ReportHelpers.WriteNestedItems(docPrt, ReportHelpers.LineCount)
                                        End If
                                        docInfo = Space(docItemLen)
                                    End If
                                End If
                            Next
                            ' A count of 1 means there were no sub-rows, so 88 spaces fill the
                            ' sub-row columns before the remainder figures. A row with no fRh at
                            ' all gets 89 spaces instead.
                            If (CallByName(subjName, StringTable.aot, CallType.Get) = 1) Then
                                docInfo += Space(88)
                            End If
                            docInfo += Space(1)
                            ' The remainder is GetStringSlot2452 minus vNoteNo, valued at the main
                            ' row's CachedText6073 price. Example: quantity 10, vNoteNo 4 and
                            ' price 5 print 6 and 30.
                            docInfo += ReportHelpers.FormatNumberValue((DataHelpers.Db.agpz.Item(StringTable.GetStringSlot2452) - vNoteNo), StringTable.CachedString29274)
                            docInfo += Space(1)
                            docInfo += ReportHelpers.FormatNumberValue(((DataHelpers.Db.agpz.Item(StringTable.GetStringSlot2452) - vNoteNo) * DataHelpers.Db.agpz.Item(StringTable.CachedText6073)), StringTable.CachedText1523)

                            ReportHelpers.AppendToBuffer(outLines, docInfo)
                            ReportHelpers.LineCount += 1
                        Else
                            docInfo += Space(89)
                            docInfo += Space(1)
                            docInfo += ReportHelpers.FormatNumberValue((DataHelpers.Db.agpz.Item(StringTable.GetStringSlot2452) - vNoteNo), StringTable.CachedString29274)
                            docInfo += Space(1)
                            docInfo += ReportHelpers.FormatNumberValue(((DataHelpers.Db.agpz.Item(StringTable.GetStringSlot2452) - vNoteNo) * DataHelpers.Db.agpz.Item(StringTable.CachedText6073)), StringTable.CachedText1523)

                            ReportHelpers.AppendToBuffer(outLines, docInfo)
                            ReportHelpers.LineCount += 1
                        End If
                        ' This remainder value goes into the _thirdColumnKey total for every row,
                        ' with or without sub-rows.
                        tmpItem(_thirdColumnKey) += ((DataHelpers.Db.agpz.Item(StringTable.GetStringSlot2452) - vNoteNo) * DataHelpers.Db.agpz.Item(StringTable.CachedText6073))

                        ' Each row block ends with the GetString1155 line, which is counted toward
                        ' the page limit like any other line.
                        ReportHelpers.AppendToBuffer(outLines, StringTable.GetString1155)
                        ReportHelpers.LineCount += 1

                        ' Break page if over allowed maximum.
                        If ReportHelpers.LineCount > 58 Then
                            ' These are the same page-close steps as inside the sub-row loop, and
                            ' both break points fold the page totals into tObjs before clearing
                            ' them.
                            ReportHelpers.AppendToBuffer(outLines, DataHelpers.a(StringTable.CachedText1435, prtLen))
                            WriteHeader(outLines, tmpItem)
                            ReportHelpers.AppendToBuffer(outLines, DataHelpers.a(StringTable.CachedText1435, prtLen))
                            ReportHelpers.AppendToBuffer(outLines, StringTable.CachedText1465 & ReportHelpers.FormatNumberValue(ReportHelpers.agcy, StringTable.CachedString29252))
                            ReportHelpers.AppendToBuffer(outLines, ReportHelpers.FormFeedChar)

                            For k = 1 To (CallByName(tmpItem, StringTable.aot, CallType.Get) - 1)
                                tObjs(k) += tmpItem(k)
                                tmpItem(k) = 0
                            Next
                            ReportHelpers.agcy += 1
                            ReportHelpers.WriteNestedItems(docPrt, ReportHelpers.LineCount)
                        End If
                    Loop

                    'Reset cursor for next reading.
                    DataHelpers.A(DataHelpers.Db.agpx, DataHelpers.Db.agpz, Nothing)

                    ' Print header total.
                    If isNewPage Then
                        ' An agcy above 1 means at least one page break happened, so the last
                        ' page's own totals are printed. On a one-page report this step is
                        ' skipped, because the grand total below carries the same figures.
                        If ReportHelpers.agcy > 1 Then
                            ReportHelpers.AppendToBuffer(outLines, DataHelpers.a(StringTable.CachedText1435, prtLen))
                            WriteHeader(outLines, tmpItem)
                        End If
                        ' The last page's figures are folded in so that tObjs holds the whole
                        ' report before it is printed.
                        For k = 1 To (CallByName(tmpItem, StringTable.aot, CallType.Get) - 1)
                            tObjs(k) += tmpItem(k)
                            tmpItem(k) = 0
                        Next

                        ' Print table footer row.
                        ReportHelpers.AppendToBuffer(outLines, DataHelpers.a(StringTable.StringAt32510, prtLen))
                        ' The grand totals sit between StringAt32510 rules and are followed by the
                        ' page-number line and a form feed. None of this runs when the query
                        ' returned no rows.
                        WriteHeader(outLines, tObjs)
                        ReportHelpers.AppendToBuffer(outLines, DataHelpers.a(StringTable.StringAt32510, prtLen))
                        ReportHelpers.AppendToBuffer(outLines, StringTable.CachedText1465 & ReportHelpers.FormatNumberValue(ReportHelpers.agcy, StringTable.CachedString29252))
                        ReportHelpers.AppendToBuffer(outLines, ReportHelpers.FormFeedChar)
                    End If

                Case 2
                    ReportHelpers.LineCount = 0
                    ReportHelpers.agcy = 1
                    isNewPage = False
                    docPrt = New Object(8) {}
                    docPrt(7) = StringTable.StringAt32777 & DataHelpers.A(CStr(DataHelpers.TargetObject(DataHelpers.Bl)), 8, " "c) & StringTable.GetString1155 & DataHelpers.a(DataHelpers.a(CStr(DataHelpers.TargetObject(DataHelpers.BM))), 5, " "c) & StringTable.GetString8683 & DataHelpers.a(DataHelpers.a(CStr(DataHelpers.TargetObject(DataHelpers.Bm))), 10, " "c) & StringTable.GetString8740 & DataHelpers.a(DataHelpers.a(CStr(DataHelpers.TargetObject(DataHelpers.Bm))), 10, " "c) & StringTable.StringAt32778

                    prtLen = Len(docPrt(7))
                    If ReportHelpers.ageu <> StringTable.A Then
                        docPrt(1) = ReportHelpers.ageu & DataHelpers.A(DataHelpers.A(CStr(DataHelpers.SettingsStore(DataHelpers.aggx))), CInt(prtLen / 2)) & ReportHelpers.agev
                    Else
                        docPrt(1) = DataHelpers.A(DataHelpers.A(CStr(DataHelpers.SettingsStore(DataHelpers.aggx))), prtLen)
                    End If
                    docPrt(2) = DataHelpers.A(StringTable.StringAt32779, prtLen)
                    docPrt(3) = DataHelpers.A(StringTable.LazyStringAt32326 & DataHelpers.A(DataHelpers.NextPeriodStart, True) & StringTable.LazyStringAt32327 & DtFrom.SetDateInShowFormat(CStr(dateRange(1)), True) & StringTable.GetCachedString7956 & DtTo.SetDateInShowFormat(CStr(dateRange(2)), True), prtLen)
                    docPrt(4) = StringTable.A
                    docPrt(5) = DataHelpers.a(StringTable.CachedText1435, prtLen)
                    ' docPrt(6) is 71 spaces followed by StringAt32780, so that label starts at
                    ' column 72 whatever the heading width is.
                    docPrt(6) = Space(71) & StringTable.StringAt32780
                    docPrt(8) = DataHelpers.a(StringTable.CachedText1435, prtLen)
                    ' Unlike layout 1, this layout writes its heading at once, before the outer
                    ' query runs.
                    ReportHelpers.WriteNestedItems(docPrt, ReportHelpers.LineCount)
                    docItemLength = DataHelpers.a(StringTable.CachedText1480, prtLen)
                    ' tmpItem slots 1 and 2 hold the group's two quantity columns, and slots 3 and
                    ' 4 hold its two value columns.
                    tmpItem = New Object(4) {}
                    ReportHelpers.FillArrayRange(tmpItem, 0, 0)
                    _command = New OleDbCommand(StringTable.CachedString14887 & mainKey(1), DataHelpers.Db.connectionString)
                    _reader = _command.ExecuteReader
                    Do While _reader.Read()
                        isRead = False
                        ReportHelpers.FillArrayRange(tmpItem, 0, 0)
                        ' The inner query here has no Choice09 term, unlike mode 6, so rows of
                        ' every [as] value come back and are sorted into columns below.
                        DataHelpers.Db.agpx = New OleDbCommand(StringTable.fRT & _reader.Item(StringTable.GetStringSlot2343) & StringTable.StringAt32767, DataHelpers.Db.connectionString)
                        DataHelpers.Db.agpz = DataHelpers.Db.agpx.ExecuteReader
                        DataHelpers.Db.agpz.Read()

                        ' Check rows
                        If DataHelpers.Db.agpz.HasRows Then
                            If Not (isRead) Then
                                iCustSup = DataHelpers.A(CStr(DataHelpers.Db.agpz.Item(StringTable.LookupString18744)), 25, " "c)
                                ' Unlike mode 6, the sized name is not trimmed, so the underline
                                ' taken from Len(iCustSup) follows the sized name plus any
                                ' appended second field.
                                If DataHelpers.Db.agpz.Item(StringTable.LookupString18747) <> StringTable.A Then iCustSup += StringTable.aPC + DataHelpers.Db.agpz.Item(StringTable.LookupString18747) + StringTable.GetStringSlot2359
                                ReportHelpers.AppendToBuffer(outLines, StringTable.GetString1155)
                                ReportHelpers.LineCount += 1
                                ReportHelpers.AppendToBuffer(outLines, iCustSup)
                                ReportHelpers.LineCount += 1
                                ReportHelpers.AppendToBuffer(outLines, DataHelpers.a(StringTable.CachedText1480, Len(iCustSup)))
                                ReportHelpers.LineCount += 1
                                isRead = True ' Write custSup. header once.
                            End If

                            Do
                                ' The line prefix depends on two columns. When [as] equals
                                ' Choice09, it is LookupString17176 or LookupString17177 depending
                                ' on whether ResourceString14254 equals Choice87. Any other [as]
                                ' value gets ResourceString14264.
                                docInfo = IIf(DataHelpers.Db.agpz.Item(StringTable.[as]) = BalanceTools.Choice09, IIf(DataHelpers.Db.agpz.Item(StringTable.ResourceString14254) = BalanceTools.Choice87, StringTable.LookupString17176, StringTable.LookupString17177), StringTable.ResourceString14264)
                                docInfo += Space(2)
                                docInfo += DateHelper.FormatMonthDay(CStr(DataHelpers.Db.agpz.Item(StringTable.dR)))
                                docInfo += Space(2)
                                docInfo += DataHelpers.A(CStr(DataHelpers.Db.agpz.Item(StringTable.LazyStringAt32360)), 26, " "c)
                                docInfo += Space(1)
                                docInfo += DataHelpers.A(CStr(DataHelpers.Db.agpz.Item(StringTable.CachedStringAt18914)), 12, " "c)
                                docInfo += Space(1)
                                docInfo += DataHelpers.A(CStr(DataHelpers.Db.agpz.Item(StringTable.fRh)), 8, " "c)
                                docInfo += Space(1)
                                docInfo += ReportHelpers.FormatNumberValue(DataHelpers.Db.agpz.Item(StringTable.GetString823), StringTable.LookupString15360)
                                docInfo += Space(2)
                                ' When [as] equals Choice09, the quantity goes to the first column
                                ' and tmpItem(1); otherwise it goes to the second column and
                                ' tmpItem(2). A run of 13 spaces holds the place of the empty
                                ' column.
                                If DataHelpers.Db.agpz.Item(StringTable.[as]) = BalanceTools.Choice09 Then
                                    docInfo += ReportHelpers.FormatNumberValue(DataHelpers.Db.agpz.Item(StringTable.GetStringSlot2452), StringTable.CachedString29274)
                                    docInfo += Space(13)
                                    tmpItem(1) += DataHelpers.Db.agpz.Item(StringTable.GetStringSlot2452)
                                Else
                                    docInfo += Space(13)
                                    docInfo += ReportHelpers.FormatNumberValue(DataHelpers.Db.agpz.Item(StringTable.GetStringSlot2452), StringTable.CachedString29274)
                                    tmpItem(2) += DataHelpers.Db.agpz.Item(StringTable.GetStringSlot2452)
                                End If
                                docInfo += Space(1)
                                docInfo += ReportHelpers.FormatNumberValue(DataHelpers.Db.agpz.Item(StringTable.CachedText6073), StringTable.bbk)
                                docInfo += Space(1)
                                ' The value split tests Choice10, not Choice09. Choice10 rows put
                                ' the value in the second value column and tmpItem(4), and all
                                ' other rows use the first value column and tmpItem(3). A row
                                ' matching neither choice therefore lands in tmpItem(2) and
                                ' tmpItem(3).
                                If DataHelpers.Db.agpz.Item(StringTable.[as]) = BalanceTools.Choice10 Then
                                    docInfo += Space(14)
                                    docInfo += ReportHelpers.FormatNumberValue((DataHelpers.Db.agpz.Item(StringTable.GetStringSlot2452) * DataHelpers.Db.agpz.Item(StringTable.CachedText6073)), StringTable.CachedText1523)
                                    tmpItem(4) += (DataHelpers.Db.agpz.Item(StringTable.GetStringSlot2452) * DataHelpers.Db.agpz.Item(StringTable.CachedText6073))
                                Else
                                    docInfo += ReportHelpers.FormatNumberValue((DataHelpers.Db.agpz.Item(StringTable.GetStringSlot2452) * DataHelpers.Db.agpz.Item(StringTable.CachedText6073)), StringTable.CachedText1523)
                                    tmpItem(3) += (DataHelpers.Db.agpz.Item(StringTable.GetStringSlot2452) * DataHelpers.Db.agpz.Item(StringTable.CachedText6073))
                                End If
                                ReportHelpers.AppendToBuffer(outLines, docInfo)
                                ReportHelpers.LineCount += 1

                                ' Break page if over allowed maximum.
                                If ReportHelpers.LineCount > 58 Then
                                    ReportHelpers.AppendToBuffer(outLines, DataHelpers.a(StringTable.CachedText1435, prtLen))
                                    ReportHelpers.AppendToBuffer(outLines, StringTable.CachedText1465 & ReportHelpers.FormatNumberValue(ReportHelpers.agcy, StringTable.CachedString29252))
                                    ReportHelpers.AppendToBuffer(outLines, ReportHelpers.FormFeedChar)
                                    ReportHelpers.agcy += 1
                                    ReportHelpers.WriteNestedItems(docPrt, ReportHelpers.LineCount)
                                End If
                            Loop While DataHelpers.Db.agpz.Read()

                            If isRead Then
                                ' Print custsup sum() row
                                docData = StringTable.StringAt32781 & DataHelpers.A(DataHelpers.a(ReportHelpers.FormatNumberValue(tmpItem(1) - tmpItem(2), StringTable.CachedStringAt18892)), 12, " "c)
                                docData += Space(29)
                                docData += Space(12)
                                docData += ReportHelpers.FormatNumberValue(tmpItem(1), StringTable.CachedStringAt18892)
                                docData += Space(1)
                                docData += ReportHelpers.FormatNumberValue(tmpItem(2), StringTable.CachedStringAt18892)
                                docData += Space(13)
                                docData += ReportHelpers.FormatNumberValue(tmpItem(3), StringTable.CachedText1523)
                                docData += Space(1)
                                docData += ReportHelpers.FormatNumberValue(tmpItem(4), StringTable.CachedText1523)

                                ReportHelpers.AppendToBuffer(outLines, DataHelpers.a(StringTable.CachedText1435, prtLen))
                                ReportHelpers.AppendToBuffer(outLines, docData)
                                ReportHelpers.AppendToBuffer(outLines, DataHelpers.a(StringTable.CachedText1480, prtLen))
                                ' The rule, totals and underline lines appended above are counted
                                ' together here.
                                ReportHelpers.LineCount += 3
                            End If
                        End If

                        ' Reset cursor for next reading.
                        DataHelpers.A(DataHelpers.Db.agpx, DataHelpers.Db.agpz, Nothing)
                    Loop
                    ' Release cursor.
                    DataHelpers.A(_command, _reader, Nothing)

                    ' Break page if over allowed maximum.
                    If (ReportHelpers.LineCount > 58) Then
                        ' As in mode 6, the page is closed here only when the count passed 58;
                        ' otherwise the report ends without a page-number line or form feed.
                        ReportHelpers.AppendToBuffer(outLines, DataHelpers.a(StringTable.StringAt32510, prtLen))
                        ReportHelpers.AppendToBuffer(outLines, StringTable.CachedText1465 & ReportHelpers.FormatNumberValue(ReportHelpers.agcy, StringTable.CachedString29252))
                        ReportHelpers.AppendToBuffer(outLines, ReportHelpers.FormFeedChar)
                        ReportHelpers.agcy += 1
                        ReportHelpers.WriteNestedItems(docPrt, ReportHelpers.LineCount)
                    End If
            End Select
        End If
        ' Every branch set prtLen from its column heading, so the caller receives that width as an
        ' Integer returned through the Object result.
        Return prtLen
    End Function

End Class
End Namespace
