' Builds a balance listing from one OLE DB query, choosing the query and the row arithmetic from
' two flags. The output is either HTML table rows rendered into a loaded template, or fixed-width
' text lines written to the sw argument. Each of the four kraj/ryczalt combinations picks two
' scalar total queries and a main row query. With archive comparison on, totals are also read from
' the archive connection, and a per-row archive lookup fills two extra columns. In HTML mode, rows
' collect in a list that can be split into groups with headers and subtotals, and the list is
' wrapped with column titles and passed to the table renderer. In text mode, a header block is
' written first, each row is handed to WriteReportLine, and the listing ends with totals, an
' optional page line and a form feed.
Imports System.Data.OleDb
Imports Localization

Namespace App.Forms
Partial Public Class ReportForm7
    Inherits Form

#Region "FUNKCJE"
    ''' <summary>
    ''' Returns 65, the text line width, in text mode and 0 in HTML mode. sw is only written in text
    ''' mode. kraj and ryczalt select both the queries and the formulas for each row's two amount
    ''' columns, and Nowa_Kolumna is appended to the text of the main query.
    ''' </summary>
    Public Function BuildReport(ByVal sw As Object, ByVal kraj As Object, ByVal ryczalt As Object, ByVal ptu As Object, ByVal reserved As Object, ByVal onlyValues As Object,
        ByVal Nowa_Kolumna As Object) As Object
        ' IdDok and NrRoz hold the two-part key of the current group. -1 means no group has
        ' started, so the first row always opens a group and no subtotal is emitted before it.
        Dim IdDok As Integer = -1
        Dim NrRoz As Integer = -1
        ' i counts detail rows in the current group. prev is the MC_List index of that group's
        ' header row; together they bound the range a subtotal covers.
        Dim i As Integer = 0
        Dim prev As Integer = 0
        Dim vv As Integer
        Dim uu As Integer
        Dim roz As Integer = 0
        Dim I2 As Integer

        ' Grand totals for the final row. They come from scalar queries run before the main reader
        ' opens, not from summing the listed rows.
        Dim cChoice_Stan As Object = 0.0
        Dim cChoice_MPK As Object = 0.0
        Dim cChoice_OT As Object
        Dim column As Object

        ' j is only changed inside WriteReportLine. The closing page line is written only when it
        ' ends above 1.
        Dim j As Integer = 1
        Dim order As Object = 0

        ' Archive-side grand totals. They stay 0 unless CompareWithArchive is on, and only the
        ' HTML branch prints them.
        Dim sumSaldoWn_USD As Double
        Dim sumSaldoWn_EUR As Double

        ' Every branch sets both live totals, the archive totals when comparing, and the main
        ' command, whose query text ends with Nowa_Kolumna.
        If kraj = 1 Then
            If ryczalt = 1 Then
                cChoice_Stan = DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.StringAt32832(), True)
                cChoice_MPK = DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.StringAt32833(), True)
                If CompareWithArchive Then
                    sumSaldoWn_USD = DataHelpers.QueryValue(DataHelpers.Archiver.connectionString, StringTable.StringAt32832(), True)
                    sumSaldoWn_EUR = DataHelpers.QueryValue(DataHelpers.Archiver.connectionString, StringTable.StringAt32833(), True)
                End If
                DataHelpers.Db.command = New OleDbCommand(StringTable.StringAt32834() & Nowa_Kolumna, DataHelpers.Db.connectionString)
            Else
                cChoice_Stan = DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.StringAt32835(), True)
                cChoice_MPK = DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.StringAt32836(), True)
                If CompareWithArchive Then
                    sumSaldoWn_USD = DataHelpers.QueryValue(DataHelpers.Archiver.connectionString, StringTable.StringAt32835(), True)
                    sumSaldoWn_EUR = DataHelpers.QueryValue(DataHelpers.Archiver.connectionString, StringTable.StringAt32836(), True)
                End If
                DataHelpers.Db.command = New OleDbCommand(StringTable.StringAt32837() & Nowa_Kolumna, DataHelpers.Db.connectionString)
            End If
        Else
            If ryczalt = 1 Then
                cChoice_Stan = DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.StringAt32838(), True)
                cChoice_MPK = DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.StringAt32839(), True)
                If CompareWithArchive Then
                    sumSaldoWn_USD = DataHelpers.QueryValue(DataHelpers.Archiver.connectionString, StringTable.StringAt32838(), True)
                    sumSaldoWn_EUR = DataHelpers.QueryValue(DataHelpers.Archiver.connectionString, StringTable.StringAt32860(), True)
                End If
                DataHelpers.Db.command = New OleDbCommand(StringTable.StringAt32840() & Nowa_Kolumna, DataHelpers.Db.connectionString)
            Else
                cChoice_Stan = DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.StringAt32841(), True)
                cChoice_MPK = DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.StringAt32842(), True)
                If CompareWithArchive Then
                    sumSaldoWn_USD = DataHelpers.QueryValue(DataHelpers.Archiver.connectionString, StringTable.StringAt32841(), True)
                    sumSaldoWn_EUR = DataHelpers.QueryValue(DataHelpers.Archiver.connectionString, StringTable.StringAt32842(), True)
                End If
                DataHelpers.Db.command = New OleDbCommand(StringTable.StringAt32843() & Nowa_Kolumna, DataHelpers.Db.connectionString)
            End If
        End If

        ' Bilanse holds the finished tables handed to the renderer. MC_List holds the rows of the
        ' single table built here.
        Dim Bilanse As New ArrayList
        Dim MC_List As New ArrayList
        Dim record() As Object
        Dim M_Record() As Object


        ' In HTML mode the template file depends only on CompareWithArchive. Its text becomes the
        ' buffer that the table is rendered into.
        If My.Forms.ReportSettingsForm.HtmlOutputCheckBox.Checked Then
            If CompareWithArchive Then
                ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.TemplateFolder & StringTable.StringAt32861())
            Else
                ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.TemplateFolder & StringTable.StringAt32862())
            End If

            ' The length of record fixes the column count for every row: three here, or five with
            ' archive comparison. M_Record is one slot longer because slot 0 later holds the row
            ' list and slots 1 onward hold column titles.
            record = New Object() {Nothing, Nothing, Nothing}

            M_Record = New Object(record.Length) {}
            M_Record(1) = StringTable.StringAt32496()
            M_Record(2) = StringTable.StringAt32849()
            M_Record(3) = StringTable.StringAt32851()

            If CompareWithArchive Then
                ' New Object(4) has five slots. ReDim Preserve to record.Length grows M_Record to
                ' six slots, keeps titles 1 to 3, and makes room for the two archive titles.
                record = New Object(4) {}
                ReDim Preserve M_Record(record.Length)
                M_Record(4) = StringTable.StringAt32852()
                M_Record(5) = StringTable.StringAt32853()
            End If

            ' Bilanse is still empty when it is handed to the progress form here.
            My.Forms.ProgressForm.ShowProgress(Bilanse, StringTable.GetText29983(), False, StringTable.EmptyText(), False, False)

            DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader

            Try
            Do While DataHelpers.Db.reader.Read

                ' Any exception in the grouping step is swallowed, so the current row is still
                ' added below as a detail row.
                Try
                    If GroupCheckBox.Checked Then
                        ' A new group starts when the current row differs from IdDok in the first
                        ' column or from NrRoz in the second.
                        If IdDok <> DataHelpers.Db.reader(StringTable.ResourceString14175()) Or NrRoz <> DataHelpers.Db.reader(StringTable.ResourceString14176()) Then

                            ' IdDok > -1 means an earlier group exists, so its subtotal may be due
                            ' before the new header.
                            If IdDok > -1 Then

                                Dim sumSaldoWn1 As Double = 0
                                Dim sumSaldoMa1 As Double = 0
                                Dim sumSaldoWn12 As Double = 0
                                Dim sumSaldoMa12 As Double = 0


                                ' A subtotal is added only for groups with two or more detail
                                ' rows. For example, a header at index 4 with details at 5, 6 and
                                ' 7 gives i = 3, and indices 5 to 7 are summed.
                                If i > 1 Then
                                    vv = prev + 1
                                    uu = MC_List.Count - 1
                                    I2 = vv
                                    Do While I2 <= uu
                                        ' The sums are rebuilt with Val from the already formatted
                                        ' cell text rather than from reader values. Columns 3 and
                                        ' 4 are only summed when comparing with the archive.
                                        sumSaldoWn1 += Val(MC_List(I2)(1))
                                        sumSaldoMa1 += Val(MC_List(I2)(2))
                                        If CompareWithArchive Then
                                            sumSaldoWn12 += Val(MC_List(I2)(3))
                                            sumSaldoMa12 += Val(MC_List(I2)(4))
                                        End If

                                        I2 += 1
                                    Loop

                                    ' ReDim makes a fresh array of the same length. MC_List stores
                                    ' references, so reusing the array just added would overwrite
                                    ' rows already listed.
                                    ReDim record(record.Length - 1)
                                    ' The subtotal label is indented by 5, and every cell is
                                    ' wrapped in GetCachedString7952 and GetCachedString7953.
                                    record(0) = StringTable.GetCachedString7952() & ReportHelpers.Indent(5) & StringTable.StringAt32863()
                                    record(1) = StringTable.GetCachedString7952() & ReportHelpers.FormatNumberValue(sumSaldoWn1, StringTable.CachedText1523()) & StringTable.GetCachedString7953()
                                    record(2) = StringTable.GetCachedString7952() & ReportHelpers.FormatNumberValue(sumSaldoMa1, StringTable.CachedText1523()) & StringTable.GetCachedString7953()
                                    If CompareWithArchive Then
                                        record(3) = StringTable.GetCachedString7952() & ReportHelpers.FormatNumberValue(sumSaldoWn12, StringTable.CachedText1523()) & StringTable.GetCachedString7953()
                                        record(4) = StringTable.GetCachedString7952() & ReportHelpers.FormatNumberValue(sumSaldoMa12, StringTable.CachedText1523()) & StringTable.GetCachedString7953()
                                    End If


                                    MC_List.Add(record)
                                End If
                            End If

                            ' The header row is blank-filled with EmptyText, so its amount columns
                            ' render empty instead of Nothing.
                            ReDim record(record.Length - 1)
                            ReportHelpers.FillArrayRange(record, StringTable.EmptyText(), 0)
                            ' If the first key changed, the header label comes from one column and
                            ' both keys are reset. If only the second key changed, the label comes
                            ' from another column and only NrRoz is updated.
                            If IdDok <> DataHelpers.Db.reader(StringTable.ResourceString14175()) Then
                                record(0) = StringTable.GetCachedString7952() & DataHelpers.Db.reader(StringTable.ResourceString14177()).ToString.Trim & StringTable.GetCachedString7953()
                                IdDok = DataHelpers.Db.reader(StringTable.ResourceString14175())
                                NrRoz = DataHelpers.Db.reader(StringTable.ResourceString14176())
                            Else
                                record(0) = StringTable.GetCachedString7952() & DataHelpers.Db.reader(StringTable.ResourceString14178()).ToString.Trim & StringTable.GetCachedString7953()
                                NrRoz = DataHelpers.Db.reader(StringTable.ResourceString14176())
                            End If

                            ' prev now points at the new header and i restarts, so the next
                            ' subtotal covers only rows added after this header.
                            MC_List.Add(record)
                            prev = MC_List.Count - 1
                            i = 0
                        End If
                    End If
                Catch ex As Exception

                End Try


                ' Each detail row gets its own new array, for the same reference reason as the
                ' subtotal rows.
                ReDim record(record.Length - 1)

                If GroupCheckBox.Checked Then
                    i += 1
                    ' The name cell comes from a separate query per row on DataConnection, keyed
                    ' by the row's id column. It is padded to 35 characters and indented by 5 when
                    ' grouping.
                    record(0) = ReportHelpers.Indent(5) & DataHelpers.PadRight(DataHelpers.QueryValue(DataHelpers.DataConnection.connectionString, StringTable.NameQueryText() & DataHelpers.Db.reader(StringTable.IdColumnText()), True), 35, " "c)
                Else
                    record(0) = DataHelpers.PadRight(DataHelpers.QueryValue(DataHelpers.DataConnection.connectionString, StringTable.NameQueryText() & DataHelpers.Db.reader(StringTable.IdColumnText()), True), 35, " "c)
                End If

                ' With ryczalt = 1, the balance in ResourceString14267 is split by sign: a
                ' positive value is added to column 1, and a negative value's absolute value is
                ' added to column 2. For example, 100 and 30 with -40 give 100 and 70; with 25
                ' they give 125 and 30.
                If ryczalt = 1 Then
                    If kraj = 1 Then
                        ' IIf evaluates both of its branches, so the balance column is read in
                        ' each case whatever its sign.
                        record(1) = ReportHelpers.FormatNumberValue((DataHelpers.Db.reader(StringTable.GetString14470()) + IIf(DataHelpers.Db.reader(StringTable.ResourceString14267()) > 0,
                            DataHelpers.Db.reader(StringTable.ResourceString14267()), 0)), StringTable.CachedText1523())
                        record(2) = ReportHelpers.FormatNumberValue((DataHelpers.Db.reader(StringTable.GetString14472()) +
                            IIf(DataHelpers.Db.reader(StringTable.ResourceString14267()) < 0, Math.Abs(DataHelpers.Db.reader(StringTable.ResourceString14267())), 0)), StringTable.CachedText1523())
                    Else
                        record(1) = ReportHelpers.FormatNumberValue((DataHelpers.Db.reader(StringTable.StringAt32844()) + IIf(DataHelpers.Db.reader(StringTable.ResourceString14267()) > 0,
                            DataHelpers.Db.reader(StringTable.ResourceString14267()), 0)), StringTable.CachedText1523())
                        record(2) = ReportHelpers.FormatNumberValue((DataHelpers.Db.reader(StringTable.StringAt32845()) +
                            IIf(DataHelpers.Db.reader(StringTable.ResourceString14267()) < 0, Math.Abs(DataHelpers.Db.reader(StringTable.ResourceString14267())), 0)), StringTable.CachedText1523())
                    End If
                Else
                    ' Otherwise one net figure goes into exactly one column by sign, and the other
                    ' column gets CachedText1480. Zero and negative values go to column 2 as an
                    ' absolute value.
                    If kraj = 1 Then
                        If DataHelpers.Db.reader(StringTable.GetString14474()) > 0.0 Then
                            record(1) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.GetString14474()), StringTable.CachedText1523())
                            record(2) = StringTable.CachedText1480()
                        Else
                            record(1) = StringTable.CachedText1480()
                            record(2) = ReportHelpers.FormatNumberValue(Math.Abs(DataHelpers.Db.reader(StringTable.GetString14474())), StringTable.CachedText1523())
                        End If

                    Else
                        ' Net figure = balance plus column StringAt32844 minus column
                        ' StringAt32845. For example, 10 + 50 - 80 = -20, which puts 20 in column
                        ' 2.
                        Dim SALDO_KOLEJNY As Double = DataHelpers.Db.reader(StringTable.ResourceString14267()) + DataHelpers.Db.reader(StringTable.StringAt32844()) _
                            - DataHelpers.Db.reader(StringTable.StringAt32845())

                        If SALDO_KOLEJNY > 0 Then
                            record(1) = ReportHelpers.FormatNumberValue(SALDO_KOLEJNY, StringTable.CachedText1523())
                            record(2) = StringTable.CachedText1480()
                        Else
                            record(1) = StringTable.CachedText1480()
                            record(2) = ReportHelpers.FormatNumberValue(Math.Abs(SALDO_KOLEJNY), StringTable.CachedText1523())
                        End If

                    End If
                End If


                ' Archive columns are filled per row from a second connection, so every listed row
                ' costs one extra query when comparing.
                Try
                    If CompareWithArchive Then
                        ' The archive query is keyed by the same id column as the name lookup.
                        ' Read is called before HasRows is checked; when there is no archive row,
                        ' columns 3 and 4 stay Nothing in the fresh array.
                        DataHelpers.Archiver.command = New OleDbCommand(StringTable.ArchiveQueryText() & DataHelpers.Db.reader(StringTable.IdColumnText()), DataHelpers.Archiver.connectionString)
                        DataHelpers.Archiver.reader = DataHelpers.Archiver.command.ExecuteReader
                        DataHelpers.Archiver.reader.Read()
                        If DataHelpers.Archiver.reader.HasRows Then
                            ' These are the same sign-split and net formulas as for the live row,
                            ' read from the archive reader.
                            If ryczalt = 1 Then
                                If kraj = 1 Then
                                    record(3) = ReportHelpers.FormatNumberValue((DataHelpers.Archiver.reader(StringTable.GetString14470()) + IIf(DataHelpers.Archiver.reader(StringTable.ResourceString14267()) > 0,
                                        DataHelpers.Archiver.reader(StringTable.ResourceString14267()), 0)), StringTable.CachedText1523())
                                    record(4) = ReportHelpers.FormatNumberValue((DataHelpers.Archiver.reader(StringTable.GetString14472()) +
                                        IIf(DataHelpers.Archiver.reader(StringTable.ResourceString14267()) < 0, Math.Abs(DataHelpers.Archiver.reader(StringTable.ResourceString14267())), 0)), StringTable.CachedText1523())
                                Else
                                    record(3) = ReportHelpers.FormatNumberValue((DataHelpers.Archiver.reader(StringTable.StringAt32844()) + IIf(DataHelpers.Archiver.reader(StringTable.ResourceString14267()) > 0,
                                        DataHelpers.Archiver.reader(StringTable.ResourceString14267()), 0)), StringTable.CachedText1523())
                                    record(4) = ReportHelpers.FormatNumberValue((DataHelpers.Archiver.reader(StringTable.StringAt32845()) +
                                        IIf(DataHelpers.Archiver.reader(StringTable.ResourceString14267()) < 0, Math.Abs(DataHelpers.Archiver.reader(StringTable.ResourceString14267())), 0)), StringTable.CachedText1523())
                                End If
                            Else
                                If kraj = 1 Then
                                    If DataHelpers.Archiver.reader(StringTable.GetString14474()) > 0.0 Then
                                        record(3) = ReportHelpers.FormatNumberValue(DataHelpers.Archiver.reader(StringTable.GetString14474()), StringTable.CachedText1523())
                                        record(4) = StringTable.CachedText1480()
                                    Else
                                        record(3) = StringTable.CachedText1480()
                                        record(4) = ReportHelpers.FormatNumberValue(Math.Abs(DataHelpers.Archiver.reader(StringTable.GetString14474())), StringTable.CachedText1523())
                                    End If

                                Else
                                    Dim SALDO_KOLEJNY2 As Double = DataHelpers.Archiver.reader(StringTable.ResourceString14267()) + DataHelpers.Archiver.reader(StringTable.StringAt32844()) _
                                        - DataHelpers.Archiver.reader(StringTable.StringAt32845())

                                    If SALDO_KOLEJNY2 > 0 Then
                                        record(3) = ReportHelpers.FormatNumberValue(SALDO_KOLEJNY2, StringTable.CachedText1523())
                                        record(4) = StringTable.CachedText1480()
                                    Else
                                        record(3) = StringTable.CachedText1480()
                                        record(4) = ReportHelpers.FormatNumberValue(Math.Abs(SALDO_KOLEJNY2), StringTable.CachedText1523())
                                    End If

                                End If

                            End If
                        End If

                        ' The archive reader is closed on every row, so the next row can reuse
                        ' Archiver.command and Archiver.reader.
                        DataHelpers.CloseReader(DataHelpers.Archiver.command, DataHelpers.Archiver.reader, Nothing)
                    End If
                Catch ex As Exception
                    ' On failure, the archive reader is closed only if it exists and is still
                    ' open. The row keeps whichever columns were already set and is still added.
                    If CompareWithArchive AndAlso DataHelpers.Archiver.reader IsNot Nothing AndAlso Not DataHelpers.Archiver.reader.IsClosed Then
                        DataHelpers.CloseReader(DataHelpers.Archiver.command, DataHelpers.Archiver.reader, Nothing)
                    End If
                End Try

                ' Every row read produces exactly one detail row here, whether or not a header or
                ' subtotal was added before it.
                MC_List.Add(record)
            Loop
            Finally
            ' The main reader is closed even when a row throws outside the inner handlers.
            DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
            End Try

            ' The last group is never followed by a key change, so its subtotal is added here
            ' under the same two-or-more-rows rule. Without grouping, i stays 0 and no subtotal
            ' appears.
            If GroupCheckBox.Checked And i > 1 Then
                Dim sumSaldoWn1 As Double = 0
                Dim sumSaldoMa1 As Double = 0
                Dim sumSaldoWn12 As Double = 0
                Dim sumSaldoMa12 As Double = 0

                Dim vv2 As Integer = prev + 1
                Dim uu2 As Integer = MC_List.Count - 1
                I2 = vv2
                Do While I2 <= uu2
                    sumSaldoWn1 += Val(MC_List(I2)(1))
                    sumSaldoMa1 += Val(MC_List(I2)(2))
                    If CompareWithArchive Then
                        sumSaldoWn12 += Val(MC_List(I2)(3))
                        sumSaldoMa12 += Val(MC_List(I2)(4))
                    End If

                    I2 += 1

                Loop
                ReDim record(record.Length - 1)
                record(0) = StringTable.GetCachedString7952() & ReportHelpers.Indent(5) & StringTable.StringAt32863()
                record(1) = StringTable.GetCachedString7952() & ReportHelpers.FormatNumberValue(sumSaldoWn1, StringTable.CachedText1523()) & StringTable.GetCachedString7953()
                record(2) = StringTable.GetCachedString7952() & ReportHelpers.FormatNumberValue(sumSaldoMa1, StringTable.CachedText1523()) & StringTable.GetCachedString7953()

                If CompareWithArchive Then
                    record(3) = StringTable.GetCachedString7952() & ReportHelpers.FormatNumberValue(sumSaldoWn12, StringTable.CachedText1523()) & StringTable.GetCachedString7953()
                    record(4) = StringTable.GetCachedString7952() & ReportHelpers.FormatNumberValue(sumSaldoMa12, StringTable.CachedText1523()) & StringTable.GetCachedString7953()
                End If


                MC_List.Add(record)
            End If

            ' The grand total row holds the scalar totals queried at the start, not a sum of the
            ' rows above. Its cells are not wrapped like subtotal cells.
            ReDim record(record.Length - 1)
            record(0) = StringTable.TotalText()
            record(1) = ReportHelpers.FormatNumberValue(cChoice_Stan, StringTable.CachedText1523())
            record(2) = ReportHelpers.FormatNumberValue(cChoice_MPK, StringTable.CachedText1523())

            If CompareWithArchive Then
                record(3) = ReportHelpers.FormatNumberValue(sumSaldoWn_USD, StringTable.CachedText1523())
                record(4) = ReportHelpers.FormatNumberValue(sumSaldoWn_EUR, StringTable.CachedText1523())
            End If


            MC_List.Add(record)

            ' Slot 0 of M_Record receives the row list. Clone copies the slot references, so
            ' assigning a new MC_List below leaves the table already stored in Bilanse unchanged.
            M_Record(0) = MC_List
            Bilanse.Add(New Object() {StringTable.StringAt32854(), M_Record.Clone})

            MC_List = New ArrayList

            ' The renderer takes the template text and returns the buffer with the single titled
            ' table filled in.
            ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(Bilanse, ReportHelpers.OutputBuffer)


        Else

            ' In text mode, order is the line width in characters and also the value returned.
            order = 65

            ' Slot 0 of cChoice_OT is never set; slots 1 to 10 form the header block.
            cChoice_OT = New Object(10) {}
            If ReportHelpers.LinePrefix <> StringTable.EmptyText() Then
                ' When a line prefix is set, the first header line is centred in half the width
                ' (order / 2) and wrapped in LinePrefix and LineSuffix. Otherwise it is centred in
                ' the full width.
                cChoice_OT(1) = ReportHelpers.LinePrefix & DataHelpers.CenterText(DataHelpers.FormatHeader(DataHelpers.TrimText(DataHelpers.SettingsStore(DataHelpers.HeaderLine1Key))), order / 2) & ReportHelpers.LineSuffix
            Else
                cChoice_OT(1) = DataHelpers.CenterText(DataHelpers.FormatHeader(DataHelpers.TrimText(DataHelpers.SettingsStore(DataHelpers.HeaderLine1Key))), order)
            End If
            cChoice_OT(2) = DataHelpers.CenterText(DataHelpers.TrimText(DataHelpers.SettingsStore(DataHelpers.HeaderLine2Key)), order)
            cChoice_OT(3) = DataHelpers.CenterText(DataHelpers.TrimText(DataHelpers.SettingsStore(DataHelpers.HeaderLine3aKey)) & StringTable.GetString5772() & DataHelpers.TrimText(DataHelpers.SettingsStore(DataHelpers.HeaderLine3bKey)), order)
            cChoice_OT(4) = DataHelpers.CenterText(DataHelpers.TrimText(DataHelpers.SettingsStore(DataHelpers.HeaderLine4aKey)) & StringTable.GetString8683() & DataHelpers.TrimText(DataHelpers.SettingsStore(DataHelpers.HeaderLine4bKey)), order)
            cChoice_OT(5) = DataHelpers.CenterText(StringTable.GetString1155(), order)
            cChoice_OT(6) = DataHelpers.CenterText(StringTable.GetText29983(), 65)

            ' When onlyValues is set, the period line shows the start and end of the period from
            ' DataHelpers. Otherwise it shows a label followed by the DateTo text box.
            If onlyValues Then
                cChoice_OT(7) = DataHelpers.CenterText(DateHelper.FormatDate(DataHelpers.PeriodStart, True) + StringTable.GetCachedString7956() + DateHelper.FormatDate(DataHelpers.PeriodEnd, True), 65)
            Else
                cChoice_OT(7) = DataHelpers.CenterText(StringTable.StringAt32857() & DateTo.Text, 65)
            End If

            cChoice_OT(8) = DataHelpers.RepeatText(StringTable.CachedText1435(), 65)
            ' The column header widths 37 + 13 + 2 + 13 add up to the 65-character line.
            column = DataHelpers.PadRight(StringTable.GetString942(), 37, " "c)
            column += DataHelpers.PadLeft(StringTable.CachedString15091(), 13, " "c)
            column += Space(2)
            column += DataHelpers.PadLeft(StringTable.StringAt6412(), 13, " "c)
            cChoice_OT(9) = column
            cChoice_OT(10) = DataHelpers.RepeatText(StringTable.CachedText1435(), 65)
            ' The header block is written before the main reader opens, and roz is passed to both
            ' this call and WriteReportLine.
            ReportHelpers.WriteNestedItems(cChoice_OT, roz)
            DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader
            Do While DataHelpers.Db.reader.Read
                ' Each row is formatted and written by WriteReportLine, which also receives sw,
                ' the flags and the header block.
                WriteReportLine(roz, j, sw, kraj, ryczalt, ptu, cChoice_OT)
            Loop

            DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)

            ReportHelpers.AppendToBuffer(sw, DataHelpers.RepeatText(StringTable.CachedText1435(), 65))
            ' The totals line follows the header layout: a label padded to 37, then the two
            ' formatted totals separated by two spaces.
            column = TextFormatter.PadRight(StringTable.TotalText(), 37, " "c)
            column += ReportHelpers.FormatNumberValue(cChoice_Stan, StringTable.CachedText1523())
            column += Space(2)
            column += ReportHelpers.FormatNumberValue(cChoice_MPK, StringTable.CachedText1523())
            ReportHelpers.AppendToBuffer(sw, column)
            ReportHelpers.AppendToBuffer(sw, DataHelpers.RepeatText(StringTable.CachedText1435(), 65))

            ' The page line is added only when j has moved past its starting value of 1.
            If j > 1 Then
                ReportHelpers.AppendToBuffer(sw, StringTable.CachedText1465() & DataHelpers.TrimText(Str(j)))
            End If
            ' A form feed closes the text listing after the totals and any page line.
            ReportHelpers.AppendToBuffer(sw, ReportHelpers.FormFeedChar)

        End If
        ' The result is 0 after HTML output and 65 after text output.
        Return order
    End Function
#End Region

End Class
End Namespace
