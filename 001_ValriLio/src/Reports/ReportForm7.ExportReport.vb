' Builds report text in the OutputBuffer field from a template file in TemplateFolder and OleDb
' queries over the date range in FromDateBox and ToDateBox, and can append the result to a file.
' The option buttons pick one of four branches: a summary that splits income and expense rows into
' four buckets, a purchase or purchase-return report, a service or service-return report, or a
' period report driven by SelectedPeriod. The purchase, service and period branches read the
' template, collect rows and totals from their query through Db.Reader, cut unused template
' sections, replace total markers and render their collected tables last with RenderTableList. The
' summary branch renders its header first, then fills numbered markers and hands its grouped rows
' to ExpandTemplate. The totals array av and the OutputBuffer field are used by every branch.
Imports System.Data.OleDb
Imports App.Forms
Imports App.Forms.ReportHelpers
Imports App.Forms.DataHelpers
Imports DataEntry
Imports Localization

Namespace Reports
    Partial Public Class ReportForm7
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Produces the report chosen by the option buttons into the OutputBuffer field and, when t
        ''' is True, appends it to a file under OutputFolder; nothing is returned. Only one branch
        ''' runs: SummaryOption is tested first, then purchase or purchase return, then service or
        ''' service return, and otherwise the period branch. Each branch changes OutputBuffer only
        ''' when its template file exists.
        ''' </summary>
        Public Sub ExportReport(Optional t As Boolean = False)
            Try
                ' o1 and o2 are late-bound and receive the From and To dates in saved format. They
                ' are concatenated directly into each query string below and are also tested
                ' against StringTable.Blank to decide which bounds the date-range header row
                ' shows.
                Dim o1, o2
                ' av holds the running totals for the whole call. It starts with eleven slots, so
                ' the period branch can use indexes 1 to 10 and the purchase and service branches
                ' indexes 0 to 5. When grouping is on, the summary branch replaces it with a new
                ' five-slot array for each group.
                Dim av As Object = New Object(10) {}
                ' FillArrayRange is called with the value 0 from index 0 before anything adds into
                ' av; every branch accumulates into these slots with +=.
                ReportHelpers.FillArrayRange(av, 0, 0)
                Dim c1 As String
                Dim c2 As String
                ' SetDateInSaveFormat converts the text of each date box into the form placed
                ' inside the SQL text. A blank result drops that bound from the header row built
                ' later.
                o1 = FromDateBox.SetDateInSaveFormat
                o2 = ToDateBox.SetDateInSaveFormat
                ' Summary branch: rows from the income query, the expense query or both are sorted
                ' into four buckets in v66c. They can optionally be grouped by a key column, and
                ' each bucket's four totals go into numbered template markers.
                If SummaryOption.Checked Then
                    ' OrgCode is reused three times. It first counts the buckets as they are
                    ' created, then holds each row's bucket index from 0 to 3, and finally drives
                    ' the loop that writes the markers. MP receives the pieces returned by
                    ' CutSection.
                    Dim OrgCode As Integer = -1, v66c As New ArrayList(), MP As Object = Nothing
                    ' Creates four buckets, indexes 0 to 3. Each bucket is an array of four Double
                    ' totals followed by an ArrayList that collects group entries when grouping is
                    ' on. The bounds 1 To 4 only fix the count.
                    For OrgCode = 1 To 4
                        Dim a1 As New ArrayList()
                        v66c.Add(New Object() {0.0, 0.0, 0.0, 0.0, a1}) : Next
                    ' The template is read only if the file exists. Without it the whole summary
                    ' branch is skipped, and OutputBuffer keeps whatever it held before this call;
                    ' that is also what the write under t would use.
                    If My.Computer.FileSystem.FileExists(TemplateFolder + StringTable.CachedStringAt19003) Then
                        OutputBuffer = My.Computer.FileSystem.ReadAllText(TemplateFolder + StringTable.CachedStringAt19003)
                        ' IIf evaluates both text arguments, but only the one picked by
                        ' SecondSourceOption replaces the marker.
                        OutputBuffer = OutputBuffer.Replace(StringTable.CachedStringAt19004, IIf(SecondSourceOption.Checked, StringTable.GetText15787, StringTable.GetText15786))
                        ' CutSection gets two marker strings and the buffer. The code joins parts
                        ' 2 and 3 of its result to form the new buffer, and leaves the buffer
                        ' untouched when part 2 is Nothing.
                        MP = DataHelpers.CutSection(StringTable.CachedStringAt19005, StringTable.CachedStringAt19006, OutputBuffer)
                        If Not IsNothing(MP(2)) Then OutputBuffer = MP(2) & MP(3)
                        ' ar1 collects the header rows for the first render. va1 is swapped for a
                        ' new list per group when grouping is on; otherwise every row goes into
                        ' this initial list. SOU holds the key of the open group and SNCY its
                        ' bucket. SNCY starts at -1, which never equals a bucket index, so the
                        ' first grouped row always resets SOU before its key is compared.
                        Dim ar1 As New ArrayList(), va1 As New ArrayList, vr1(5), SOU As Integer = -1, MRD As String = StringTable.Blank, SNCY As Integer = -1
                        ' PrintForm.AddHeaderRows puts the title rows for this report into ar1
                        ' ahead of the date-range row added next.
                        My.Forms.PrintForm.AddHeaderRows(ar1, StringTable.CachedStringAt18987, False, StringTable.Blank)
                        ' The range row shows each bound only when its saved-format date is
                        ' non-blank, so an open range prints only one side. The shown text comes
                        ' from the masked boxes as the user typed it, not from o1 and o2.
                        ar1.Add(New Object() {StringTable.LookupString17206, IIf(o1 <> StringTable.Blank, StringTable.GetCachedString8130 + CType(FromDateBox, MaskedTextBox).Text, StringTable.Blank) & _
                                                                       IIf(o2 <> StringTable.Blank, StringTable.GetCachedString8131 + CType(ToDateBox, MaskedTextBox).Text, StringTable.Blank)})
                        ' This branch renders its header rows now, before any data is read, and
                        ' never calls RenderTableList again. The marker replacements and
                        ' ExpandTemplate below therefore work on the already rendered buffer. c1
                        ' and c2 are reset before the loops.
                        OutputBuffer = ReportHelpers.RenderTableList(ar1, OutputBuffer) : c1 = StringTable.Blank : c2 = StringTable.Blank
                        ' Income rows are processed first and expense rows second with the same
                        ' steps, so both feed the same buckets, groups and totals.
                        If IncomeOption.Checked Then
                            ' The query is joined from a fixed head, the BalanceTools choice
                            ' picked by SecondSourceOption, both dates and a sort tail chosen by
                            ' SortOption. The row order decides where group boundaries fall,
                            ' because grouping only compares each row with the one before it.
                            Db.Command = New OleDbCommand(StringTable.CachedStringAt19007 & IIf(SecondSourceOption.Checked, BalanceTools.Choice02, BalanceTools.Choice01) & StringTable.CachedStringAt19008 & o1 & StringTable.LookupString17166 & o2 & _
                                                           IIf(SortOption.Checked, StringTable.CachedStringAt19009, StringTable.CachedStringAt19010), Db.connectionString)
                            ' The reader is stored in Db.Reader, which the per-row code below
                            ' indexes by column name.
                            Db.Reader = Db.Command.ExecuteReader()
                            While Db.Reader.Read
                                ' c2 comes from a separate scalar query keyed by the row's
                                ' LazyString2009 column and is trimmed. It is shown in column 3
                                ' and also chooses the bucket.
                                c2 = Trim(DataHelpers.ReadScalar(DataConnection.Connection, StringTable.CachedText1527 & Db.Reader(StringTable.LazyString2009), True))
                                ' Bucket rule: when c2 is blank, the row goes to bucket 2 if the
                                ' CachedText1315 column equals 1 and to bucket 3 otherwise. When
                                ' c2 is non-blank, the same test gives 0 or 1. For example, a
                                ' blank c2 with that column at 2 puts the row in bucket 3.
                                If c2 = StringTable.Blank Then OrgCode = IIf(Db.Reader(StringTable.CachedText1315) = 1, 2, 3) Else OrgCode = IIf(Db.Reader(StringTable.CachedText1315) = 1, 0, 1)
                                If GroupByCodeOption.Checked Or GroupByNameOption.Checked Then
                                    ' In a one-line If, every colon-separated statement after Then
                                    ' is conditional, so SOU and SNCY change only when the bucket
                                    ' changes. Resetting SOU forces a new group when a row moves
                                    ' to another bucket, even if its key matches the previous row.
                                    If SNCY <> OrgCode Then SOU = -1 : SNCY = OrgCode
                                    ' A group is a run of consecutive rows with the same
                                    ' CachedString793 value inside one bucket. A key that
                                    ' reappears after a different key starts a second, separate
                                    ' group entry.
                                    If SOU <> Db.Reader(StringTable.CachedString793) Then
                                        ' A new group gets fresh av and va1 objects. These same
                                        ' objects are stored in the bucket entry below, so later
                                        ' += on av and va1.Add for the following rows update that
                                        ' stored group directly. The earlier group keeps its own
                                        ' objects.
                                        av = New Object(4) {} : ReportHelpers.FillArrayRange(av, 0.0, 0) : va1 = New ArrayList()
                                        ' MRD, the group caption, is looked up from the group key
                                        ' through the NameLookupSql query.
                                        MRD = DataHelpers.ReadScalar(DataConnection.Connection, StringTable.NameLookupSql & Db.Reader(StringTable.CachedString793), True)
                                        ' Each group entry holds three elements: the caption, the
                                        ' row list and the totals array. It is appended to the
                                        ' list at index 4 of the row's bucket.
                                        v66c(OrgCode)(4).Add(New Object() {MRD, va1, av}) : SOU = Db.Reader(StringTable.CachedString793)
                                    End If
                                End If
                                ' Each row gets a new array because va1 stores references; reusing
                                ' one array would make every stored row show the last row's
                                ' values. The size, six slots, is taken from the previous array.
                                vr1 = New Object(vr1.Length - 1) {}
                                ' SetDateInShowFormat turns the stored date text back into the
                                ' display form for column 0.
                                vr1(0) = FromDateBox.SetDateInShowFormat(Db.Reader(StringTable.DateColumn).ToString, True)
                                vr1(1) = Db.Reader(StringTable.CachedString725).ToString
                                ' Column 2 is filled by another scalar query per row through
                                ' NameLookupSql, the same lookup used for group captions but keyed
                                ' by the LazyString2009 column.
                                vr1(2) = DataHelpers.ReadScalar(DataConnection.Connection, StringTable.NameLookupSql & Db.Reader(StringTable.LazyString2009), True)
                                vr1(3) = c2
                                ' The amount is formatted with CachedText1523 and trimmed. The
                                ' totals below read this text back through Val, so they add the
                                ' formatted value rather than the raw column.
                                vr1(4) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.CachedString730), StringTable.CachedText1523).Trim
                                ' Any exception while classifying is swallowed, and the row is
                                ' still added afterwards. A CachedText1314 value outside 1 to 4
                                ' leaves column 5 as Nothing and adds to no total.
                                Try
                                    ' Each case writes a label and adds the amount to both the
                                    ' bucket and the current av. The slots do not follow case
                                    ' order: case 1 adds to slot 2, case 2 to slot 3, case 3 to
                                    ' slot 1 and case 4 to slot 0. Slot n later feeds the nth of
                                    ' the four marker families.
                                    Select Case Db.Reader(StringTable.CachedText1314)
                                        Case 1
                                            ' For example, a case 1 row with amount 1500 adds 1500
                                            ' to v66c(OrgCode)(2) and to av(2). With grouping off,
                                            ' av is still the eleven-slot array from the start, so
                                            ' this addition is not tied to any group.
                                            vr1(5) = StringTable.CachedString558 : v66c(OrgCode)(2) += Val(vr1(4)) : av(2) += Val(vr1(4))
                                        Case 2
                                            vr1(5) = StringTable.CachedString559 : v66c(OrgCode)(3) += Val(vr1(4)) : av(3) += Val(vr1(4))
                                        Case 3
                                            vr1(5) = StringTable.CachedString560 : v66c(OrgCode)(1) += Val(vr1(4)) : av(1) += Val(vr1(4))
                                        Case 4
                                            vr1(5) = StringTable.CachedString561 : v66c(OrgCode)(0) += Val(vr1(4)) : av(0) += Val(vr1(4))
                                    End Select
                                Catch : End Try
                                ' The row goes into whatever list va1 points at: the current
                                ' group's list when grouping is on, otherwise the single list
                                ' created above.
                                va1.Add(vr1)
                            End While
                            ' The reader is closed here because the expense query reassigns
                            ' Db.Command and Db.Reader.
                            DataHelpers.CloseReader(Db.Command, Db.Reader, Nothing)
                        End If
                        ' Expense rows repeat the income processing. SOU, SNCY, av and va1 are not
                        ' reset between the two loops, so if the first expense row has the same
                        ' bucket and key as the last income row, it joins that group instead of
                        ' opening a new one.
                        If ExpenseOption.Checked Then
                            ' The query has the same shape as the income one except for its head;
                            ' the date, source and sort parts are the same.
                            Db.Command = New OleDbCommand(StringTable.CachedStringAt19011 & IIf(SecondSourceOption.Checked, BalanceTools.Choice02, BalanceTools.Choice01) & StringTable.CachedStringAt19008 & o1 & StringTable.LookupString17166 & o2 & _
                                                                               IIf(SortOption.Checked, StringTable.CachedStringAt19009, StringTable.CachedStringAt19010), Db.connectionString)
                            Db.Reader = Db.Command.ExecuteReader()
                            While Db.Reader.Read
                                c2 = Trim(DataHelpers.ReadScalar(DataConnection.Connection, StringTable.CachedText1527 & Db.Reader(StringTable.LazyString2009), True))
                                If c2 = StringTable.Blank Then OrgCode = IIf(Db.Reader(StringTable.CachedText1315) = 1, 2, 3) Else OrgCode = IIf(Db.Reader(StringTable.CachedText1315) = 1, 0, 1)
                                If GroupByCodeOption.Checked Or GroupByNameOption.Checked Then
                                    If SNCY <> OrgCode Then SOU = -1 : SNCY = OrgCode
                                    If SOU <> Db.Reader(StringTable.CachedString793) Then
                                        av = New Object(4) {} : ReportHelpers.FillArrayRange(av, 0.0, 0) : va1 = New ArrayList()
                                        MRD = DataHelpers.ReadScalar(DataConnection.Connection, StringTable.NameLookupSql & Db.Reader(StringTable.CachedString793), True)
                                        v66c(OrgCode)(4).Add(New Object() {MRD, va1, av}) : SOU = Db.Reader(StringTable.CachedString793)
                                    End If
                                End If
                                vr1 = New Object(vr1.Length - 1) {}
                                vr1(0) = FromDateBox.SetDateInShowFormat(Db.Reader(StringTable.DateColumn).ToString, True)
                                vr1(1) = Db.Reader(StringTable.CachedString725).ToString
                                vr1(2) = DataHelpers.ReadScalar(DataConnection.Connection, StringTable.NameLookupSql & Db.Reader(StringTable.LazyString2009), True)
                                vr1(3) = c2
                                vr1(4) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.CachedString730), StringTable.CachedText1523).Trim
                                Try
                                    Select Case Db.Reader(StringTable.CachedText1314)
                                        Case 1
                                            vr1(5) = StringTable.CachedString558 : v66c(OrgCode)(2) += Val(vr1(4)) : av(2) += Val(vr1(4))
                                        Case 2
                                            vr1(5) = StringTable.CachedString559 : v66c(OrgCode)(3) += Val(vr1(4)) : av(3) += Val(vr1(4))
                                        Case 3
                                            vr1(5) = StringTable.CachedString560 : v66c(OrgCode)(1) += Val(vr1(4)) : av(1) += Val(vr1(4))
                                        Case 4
                                            vr1(5) = StringTable.CachedString561 : v66c(OrgCode)(0) += Val(vr1(4)) : av(0) += Val(vr1(4))
                                    End Select
                                Catch : End Try
                                va1.Add(vr1)
                            End While
                            DataHelpers.CloseReader(Db.Command, Db.Reader, Nothing)
                        End If
                        ' When va1 holds no rows, the output is cleared instead of filled, so the
                        ' write under t appends nothing.
                        If va1.Count = 0 Then
                            OutputBuffer = StringTable.Blank
                        Else
                            ' For each bucket, the four totals replace markers built from a family
                            ' prefix, the bucket number 1 to 4 and the common GetString5740
                            ' suffix. For example, bucket 0's slot 0 total replaces
                            ' CachedStringAt19012 & 1 & GetString5740.
                            For OrgCode = 0 To v66c.Count - 1
                                OutputBuffer = OutputBuffer.Replace(StringTable.CachedStringAt19012 & (OrgCode + 1) & StringTable.GetString5740, ReportHelpers.FormatNumberValue(v66c(OrgCode)(0), StringTable.CachedText1523))
                                OutputBuffer = OutputBuffer.Replace(StringTable.CachedStringAt19013 & (OrgCode + 1) & StringTable.GetString5740, ReportHelpers.FormatNumberValue(v66c(OrgCode)(1), StringTable.CachedText1523))
                                OutputBuffer = OutputBuffer.Replace(StringTable.CachedStringAt19014 & (OrgCode + 1) & StringTable.GetString5740, ReportHelpers.FormatNumberValue(v66c(OrgCode)(2), StringTable.CachedText1523))
                                OutputBuffer = OutputBuffer.Replace(StringTable.CachedStringAt19015 & (OrgCode + 1) & StringTable.GetString5740, ReportHelpers.FormatNumberValue(v66c(OrgCode)(3), StringTable.CachedText1523))
                                ' ExpandTemplate then gets the buffer, that bucket's list of group
                                ' entries and the bucket index. With grouping off these lists are
                                ' empty, because group entries are only created when a grouping
                                ' option is checked.
                                ExpandTemplate(OutputBuffer, v66c(OrgCode)(4), OrgCode)
                            Next
                        End If
                    End If
                Else
                    ' Purchase branch: one query on the purchase table or its return table. Detail
                    ' rows go into the main table, helper-built per-key summaries into szx and
                    ' sx1, and per-person sums into sx.
                    If PurchaseOption.Checked Or PurchaseReturnOption.Checked Then
                        ' The table name comes from PurchaseForm, and the return table is used
                        ' when PurchaseReturnOption is checked. The reader is opened before the
                        ' template check below.
                        Db.Command = New OleDbCommand(StringTable.CachedStringAt19016 & IIf(PurchaseReturnOption.Checked, My.Forms.PurchaseForm.ReturnTableName, My.Forms.PurchaseForm.TableName) & StringTable.CachedStringAt19017 & o1 & StringTable.CachedStringAt19018 & o2 & _
                                                                           StringTable.TextEntry17437, Db.connectionString)
                        Db.Reader = Db.Command.ExecuteReader()
                        ' szx, sx and sx1 share one layout. Element 0 is an array of string keys,
                        ' and element i from 1 on holds the numbers for key i, so a key's position
                        ' in element 0 indexes its totals directly. Each list starts with a
                        ' one-slot key array and no number rows, and the tests below treat Count 1
                        ' as empty. SND holds the found position, -1 when the key is missing.
                        Dim szx As New ArrayList() : Dim SND As Integer = -1 : szx.Add(New Object(0) {})
                        Dim sx As New ArrayList() : Dim sv(3)
                        sx.Add(New Object(0) {})
                        Dim sx1 As New ArrayList() : sx1.Add(New Object(0) {}) : Dim MP As Object = Nothing
                        ' The template file named by CachedStringAt19019 is read only when
                        ' present. The service branch below uses the same file.
                        If My.Computer.FileSystem.FileExists(TemplateFolder + StringTable.CachedStringAt19019) Then
                            OutputBuffer = My.Computer.FileSystem.ReadAllText(TemplateFolder + StringTable.CachedStringAt19019)
                            ' vr1 has ten slots for the main table: date, document number, two
                            ' scalar lookups, the amount and five more numbers.
                            Dim a1 As New ArrayList(), va1 As New ArrayList(), vr1(9)
                            My.Forms.PrintForm.AddHeaderRows(a1, StringTable.CachedStringAt19020 & IIf(PurchaseReturnOption.Checked, StringTable.CachedStringAt19021, StringTable.CachedStringAt19022), False, StringTable.Blank)
                            a1.Add(New Object() {StringTable.LookupString17206, IIf(o1 <> StringTable.Blank, StringTable.GetCachedString8130 + CType(FromDateBox, MaskedTextBox).Text, StringTable.Blank) & _
                                                                       IIf(o2 <> StringTable.Blank, StringTable.GetCachedString8131 + CType(ToDateBox, MaskedTextBox).Text, StringTable.Blank)})
                            While Db.Reader.Read
                                ' Each row gets a new array, since va1 keeps references to the
                                ' stored rows.
                                vr1 = New Object(vr1.Length - 1) {}
                                vr1(0) = FromDateBox.SetDateInShowFormat(Db.Reader(StringTable.DocDateColumn).ToString, True)
                                vr1(1) = Db.Reader(StringTable.DocNumberColumn).ToString
                                vr1(2) = DataHelpers.ReadScalar(DataConnection.Connection, StringTable.NameLookupSql & Db.Reader(StringTable.LazyString2009), True)
                                ' Column 3 uses the CachedText1527 lookup keyed by the same
                                ' LazyString2009 column as the name lookup in column 2.
                                vr1(3) = DataHelpers.ReadScalar(DataConnection.Connection, StringTable.CachedText1527 & Db.Reader(StringTable.LazyString2009), True)
                                ' The first amount uses format CachedText1523, the next four
                                ' CachedString18220 and the last CachedString18257. The same
                                ' pattern repeats for these values in every table of this branch,
                                ' so a format change must be made in each place.
                                vr1(4) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.CachedString732), StringTable.CachedText1523)
                                vr1(5) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.GetString3836), StringTable.CachedString18220)
                                vr1(6) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.CachedText1283), StringTable.CachedString18220)
                                vr1(7) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.GetString3837), StringTable.CachedString18220)
                                vr1(8) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.GetString4681), StringTable.CachedString18220)
                                vr1(9) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.GetString8640), StringTable.CachedString18257)
                                va1.Add(vr1)
                                ' These totals add raw reader values, not the formatted text. Slot
                                ' k of av matches column k+4 of the row and later replaces the
                                ' matching total marker.
                                av(0) += Db.Reader(StringTable.CachedString732) : av(1) += Db.Reader(StringTable.GetString3836) : av(2) += Db.Reader(StringTable.CachedText1283) : av(3) += Db.Reader(StringTable.GetString3837) : av(4) += Db.Reader(StringTable.GetString4681) : av(5) += Db.Reader(StringTable.GetString8640)
                                ' AddSingleEntry receives szx. The summary table below reads back
                                ' its key strings and six numbers per key.
                                AddSingleEntry(szx)
                                ' The sx1 collection only runs when SettingsStore(ModeIndex)
                                ' differs from GetString1018 and the GetCachedString7823 column
                                ' lies between 1 and 3 inclusive. VB's And evaluates both
                                ' comparisons.
                                If SettingsStore(ModeIndex) <> StringTable.GetString1018 Then
                                    If Db.Reader(StringTable.GetCachedString7823) >= 1 And Db.Reader(StringTable.GetCachedString7823) <= 3 Then AddIndexedEntry(sx1)
                                End If
                                ' Per-person sums are gathered only for rows whose CachedText1315
                                ' column is 2. An error here is swallowed and only skips this
                                ' row's part in sx, since the row is already in the main table and
                                ' in av.
                                Try
                                    Select Case Db.Reader(StringTable.CachedText1315)
                                        Case 2
                                            ' VarStr comes from a scalar query keyed by the
                                            ' CachedString784 column. Its value picks the
                                            ' PersonnelID label, and a value matching no case
                                            ' leaves PersonnelID blank, so the row is skipped.
                                            Dim PersonnelID As String = StringTable.Blank, VarStr As Object = DataHelpers.ReadScalar(DataConnection.Connection, StringTable.GetString8613 & Db.Reader(StringTable.CachedString784), True)
                                            Select Case VarStr
                                                Case StringTable.GetString4043
                                                    PersonnelID = StringTable.LookupString18686
                                                    Dim Sect As String = StringTable.Blank
                                                    Try
                                                        ' In the first case the label is dropped again when
                                                        ' a section text exists. Sect comes from
                                                        ' LocalizedText7613 when StringAt6533 is positive
                                                        ' and StringAt6439 is non-blank, and from
                                                        ' StringAt7202 otherwise. An error reading these
                                                        ' columns leaves Sect blank, which keeps the label.
                                                        If Db.Reader(StringTable.StringAt6533) > 0 And Db.Reader(StringTable.StringAt6439).ToString.Trim <> StringTable.Blank Then
                                                            Sect = Db.Reader(StringTable.LocalizedText7613)
                                                        Else : Sect = Db.Reader(StringTable.StringAt7202)
                                                        End If
                                                    Catch : End Try
                                                    ' A non-blank section clears PersonnelID, so the
                                                    ' test below skips the row.
                                                    If Sect.Trim <> StringTable.Blank Then PersonnelID = StringTable.Blank
                                                Case StringTable.GetString5641 : PersonnelID = StringTable.LookupString18687
                                                Case StringTable.GetString5642 : PersonnelID = StringTable.CachedStringAt19023
                                            End Select
                                            If PersonnelID.Trim <> StringTable.Blank Then
                                                ' Phrase comes from a second lookup keyed by the
                                                ' same CachedString784 column and forms the rest of
                                                ' the key.
                                                Dim Phrase As String = DataHelpers.ReadScalar(DataConnection.Connection, StringTable.GetString8614 & Db.Reader(StringTable.CachedString784), True)
                                                ' The key is PersonnelID padded to width 50 followed
                                                ' by Phrase. The output table splits it back with
                                                ' Mid at 50 and 51, which only lines up if PadText
                                                ' returns exactly 50 characters. Array.IndexOf
                                                ' compares with Equals, so only an exact match finds
                                                ' an existing entry.
                                                SND = Array.IndexOf(sx(0), DataHelpers.PadText(PersonnelID, 50, " "c) + Phrase)
                                                If SND = -1 Then
                                                    ' A new key grows the key array with ReDim Preserve,
                                                    ' to an upper bound read through the property that
                                                    ' StringTable.aot names. The second CallByName runs
                                                    ' after the ReDim, so it reads the grown array when
                                                    ' it picks the slot for the new key. A two-Double
                                                    ' row is then added, keeping the list parallel to
                                                    ' the key array, and SND = sx.Count - 1 indexes it.
                                                    ReDim Preserve sx(0)(CallByName(sx(0), StringTable.aot, CallType.Get)) : sx(0)(CallByName(sx(0), StringTable.aot, CallType.Get) - 1) = DataHelpers.PadText(PersonnelID, 50, " "c) + Phrase : sx.Add(New Object() {0.0, 0.0})
                                                    SND = sx.Count - 1
                                                End If
                                                ' The two sums add the formatted amount and the next
                                                ' column through Val. Example: two rows with the
                                                ' same label and Phrase and amounts 100 and 250 give
                                                ' one entry with 350 in slot 0.
                                                sx(SND)(0) += Val(vr1(4)) : sx(SND)(1) += Val(vr1(5))
                                            End If
                                    End Select
                                Catch : End Try
                            End While : DataHelpers.CloseReader(Db.Command, Db.Reader, Nothing)
                            ' With no detail rows, the output is cleared and none of the tables or
                            ' markers is filled.
                            If va1.Count = 0 Then
                                OutputBuffer = StringTable.Blank
                            Else
                                ' The main table entry pairs a key with an array holding the row
                                ' list and ten header texts, one for each row slot.
                                a1.Add(New Object() {StringTable.MainTableKey, New Object() {va1, StringTable.LookupString17194, StringTable.GetString8915, StringTable.LookupString17195, StringTable.CachedStringAt19024, StringTable.GetString5829, StringTable.LookupString18581, StringTable.LookupString18580, StringTable.LookupString18579, StringTable.LookupString18566, StringTable.CachedText1506}})
                                ' va1 is replaced rather than cleared, because the main table
                                ' entry keeps a reference to the old list.
                                va1 = New ArrayList()
                                If szx.Count > 0 Then
                                    ' rw holds the grand totals across groups, and SND1 counts the
                                    ' groups that produced at least one row.
                                    Dim SNr As Integer = 0, SND1 As Integer = 0, rw(5) As Double
                                    ' VB's And binds tighter than Or, so the test reads as (group
                                    ' 0 and the key starts with GetString3807) or (group 1 and the
                                    ' key starts with CachedText1437). Only the first two passes
                                    ' of this loop can match, however long _accountNames is.
                                    For SNG As Integer = 0 To _accountNames.Length - 1
                                        SNr = 0 : Dim RWL(5) As Double
                                        For SND = 1 To szx.Count - 1
                                            If SNG = 0 And Mid(szx(0)(SND), 1, 1) = StringTable.GetString3807 Or SNG = 1 And Mid(szx(0)(SND), 1, 1) = StringTable.CachedText1437 Then
                                                ' Purchase keys are split into their first five
                                                ' characters, shown as they are, and the rest,
                                                ' parsed with Val and shown in GetString5799 format
                                                ' with StringAt7184 appended.
                                                vr1 = New Object(7) {} : vr1(0) = Mid(szx(0)(SND), 1, 5) : vr1(1) = ReportHelpers.FormatNumberValue(Val(Mid(szx(0)(SND), 6)), StringTable.GetString5799) + StringTable.StringAt7184
                                                vr1(2) = ReportHelpers.FormatNumberValue(szx(SND)(0), StringTable.CachedText1523) : vr1(3) = ReportHelpers.FormatNumberValue(szx(SND)(1), StringTable.CachedString18220)
                                                vr1(4) = ReportHelpers.FormatNumberValue(szx(SND)(2), StringTable.CachedString18220) : vr1(5) = ReportHelpers.FormatNumberValue(szx(SND)(3), StringTable.CachedString18220)
                                                vr1(6) = ReportHelpers.FormatNumberValue(szx(SND)(4), StringTable.CachedString18220) : vr1(7) = ReportHelpers.FormatNumberValue(szx(SND)(5), StringTable.CachedString18257) : va1.Add(vr1)
                                                ' Each row's six numbers add to the group subtotal
                                                ' RWL and to the grand total rw.
                                                For k As Integer = 0 To 5 : RWL(k) += szx(SND)(k) : rw(k) += szx(SND)(k) : Next
                                                SNr += 1
                                            End If
                                        Next
                                        ' A subtotal row, with each value wrapped in
                                        ' GetCachedString7952 and GetCachedString7953, is added
                                        ' only when a group has two or more rows. Example: groups
                                        ' of three rows and one row give a single subtotal, after
                                        ' the first group.
                                        If SNr > 1 Then
                                            vr1 = New Object(7) {} : vr1(0) = StringTable.Blank : vr1(1) = StringTable.Blank
                                            vr1(2) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWL(0), StringTable.CachedText1523) & StringTable.GetCachedString7953
                                            vr1(3) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWL(1), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                            vr1(4) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWL(2), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                            vr1(5) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWL(3), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                            vr1(6) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWL(4), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                            vr1(7) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWL(5), StringTable.CachedString18257) & StringTable.GetCachedString7953
                                            va1.Add(vr1)
                                        End If
                                        ' Counts only the groups that had rows, so the example
                                        ' above ends with SND1 = 2.
                                        If SNr > 0 Then SND1 += 1
                                    Next
                                    ' A grand total row follows only when rows came from more than
                                    ' one group. It is added in the example, while a single group
                                    ' of any size gets only its subtotal.
                                    If SND1 > 1 Then
                                        vr1 = New Object(7) {} : vr1(0) = StringTable.Blank : vr1(1) = StringTable.CachedStringAt19025
                                        vr1(2) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rw(0), StringTable.CachedText1523) & StringTable.GetCachedString7953
                                        vr1(3) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rw(1), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                        vr1(4) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rw(2), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                        vr1(5) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rw(3), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                        vr1(6) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rw(4), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                        vr1(7) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rw(5), StringTable.CachedString18257) & StringTable.GetCachedString7953
                                        va1.Add(vr1)
                                    End If
                                Else
                                    ReportHelpers.FillArrayRange(vr1, StringTable.Blank, 0)
                                    va1.Add(vr1)
                                End If
                                ' The second table is always added, with eight header texts for
                                ' its eight slots.
                                a1.Add(New Object() {StringTable.CachedStringAt19026, New Object() {va1, StringTable.CachedStringAt19027, StringTable.CachedStringAt19028, StringTable.CachedStringAt19029, StringTable.CachedStringAt19030, StringTable.CachedStringAt19031, StringTable.CachedStringAt19032, StringTable.CachedStringAt19033, StringTable.LookupString17197}})
                                ' Only entries beyond the placeholder count. Without any, the
                                ' template section between the CachedStringAt19040 and
                                ' CachedStringAt19041 markers is cut out instead of a table being
                                ' rendered.
                                If sx1.Count > 1 Then
                                    va1 = New ArrayList()
                                    Dim SNr2 As Integer = 0, rwr(4) As Double
                                    For j As Integer = 0 To _accountCodes.Length - 1
                                        ' RWC holds the subtotal for one account code and rwr the
                                        ' grand total, five numbers each.
                                        SNr2 = 0 : Dim RWC(4) As Double
                                        For SND = 1 To sx1.Count - 1
                                            ' Rows are grouped by matching each _accountCodes
                                            ' entry against the trimmed first 20 characters of the
                                            ' key. Keys that match no code are not shown and add
                                            ' to no total.
                                            If _accountCodes(j) = Mid(sx1(0)(SND), 1, 20).Trim Then
                                                vr1 = New Object(5) {} : vr1(0) = Mid(sx1(0)(SND), 1, 20).Trim
                                                vr1(1) = ReportHelpers.FormatNumberValue(sx1(SND)(0), StringTable.CachedString18220) : vr1(2) = ReportHelpers.FormatNumberValue(sx1(SND)(1), StringTable.CachedString18220)
                                                vr1(3) = ReportHelpers.FormatNumberValue(sx1(SND)(2), StringTable.CachedString18220) : vr1(4) = ReportHelpers.FormatNumberValue(sx1(SND)(3), StringTable.CachedString18220)
                                                vr1(5) = ReportHelpers.FormatNumberValue(sx1(SND)(4), StringTable.CachedString18257) : va1.Add(vr1)
                                                For k As Integer = 0 To 4 : RWC(k) += sx1(SND)(k) : rwr(k) += sx1(SND)(k) : Next
                                                SNr2 += 1
                                            End If
                                        Next
                                        ' A subtotal row appears only for an account code with two
                                        ' or more matching keys.
                                        If SNr2 > 1 Then
                                            vr1 = New Object(5) {} : vr1(0) = StringTable.Blank
                                            vr1(1) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWC(0), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                            vr1(2) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWC(1), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                            vr1(3) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWC(2), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                            vr1(4) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWC(3), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                            vr1(5) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWC(4), StringTable.CachedString18257) & StringTable.GetCachedString7953
                                            va1.Add(vr1)
                                        End If
                                    Next
                                    ' Unlike the previous table, the grand total here depends on
                                    ' the count of written rows, subtotals included. One matching
                                    ' key gives no total, while any two keys give a grand total,
                                    ' whether they share a code (with its subtotal) or not.
                                    If va1.Count > 1 Then
                                        vr1 = New Object(5) {} : vr1(0) = StringTable.CachedStringAt19025
                                        vr1(1) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rwr(0), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                        vr1(2) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rwr(1), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                        vr1(3) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rwr(2), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                        vr1(4) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rwr(3), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                        vr1(5) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rwr(4), StringTable.CachedString18257) & StringTable.GetCachedString7953
                                        va1.Add(vr1)
                                    End If
                                    ' Six header texts cover the six slots of this table.
                                    a1.Add(New Object() {StringTable.CachedStringAt19034, New Object() {va1, StringTable.CachedStringAt19035, StringTable.CachedStringAt19036, StringTable.CachedStringAt19037, StringTable.CachedStringAt19038, StringTable.CachedStringAt19039, StringTable.LookupString18770}})
                                Else
                                    MP = DataHelpers.CutSection(StringTable.CachedStringAt19040, StringTable.CachedStringAt19041, OutputBuffer)
                                    OutputBuffer = MP(2) & MP(3)
                                End If
                                ' Per-person table: each key is split back into the label (first
                                ' 50 characters) and Phrase (from character 51), both trimmed,
                                ' with the two sums beside them. When sx has no entries, its
                                ' marked section is cut instead.
                                If sx.Count > 1 Then
                                    va1 = New ArrayList()
                                    For SND = 1 To sx.Count - 1
                                        vr1 = New Object(3) {} : vr1(0) = Mid(sx(0)(SND), 1, 50).Trim : vr1(1) = Mid(sx(0)(SND), 51).Trim : vr1(2) = ReportHelpers.FormatNumberValue(sx(SND)(0), StringTable.CachedString18220) : vr1(3) = ReportHelpers.FormatNumberValue(sx(SND)(1), StringTable.CachedString18220) : va1.Add(vr1) : Next
                                    a1.Add(New Object() {StringTable.CachedStringAt19042, New Object() {va1, StringTable.CachedStringAt19043, StringTable.CachedStringAt19044, StringTable.CachedStringAt19045, StringTable.CachedStringAt19046}})
                                Else
                                    MP = DataHelpers.CutSection(StringTable.CachedStringAt19047, StringTable.CachedStringAt19048, OutputBuffer)
                                    OutputBuffer = MP(2) & MP(3)
                                End If
                                ' The grand totals replace their markers before RenderTableList
                                ' runs, so these replacements only touch template text, not
                                ' rendered rows.
                                OutputBuffer = OutputBuffer.Replace(StringTable.GetString5788, ReportHelpers.FormatNumberValue(av(0), StringTable.CachedText1523))
                                OutputBuffer = OutputBuffer.Replace(StringTable.TotalMarker1, ReportHelpers.FormatNumberValue(av(1), StringTable.CachedText1523))
                                OutputBuffer = OutputBuffer.Replace(StringTable.TotalMarker2, ReportHelpers.FormatNumberValue(av(2), StringTable.CachedText1523))
                                OutputBuffer = OutputBuffer.Replace(StringTable.TotalMarker3, ReportHelpers.FormatNumberValue(av(3), StringTable.CachedText1523))
                                OutputBuffer = OutputBuffer.Replace(StringTable.LookupString18498, ReportHelpers.FormatNumberValue(av(4), StringTable.CachedText1523))
                                OutputBuffer = OutputBuffer.Replace(StringTable.CachedText1526, ReportHelpers.FormatNumberValue(av(5), StringTable.CachedString18257))
                                ' Rendering comes last and takes a1 in the order entries were
                                ' added: header rows, main table, then the optional tables.
                                OutputBuffer = ReportHelpers.RenderTableList(a1, OutputBuffer)
                            End If
                        End If
                    Else
                        ' Service branch: it mirrors the purchase branch with three differences.
                        ' szx is filled by FillFromDatabase, no account-code collection is built
                        ' so that section is always cut, and the per-person rule does not check
                        ' the section columns.
                        If ServiceOption.Checked Or ServiceReturnOption.Checked Then
                            Db.Command = New OleDbCommand(StringTable.TextEntry17436 & IIf(ServiceReturnOption.Checked, My.Forms.ServiceForm.ReturnTableName, My.Forms.ServiceForm.TableName) & StringTable.CachedStringAt19017 & o1 & StringTable.CachedStringAt19018 & o2 & _
                                                        StringTable.TextEntry17437, Db.connectionString)
                            Db.Reader = Db.Command.ExecuteReader()
                            Dim szx As New ArrayList() : Dim SND As Integer = -1 : szx.Add(New Object(0) {})
                            Dim sx As New ArrayList() : Dim sv(3)
                            sx.Add(New Object(0) {})
                            ' Here sx1 only holds the results of CutSection.
                            Dim sx1 As Object = Nothing
                            If My.Computer.FileSystem.FileExists(TemplateFolder + StringTable.CachedStringAt19019) Then
                                OutputBuffer = My.Computer.FileSystem.ReadAllText(TemplateFolder + StringTable.CachedStringAt19019)
                                Dim a1 As New ArrayList(), va1 As New ArrayList(), vr1(9)
                                ' The report title joins CachedStringAt19020 with the text for
                                ' return or normal services.
                                My.Forms.PrintForm.AddHeaderRows(a1, StringTable.CachedStringAt19020 & IIf(ServiceReturnOption.Checked, StringTable.CachedStringAt19049, StringTable.CachedStringAt19050), False, StringTable.Blank)
                                a1.Add(New Object() {StringTable.LookupString17206, IIf(o1 <> StringTable.Blank, StringTable.GetCachedString8130 + CType(FromDateBox, MaskedTextBox).Text, StringTable.Blank) & _
                                                                           IIf(o2 <> StringTable.Blank, StringTable.GetCachedString8131 + CType(ToDateBox, MaskedTextBox).Text, StringTable.Blank)})
                                While Db.Reader.Read
                                    vr1 = New Object(vr1.Length - 1) {}
                                    vr1(0) = FromDateBox.SetDateInShowFormat(Db.Reader(StringTable.DocDateColumn).ToString, True)
                                    vr1(1) = Db.Reader(StringTable.DocNumberColumn).ToString
                                    vr1(2) = DataHelpers.ReadScalar(DataConnection.Connection, StringTable.NameLookupSql & Db.Reader(StringTable.LazyString2009), True)
                                    vr1(3) = DataHelpers.ReadScalar(DataConnection.Connection, StringTable.CachedText1527 & Db.Reader(StringTable.LazyString2009), True)
                                    vr1(4) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.CachedString732), StringTable.CachedText1523)
                                    vr1(5) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.GetString3836), StringTable.CachedString18220)
                                    vr1(6) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.CachedText1283), StringTable.CachedString18220)
                                    vr1(7) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.GetString3837), StringTable.CachedString18220)
                                    vr1(8) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.GetString4681), StringTable.CachedString18220)
                                    vr1(9) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.GetString8640), StringTable.CachedString18257)
                                    va1.Add(vr1)
                                    av(0) += Db.Reader(StringTable.CachedString732) : av(1) += Db.Reader(StringTable.GetString3836) : av(2) += Db.Reader(StringTable.CachedText1283) : av(3) += Db.Reader(StringTable.GetString3837) : av(4) += Db.Reader(StringTable.GetString4681) : av(5) += Db.Reader(StringTable.GetString8640)
                                    ' FillFromDatabase receives szx. Its keys are read back below
                                    ' and split at nine characters instead of five.
                                    FillFromDatabase(szx)
                                    Try
                                        Select Case Db.Reader(StringTable.CachedText1315)
                                            Case 2
                                                Dim PersonnelID As String = StringTable.Blank, VarStr As Object = DataHelpers.ReadScalar(DataConnection.Connection, StringTable.GetString8613 & Db.Reader(StringTable.CachedString784), True)
                                                Select Case VarStr
                                                    ' Unlike the purchase branch, this case keeps its
                                                    ' label whatever the section columns hold.
                                                    Case StringTable.GetString4043 : PersonnelID = StringTable.LookupString18686
                                                    Case StringTable.GetString5641 : PersonnelID = StringTable.LookupString18687
                                                    Case StringTable.GetString5642 : PersonnelID = StringTable.CachedStringAt19023
                                                End Select
                                                If PersonnelID.Trim <> StringTable.Blank Then
                                                    Dim Phrase As String = DataHelpers.ReadScalar(DataConnection.Connection, StringTable.GetString8614 & Db.Reader(StringTable.CachedString784), True)
                                                    SND = Array.IndexOf(sx(0), DataHelpers.PadText(PersonnelID, 50, " "c) + Phrase)
                                                    If SND = -1 Then
                                                        ReDim Preserve sx(0)(CallByName(sx(0), StringTable.aot, CallType.Get)) : sx(0)(CallByName(sx(0), StringTable.aot, CallType.Get) - 1) = DataHelpers.PadText(PersonnelID, 50, " "c) + Phrase : sx.Add(New Object() {0.0, 0.0})
                                                        SND = sx.Count - 1
                                                    End If
                                                    sx(SND)(0) += Val(vr1(4)) : sx(SND)(1) += Val(vr1(5))
                                                End If
                                        End Select
                                    Catch : End Try
                                End While : DataHelpers.CloseReader(Db.Command, Db.Reader, Nothing)
                                If va1.Count = 0 Then
                                    OutputBuffer = StringTable.Blank
                                Else
                                    a1.Add(New Object() {StringTable.MainTableKey, New Object() {va1, StringTable.LookupString17194, StringTable.GetString8915, StringTable.LookupString17195, StringTable.CachedStringAt19024, StringTable.GetString5829, StringTable.LookupString18581, StringTable.LookupString18580, StringTable.LookupString18579, StringTable.LookupString18566, StringTable.CachedText1506}})
                                    va1 = New ArrayList()
                                    If szx.Count > 0 Then
                                        Dim SNr As Integer = 0, SND1 As Integer = 0, rw(5) As Double
                                        For SNG As Integer = 0 To _accountNames.Length - 1
                                            SNr = 0
                                            Dim RWL(5) As Double
                                            For SND = 1 To szx.Count - 1
                                                If SNG = 0 And Mid(szx(0)(SND), 1, 1) = StringTable.GetString3807 Or SNG = 1 And Mid(szx(0)(SND), 1, 1) = StringTable.CachedText1437 Then
                                                    ' Service keys split after nine characters: the
                                                    ' first nine are shown as they are, and the rest is
                                                    ' parsed with Val and given the GetString5799 format
                                                    ' plus StringAt7184.
                                                    vr1 = New Object(7) {} : vr1(0) = Mid(szx(0)(SND), 1, 9) : vr1(1) = ReportHelpers.FormatNumberValue(Val(Mid(szx(0)(SND), 10)), StringTable.GetString5799) + StringTable.StringAt7184
                                                    vr1(2) = ReportHelpers.FormatNumberValue(szx(SND)(0), StringTable.CachedText1523) : vr1(3) = ReportHelpers.FormatNumberValue(szx(SND)(1), StringTable.CachedString18220)
                                                    vr1(4) = ReportHelpers.FormatNumberValue(szx(SND)(2), StringTable.CachedString18220) : vr1(5) = ReportHelpers.FormatNumberValue(szx(SND)(3), StringTable.CachedString18220)
                                                    vr1(6) = ReportHelpers.FormatNumberValue(szx(SND)(4), StringTable.CachedString18220) : vr1(7) = ReportHelpers.FormatNumberValue(szx(SND)(5), StringTable.CachedString18257) : va1.Add(vr1)
                                                    For k As Integer = 0 To 5 : RWL(k) += szx(SND)(k) : rw(k) += szx(SND)(k) : Next
                                                    SNr += 1
                                                End If
                                            Next
                                            ' Same subtotal rule as the purchase table: a group
                                            ' needs two or more rows to get a subtotal.
                                            If SNr > 1 Then
                                                vr1 = New Object(7) {} : vr1(0) = StringTable.Blank : vr1(1) = StringTable.Blank
                                                vr1(2) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWL(0), StringTable.CachedText1523) & StringTable.GetCachedString7953
                                                vr1(3) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWL(1), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                                vr1(4) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWL(2), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                                vr1(5) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWL(3), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                                vr1(6) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWL(4), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                                vr1(7) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWL(5), StringTable.CachedString18257) & StringTable.GetCachedString7953
                                                va1.Add(vr1)
                                            End If
                                            If SNr > 0 Then SND1 += 1
                                        Next
                                        ' A grand total appears only when more than one group
                                        ' contributed rows.
                                        If SND1 > 1 Then
                                            vr1 = New Object(7) {} : vr1(0) = StringTable.Blank : vr1(1) = StringTable.CachedStringAt19025
                                            vr1(2) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rw(0), StringTable.CachedText1523) & StringTable.GetCachedString7953
                                            vr1(3) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rw(1), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                            vr1(4) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rw(2), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                            vr1(5) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rw(3), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                            vr1(6) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rw(4), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                            vr1(7) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rw(5), StringTable.CachedString18257) & StringTable.GetCachedString7953
                                            va1.Add(vr1)
                                        End If
                                    Else
                                        ReportHelpers.FillArrayRange(vr1, StringTable.Blank, 0)
                                        va1.Add(vr1)
                                    End If
                                    a1.Add(New Object() {StringTable.CachedStringAt19026, New Object() {va1, StringTable.CachedStringAt19027, StringTable.CachedStringAt19028, StringTable.CachedStringAt19029, StringTable.CachedStringAt19030, StringTable.CachedStringAt19031, StringTable.CachedStringAt19032, StringTable.CachedStringAt19033, StringTable.LookupString17197}})
                                    ' The account-code section is always removed here, since this
                                    ' branch collects nothing for it.
                                    sx1 = DataHelpers.CutSection(StringTable.CachedStringAt19040, StringTable.CachedStringAt19041, OutputBuffer)
                                    OutputBuffer = sx1(2) & sx1(3)
                                    If sx.Count > 1 Then
                                        va1 = New ArrayList()
                                        For SND = 1 To sx.Count - 1
                                            vr1 = New Object(3) {} : vr1(0) = Mid(sx(0)(SND), 1, 50).Trim : vr1(1) = Mid(sx(0)(SND), 51).Trim : vr1(2) = ReportHelpers.FormatNumberValue(sx(SND)(0), StringTable.CachedString18220) : vr1(3) = ReportHelpers.FormatNumberValue(sx(SND)(1), StringTable.CachedString18220) : va1.Add(vr1) : Next
                                        a1.Add(New Object() {StringTable.CachedStringAt19042, New Object() {va1, StringTable.CachedStringAt19043, StringTable.CachedStringAt19044, StringTable.CachedStringAt19045, StringTable.CachedStringAt19046}})
                                    Else
                                        sx1 = DataHelpers.CutSection(StringTable.CachedStringAt19047, StringTable.CachedStringAt19048, OutputBuffer)
                                        OutputBuffer = sx1(2) & sx1(3)
                                    End If
                                    ' Total markers are replaced before rendering, the same way as
                                    ' in the purchase branch, with av slots 0 to 5.
                                    OutputBuffer = OutputBuffer.Replace(StringTable.GetString5788, ReportHelpers.FormatNumberValue(av(0), StringTable.CachedText1523))
                                    OutputBuffer = OutputBuffer.Replace(StringTable.TotalMarker1, ReportHelpers.FormatNumberValue(av(1), StringTable.CachedText1523))
                                    OutputBuffer = OutputBuffer.Replace(StringTable.TotalMarker2, ReportHelpers.FormatNumberValue(av(2), StringTable.CachedText1523))
                                    OutputBuffer = OutputBuffer.Replace(StringTable.TotalMarker3, ReportHelpers.FormatNumberValue(av(3), StringTable.CachedText1523))
                                    OutputBuffer = OutputBuffer.Replace(StringTable.LookupString18498, ReportHelpers.FormatNumberValue(av(4), StringTable.CachedText1523))
                                    OutputBuffer = OutputBuffer.Replace(StringTable.CachedText1526, ReportHelpers.FormatNumberValue(av(5), StringTable.CachedString18257))
                                    OutputBuffer = ReportHelpers.RenderTableList(a1, OutputBuffer)
                                End If
                            End If
                        Else
                            ' Period branch: the table and a numeric filter come from
                            ' SelectedPeriod. Choice33 or Choice36 select CachedText1270 over
                            ' CachedText1269, and Choice33 or Choice35 put 1 into the query where
                            ' the other choices put 2.
                            Db.Command = New OleDbCommand(StringTable.GetCachedString2947 & IIf(SelectedPeriod = BalanceTools.Choice33 Or SelectedPeriod = BalanceTools.Choice36, StringTable.CachedText1270, StringTable.CachedText1269) &
                                                      StringTable.StringAt7322 & IIf(SelectedPeriod = BalanceTools.Choice33 Or SelectedPeriod = BalanceTools.Choice35, 1, 2) & StringTable.CachedStringAt19008 &
                                                      o1 & StringTable.LookupString17166 & o2 & StringTable.CachedStringAt19051, Db.connectionString)
                            Db.Reader = Db.Command.ExecuteReader()

                            ' Both price arrays have slots 0 to 2 and are indexed by the
                            ' CachedText1315 column; only slots 1 and 2 reach the template. A
                            ' value outside 0 to 2 throws inside a swallowed Try, so that row adds
                            ' nothing.
                            Dim TaanConsPrice(2) As Double, DarmanConsPrice(2) As Double
                            ' SNcz, sx2 and sx3 use the same key-array-plus-rows layout as szx,
                            ' and SNY is their shared position variable. rhws has four slots
                            ' indexed by the same column as the price arrays, and only slots 1 and
                            ' 2 are read.
                            Dim SNcz As New ArrayList(), SNY As Integer = -1
                            SNcz.Add(New Object(0) {})
                            Dim sx2 As New ArrayList(), rhws(3)
                            sx2.Add(New Object(0) {})
                            Dim sx3 As New ArrayList()
                            Dim sx1 As Object = Nothing : sx3.Add(New Object(0) {})
                            If My.Computer.FileSystem.FileExists(TemplateFolder + StringTable.CachedStringAt19003) Then
                                OutputBuffer = My.Computer.FileSystem.ReadAllText(TemplateFolder + StringTable.CachedStringAt19003)
                                ' The check box decides which of two marked sections is cut from
                                ' the template before anything is filled.
                                If GrAmtCheckBox.Checked Then
                                    sx1 = DataHelpers.CutSection(StringTable.LookupString18719, StringTable.LookupString18733, OutputBuffer)
                                Else : sx1 = DataHelpers.CutSection(StringTable.LookupString18734, StringTable.LookupString18729, OutputBuffer)
                                End If
                                OutputBuffer = sx1(2) & sx1(3)
                                ' A second, fixed section is always removed.
                                sx1 = DataHelpers.CutSection(StringTable.CachedStringAt19006, StringTable.CachedStringAt19052, OutputBuffer) : OutputBuffer = sx1(2) & sx1(3)
                                ' The GetCachedString7950 marker gets one of two texts, depending
                                ' on the record value at LabelFlagIndex.
                                OutputBuffer = OutputBuffer.Replace(StringTable.GetCachedString7950, IIf(ImportModule.RecordValues(ImportModule.LabelFlagIndex) = StringTable.GetString1018, StringTable.StringAt7182, StringTable.ShareColumn2))

                                ' vu1 has fourteen slots, one per header text of the main table
                                ' added after the loop.
                                Dim tbu As New ArrayList(), vu As New ArrayList, vu1(13)
                                Dim PJR As String = StringTable.Blank
                                ' The title suffix is chosen by nested IIf: Choice36, Choice34 and
                                ' Choice33 each have their own text, and every other period uses
                                ' CachedStringAt19056.
                                My.Forms.PrintForm.AddHeaderRows(tbu, StringTable.CachedStringAt19020 & IIf(SelectedPeriod = BalanceTools.Choice36, StringTable.CachedStringAt19053, IIf(SelectedPeriod = BalanceTools.Choice34, StringTable.CachedStringAt19054, IIf(SelectedPeriod = BalanceTools.Choice33, StringTable.CachedStringAt19055, StringTable.CachedStringAt19056))), False, StringTable.Blank)
                                tbu.Add(New Object() {StringTable.LookupString17206, IIf(o1 <> StringTable.Blank, StringTable.GetCachedString8130 + CType(FromDateBox, MaskedTextBox).Text, StringTable.Blank) & _
                                                                           IIf(o2 <> StringTable.Blank, StringTable.GetCachedString8131 + CType(ToDateBox, MaskedTextBox).Text, StringTable.Blank)})
                                While Db.Reader.Read
                                    vu1 = New Object(vu1.Length - 1) {}
                                    vu1(0) = FromDateBox.SetDateInShowFormat(Db.Reader(StringTable.DateColumn).ToString, True)
                                    vu1(1) = Db.Reader(StringTable.GetCachedString7866).ToString
                                    vu1(2) = DataHelpers.ReadScalar(DataConnection.Connection, StringTable.NameLookupSql & Db.Reader(StringTable.LazyString2009), True)
                                    vu1(3) = DataHelpers.ReadScalar(DataConnection.Connection, StringTable.CachedText1527 & Db.Reader(StringTable.LazyString2009), True)
                                    ' Both assignments after the inner Then belong to it. For
                                    ' Choice35 rows with a positive StringAt6533, the name becomes
                                    ' the StringAt6439 column padded to 35 and column 3 becomes
                                    ' LocalizedText7613; other rows keep both lookups.
                                    If SelectedPeriod = BalanceTools.Choice35 Then If Db.Reader(StringTable.StringAt6533) > 0 Then vu1(2) = DataHelpers.PadText(Db.Reader(StringTable.StringAt6439), 35, " "c) : vu1(3) = Db.Reader(StringTable.LocalizedText7613)
                                    vu1(4) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.StringAt6445), StringTable.CachedText1523)
                                    vu1(5) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.GetStringSlot2464), StringTable.CachedText1523)
                                    Dim TACO As Double = 0, DACO As Double = 0
                                    ' Each of the five numbered item amounts goes to TACO or DACO.
                                    ' It goes to TACO only when its GetStringSlot2491 flag is
                                    ' positive, the amount is non-zero and its GetStringSlot2484
                                    ' flag is positive; otherwise DACO. Example: item 1 at 100
                                    ' with both flags set, item 2 at 30 with no flag, and item 3
                                    ' at 50 with only the first flag give TACO 100 and DACO 80.
                                    For cX As Integer = 1 To 5
                                        If Db.Reader(StringTable.GetStringSlot2491 & cX) > 0 And Db.Reader(StringTable.ItemAmountPrefix & cX) <> 0 Then
                                            If Db.Reader(StringTable.GetStringSlot2484 & cX) > 0 Then TACO += Db.Reader(StringTable.ItemAmountPrefix & cX) Else DACO += Db.Reader(StringTable.ItemAmountPrefix & cX)
                                        Else : DACO += Db.Reader(StringTable.ItemAmountPrefix & cX)
                                        End If : Next
                                    ' Column 7 is the GetStringSlot2501 column plus TACO, and
                                    ' column 12 is the GetStringSlot2512 column plus DACO, so each
                                    ' item amount is added to exactly one of the two.
                                    vu1(6) = ReportHelpers.FormatNumberValue(TACO, StringTable.CachedText1523) : vu1(7) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.GetStringSlot2501) + TACO, StringTable.CachedText1523)
                                    vu1(8) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.ShareColumn1), StringTable.CachedString18220) : vu1(9) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.ShareColumn2), StringTable.CachedString18220)
                                    vu1(10) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.ShareColumn3), StringTable.CachedString18220) : vu1(11) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.GetStringSlot2476), StringTable.CachedString18220)
                                    vu1(12) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.GetStringSlot2512) + DACO, StringTable.CachedText1523) : vu1(13) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.NetAmountColumn), StringTable.CachedString18257) : vu.Add(vu1)
                                    ' The av totals use raw values plus the same TACO and DACO.
                                    ' av(0) is unused in this branch, and slot n matches row
                                    ' column n+3, from av(1) for column 4 to av(10) for column 13.
                                    av(1) += Db.Reader(StringTable.StringAt6445) : av(2) += Db.Reader(StringTable.GetStringSlot2464) : av(3) += TACO : av(4) += Db.Reader(StringTable.GetStringSlot2501) + TACO
                                    av(5) += Db.Reader(StringTable.ShareColumn1) : av(6) += Db.Reader(StringTable.ShareColumn2) : av(7) += Db.Reader(StringTable.ShareColumn3) : av(8) += Db.Reader(StringTable.GetStringSlot2476) : av(9) += Db.Reader(StringTable.GetStringSlot2512) + DACO : av(10) += Db.Reader(StringTable.NetAmountColumn)
                                    ' In this mode, when SaleRadioButton is checked, rows only
                                    ' feed rhws, indexed by the CachedText1315 column, and the
                                    ' grouped tables stay empty. Otherwise BuildSummary,
                                    ' FillTable, the per-person sums and the price totals collect
                                    ' data.
                                    If SettingsStore(ModeIndex) = StringTable.GetString1018 And SaleRadioButton.Checked Then
                                        ' rhws sums the formatted net column through Val, so it
                                        ' follows the text shown in column 13.
                                        rhws(Db.Reader(StringTable.CachedText1315)) += Val(vu1(13))
                                    Else
                                        BuildSummary(SNcz)
                                        ' sx3 is filled only for Choice33 and only when the mode
                                        ' differs from GetString1018.
                                        If SettingsStore(ModeIndex) <> StringTable.GetString1018 And SelectedPeriod = BalanceTools.Choice33 Then FillTable(sx3)
                                        If SelectedPeriod = BalanceTools.Choice35 Then
                                            Try
                                                ' Per-person sums work as in the purchase branch but
                                                ' only for Choice35, and they also require the
                                                ' CachedText1315 column to be 2.
                                                If Db.Reader(StringTable.CachedText1315) = 2 Then
                                                    Dim PersonnelID As String = StringTable.Blank
                                                    Dim VarStr As Object = DataHelpers.ReadScalar(DataConnection.Connection, StringTable.GetString8613 & Db.Reader(StringTable.CachedString784), True)
                                                    Select Case VarStr
                                                        Case StringTable.GetString4043
                                                            PersonnelID = StringTable.LookupString18686
                                                            Dim Sect As String = StringTable.Blank
                                                            Try
                                                                If Db.Reader(StringTable.StringAt6533) > 0 And Db.Reader(StringTable.StringAt6439).ToString.Trim <> StringTable.Blank Then
                                                                    Sect = Db.Reader(StringTable.LocalizedText7613)
                                                                Else : Sect = Db.Reader(StringTable.StringAt7202)
                                                                End If
                                                            Catch : End Try
                                                            If Sect.Trim <> StringTable.Blank Then PersonnelID = StringTable.Blank
                                                        Case StringTable.GetString5641 : PersonnelID = StringTable.LookupString18687
                                                        Case StringTable.GetString5642 : PersonnelID = StringTable.CachedStringAt19023
                                                    End Select
                                                    If PersonnelID.Trim <> StringTable.Blank Then
                                                        ' The sx2 key joins the padded label to the
                                                        ' GetStringSlot2417 column with &. The position it
                                                        ' is found at, or the new last row, indexes the
                                                        ' sums.
                                                        SNY = Array.IndexOf(sx2(0), DataHelpers.PadText(PersonnelID, 50, " "c) & Db.Reader(StringTable.GetStringSlot2417))
                                                        If SNY = -1 Then ReDim Preserve sx2(0)(CallByName(sx2(0), StringTable.aot, CallType.Get)) : sx2(0)(CallByName(sx2(0), StringTable.aot, CallType.Get) - 1) = DataHelpers.PadText(PersonnelID, 50, " "c) & Db.Reader(StringTable.GetStringSlot2417) : sx2.Add(New Object() {0.0, 0.0}) : SNY = sx2.Count - 1
                                                        ' The two sums add the formatted columns 7 and 8
                                                        ' through Val.
                                                        sx2(SNY)(0) += Val(vu1(7)) : sx2(SNY)(1) += Val(vu1(8))
                                                    End If
                                                End If
                                            Catch : End Try
                                        End If
                                        If SelectedPeriod = BalanceTools.Choice33 Then
                                            Try
                                                ' A GetStringSlot2366 value of 6 adds column 7 to
                                                ' the Darman price slot. A value of 5, or a lookup
                                                ' result of 4, adds it to the Taan slot instead. The
                                                ' lookup runs only when the first test fails, and
                                                ' both sides of the Or are evaluated then.
                                                If Db.Reader(StringTable.GetStringSlot2366) = 6 Then
                                                    DarmanConsPrice(Db.Reader(StringTable.CachedText1315)) += Val(vu1(7))
                                                ElseIf Db.Reader(StringTable.GetStringSlot2366) = 5 Or DataHelpers.ReadScalar(DataConnection.Connection, StringTable.GetString8613 & Db.Reader(StringTable.CachedString784), True) = 4 Then
                                                    TaanConsPrice(Db.Reader(StringTable.CachedText1315)) += Val(vu1(7))
                                                End If
                                            Catch : End Try
                                        End If
                                    End If
                                End While : DataHelpers.CloseReader(Db.Command, Db.Reader, Nothing)
                                ' The main table is added with fourteen header texts, and vu is
                                ' then replaced because this entry keeps the old list.
                                tbu.Add(New Object() {StringTable.MainTableKey, New Object() {vu, StringTable.LookupString17194, StringTable.GetString8915, StringTable.LookupString17195, StringTable.CachedStringAt19024, StringTable.CachedString18400, StringTable.LookupString18577, StringTable.CachedStringAt19057, StringTable.GetString5829, StringTable.LookupString18581, StringTable.LookupString18580, StringTable.LookupString18579,
                                         StringTable.LookupString18566, StringTable.CachedStringAt19058, StringTable.CachedText1506}})
                                vu = New ArrayList()
                                ' This path skips the grouped tables and fills percentage markers
                                ' from rhws.
                                If SettingsStore(ModeIndex) = StringTable.GetString1018 And SaleRadioButton.Checked Then

                                    sx1 = DataHelpers.CutSection(StringTable.LookupString18734, StringTable.CachedStringAt19059, OutputBuffer)
                                    OutputBuffer = sx1(2) & sx1(3)
                                    ' The percentage is read from the record values at
                                    ' PercentIndex and applied to both rhws totals.
                                    Dim DarmanConsPercent As Double = ImportModule.RecordValues(ImportModule.PercentIndex)
                                    ' The label marker depends on SettingsStore(SyncRoot2): values
                                    ' 1 and 2 pick their own texts, and any other value picks
                                    ' DefaultConsultText.
                                    OutputBuffer = OutputBuffer.Replace(StringTable.CachedStringAt19060, IIf(SettingsStore(SyncRoot2) = 1, StringTable.CachedStringAt19061, IIf(SettingsStore(SyncRoot2) = 2, StringTable.CachedStringAt19062, StringTable.DefaultConsultText)))
                                    ' Worked example: with rhws(2) = 400000, rhws(1) = 200000 and
                                    ' a percentage of 10, TD2 is 40000 and TD3 is 20000. TD3 is
                                    ' split into two halves of 10000, the combined base marker
                                    ' shows 600000 and LookupString18650 shows 60000.
                                    Dim TD2 As Double = rhws(2) * DarmanConsPercent / 100
                                    OutputBuffer = OutputBuffer.Replace(StringTable.CachedStringAt19063, ReportHelpers.FormatNumberValue(DarmanConsPercent, StringTable.GetString5799))
                                    OutputBuffer = OutputBuffer.Replace(StringTable.CachedStringAt19064, ReportHelpers.FormatNumberValue(rhws(2), StringTable.CachedText1523))
                                    OutputBuffer = OutputBuffer.Replace(StringTable.CachedStringAt19065, ReportHelpers.FormatNumberValue(TD2, StringTable.CachedText1523))
                                    OutputBuffer = OutputBuffer.Replace(StringTable.CachedStringAt19066, ReportHelpers.FormatNumberValue(TD2, StringTable.CachedText1523))
                                    Dim TD3 As Double = rhws(1) * DarmanConsPercent / 100
                                    OutputBuffer = OutputBuffer.Replace(StringTable.CachedStringAt19067, ReportHelpers.FormatNumberValue(DarmanConsPercent, StringTable.GetString5799))
                                    OutputBuffer = OutputBuffer.Replace(StringTable.CachedStringAt19068, ReportHelpers.FormatNumberValue(rhws(1), StringTable.CachedText1523))
                                    ' Half of TD3 goes to each of two markers, and the full TD3
                                    ' goes to a third.
                                    OutputBuffer = OutputBuffer.Replace(StringTable.CachedStringAt19069, ReportHelpers.FormatNumberValue(TD3 / 2, StringTable.CachedText1523))
                                    OutputBuffer = OutputBuffer.Replace(StringTable.CachedStringAt19070, ReportHelpers.FormatNumberValue(TD3 / 2, StringTable.CachedText1523))
                                    OutputBuffer = OutputBuffer.Replace(StringTable.CachedStringAt19071, ReportHelpers.FormatNumberValue(TD3, StringTable.CachedText1523))
                                    OutputBuffer = OutputBuffer.Replace(StringTable.CachedStringAt19072, ReportHelpers.FormatNumberValue(rhws(1) + rhws(2), StringTable.CachedText1523))
                                    ' These three markers are replaced again with av totals at the
                                    ' end. This replacement runs first, so these values stay and
                                    ' the later calls find nothing to replace.
                                    OutputBuffer = OutputBuffer.Replace(StringTable.TotalMarker1, ReportHelpers.FormatNumberValue(TD2, StringTable.CachedText1523))
                                    OutputBuffer = OutputBuffer.Replace(StringTable.TotalMarker2, ReportHelpers.FormatNumberValue(TD3 / 2, StringTable.CachedText1523))
                                    OutputBuffer = OutputBuffer.Replace(StringTable.TotalMarker3, ReportHelpers.FormatNumberValue(TD3 / 2, StringTable.CachedText1523))
                                    OutputBuffer = OutputBuffer.Replace(StringTable.LookupString18650, ReportHelpers.FormatNumberValue(TD2 + TD3, StringTable.CachedText1523))
                                Else : OutputBuffer = OutputBuffer.Replace(StringTable.CachedStringAt19060, StringTable.Blank)
                                    sx1 = DataHelpers.CutSection(StringTable.CachedStringAt19005, StringTable.CachedStringAt19073, OutputBuffer) : OutputBuffer = sx1(2) & sx1(3)
                                    ' Summary table from SNcz, with ten numbers per key, subtotals
                                    ' and a grand total under the same two-row and two-group rules
                                    ' as the purchase summary.
                                    If SNcz.Count > 1 Then
                                        Dim SNr As Integer = 0, SND1 As Integer = 0, rw(9) As Double
                                        For SNG As Integer = 0 To _accountNames.Length - 1
                                            SNr = 0 : Dim RWL(9) As Double
                                            For SNY = 1 To SNcz.Count - 1
                                                ' Here every _accountNames entry is compared with
                                                ' the key's first character. Keys split into
                                                ' character 1, characters 2 to 4, and the rest
                                                ' parsed with Val.
                                                If _accountNames(SNG) = Mid(SNcz(0)(SNY), 1, 1) Then
                                                    vu1 = New Object(12) {} : vu1(0) = Mid(SNcz(0)(SNY), 1, 1) : vu1(1) = Mid(SNcz(0)(SNY), 2, 3) : vu1(2) = ReportHelpers.FormatNumberValue(Val(Mid(SNcz(0)(SNY), 5)), StringTable.GetString5799) + StringTable.StringAt7184
                                                    vu1(3) = ReportHelpers.FormatNumberValue(SNcz(SNY)(0), StringTable.CachedText1523) : vu1(4) = ReportHelpers.FormatNumberValue(SNcz(SNY)(1), StringTable.CachedText1523)
                                                    vu1(5) = ReportHelpers.FormatNumberValue(SNcz(SNY)(2), StringTable.CachedText1523) : vu1(6) = ReportHelpers.FormatNumberValue(SNcz(SNY)(3), StringTable.CachedText1523)
                                                    vu1(7) = ReportHelpers.FormatNumberValue(SNcz(SNY)(4), StringTable.CachedString18220) : vu1(8) = ReportHelpers.FormatNumberValue(SNcz(SNY)(5), StringTable.CachedString18220)
                                                    vu1(9) = ReportHelpers.FormatNumberValue(SNcz(SNY)(6), StringTable.CachedString18220) : vu1(10) = ReportHelpers.FormatNumberValue(SNcz(SNY)(7), StringTable.CachedString18220)
                                                    vu1(11) = ReportHelpers.FormatNumberValue(SNcz(SNY)(8), StringTable.CachedText1523) : vu1(12) = ReportHelpers.FormatNumberValue(SNcz(SNY)(9), StringTable.CachedString18257) : vu.Add(vu1)
                                                    ' All ten numbers add to the group subtotal and to
                                                    ' the grand total.
                                                    For k As Integer = 0 To 9 : RWL(k) += SNcz(SNY)(k) : rw(k) += SNcz(SNY)(k) : Next
                                                    SNr += 1
                                                End If
                                            Next
                                            If SNr > 1 Then
                                                vu1 = New Object(12) {} : vu1(0) = StringTable.Blank : vu1(1) = StringTable.Blank : vu1(2) = StringTable.Blank
                                                vu1(3) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWL(0), StringTable.CachedText1523) & StringTable.GetCachedString7953
                                                vu1(4) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWL(1), StringTable.CachedText1523) & StringTable.GetCachedString7953
                                                vu1(5) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWL(2), StringTable.CachedText1523) & StringTable.GetCachedString7953
                                                vu1(6) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWL(3), StringTable.CachedText1523) & StringTable.GetCachedString7953
                                                vu1(7) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWL(4), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                                vu1(8) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWL(5), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                                vu1(9) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWL(6), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                                vu1(10) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWL(7), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                                vu1(11) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWL(8), StringTable.CachedText1523) & StringTable.GetCachedString7953
                                                vu1(12) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWL(9), StringTable.CachedString18257) & StringTable.GetCachedString7953
                                                vu.Add(vu1)
                                            End If
                                            If SNr > 0 Then SND1 += 1
                                        Next
                                        If SND1 > 1 Then
                                            vu1 = New Object(12) {} : vu1(0) = StringTable.Blank : vu1(1) = StringTable.Blank : vu1(2) = StringTable.CachedStringAt19025
                                            vu1(3) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rw(0), StringTable.CachedText1523) & StringTable.GetCachedString7953
                                            vu1(4) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rw(1), StringTable.CachedText1523) & StringTable.GetCachedString7953
                                            vu1(5) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rw(2), StringTable.CachedText1523) & StringTable.GetCachedString7953
                                            vu1(6) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rw(3), StringTable.CachedText1523) & StringTable.GetCachedString7953
                                            vu1(7) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rw(4), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                            vu1(8) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rw(5), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                            vu1(9) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rw(6), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                            vu1(10) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rw(7), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                            vu1(11) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rw(8), StringTable.CachedText1523) & StringTable.GetCachedString7953
                                            vu1(12) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rw(9), StringTable.CachedString18257) & StringTable.GetCachedString7953
                                            vu.Add(vu1)
                                        End If
                                    Else
                                        ' With no SNcz entries, vu1 is passed to FillArrayRange
                                        ' with a blank value and added as the only row, so the
                                        ' table entry still has one row.
                                        ReportHelpers.FillArrayRange(vu1, StringTable.Blank, 0)
                                        vu.Add(vu1)
                                    End If
                                    ' Thirteen header texts cover the thirteen slots of this
                                    ' summary table.
                                    tbu.Add(New Object() {StringTable.CachedStringAt19026, New Object() {vu, StringTable.CachedStringAt18883, StringTable.CachedStringAt19027, StringTable.CachedStringAt19028, StringTable.ColumnHeaderD, StringTable.CachedStringAt19074, StringTable.GetCachedString8127, StringTable.CachedStringAt19029, StringTable.CachedStringAt19030, StringTable.CachedStringAt19031, StringTable.CachedStringAt19032, StringTable.CachedStringAt19033, StringTable.CachedStringAt19075, StringTable.LookupString17197}})
                                    If sx3.Count > 1 Then
                                        vu = New ArrayList()
                                        Dim SNr2 As Integer = 0, rwr(4) As Double
                                        For j As Integer = 0 To _accountCodes.Length - 1
                                            SNr2 = 0 : Dim RWC(4) As Double
                                            For SNY = 1 To sx3.Count - 1
                                                ' The grouping key is the text from character 16 on,
                                                ' trimmed, and the first 15 characters are the row
                                                ' label. Keys that match no _accountCodes entry are
                                                ' left out.
                                                If _accountCodes(j) = Mid(sx3(0)(SNY), 16).Trim Then
                                                    vu1 = New Object(6) {} : vu1(0) = Mid(sx3(0)(SNY), 1, 15).Trim : vu1(1) = Mid(sx3(0)(SNY), 16).Trim
                                                    vu1(2) = ReportHelpers.FormatNumberValue(sx3(SNY)(0), StringTable.CachedString18220) : vu1(3) = ReportHelpers.FormatNumberValue(sx3(SNY)(1), StringTable.CachedString18220)
                                                    vu1(4) = ReportHelpers.FormatNumberValue(sx3(SNY)(2), StringTable.CachedString18220) : vu1(5) = ReportHelpers.FormatNumberValue(sx3(SNY)(3), StringTable.CachedString18220)
                                                    vu1(6) = ReportHelpers.FormatNumberValue(sx3(SNY)(4), StringTable.CachedString18257) : vu.Add(vu1)
                                                    For k As Integer = 0 To 4 : RWC(k) += sx3(SNY)(k) : rwr(k) += sx3(SNY)(k) : Next
                                                    SNr2 += 1
                                                End If
                                            Next
                                            If SNr2 > 1 Then
                                                vu1 = New Object(6) {} : vu1(0) = StringTable.Blank : vu1(1) = StringTable.Blank
                                                vu1(2) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWC(0), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                                vu1(3) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWC(1), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                                vu1(4) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWC(2), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                                vu1(5) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWC(3), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                                vu1(6) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(RWC(4), StringTable.CachedString18257) & StringTable.GetCachedString7953
                                                vu.Add(vu1)
                                            End If
                                        Next
                                        ' As in the purchase account-code table, the grand total
                                        ' depends on the row count with subtotals included, so any
                                        ' two or more rows produce one.
                                        If vu.Count > 1 Then
                                            vu1 = New Object(6) {} : vu1(0) = StringTable.Blank : vu1(1) = StringTable.CachedStringAt19025
                                            vu1(2) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rwr(0), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                            vu1(3) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rwr(1), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                            vu1(4) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rwr(2), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                            vu1(5) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rwr(3), StringTable.CachedString18220) & StringTable.GetCachedString7953
                                            vu1(6) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(rwr(4), StringTable.CachedString18257) & StringTable.GetCachedString7953
                                            vu.Add(vu1)
                                        End If
                                        ' Seven header texts cover the seven slots of this table.
                                        tbu.Add(New Object() {StringTable.CachedStringAt19034, New Object() {vu, StringTable.CachedStringAt19076, StringTable.CachedStringAt19035, StringTable.CachedStringAt19036, StringTable.CachedStringAt19037, StringTable.CachedStringAt19038, StringTable.CachedStringAt19039, StringTable.LookupString18770}})
                                    Else
                                        sx1 = DataHelpers.CutSection(StringTable.CachedStringAt19040, StringTable.CachedStringAt19041, OutputBuffer)
                                        OutputBuffer = sx1(2) & sx1(3)
                                    End If
                                    ' The per-person table from sx2 is built the same way as in
                                    ' the purchase branch; without entries its section is cut.
                                    If sx2.Count > 1 Then
                                        vu = New ArrayList()
                                        For SNY = 1 To sx2.Count - 1
                                            vu1 = New Object(3) {} : vu1(0) = Mid(sx2(0)(SNY), 1, 50).Trim : vu1(1) = Mid(sx2(0)(SNY), 51).Trim : vu1(2) = ReportHelpers.FormatNumberValue(sx2(SNY)(0), StringTable.CachedString18220) : vu1(3) = ReportHelpers.FormatNumberValue(sx2(SNY)(1), StringTable.CachedString18220) : vu.Add(vu1) : Next
                                        tbu.Add(New Object() {StringTable.CachedStringAt19042, New Object() {vu, StringTable.CachedStringAt19043, StringTable.CachedStringAt19044, StringTable.CachedStringAt19045, StringTable.CachedStringAt19046}})
                                    Else
                                        sx1 = DataHelpers.CutSection(StringTable.CachedStringAt19047, StringTable.CachedStringAt19048, OutputBuffer)
                                        OutputBuffer = sx1(2) & sx1(3)
                                    End If
                                    ' The section between CachedStringAt19077 and
                                    ' CachedStringAt19059 is cut for Choice35, or when the mode
                                    ' equals GetString1018 on this path.
                                    If SelectedPeriod = BalanceTools.Choice35 Or SettingsStore(ModeIndex) = StringTable.GetString1018 Then
                                        sx1 = DataHelpers.CutSection(StringTable.CachedStringAt19077, StringTable.CachedStringAt19059, OutputBuffer)
                                        OutputBuffer = sx1(2) & sx1(3)
                                    End If
                                End If
                                ' The price markers are replaced on both paths. On the rhws path
                                ' the arrays are never added to, so they show zero.
                                OutputBuffer = OutputBuffer.Replace(StringTable.CachedStringAt19078, ReportHelpers.FormatNumberValue(TaanConsPrice(2), StringTable.CachedText1523))
                                OutputBuffer = OutputBuffer.Replace(StringTable.CachedStringAt19079, ReportHelpers.FormatNumberValue(TaanConsPrice(1), StringTable.CachedText1523))
                                OutputBuffer = OutputBuffer.Replace(StringTable.CachedStringAt19080, ReportHelpers.FormatNumberValue(DarmanConsPrice(2), StringTable.CachedText1523))
                                OutputBuffer = OutputBuffer.Replace(StringTable.CachedStringAt19081, ReportHelpers.FormatNumberValue(DarmanConsPrice(1), StringTable.CachedText1523))
                                ' The CachedStringAt19082 marker shows one text for Choice33 and
                                ' another for every other period.
                                OutputBuffer = OutputBuffer.Replace(StringTable.CachedStringAt19082, IIf(SelectedPeriod = BalanceTools.Choice33, StringTable.CachedStringAt19083, StringTable.CachedStringAt19084)) : OutputBuffer = OutputBuffer.Replace(StringTable.CachedString18407, ReportHelpers.FormatNumberValue(av(1), StringTable.CachedText1523))
                                OutputBuffer = OutputBuffer.Replace(StringTable.LookupString18502, ReportHelpers.FormatNumberValue(av(2), StringTable.CachedText1523)) : OutputBuffer = OutputBuffer.Replace(StringTable.CachedStringAt19085, ReportHelpers.FormatNumberValue(av(3), StringTable.CachedText1523))
                                OutputBuffer = OutputBuffer.Replace(StringTable.GetString5788, ReportHelpers.FormatNumberValue(av(4), StringTable.CachedText1523)) : OutputBuffer = OutputBuffer.Replace(StringTable.TotalMarker1, ReportHelpers.FormatNumberValue(av(5), StringTable.CachedText1523))
                                OutputBuffer = OutputBuffer.Replace(StringTable.TotalMarker2, ReportHelpers.FormatNumberValue(av(6), StringTable.CachedText1523)) : OutputBuffer = OutputBuffer.Replace(StringTable.TotalMarker3, ReportHelpers.FormatNumberValue(av(7), StringTable.CachedText1523))
                                OutputBuffer = OutputBuffer.Replace(StringTable.LookupString18498, ReportHelpers.FormatNumberValue(av(8), StringTable.CachedText1523)) : OutputBuffer = OutputBuffer.Replace(StringTable.CachedStringAt19086, ReportHelpers.FormatNumberValue(av(9), StringTable.CachedText1523))
                                ' Every av marker is replaced before RenderTableList renders tbu,
                                ' the last step of this branch.
                                OutputBuffer = OutputBuffer.Replace(StringTable.CachedText1526, ReportHelpers.FormatNumberValue(av(10), StringTable.CachedString18257)) : OutputBuffer = ReportHelpers.RenderTableList(tbu, OutputBuffer)
                            End If
                        End If
                    End If
                End If
                ' OutputBuffer is written only when t is set. WriteAllText is called with append
                ' True, so the file grows with each export unless it is deleted first.
                If t Then
                    ' The file name joins OutputFolder, GetString1043, PrefixText and
                    ' GetString5849, so exports with the same PrefixText share one file.
                    Dim Name1 As String = OutputFolder + StringTable.GetString1043 + PrefixText + StringTable.GetString5849
                    Try
                        ' With SaleRadioButton checked, the old file is deleted first, so the
                        ' appended write leaves only this export. Otherwise a non-blank buffer is
                        ' prefixed with DefaultSlot and CachedText1528 and added after the file's
                        ' current content. Example: two exports without SaleRadioButton leave both
                        ' blocks in the file, each starting with DefaultSlot.
                        If SaleRadioButton.Checked Then
                            If My.Computer.FileSystem.FileExists(Name1) Then My.Computer.FileSystem.DeleteFile(Name1)
                        Else
                            If OutputBuffer.Trim <> StringTable.Blank Then
                                OutputBuffer = DefaultSlot & StringTable.CachedText1528 & OutputBuffer
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                    ' Errors in the delete or the prefixing above are ignored, and the write still
                    ' runs. A failure of the write itself reaches the outer handler.
                    My.Computer.FileSystem.WriteAllText(Name1, OutputBuffer, True)
                End If
            Catch ex As Exception
                ' Any failure ends the export here with a message, and a reader left open is
                ' closed. OutputBuffer keeps whatever was built so far, and with t set nothing is
                ' written, because the write comes after the build.
                MsgBox(Err.Description, vbCritical)
                If Db.Reader IsNot Nothing AndAlso Not Db.Reader.IsClosed Then DataHelpers.CloseReader(Db.Command, Db.Reader, Nothing)
            End Try
        End Sub
    End Class
End Namespace
