' Builds one of four template-based reports from database records and leaves the rendered text in
' ReportHelpers.OutputBuffer, which first receives the raw template file and later the rendered
' result. A SQL query is assembled from the trade-account, agent, party and numeric range filters.
' Each record is read through the shared DataHelpers.Db reader and turned into formatted row
' arrays while numeric totals accumulate. Types 3 and 4 also compute simple interest and can open
' a second reader per record for detail lines. Everything is gathered as keyed entries in the
' sections list: title, header values, data rows, optional per-record detail tables and a final
' totals block.
Imports mySWTOOL
Imports System.Data.OleDb
Imports System.Math
Imports Newtonsoft.Json
Imports Localization

Namespace App.Forms
    Partial Public Class ReportForm
        Inherits Form

        ''' <summary>
        ''' Always returns True, whether or not the template exists or any rows were read. partyIds
        ''' and agentIds are reassigned inside the method from the form's name boxes, so the values
        ''' passed in for them are not read. reportType chooses the layout: 1, 2 and 3 each have
        ''' their own branch, and any other value takes the type 4 path in the path, title and array
        ''' sizing IIf chains. Values are compared directly to Object parameters, which needs Option
        ''' Strict Off late binding.
        ''' </summary>
        Public Function BuildReport(ByVal partyIds As Object, ByVal accountKind As Object, ByVal options As Object, ByVal reportType As Object, ByVal rangeStart As Object,
                   ByVal rangeEnd As Object, ByVal interestRate As Object, ByVal dayBase As Object, ByVal agentIds As Object, ByVal filterValue As Object, ByVal tradeAccount As Object) As Object
            ' The template file name is picked by the nested IIf chain: 1, 2 and 3 get their own
            ' entries, and anything else falls to the fourth. The folder, a fixed prefix and a
            ' fixed suffix surround it.
            Dim templatePath As String = DataHelpers.ReportTemplateFolder & StringTable.StringAt32613() & IIf(reportType = 1, StringTable.LookupString18511(), IIf(reportType = 2, StringTable.LookupString18513(), IIf(reportType = 3, StringTable.StringAt6464(), StringTable.LookupString18514()))) & StringTable.CachedText1499()
            ' The title starts with one of two texts, chosen by whether accountKind equals
            ' BalanceTools.Choice33. The same test later picks the source table text and the
            ' 1-or-2 code for the detail query.
            Dim reportTitle As String = IIf(accountKind = BalanceTools.Choice33, StringTable.GetString14551(), StringTable.CachedString18223()) & StringTable.LookupString18515()
            reportTitle += IIf(reportType = 1, StringTable.CachedString18225(), IIf(reportType = 2, StringTable.LookupString18518(), IIf(reportType = 3, StringTable.LookupString18519(), StringTable.LookupString18520())))
            ' A filterValue of 0 or below adds nothing. A positive value is formatted by
            ' DataHelpers.FormatFilterValue and wrapped between two fixed strings.
            If filterValue > 0 Then
                reportTitle += StringTable.LookupString18521() & DataHelpers.FormatFilterValue(filterValue) & StringTable.LookupString18522()
            End If
            ' If the template is missing, nothing is queried or rendered and OutputBuffer keeps
            ' whatever it held before.
            If Forms2.FileHelper.FileSystem.FileExists(templatePath) Then
                ' Sized per report type in the Select below: 1 slot for type 1, 11 for type 2, 4
                ' for type 3 and 8 for type 4. Each slot matches one cell of the totals row.
                Dim totals() As Double = Nothing
                Dim rowNumber As Integer = 1
                ' These are per-record accumulators for the interest calculation in types 3 and 4.
                ' They are all reset at the top of each loop pass, so paid, refund and interest
                ' sums never carry over from one record to the next.
                Dim outstanding As Double = 0, interestDue As Double = 0, days As Double, interestTotal As Double = 0, paidTotal As Double = 0, refundTotal As Double = 0, otherTotal As Double = 0
                Dim sections As New ArrayList, rows As New ArrayList
                ' The upper bound gives 4, 20, 10 or 15 cells for types 1, 2, 3 and other. columns
                ' is one slot longer: slot 0 later holds the rows list and slots 1..n hold the
                ' headings. For type 1 that means columns(0..4) with headings in 1 to 4.
                Dim rowData(IIf(reportType = 1, 3, IIf(reportType = 2, 19, IIf(reportType = 3, 9, 14)))) As Object, columns(rowData.Length) As Object
                ' hasWhere records whether the opening connector has been written, so every later
                ' condition knows to use the joining connector instead.
                Dim lineAmount As Double = 0, lineTotal As Double = 0, index As Integer = 0, hasWhere As Boolean = False
                ' The base query text is followed by one of two source fragments, chosen by
                ' accountKind.
                Dim sql As String = StringTable.GetCachedString2947() & IIf(accountKind = BalanceTools.Choice33, StringTable.CachedText1277(), StringTable.CachedText1276())
                ' The trade-account condition is added only when the name box holds non-blank
                ' text. It uses element 1 of tradeAccount, not element 0.
                If GetTradeAccountNameBox().Text.Trim <> StringTable.StringAt0() Then
                    hasWhere = True
                    sql += StringTable.GetString1053()
                    sql += IIf(GetTradeAccountNameBox().Text.Trim <> StringTable.StringAt0(), StringTable.LookupString18532() & tradeAccount(1), StringTable.StringAt0())
                End If
                ' Element 0 of HelpIDArr is skipped by every loop below, so a list of one entry
                ' adds no agent filter. Example: entries at 0, 1 and 2 give "id1" & separator &
                ' "id2", with no separator after the last entry.
                agentIds = GetAgentNameBox().HelpIDArr
                If agentIds.Count > 1 Then
                    ' In this single-line If, the ": hasWhere = True" belongs to the Else part.
                    ' The opening connector is written once, and any condition after it gets the
                    ' joining connector.
                    If hasWhere Then sql += StringTable.GetString1052() Else sql += StringTable.GetString1053() : hasWhere = True
                    sql += StringTable.CachedString18228()

                    For index = 1 To agentIds.Count - 1
                        ' GetString1076 goes between items only; the IIf leaves it out after index
                        ' Count - 1.
                        sql += agentIds(index).ToString & IIf(index < agentIds.Count - 1, StringTable.GetString1076(), StringTable.StringAt0())
                    Next
                    ' The list text is closed after the last id.
                    sql += StringTable.CachedString194()
                End If
                ' The party filter follows the same rules as the agent filter: index 0 is skipped
                ' and a list of one entry adds nothing.
                partyIds = GetPartyNameBox().HelpIDArr
                If partyIds.Count > 1 Then
                    If hasWhere Then sql += StringTable.GetString1052() Else sql += StringTable.GetString1053() : hasWhere = True
                    sql += StringTable.CachedString18229()
                    For index = 1 To partyIds.Count - 1
                        sql += partyIds(index).ToString & IIf(index < partyIds.Count - 1, StringTable.GetString1076(), StringTable.StringAt0())
                    Next
                    sql += StringTable.CachedString194()
                End If
                ' The range condition is always added, so the query always has a condition clause.
                ' Val keeps only the leading numeric part of each bound, so text that doesn't
                ' start with a number becomes 0.
                If hasWhere Then sql += StringTable.GetString1052() Else sql += StringTable.GetString1053() : hasWhere = True
                sql += StringTable.StringAt32614() & Val(rangeStart) & StringTable.CachedString18231() & Val(rangeEnd)
                Dim detailMode As Integer = 1, detailRows As ArrayList = Nothing, detailColumns() As Object = Nothing
                ' The template text goes into the shared buffer now. The type 3/4 "No" branch
                ' trims it, and the renderers at the end read it and replace it.
                ReportHelpers.OutputBuffer = Forms2.FileHelper.FileSystem.ReadAllText(templatePath)
                ' This call runs before any header, row or totals section is added, so anything it
                ' puts in sections comes ahead of them.
                BuildReportRows(sections, reportTitle, False, StringTable.StringAt0(), False, False)
                Select Case reportType
                    Case 1
                        ' Type 1 keeps a single total, the sum of the amount column. It has four
                        ' headings.
                        ReDim totals(0)
                        columns(1) = StringTable.LookupString17194() : columns(2) = StringTable.LookupString17193() : columns(3) = StringTable.LookupString17195() : columns(4) = StringTable.CachedText1506()

                    Case 2
                        ' Type 2 uses eleven totals. Slots 0 and 1 get the values LoadRecords
                        ' returns, 2 and 3 get reader sums, 4 to 9 get item counts and 10 gets the
                        ' amount.
                        ReDim totals(10)
                        columns(1) = StringTable.LookupString18569() : columns(2) = StringTable.LookupString17194() : columns(3) = StringTable.LookupString17193() : columns(4) = StringTable.LookupString17195()
                        columns(5) = StringTable.GetString8220() : columns(6) = StringTable.GetString8915() : columns(7) = StringTable.LookupString17196() : columns(8) = StringTable.StringAt23185() : columns(9) = StringTable.CachedString18398() : columns(10) = StringTable.CachedString18399() : columns(11) = StringTable.CachedString18400()  '每日累積欄位
                        columns(12) = StringTable.LookupString18577() : columns(13) = StringTable.StringAt32615() : columns(14) = StringTable.StringAt32616() : columns(15) = StringTable.StringAt32617() : columns(16) = StringTable.StringAt32618() : columns(17) = StringTable.StringAt32619() : columns(18) = StringTable.StringAt32620() : columns(19) = StringTable.CachedStringAt19058() '10項
                        columns(20) = StringTable.CachedText1506()
                        ' Type 2 adds eight header key/value pairs. Each value comes from
                        ' DataHelpers.TargetObject, passes through FitWidth with width 8 or 10 and
                        ' is then trimmed. One value is read with DataHelpers.BlankObject as its
                        ' key, not a HeaderKey.
                        sections.Add(New Object() {StringTable.StringAt32621(), DataHelpers.FitWidth(DataHelpers.TargetObject(DataHelpers.HeaderKey1), 8, " "c).Trim()})
                        sections.Add(New Object() {StringTable.StringAt32622(), DataHelpers.FitWidth(DataHelpers.TargetObject(DataHelpers.HeaderKey2), 8, " "c).Trim()})
                        sections.Add(New Object() {StringTable.StringAt32623(), DataHelpers.FitWidth(DataHelpers.TargetObject(DataHelpers.HeaderKey3), 8, " "c).Trim()})
                        sections.Add(New Object() {StringTable.GetString8247(), DataHelpers.FitWidth(DataHelpers.TargetObject(DataHelpers.HeaderKey4), 10, " "c).Trim()})
                        sections.Add(New Object() {StringTable.GetString8248(), DataHelpers.FitWidth(DataHelpers.TargetObject(DataHelpers.BlankObject), 10, " "c).Trim()})
                        sections.Add(New Object() {StringTable.GetString8249(), DataHelpers.FitWidth(DataHelpers.TargetObject(DataHelpers.HeaderKey6), 10, " "c).Trim()})
                        sections.Add(New Object() {StringTable.GetString8250(), DataHelpers.FitWidth(DataHelpers.TargetObject(DataHelpers.HeaderKey7), 10, " "c).Trim()})
                        sections.Add(New Object() {StringTable.GetString8251(), DataHelpers.FitWidth(DataHelpers.TargetObject(DataHelpers.HeaderKey8), 10, " "c).Trim()})
                    Case 3, 4
                        ' Answering Yes creates detailRows, which turns on the per-record detail
                        ' tables and the RenderReport path at the end. Answering No leaves
                        ' detailRows as Nothing.
                        If MsgBox(StringTable.StringAt32624(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            detailRows = New ArrayList
                            ReDim detailColumns(5)
                            ' The detail table has five headings in slots 1 to 5; slot 0 is left
                            ' for the detail rows list.
                            detailColumns(1) = StringTable.GetString8913() : detailColumns(2) = StringTable.LookupString18770() : detailColumns(3) = StringTable.StringAt32625() : detailColumns(4) = StringTable.LookupString23201() : detailColumns(5) = StringTable.StringAt32626()
                        Else
                            ' With no detail tables, the template is split on two marker strings.
                            ' Only elements 2 and 3 of the result are kept, so the other elements
                            ' drop out of the buffer before rendering.
                            Dim parts() As Object = DataHelpers.SplitBetweenMarkers(StringTable.StringAt32627(), StringTable.StringAt32628(), ReportHelpers.OutputBuffer) : ReportHelpers.OutputBuffer = parts(2) & parts(3)
                        End If
                        columns(1) = StringTable.LookupString18569() : columns(2) = StringTable.LookupString17194() : columns(3) = StringTable.LookupString17193() : columns(4) = StringTable.LookupString17195() : columns(5) = StringTable.StringAt32364() '單項統計里面多一行
                        ' Type 3 has ten cells and four totals. It also adds a condition built
                        ' from DataHelpers.WorkDate, which type 4 does not.
                        If reportType = 3 Then
                            columns(6) = StringTable.LookupString18587() : columns(7) = StringTable.LookupString18588() : columns(8) = StringTable.LookupString18595() : columns(9) = StringTable.LookupString18585() : columns(10) = StringTable.CachedText1506()
                            ReDim totals(3)
                            sql += StringTable.StringAt32629() & Val(DataHelpers.WorkDate) & StringTable.LookupString18593()
                        Else
                            ' Type 4 has fifteen cells and eight totals.
                            ReDim totals(7)
                            columns(6) = StringTable.LookupString18586() : columns(7) = StringTable.LookupString18594() : columns(8) = StringTable.LookupString18589() : columns(9) = StringTable.LookupString18591() : columns(10) = StringTable.GetString8921() : columns(11) = StringTable.LookupString18587() : columns(12) = StringTable.LookupString18588() : columns(13) = StringTable.LookupString18595() : columns(14) = StringTable.LookupString18585() : columns(15) = StringTable.CachedText1506()
                        End If

                End Select
                ' The command and its reader live on the shared DataHelpers.Db object, and
                ' LoadRecords is handed that same object. The sort-by-party radio button picks one
                ' of two endings for the query.
                DataHelpers.Db.Command = New OleDbCommand(sql & IIf(GetSortByPartyRadio().Checked, StringTable.StringAt32630(), StringTable.GetString8329()), DataHelpers.Db.connectionString) : DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
                While DataHelpers.Db.Reader.Read = True

                    ' ReDim without Preserve makes a new array on each pass. Type 1 and types 3/4
                    ' add rowData itself, not a copy, so this step keeps earlier rows from being
                    ' overwritten by the next record.
                    ReDim rowData(rowData.Length - 1) : outstanding = 0 : interestDue = 0 : days = 0 : interestTotal = 0 : paidTotal = 0 : refundTotal = 0 : otherTotal = 0 : lineAmount = 0 : lineTotal = 0
                    Select Case reportType
                        Case 1
                            ' Each type 1 row is the shown date, a field fitted to width 12, a
                            ' name fetched by an extra QueryScalar call using a reader value,
                            ' fitted to width 35, and the formatted amount.
                            rowData(0) = GetFromDatePicker().SetDateInShowFormat(DataHelpers.Db.Reader(StringTable.CachedString398()), True)
                            rowData(1) = DataHelpers.FitWidth(DataHelpers.Db.Reader(StringTable.GetCachedString7866()), 12, " "c)
                            rowData(2) = DataHelpers.FitWidth(DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1582() & DataHelpers.Db.Reader(StringTable.LazyString2009()), True), 35, " "c)
                            rowData(3) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString174()), StringTable.CachedText1523())
                            rows.Add(rowData)
                            totals(0) += DataHelpers.Db.Reader(StringTable.CachedString174())

                        Case 2
                            ' rowNumber counts source records, not output lines, so every line
                            ' produced from one type 2 record shares one number.
                            rowData(0) = rowNumber
                            rowData(1) = DateHelper.FormatMonthDay(DataHelpers.Db.Reader(StringTable.CachedString398()))
                            rowData(2) = DataHelpers.FitWidth(DataHelpers.Db.Reader(StringTable.GetCachedString7866()), 12, " "c).Trim
                            rowData(3) = DataHelpers.FitWidth(DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1582() & DataHelpers.Db.Reader(StringTable.LazyString2009()), True), 21, " "c).Trim
                            rowData(4) = DataHelpers.FitWidth(DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1582() & DataHelpers.Db.Reader(StringTable.GetString837()), True), 15, " "c).Trim
                            ' Cells 13 to 19 are the record's own formatted values. They stay on
                            ' the line only when the record has a single detail; otherwise they
                            ' are blanked here and shown on the subtotal line instead.
                            rowData(13) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedText1436()), StringTable.CachedString18220()) '新背單項
                            rowData(14) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.LazyString1880()), StringTable.CachedString18220())
                            rowData(15) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString700()), StringTable.CachedString18220())
                            rowData(16) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.LazyString2010()), StringTable.CachedString18220())
                            rowData(17) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedText1434()), StringTable.CachedString18220())
                            rowData(18) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.GetStringSlot2512()), StringTable.GetString5799())
                            rowData(19) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString174()), StringTable.CachedString18257())
                            Dim details As New ArrayList
                            ' LoadRecords fills details and returns lineAmount and lineTotal for
                            ' this record's key. Those two values feed totals(1) and totals(0)
                            ' below.
                            LoadRecords(details, lineAmount, lineTotal, DataHelpers.Db.Reader(StringTable.CachedString84()), accountKind, DataHelpers.Db)
                            rowData(10) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29103()), StringTable.CachedText1523())
                            ' A zero value is shown as an empty cell, not a formatted zero.
                            If DataHelpers.Db.Reader(StringTable.CachedString29105()) <> 0 Then
                                rowData(11) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29105()), StringTable.GetString8289())
                            Else
                                rowData(11) = StringTable.StringAt0()
                            End If
                            ' Cell 12 is the sum of seven reader columns. The same sum goes into
                            ' totals(3) and the subtotal line.
                            rowData(12) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29095()) + DataHelpers.Db.Reader(StringTable.CachedString29097()) + DataHelpers.Db.Reader(StringTable.CachedString14841()) + DataHelpers.Db.Reader(StringTable.CachedString14848()) + DataHelpers.Db.Reader(StringTable.CachedString14852()) + DataHelpers.Db.Reader(StringTable.CachedString14856()) + DataHelpers.Db.Reader(StringTable.CachedString14862()), StringTable.GetString8289())

                            ' If details is empty, the loop body never runs and the record adds no
                            ' line at all, but its values still count toward the totals below.
                            For detailIndex As Integer = 0 To details.Count - 1
                                ' From the second detail on, the identity cells 0 to 4 are
                                ' blanked, so only the first line of a record shows its number,
                                ' date and names.
                                If detailIndex = 1 Then rowData(0) = StringTable.StringAt0() : rowData(1) = StringTable.StringAt0() : rowData(2) = StringTable.StringAt0() : rowData(3) = StringTable.StringAt0() : rowData(4) = StringTable.StringAt0()
                                rowData(5) = details(detailIndex)(5)
                                rowData(6) = details(detailIndex)(8)
                                rowData(7) = ReportHelpers.FormatNumberValue(details(detailIndex)(6), StringTable.LookupString15360())
                                rowData(8) = ReportHelpers.FormatNumberValue(details(detailIndex)(3), StringTable.CachedString29274())
                                rowData(9) = ReportHelpers.FormatNumberValue(details(detailIndex)(4), StringTable.GetString5828())
                                If details.Count > 1 Then
                                    ' When the detail's field 7 is 2, field 6 is used as the base,
                                    ' otherwise field 3; the base is multiplied by field 4.
                                    ' Example: field7=2, field6=12, field4=5 gives 60.
                                    rowData(10) = ReportHelpers.FormatNumberValue(IIf(details(detailIndex)(7) = 2, details(detailIndex)(6), details(detailIndex)(3)) * details(detailIndex)(4), StringTable.GetString8289())
                                    rowData(13) = StringTable.StringAt0() : rowData(14) = StringTable.StringAt0() : rowData(15) = StringTable.StringAt0() : rowData(16) = StringTable.StringAt0() : rowData(17) = StringTable.StringAt0() : rowData(18) = StringTable.StringAt0() : rowData(19) = StringTable.StringAt0()
                                    If detailMode = 2 Then
                                        rowData(11) = ReportHelpers.FormatNumberValue(details(detailIndex)(9), StringTable.GetString5799())
                                        ' The percentage in field 9 is applied to field3 × field4.
                                        ' Example: 5 × (200 × 3) / 100 = 30.
                                        rowData(12) = ReportHelpers.FormatNumberValue(details(detailIndex)(9) * (details(detailIndex)(3) * details(detailIndex)(4)) / 100, StringTable.GetString8289())
                                    Else
                                        rowData(11) = StringTable.StringAt0() : rowData(12) = StringTable.StringAt0()
                                    End If
                                End If
                                ' A clone is added because the same rowData array is reused for
                                ' every detail line of this record.
                                rows.Add(rowData.Clone)
                            Next
                            totals(0) += lineTotal
                            totals(1) += lineAmount
                            totals(2) += DataHelpers.Db.Reader(StringTable.CachedString29105())
                            totals(3) += DataHelpers.Db.Reader(StringTable.CachedString29095()) + DataHelpers.Db.Reader(StringTable.CachedString29097()) + DataHelpers.Db.Reader(StringTable.CachedString14841()) + DataHelpers.Db.Reader(StringTable.CachedString14848()) + DataHelpers.Db.Reader(StringTable.CachedString14852()) + DataHelpers.Db.Reader(StringTable.CachedString14856()) + DataHelpers.Db.Reader(StringTable.CachedString14862())
                            If detailMode = 1 Then
                                ' In mode 1, totals 4 to 9 each sum one reader column. The other
                                ' branch folds all six into totals(4).
                                totals(4) += DataHelpers.Db.Reader(StringTable.CachedText1436()) : totals(5) += DataHelpers.Db.Reader(StringTable.LazyString1880()) : totals(6) += DataHelpers.Db.Reader(StringTable.CachedString700()) : totals(7) += DataHelpers.Db.Reader(StringTable.LazyString2010()) : totals(8) += DataHelpers.Db.Reader(StringTable.CachedText1434()) : totals(9) += DataHelpers.Db.Reader(StringTable.StringAt6411()) '新退總筆數
                                ' A record with two or more details gets an extra subtotal line.
                                ' Example: 2 details give 2 detail lines plus 1 subtotal, so 3
                                ' lines.
                                If details.Count > 1 Then
                                    ' A fresh array is needed because rowData still holds the last
                                    ' detail's values. Every cell is then set explicitly.
                                    rowData = New Object(rowData.Length - 1) {}
                                    rowData(0) = StringTable.StringAt0() : rowData(1) = StringTable.StringAt0() : rowData(2) = StringTable.StringAt0() : rowData(3) = StringTable.StringAt0() : rowData(4) = StringTable.StringAt0() : rowData(5) = StringTable.StringAt0() : rowData(6) = StringTable.StringAt0() : rowData(7) = StringTable.StringAt0() : rowData(8) = StringTable.StringAt0()
                                    ' Cell 9 holds a fixed label and cell 10 holds lineAmount, the
                                    ' value LoadRecords returned for this record.
                                    rowData(9) = StringTable.StringAt32631() : rowData(10) = ReportHelpers.FormatNumberValue(lineAmount, StringTable.CachedText1523())
                                    If DataHelpers.Db.Reader(StringTable.CachedString29105()) <> 0 Then
                                        rowData(11) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29105()), StringTable.GetString8289())
                                    Else
                                        rowData(11) = StringTable.StringAt0()
                                    End If
                                    rowData(12) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29095()) + DataHelpers.Db.Reader(StringTable.CachedString29097()) + DataHelpers.Db.Reader(StringTable.CachedString14841()) + DataHelpers.Db.Reader(StringTable.CachedString14848()) + DataHelpers.Db.Reader(StringTable.CachedString14852()) + DataHelpers.Db.Reader(StringTable.CachedString14856()) + DataHelpers.Db.Reader(StringTable.CachedString14862()), StringTable.GetString8289())
                                    rowData(13) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedText1436()), StringTable.CachedString18220()) : rowData(14) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.LazyString1880()), StringTable.CachedString18220()) : rowData(15) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString700()), StringTable.CachedString18220()) : rowData(16) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.LazyString2010()), StringTable.CachedString18220()) : rowData(17) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedText1434()), StringTable.CachedString18220()) : rowData(18) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.GetStringSlot2512()), StringTable.GetString5799()) : rowData(19) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString174()), StringTable.CachedString18257()) '新背單項
                                    rows.Add(rowData.Clone)
                                End If
                            Else
                                totals(4) += DataHelpers.Db.Reader(StringTable.CachedText1436()) + DataHelpers.Db.Reader(StringTable.LazyString1880()) + DataHelpers.Db.Reader(StringTable.CachedString700()) + DataHelpers.Db.Reader(StringTable.LazyString2010()) + DataHelpers.Db.Reader(StringTable.CachedText1434()) + DataHelpers.Db.Reader(StringTable.StringAt6411())
                            End If
                            totals(10) += DataHelpers.Db.Reader(StringTable.CachedString174())
                        Case 3, 4
                            Dim interest As Double = 0
                            If Not IsNothing(detailRows) Then
                                ' This second query runs once per record while the outer reader
                                ' stays open. It uses the form fields _dbCommand and _dataReader
                                ' and asks for code 1 or 2 depending on accountKind, plus the
                                ' record's key.
                                _dbCommand = New OleDbCommand(StringTable.StringAt32632() & IIf(accountKind = BalanceTools.Choice33, 1, 2) & StringTable.StringAt7263() & DataHelpers.Db.Reader(StringTable.CachedString84()), DataHelpers.Db.connectionString)
                                _dataReader = _dbCommand.ExecuteReader
                                While _dataReader.Read
                                    ' days runs from the outer record's base date to this entry's
                                    ' date. Negative results are clamped to 0.
                                    days = imsTools.ToolModule.GetDateDifference(DataHelpers.Db.Reader(StringTable.StringAt7231()), _dataReader(StringTable.CachedString398()), True) : days = IIf(days > 0, days, 0)
                                    ' Only entries with type code 1 earn interest, and only when
                                    ' interestRate is non-zero. The formula is amount × days ×
                                    ' rate / (dayBase × 100), rounded to 2 places. Example: 10000
                                    ' × 30 × 5 / (365 × 100) = 41.0958…, which becomes 41.10.
                                    If interestRate <> 0 Then
                                        If _dataReader(StringTable.CachedString89()) = 1 Then
                                            interest = Math.Round(_dataReader(StringTable.CachedString174()) * days * interestRate / (dayBase * 100), 2)
                                            interestTotal += interest
                                        Else
                                            interest = 0
                                        End If
                                    Else
                                        interest = 0
                                    End If
                                    ' Each detail line holds the shown date, the amount, a label
                                    ' for type code 1, 2 or anything else, the day count and that
                                    ' entry's interest.
                                    detailRows.Add(New Object() {GetFromDatePicker().SetDateInShowFormat(_dataReader(StringTable.CachedString398()), True), ReportHelpers.FormatNumberValue(_dataReader(StringTable.CachedString174()), StringTable.GetString8289()), IIf(_dataReader(StringTable.CachedString89()) = 1, StringTable.LazyString1880(), IIf(_dataReader(StringTable.CachedString89()) = 2, StringTable.GetString3807(), StringTable.LazyString2147())),
                                                   ReportHelpers.FormatNumberValue(days, StringTable.LookupString15360()), ReportHelpers.FormatNumberValue(interest, StringTable.CachedString18220())})
                                    ' Entry amounts are summed by type code: 1 into paidTotal, 2
                                    ' into refundTotal and 3 into otherTotal. Any other code adds
                                    ' to none of them.
                                    paidTotal += IIf(_dataReader(StringTable.CachedString89()) = 1, _dataReader(StringTable.CachedString174()), 0)
                                    refundTotal += IIf(_dataReader(StringTable.CachedString89()) = 2, _dataReader(StringTable.CachedString174()), 0)
                                    otherTotal += IIf(_dataReader(StringTable.CachedString89()) = 3, _dataReader(StringTable.CachedString174()), 0)
                                End While
                                ' This reader must be closed before the next outer record, because
                                ' the next record reassigns the same form fields.
                                DataHelpers.CloseReader(_dbCommand, _dataReader, Nothing)
                            End If
                            ' outstanding is the amount column minus two other columns; it can be
                            ' zero or negative.
                            outstanding = DataHelpers.Db.Reader(StringTable.CachedString174()) - DataHelpers.Db.Reader(StringTable.LookupString18597()) - DataHelpers.Db.Reader(StringTable.GetString802())
                            ' When the first subtracted column equals the full amount, days runs
                            ' from the base date to the date column, if that is not blank.
                            ' Otherwise days runs to WorkDate, but only when WorkDate is
                            ' numerically later than the base date. If neither case sets days, it
                            ' keeps its value from the detail loop, or 0.
                            If DataHelpers.Db.Reader(StringTable.LookupString18597()) = DataHelpers.Db.Reader(StringTable.CachedString174()) Then
                                If DataHelpers.Db.Reader(StringTable.LookupString18598()) <> StringTable.StringAt0() Then days = imsTools.ToolModule.GetDateDifference(DataHelpers.Db.Reader(StringTable.StringAt7231()), DataHelpers.Db.Reader(StringTable.LookupString18598()), True)
                            Else
                                If Val(DataHelpers.WorkDate) > Val(DataHelpers.Db.Reader(StringTable.StringAt7231())) Then days = ReportHelpers.FormatNumberValue(imsTools.ToolModule.GetDateDifference(DataHelpers.Db.Reader(StringTable.StringAt7231()), DataHelpers.WorkDate, True), StringTable.GetString9040())
                            End If
                            interest = 0

                            ' CInt rounds to the nearest whole number with halves going to the
                            ' even one. Example: 12.5 becomes 12 and 13.5 becomes 14.
                            Dim dayCount As Integer = CInt(days)
                            If interestRate <> 0 Then
                                ' Interest on the remaining balance is added only when outstanding
                                ' is positive. It uses the same formula and 2-place rounding as
                                ' the detail entries.
                                If outstanding > 0 Then
                                    interest = Math.Round(outstanding * dayCount * interestRate / (dayBase * 100), 2) : interestTotal += interest
                                Else
                                    interest = 0
                                End If
                                If IsNothing(detailRows) = False Then
                                    ' The balance line is added to the detail table only when
                                    ' outstanding, dayCount and paidTotal are all positive.
                                    If outstanding > 0 And dayCount > 0 And paidTotal > 0 Then detailRows.Add(New Object() {StringTable.StringAt6392(), ReportHelpers.FormatNumberValue(outstanding, StringTable.GetString8289()), StringTable.LazyString2010(), ReportHelpers.FormatNumberValue(dayCount, StringTable.LookupString15360()), ReportHelpers.FormatNumberValue(interest, StringTable.CachedString18220())})
                                End If
                                ' dayCount is reused here for a different span: from the base date
                                ' to the date column, or 0 if that column is blank.
                                If DataHelpers.Db.Reader(StringTable.LookupString18598()) <> StringTable.StringAt0() Then
                                    dayCount = imsTools.ToolModule.GetDateDifference(DataHelpers.Db.Reader(StringTable.StringAt7231()), DataHelpers.Db.Reader(StringTable.LookupString18598()), True)
                                Else
                                    dayCount = 0
                                End If
                                If dayCount > 0 Then '一併橋期間計息
                                    ' This interest is on the first subtracted column and is not
                                    ' rounded. Example: 5000 × 10 × 6 / (365 × 100) = 8.219… is
                                    ' added to both interest and interestTotal.
                                    Dim bridgeInterest As Double = DataHelpers.Db.Reader(StringTable.LookupString18597()) * dayCount * interestRate / (dayBase * 100)
                                    interest += bridgeInterest
                                    interestTotal += bridgeInterest
                                End If

                                ' Refunds are subtracted from the accumulated interest, with a
                                ' floor of 0. Example: 41.10 − 20 = 21.10, while 41.10 − 50 gives
                                ' 0. When interestRate is 0, this line is skipped and interestDue
                                ' stays 0.
                                interestDue = IIf(interestTotal - refundTotal > 0, interestTotal - refundTotal, 0)
                            End If

                            rowData(0) = rowNumber
                            rowData(1) = DateHelper.FormatMonthDay(DataHelpers.Db.Reader(StringTable.CachedString398()))
                            rowData(2) = DataHelpers.FitWidth(DataHelpers.Db.Reader(StringTable.GetCachedString7866()), 12, " "c).Trim
                            rowData(3) = DataHelpers.FitWidth(DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1582() & DataHelpers.Db.Reader(StringTable.LazyString2009()), True), 21, " "c).Trim
                            rowData(4) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString174()), StringTable.CachedText1523())
                            ' Type 4 shows the two subtracted amounts, their sum and the date
                            ' column in cells 5 to 9, ahead of the base date, days, balance,
                            ' interest due and grand figure. Type 3 puts those last five in cells
                            ' 5 to 9.
                            If reportType = 4 Then
                                rowData(5) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.GetString802()), StringTable.CachedText1523())
                                rowData(6) = GetFromDatePicker().SetDateInShowFormat(DataHelpers.Db.Reader(StringTable.LookupString18598()), True) : rowData(7) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.LookupString18597()), StringTable.CachedText1523()) : rowData(8) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.StringAt6511()), StringTable.CachedText1523()) : rowData(9) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.LookupString18597()) + DataHelpers.Db.Reader(StringTable.StringAt6511()), StringTable.CachedText1523())
                                rowData(10) = GetFromDatePicker().SetDateInShowFormat(DataHelpers.Db.Reader(StringTable.StringAt7231()), True) : rowData(11) = ReportHelpers.FormatNumberValue(days, StringTable.GetString9040()) : rowData(12) = ReportHelpers.FormatNumberValue(outstanding, StringTable.CachedText1523()) : rowData(13) = ReportHelpers.FormatNumberValue(interestDue, StringTable.CachedText1523()) : rowData(14) = ReportHelpers.FormatNumberValue(outstanding + interestDue, StringTable.CachedText1523())
                                totals(0) += DataHelpers.Db.Reader(StringTable.CachedString174()) : totals(1) += DataHelpers.Db.Reader(StringTable.GetString802()) : totals(2) += DataHelpers.Db.Reader(StringTable.LookupString18597()) : totals(3) += DataHelpers.Db.Reader(StringTable.StringAt6511()) : totals(4) += DataHelpers.Db.Reader(StringTable.LookupString18597()) + DataHelpers.Db.Reader(StringTable.StringAt6511()) : totals(5) += outstanding : totals(6) += interestDue : totals(7) += outstanding + interestDue
                            Else
                                rowData(5) = GetFromDatePicker().SetDateInShowFormat(DataHelpers.Db.Reader(StringTable.StringAt7231()), True) : rowData(6) = ReportHelpers.FormatNumberValue(days, StringTable.GetString9040()) : rowData(7) = ReportHelpers.FormatNumberValue(outstanding, StringTable.CachedText1523()) : rowData(8) = ReportHelpers.FormatNumberValue(interestDue, StringTable.CachedText1523()) : rowData(9) = ReportHelpers.FormatNumberValue(outstanding + interestDue, StringTable.CachedText1523())
                                ' Type 3 totals are the amount, outstanding, interestDue and their
                                ' sum. outstanding can be negative, so totals(1) can go down.
                                totals(0) += DataHelpers.Db.Reader(StringTable.CachedString174()) : totals(1) += outstanding : totals(2) += interestDue : totals(3) += outstanding + interestDue
                            End If
                            rows.Add(rowData)
                            If Not IsNothing(detailRows) Then
                                If detailRows.Count > 0 Then
                                    ' The detail table gets a heading row at index 0 only when it
                                    ' has lines. An empty table stays empty.
                                    detailRows.Insert(0, New Object() {StringTable.LookupString18601(), StringTable.CachedString174(), StringTable.CachedString89(), StringTable.CachedText5999(), StringTable.StringAt6511()})
                                    If interestRate <> 0 Then
                                        ' With a non-zero rate, summary lines give the paid total
                                        ' with interestTotal, then the refund total with
                                        ' interestTotal minus refundTotal. That difference is not
                                        ' floored at 0, unlike interestDue. With a zero rate, a
                                        ' single line shows paidTotal + refundTotal.
                                        detailRows.Add(New Object() {StringTable.LookupString18602(), ReportHelpers.FormatNumberValue(paidTotal, StringTable.GetString8289()), StringTable.StringAt0(), StringTable.LookupString18603(), ReportHelpers.FormatNumberValue(interestTotal, StringTable.GetString5828())})
                                        If refundTotal > 0 Then detailRows.Add(New Object() {StringTable.LookupString18604(), ReportHelpers.FormatNumberValue(refundTotal, StringTable.GetString8289()), StringTable.StringAt0(), StringTable.LookupString18605(), ReportHelpers.FormatNumberValue(interestTotal - refundTotal, StringTable.GetString5828())})
                                    Else
                                        detailRows.Add(New Object() {StringTable.StringAt0(), StringTable.StringAt0(), StringTable.StringAt0(), StringTable.StringAt0(), ReportHelpers.FormatNumberValue(paidTotal + refundTotal, StringTable.GetString8289())})
                                    End If
                                End If
                                ' In detail mode, each record closes its own pair of sections: a
                                ' one-row data section, then its detail table. Both lists are then
                                ' replaced with new ones, so each clone keeps only its own
                                ' record's rows.
                                columns(0) = rows
                                sections.Add(New Object() {StringTable.LookupString17190(), columns.Clone})
                                rows = New ArrayList
                                detailColumns(0) = detailRows
                                sections.Add(New Object() {StringTable.LookupString18606(), detailColumns.Clone})
                                detailRows = New ArrayList
                            End If
                    End Select
                    ' rowNumber goes up once per source record.
                    rowNumber += 1
                End While
                DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
                ' This adds the rows collected since the last flush. In detail mode that list is
                ' empty, because every record has already been flushed.
                columns(0) = rows
                sections.Add(New Object() {StringTable.LookupString17190(), columns})
                ' rowData is resized to the totals count. columns is then replaced in each Case by
                ' a new array with the totals rows at 0, followed by the footer texts.
                rows = New ArrayList : ReDim rowData(totals.Length - 1) : ReDim columns(totals.Length)
                Select Case reportType
                    Case 1
                        rowData(0) = ReportHelpers.FormatNumberValue(totals(0), StringTable.CachedString18214()) : rows.Add(rowData) : columns = New Object() {rows, StringTable.CachedString18411()}
                    Case 2
                        ' Type 2 totals use different format strings per slot. Slots 1 and 3 share
                        ' one format, 2 and 4 to 8 share another, and 9 and 10 each have their
                        ' own.
                        rowData(0) = ReportHelpers.FormatNumberValue(totals(0), StringTable.LookupString18610()) : rowData(1) = ReportHelpers.FormatNumberValue(totals(1), StringTable.CachedText1486()) : rowData(2) = ReportHelpers.FormatNumberValue(totals(2), StringTable.GetString8289()) : rowData(3) = ReportHelpers.FormatNumberValue(totals(3), StringTable.CachedText1486()) : rowData(4) = ReportHelpers.FormatNumberValue(totals(4), StringTable.GetString8289())
                        rowData(5) = ReportHelpers.FormatNumberValue(totals(5), StringTable.GetString8289()) : rowData(6) = ReportHelpers.FormatNumberValue(totals(6), StringTable.GetString8289()) : rowData(7) = ReportHelpers.FormatNumberValue(totals(7), StringTable.GetString8289()) : rowData(8) = ReportHelpers.FormatNumberValue(totals(8), StringTable.GetString8289()) : rowData(9) = ReportHelpers.FormatNumberValue(totals(9), StringTable.StringAt17904()) : rowData(10) = ReportHelpers.FormatNumberValue(totals(10), StringTable.CachedString18214()) : rows.Add(rowData) '新背單項
                        columns = New Object() {rows, StringTable.LookupString18501(), StringTable.CachedString18407(), StringTable.LookupString18502(), StringTable.CachedStringAt19072(), StringTable.StringAt32633(), StringTable.StringAt32634(), StringTable.StringAt32635(), StringTable.StringAt32636(), StringTable.StringAt32637(), StringTable.CachedStringAt19086(), StringTable.CachedString18411()}  '親筆簽名、核准轉放款

                    Case 3
                        rowData(0) = ReportHelpers.FormatNumberValue(totals(0), StringTable.CachedText1523()) : rowData(1) = ReportHelpers.FormatNumberValue(totals(1), StringTable.CachedText1486()) : rowData(2) = ReportHelpers.FormatNumberValue(totals(2), StringTable.GetString8289()) : rowData(3) = ReportHelpers.FormatNumberValue(totals(3), StringTable.CachedText1486()) : rows.Add(rowData) : columns = New Object() {rows, StringTable.LookupString18611(), StringTable.LookupString18613(), StringTable.LookupString18506(), StringTable.CachedString18411()}
                    Case 4
                        rowData(0) = ReportHelpers.FormatNumberValue(totals(0), StringTable.CachedText1523()) : rowData(1) = ReportHelpers.FormatNumberValue(totals(1), StringTable.CachedString18257()) : rowData(2) = ReportHelpers.FormatNumberValue(totals(2), StringTable.CachedString18257()) : rowData(3) = ReportHelpers.FormatNumberValue(totals(3), StringTable.CachedString18257()) : rowData(4) = ReportHelpers.FormatNumberValue(totals(4), StringTable.CachedString18257()) : rowData(5) = ReportHelpers.FormatNumberValue(totals(5), StringTable.CachedString18257()) : rowData(6) = ReportHelpers.FormatNumberValue(totals(6), StringTable.CachedString18257()) : rowData(7) = ReportHelpers.FormatNumberValue(totals(7), StringTable.CachedString18257()) : rows.Add(rowData)
                        columns = New Object() {rows, StringTable.LookupString18611(), StringTable.StringAt17857(), StringTable.LookupString18507(), StringTable.LookupString18509(), StringTable.LookupString18612(), StringTable.LookupString18613(), StringTable.LookupString18506(), StringTable.CachedString18411()} '加清償日期
                End Select
                ' The totals section is always added last, after every data and detail section.
                sections.Add(New Object() {StringTable.CachedText1524(), columns})

                '建立歷史資料
                If Not IsNothing(detailRows) Then
                    ' The two-key renderer is used only when detail tables were built. It is given
                    ' the data key and the detail key so that it can pair them.
                    ReportHelpers.OutputBuffer = Forms2.MainForm.GetReportBuilder().RenderReport(sections, ReportHelpers.OutputBuffer, StringTable.LookupString17190(), StringTable.LookupString18606(), False, StringTable.StringAt0())
                Else
                    ' Without detail tables, the sections are rendered by RenderTableList into the
                    ' template held in the buffer.
                    ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(sections, ReportHelpers.OutputBuffer)
                End If

            End If

            ' The result is in ReportHelpers.OutputBuffer; the return value carries no status.
            Return True
        End Function

    End Class
End Namespace
