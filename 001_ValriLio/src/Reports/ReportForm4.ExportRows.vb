' Exports qualifying records to an Excel worksheet or a delimited text file, and adds each
' record's amounts into running totals passed in by the caller. ExportRows reads the main query
' once, in one of two variants chosen by kind. It filters each record by an excluded-value lookup,
' a status code and a category. For each kept record it builds 12-slot group arrays, either from
' the record itself or from a per-record detail query, updates the totals, with SumSlot1 supplying
' one of them, and writes one output row per group. The progress form on MainForm is sized before
' the loop, stepped per record and closed at the end.
Imports mySWTOOL.melraRel
Imports DataEntry
Imports App.Forms
Imports App.Forms2
Imports gs = Localization.StringTable

Namespace Reports
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

#Region "Private"

    ''' <summary>
    ''' Returns the row after the last one written. Example: starting at 5 and writing three groups
    ''' returns 8. kind picks the query variant, and when it equals gs.CachedString700() it makes
    ''' this call subtract from totals instead of adding. withCode reverses the excluded-value
    ''' filter and adds a leading code column. row is the first output row and also counts lines in
    ''' text mode. totals needs at least seven elements.
    ''' </summary>
    Private Function ExportRows(ByVal sheet As Microsoft.Office.Interop.Excel.Worksheet, ByVal kind As String, ByVal textFile As String, Optional ByVal withCode As Boolean = True, Optional ByVal row As Integer = 5, Optional ByVal logFile As String = "", Optional ByVal totals As Double() = Nothing) As Integer
        Try
            Dim bInclude As Boolean = True
            Dim sCode As String
            Dim sText As String
            Dim sType As String
            Dim sHTTT As String
            Dim sNoiDung As String

            Dim sTmp As String = gs.EmptyText()
            ' Status code read from each record; the filter below compares it with 3, 5, 6 and 7.
            Dim nGiaiQuyet As Int32 = 0
            Dim nKetQua As Integer = 0
            Dim sLinhVuc As String = gs.EmptyText()
            Dim sCMND As String = gs.EmptyText()

            Dim nSoLuongMTC As Double = 0


            ' The maximum comes from a separate scalar query on the same variant as the main
            ' reader, converted with Val, so a non-numeric result gives 0.
            MainForm.ProgressForm.ProgressBar.Maximum = CInt(Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, gs.GetString8634() & IIf(kind = gs.LazyString2010(), gs.CachedText1269(), gs.CachedText1270()) & gs.TextEntry17519(), True)))
            MainForm.ProgressForm.SetCaption(gs.TextEntry17520() & IIf(kind = gs.LazyString2010(), gs.TextEntry17521(), gs.TextEntry17522()) & gs.TextEntry17523())

            sHTTT = gs.EmptyText()
            sNoiDung = gs.EmptyText()
            ' Main query, using the same kind-driven choice of fragment as the count query above.
            ' Its reader stays open for the whole loop while the nested lookups and the detail
            ' command run on the connection strings.
            Dim cmd As New OleDb.OleDbCommand(gs.MainQueryText() & IIf(kind = gs.LazyString2010(), gs.CachedText1269(), gs.CachedText1270()) & gs.StringAt17873(), DataHelpers.ConnectionHolder2.connectionString)
            Dim reader As OleDb.OleDbDataReader = cmd.ExecuteReader()
            While reader.Read()
                ' Any exception inside a record skips the rest of that record, including its
                ' output and its progress step, and the loop moves on to the next record.
                Try
                    ' Lookup keyed by the record's CachedString784 column; its result is compared
                    ' with three fixed values in the first inclusion pass.
                    sCMND = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, gs.GetString8613() & reader.Item(gs.CachedString784()), True)

                    ' Reset for each record, so a failed read below leaves 0, empty and 0 rather
                    ' than the previous record's values.
                    nGiaiQuyet = 0 : sLinhVuc = gs.EmptyText() : nSoLuongMTC = 0
                    ' The three reads share one Try. A failure on the first, such as a status that
                    ' cannot convert to Int32, also leaves the later two at their defaults.
                    Try
                        nGiaiQuyet = reader.Item(gs.GetStringSlot2365()).ToString.Trim
                        sLinhVuc = reader.Item(gs.GetStringSlot2367()).ToString.Trim
                        nSoLuongMTC = Val(reader.Item(gs.LocalizedText7594()).ToString)
                    Catch ex As Exception

                    End Try

                    ' With withCode a record passes only when sCMND is none of the three values;
                    ' without it, only when sCMND is one of them. The two modes therefore take
                    ' disjoint sets of records.
                    If withCode Then
                        bInclude = sCMND <> gs.ExcludedValue1() And sCMND <> gs.ExcludedValue2() And sCMND <> gs.GetString4043()
                    Else
                        bInclude = sCMND = gs.ExcludedValue1() Or sCMND = gs.ExcludedValue2() Or sCMND = gs.GetString4043()
                    End If

                    ' The second pass replaces the first result: the record is kept only if one of
                    ' the status or category rules below sets the flag back to True.
                    If bInclude Then
                        bInclude = False

                        ' Status 3 is kept whatever its category.
                        If nGiaiQuyet = 3 Then
                            bInclude = True
                        End If


                        ' Statuses 5, 6 and 7 are never kept. For other statuses, category 1 is
                        ' kept only in withCode mode, and category 2 only when the type column is
                        ' 2 and the quantity exceeds 250000. Other categories are dropped.
                        ' Example: status 4, category 2, type 2 and quantity 300000 is kept;
                        ' quantity 250000 is not, because the test is strict.
                        If nGiaiQuyet <> 3 And nGiaiQuyet <> 5 And nGiaiQuyet <> 6 And nGiaiQuyet <> 7 Then
                            If sLinhVuc = gs.CategoryValue1() Then
                                If withCode Then
                                    bInclude = True
                                End If
                            ElseIf sLinhVuc = gs.CategoryValue2() Then
                                bInclude = IIf(reader.Item(gs.CachedText1315()) = 2 And nSoLuongMTC > 250000, True, False)
                            End If
                        End If
                    End If

                    If bInclude Then
                        ' A kept record still needs Check_Trang_Thai to return True for its
                        ' StringAt7246 value before anything is totalled or written.
                        If Check_Trang_Thai(CInt(reader.Item(gs.StringAt7246()))) Then


                            ' Each entry is an Object array of 12 slots. Slot 0 is the group key,
                            ' slots 1 to 9 are accumulated amounts, slot 10 is a label and slot 11
                            ' is the numeric code behind that label. Entries are matched on slots
                            ' 0 and 11 together.
                            Dim ndanhsachkekhailuythe As New ArrayList

                            ' Same record key as the sCMND lookup but a different query; the
                            ' result fills the leading code column in withCode mode.
                            sCode = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, gs.CachedText1527() & reader.Item(gs.CachedString784()), True)
                            sText = ExtractText(reader.Item(gs.GetStringSlot2417()))
                            ' Same test on column CachedText1315 as the category-2 rule, so a type
                            ' of 2 picks the first text.
                            sType = IIf(reader.Item(gs.CachedText1315()) = 2, gs.TextEntry17526(), gs.TextEntry17527())

                            Try
                                ' A record with a blank code in withCode mode is still exported;
                                ' it is only noted in logFile with the sheet name and two record
                                ' fields. Errors while logging are ignored.
                                If sCode.Trim = gs.EmptyText() And withCode Then
                                    FileHelper.FileSystem.WriteAllText(logFile, sheet.Name & gs.TextEntry17528() & reader.Item(gs.GetStringSlot2395()).ToString & gs.TextEntry17529() & reader.Item(gs.CachedString732()) & gs.SeparatorText() & gs.CachedText1528(), True)
                                End If
                            Catch

                            End Try

                            Try
                                sHTTT = reader.Item(gs.StringAt6513()).ToString.Trim
                                sNoiDung = ReadTextFromHTML(reader.Item(gs.GetString4673()).ToString)

                                ' sHTTT is rebuilt only when the GetStringSlot2370 column equals
                                ' CachedText1437 and CheckBoxTwelve is checked. The new value is
                                ' the prefix, then an optional month taken from sNoiDung and
                                ' padded to two characters, then an optional fixed marker, the
                                ' original value and the suffix. The two DataHelpers flags turn
                                ' the optional parts on.
                                If reader.Item(gs.GetStringSlot2370()) = gs.CachedText1437() Then
                                    If CheckBoxTwelve.Checked Then
                                        sHTTT = ImportModule.RecordValues(ImportModule.PrefixIndex) & IIf(DataHelpers.TargetObject(DataHelpers.MonthFlag) = 1, TextFormatter.PadLeft(ToolModule.GetMon(sNoiDung, False), 2, "0"c), gs.EmptyText()) & IIf(DataHelpers.TargetObject(DataHelpers.CodeFlag) = 1, gs.GetString1125(), gs.EmptyText()) & sHTTT & ImportModule.RecordValues(ImportModule.SuffixIndex)
                                    End If
                                End If
                            Catch
                            End Try



                            ' When column LocalizedText7601 is 1, the record is its own single
                            ' group and no detail query runs; slots 6 to 9 are left unset in that
                            ' case.
                            If reader.Item(gs.LocalizedText7601()) = 1 Then

                                Dim nSaoke(11) As Object
                                nSaoke(0) = reader.Item(gs.GetStringSlot2502())
                                ' Codes 1, 2 and 3 each pick their own label, and any other code
                                ' picks the fourth. If the code cannot be read, the fourth label
                                ' and code 4 are used, so the group still has a label.
                                Try
                                    nSaoke(10) = IIf(reader.Item(gs.GetCachedString7823()) = 1, gs.TextEntry17586(), IIf(reader.Item(gs.GetCachedString7823()) = 2, gs.DecodedText3160(), IIf(reader.Item(gs.GetCachedString7823()) = 3, gs.TextEntry17662(), gs.TextEntry17663())))
                                    nSaoke(11) = reader.Item(gs.GetCachedString7823())
                                Catch
                                    nSaoke(10) = gs.TextEntry17663()
                                    nSaoke(11) = 4
                                End Try

                                ' Slots 1 to 5 start as Nothing, so under late binding each +=
                                ' stores the record's value. Slot 1 reads a different column here
                                ' than in the detail branch.
                                nSaoke(1) += reader.Item(gs.GetStringSlot2501()) : nSaoke(2) += reader.Item(gs.AmountField1()) : nSaoke(3) += reader.Item(gs.AmountField2()) : nSaoke(4) += reader.Item(gs.AmountField3()) : nSaoke(5) += reader.Item(gs.GetStringSlot2476())
                                ndanhsachkekhailuythe.Add(nSaoke)
                            Else

                                ' Detail query for the record's GetStringSlot2343 key; kind
                                ' chooses between BalanceTools.Choice10 and Choice09 for the
                                ' middle fragment.
                                Dim cmdHT As New OleDb.OleDbCommand(gs.StringAt7187() & BalanceTools.Choice89 & gs.TextEntry17530() & IIf(kind = gs.LazyString2010(), BalanceTools.Choice10, BalanceTools.Choice09) & gs.StringAt7263() & reader.Item(gs.GetStringSlot2343()) & gs.GetStringSlot2341(), DataHelpers.ConnectionHolder2.connectionString)
                                Dim readerHT As OleDb.OleDbDataReader = cmdHT.ExecuteReader()

                                While readerHT.Read()

                                    ' This fresh array is kept only if no existing group matches;
                                    ' when one does, nSaoke is pointed at that group instead.
                                    Dim nSaoke(11) As Object
                                    ' Linear search for a group with the same key and label code.
                                    ' When none matches, the For loop leaves nKetQua equal to
                                    ' Count, which the test below relies on. Example: with two
                                    ' groups and no match, nKetQua ends at 2. With an empty list,
                                    ' count is -1, the body never runs and nKetQua stays 0, which
                                    ' also equals Count.
                                    Dim count As Integer = ndanhsachkekhailuythe.Count - 1
                                    For nKetQua = 0 To count
                                        If readerHT.Item(gs.GetStringSlot2502()) = ndanhsachkekhailuythe.Item(nKetQua)(0) And readerHT.Item(gs.GetCachedString7823()) = ndanhsachkekhailuythe.Item(nKetQua)(11) Then
                                            nSaoke = ndanhsachkekhailuythe.Item(nKetQua)
                                            Exit For
                                        End If
                                    Next
                                    ' New group: it is appended and nKetQua is set to its index,
                                    ' so the additions below go into it.
                                    If nKetQua = ndanhsachkekhailuythe.Count Then
                                        nSaoke(0) = readerHT.Item(gs.GetStringSlot2502())
                                        nSaoke(10) = IIf(readerHT.Item(gs.GetCachedString7823()) = 1, gs.TextEntry17586(), IIf(readerHT.Item(gs.GetCachedString7823()) = 2, gs.DecodedText3160(), IIf(readerHT.Item(gs.GetCachedString7823()) = 3, gs.TextEntry17662(), gs.TextEntry17663())))
                                        nSaoke(11) = readerHT.Item(gs.GetCachedString7823())

                                        ndanhsachkekhailuythe.Add(nSaoke)
                                        nKetQua = ndanhsachkekhailuythe.Count - 1
                                    End If

                                    ' The ArrayList holds the same array reference, so detail
                                    ' amounts add straight into the matched or new group. Detail
                                    ' rows that share key and code therefore merge into one output
                                    ' row.
                                    ndanhsachkekhailuythe.Item(nKetQua)(1) += readerHT.Item(gs.GetStringSlot2460()) : ndanhsachkekhailuythe.Item(nKetQua)(2) += readerHT.Item(gs.AmountField1()) : ndanhsachkekhailuythe.Item(nKetQua)(3) += readerHT.Item(gs.AmountField2()) : ndanhsachkekhailuythe.Item(nKetQua)(4) += readerHT.Item(gs.AmountField3()) : ndanhsachkekhailuythe.Item(nKetQua)(5) += readerHT.Item(gs.GetStringSlot2476())
                                    ndanhsachkekhailuythe.Item(nKetQua)(6) += readerHT.Item(gs.ExtraField1()) : ndanhsachkekhailuythe.Item(nKetQua)(7) += readerHT.Item(gs.ExtraField2()) : ndanhsachkekhailuythe.Item(nKetQua)(8) += readerHT.Item(gs.ExtraField3()) : ndanhsachkekhailuythe.Item(nKetQua)(9) += readerHT.Item(gs.ExtraField4())


                                End While
                                ' The detail reader and command are released for each record
                                ' before the next main record is read.
                                readerHT.Close() : cmdHT.Dispose()
                            End If

                            ' totals(0) counts exported records. Slots 1 to 4 follow record amount
                            ' columns, with slot 3 taking AmountField1. Slot 5 is the slot-1 sum
                            ' over all groups and slot 6 is the CachedString732 column. Any error
                            ' here, including a totals array that is Nothing or has fewer than
                            ' seven elements, is swallowed: the rows are still written, possibly
                            ' after a partial update.
                            Try
                                Dim nTongsotien(4) As Double
                                AccumulateRecords(ndanhsachkekhailuythe, reader, Nothing)
                                totals(0) += 1
                                ' When kind equals CachedString700, the same amounts are
                                ' subtracted instead of added, so one totals array can hold the
                                ' net figure across calls with different kinds.
                                If kind = gs.CachedString700() Then
                                    totals(1) -= (reader.Item(gs.AmountField2()) + nTongsotien(1))
                                    totals(2) -= (reader.Item(gs.AmountField3()) + nTongsotien(2))
                                    totals(3) -= (reader.Item(gs.AmountField1()) + nTongsotien(3))
                                    totals(4) -= (reader.Item(gs.GetStringSlot2476()) + nTongsotien(4))
                                    Try
                                    Catch
                                    End Try
                                    totals(5) -= SumSlot1(ndanhsachkekhailuythe)
                                    totals(6) -= reader.Item(gs.CachedString732())
                                Else
                                    totals(1) += reader.Item(gs.AmountField2()) + nTongsotien(1)
                                    totals(2) += reader.Item(gs.AmountField3()) + nTongsotien(2)
                                    totals(3) += reader.Item(gs.AmountField1()) + nTongsotien(3)
                                    totals(4) += reader.Item(gs.GetStringSlot2476()) + nTongsotien(4)
                                    Try
                                    Catch
                                    End Try
                                    totals(5) += SumSlot1(ndanhsachkekhailuythe)
                                    totals(6) += reader.Item(gs.CachedString732())
                                End If
                            Catch

                            End Try


                            ' One output row per group; row advances after each one, whether it
                            ' goes to the sheet or to the text file.
                            Dim count1 As Integer = ndanhsachkekhailuythe.Count - 1
                            For nKetQua = 0 To count1

                                ' With RadioButtonTwo checked, cells are set through late binding
                                ' on the property named by LazyString2007. Otherwise each group
                                ' becomes one delimited line appended to textFile.
                                If RadioButtonTwo.Checked Then
                                    ' withCode puts sCode in column 1 and shifts every other field
                                    ' one column right, giving 22 columns instead of 21.
                                    If withCode Then
                                        CallByName(sheet.Cells(row, 1), gs.LazyString2007(), CallType.Let, sCode)
                                        CallByName(sheet.Cells(row, 2), gs.LazyString2007(), CallType.Let, reader.Item(gs.GetStringSlot2395()))
                                        CallByName(sheet.Cells(row, 3), gs.LazyString2007(), CallType.Let, ReadTextFromHTML(reader.Item(gs.CachedString723()).ToString))
                                        CallByName(sheet.Cells(row, 4), gs.LazyString2007(), CallType.Let, sHTTT)
                                        CallByName(sheet.Cells(row, 5), gs.LazyString2007(), CallType.Let, sNoiDung)
                                        CallByName(sheet.Cells(row, 6), gs.LazyString2007(), CallType.Let, gs.GetString1102())
                                        CallByName(sheet.Cells(row, 7), gs.LazyString2007(), CallType.Let, kind)
                                        CallByName(sheet.Cells(row, 8), gs.LazyString2007(), CallType.Let, ResolvePageKey(reader.Item(gs.LocalizedText7646()).ToString))
                                        CallByName(sheet.Cells(row, 9), gs.LazyString2007(), CallType.Let, sType)
                                        ' The raw value goes into the cell here, while the text
                                        ' layout formats the same field as a number.
                                        CallByName(sheet.Cells(row, 10), gs.LazyString2007(), CallType.Let, reader.Item(gs.CachedString732()))
                                        ' Slot 0 uses a different format string from amount slots
                                        ' 1 to 9.
                                        CallByName(sheet.Cells(row, 11), gs.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(0), gs.GetString5799()).Trim)
                                        CallByName(sheet.Cells(row, 12), gs.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(1), gs.CachedText1523()).Trim)
                                        CallByName(sheet.Cells(row, 13), gs.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(2), gs.CachedText1523()).Trim)
                                        CallByName(sheet.Cells(row, 14), gs.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(3), gs.CachedText1523()).Trim)
                                        CallByName(sheet.Cells(row, 15), gs.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(4), gs.CachedText1523()).Trim)
                                        CallByName(sheet.Cells(row, 16), gs.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(5), gs.CachedText1523()).Trim)
                                        CallByName(sheet.Cells(row, 17), gs.LazyString2007(), CallType.Let, ndanhsachkekhailuythe.Item(nKetQua)(10))
                                        CallByName(sheet.Cells(row, 18), gs.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(6), gs.CachedText1523()).Trim)
                                        CallByName(sheet.Cells(row, 19), gs.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(7), gs.CachedText1523()).Trim)
                                        CallByName(sheet.Cells(row, 20), gs.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(8), gs.CachedText1523()).Trim)
                                        CallByName(sheet.Cells(row, 21), gs.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(9), gs.CachedText1523()).Trim)
                                        Try
                                            ' The last column takes StringAt6439 when StringAt6533
                                            ' is above 0 and that text is not blank, and
                                            ' FallbackField otherwise. If either column cannot be
                                            ' read or compared, the cell is left empty.
                                            CallByName(sheet.Cells(row, 22), gs.LazyString2007(), CallType.Let, IIf(reader.Item(gs.StringAt6533()) > 0 And reader.Item(gs.StringAt6439()).ToString.Trim <> gs.EmptyText(), reader.Item(gs.StringAt6439()).ToString.Trim, reader.Item(gs.FallbackField()).ToString.Trim))
                                        Catch
                                        End Try

                                    Else
                                        CallByName(sheet.Cells(row, 1), gs.LazyString2007(), CallType.Let, reader.Item(gs.GetStringSlot2395()))
                                        CallByName(sheet.Cells(row, 2), gs.LazyString2007(), CallType.Let, ReadTextFromHTML(reader.Item(gs.CachedString723()).ToString))
                                        CallByName(sheet.Cells(row, 3), gs.LazyString2007(), CallType.Let, sHTTT)
                                        CallByName(sheet.Cells(row, 4), gs.LazyString2007(), CallType.Let, sNoiDung)
                                        CallByName(sheet.Cells(row, 5), gs.LazyString2007(), CallType.Let, gs.GetString1102())
                                        CallByName(sheet.Cells(row, 6), gs.LazyString2007(), CallType.Let, kind)
                                        CallByName(sheet.Cells(row, 7), gs.LazyString2007(), CallType.Let, ResolvePageKey(reader.Item(gs.LocalizedText7646()).ToString))
                                        CallByName(sheet.Cells(row, 8), gs.LazyString2007(), CallType.Let, sType)
                                        CallByName(sheet.Cells(row, 9), gs.LazyString2007(), CallType.Let, reader.Item(gs.CachedString732()))
                                        CallByName(sheet.Cells(row, 10), gs.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(0), gs.GetString5799()).Trim)
                                        CallByName(sheet.Cells(row, 11), gs.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(1), gs.CachedText1523()).Trim)
                                        CallByName(sheet.Cells(row, 12), gs.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(2), gs.CachedText1523()).Trim)
                                        CallByName(sheet.Cells(row, 13), gs.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(3), gs.CachedText1523()).Trim)
                                        CallByName(sheet.Cells(row, 14), gs.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(4), gs.CachedText1523()).Trim)
                                        CallByName(sheet.Cells(row, 15), gs.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(5), gs.CachedText1523()).Trim)
                                        CallByName(sheet.Cells(row, 16), gs.LazyString2007(), CallType.Let, ndanhsachkekhailuythe.Item(nKetQua)(10))
                                        CallByName(sheet.Cells(row, 17), gs.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(6), gs.CachedText1523()).Trim)
                                        CallByName(sheet.Cells(row, 18), gs.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(7), gs.CachedText1523()).Trim)
                                        CallByName(sheet.Cells(row, 19), gs.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(8), gs.CachedText1523()).Trim)
                                        CallByName(sheet.Cells(row, 20), gs.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(9), gs.CachedText1523()).Trim)
                                        Try
                                            CallByName(sheet.Cells(row, 21), gs.LazyString2007(), CallType.Let, IIf(reader.Item(gs.StringAt6533()) > 0 And reader.Item(gs.StringAt6439()).ToString.Trim <> gs.EmptyText(), reader.Item(gs.StringAt6439()).ToString.Trim, reader.Item(gs.FallbackField()).ToString.Trim))
                                        Catch
                                        End Try


                                    End If
                                Else

                                    ' In a text line the code comes first only in withCode mode,
                                    ' and fields are joined by GetString1076. The field order
                                    ' differs from the sheet layout, with sHTTT and sNoiDung
                                    ' before the record columns, so a change to one layout does
                                    ' not carry over to the other.
                                    If withCode Then
                                        sTmp = sCode + gs.GetString1076()
                                    Else
                                        sTmp = gs.EmptyText()
                                    End If
                                    sTmp = sTmp + sHTTT + gs.GetString1076()
                                    sTmp = sTmp + sNoiDung + gs.GetString1076()
                                    sTmp = sTmp + (reader.Item(gs.GetStringSlot2395()) & gs.GetString1076())
                                    sTmp = sTmp + ReadTextFromHTML(reader.Item(gs.CachedString723()).ToString) + gs.GetString1076()
                                    ' Appended with no separator after it, in the position where
                                    ' the sheet writes GetString1102.
                                    sTmp = sTmp + gs.StringAt17874()
                                    sTmp = sTmp + kind + gs.GetString1076()
                                    sTmp = sTmp + ResolvePageKey(reader.Item(gs.LocalizedText7646()).ToString) + gs.GetString1076()
                                    sTmp = sTmp + sType + gs.GetString1076()
                                    sTmp = sTmp + ReportHelpers.FormatNumberValue(reader.Item(gs.CachedString732()), gs.CachedText1523()).Trim() + gs.GetString1076()
                                    sTmp = sTmp + ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(0), gs.GetString5799()).Trim + gs.GetString1076()
                                    sTmp = sTmp + ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(1), gs.CachedText1523()).Trim + gs.GetString1076()
                                    sTmp = sTmp + ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(2), gs.CachedText1523()).Trim + gs.GetString1076()
                                    sTmp = sTmp + ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(3), gs.CachedText1523()).Trim + gs.GetString1076()
                                    sTmp = sTmp + ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(4), gs.CachedText1523()).Trim + gs.GetString1076()
                                    sTmp = sTmp + ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(5), gs.CachedText1523()).Trim + gs.GetString1076()
                                    sTmp = sTmp + (ndanhsachkekhailuythe.Item(nKetQua)(10) & gs.GetString1076())
                                    sTmp = sTmp + ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(6), gs.CachedText1523()).Trim + gs.GetString1076()
                                    sTmp = sTmp + ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(7), gs.CachedText1523()).Trim + gs.GetString1076()
                                    sTmp = sTmp + ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(8), gs.CachedText1523()).Trim + gs.GetString1076()
                                    ' If slot 9 or the last column cannot be produced, those
                                    ' trailing fields are dropped but the line is still written.
                                    Try
                                        sTmp = sTmp + ReportHelpers.FormatNumberValue(ndanhsachkekhailuythe.Item(nKetQua)(9), gs.CachedText1523()).Trim + gs.GetString1076()
                                        sTmp = sTmp + IIf(reader.Item(gs.StringAt6533()) > 0 And reader.Item(gs.StringAt6439()).ToString.Trim <> gs.EmptyText(), reader.Item(gs.StringAt6439()).ToString.Trim, reader.Item(gs.FallbackField()).ToString.Trim)
                                    Catch
                                    End Try
                                    ' Each line ends with CachedText1528, the same ending used for
                                    ' log entries.
                                    FileHelper.FileSystem.WriteAllText(textFile, sTmp + gs.CachedText1528(), True)

                                End If
                                row += 1
                            Next
                        End If
                    End If

                    ' The step is taken for every record that gets this far, whether it was kept
                    ' or not.
                    MainForm.ProgressForm.PerformStep()
                Catch

                End Try
            End While

            reader.Close()
            cmd.Dispose()
            ' Closed only after the main loop; an error raised before this point goes to the outer
            ' Catch and skips the close.
            MainForm.ProgressForm.Close()
            Try
                ' The test uses the literal 5, the default start. A text-mode run that began at
                ' the default row and wrote nothing removes its empty text file.
                If row = 5 And RadioButtonOne.Checked Then
                    FileHelper.FileSystem.DeleteFile(textFile)
                End If
            Catch
            End Try
        Catch
            ' Errors outside the per-record handler are shown in a message box, and the row
            ' reached so far is still returned.
            MsgBox(Err.Description)
        End Try

        Return row
    End Function

    ''' <summary>
    ''' Adds slot 1 of every group array, so an empty list gives 0. Each element must be an Object
    ''' array; slot 1 is added under late binding, so an unset slot counts as 0. Example: groups
    ''' holding 10 and 15 in slot 1 give 25.
    ''' </summary>
    Private Function SumSlot1(ByVal groups As ArrayList) As Double
        Dim nTong As Double = 0
        For Each nNhom As Object() In groups
            nTong += nNhom(1)
        Next
        Return nTong
    End Function

#End Region

End Class
End Namespace
