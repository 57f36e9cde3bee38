' Exports the rows of one entry type from the database, either into worksheet cells or as
' delimited lines appended to a text file. ExportToWorksheet reads a main query row by row and
' decides from status, kind, category and amount whether each row is included. For each included
' row it builds a list of three-slot item arrays and adds the row's amounts into the caller's
' totals array. It then writes one worksheet row or file line per item. SumItemAmounts supplies
' the slot-1 sum that goes into totals column 5. The function returns the next unused row, which
' starts at 5.
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Data.OleDb
Imports Localization
Imports App.Forms
Imports DataEntry

Namespace Reports
Partial Public Class ReportForm4
    Inherits Form

#Region ""


    Private Function ExportToWorksheet(sheet As Excel.Worksheet, entryType As String, outputPath As String, Optional includeDetails As Boolean = True, Optional rowIndex As Integer = 5, Optional logPath As String = "", Optional totals As Double() = Nothing) As Integer
        Try
            Dim statusCode As Integer = 0
            Dim include As Boolean = True
            Dim docNumber, accountName, description, docDate As String
            Dim line As String = StringTable.EmptyText
            Dim kind As Integer = 0
            Dim itemIndex As Integer = 0
            Dim category As String = StringTable.EmptyText
            Dim amount As Double = 0
            Dim kindText As String = StringTable.EmptyText
            ' The progress bar maximum comes from a count query over the same entry type as the
            ' main query below. Val turns a non-numeric or empty result into 0 instead of
            ' throwing.
            My.Forms.ProgressForm.ProgressBar1.Maximum = Val(DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8634 & IIf(entryType = StringTable.LazyString2010, StringTable.CachedText1269, StringTable.CachedText1270) & StringTable.TextEntry17644, True))
            My.Forms.ProgressForm.SetStatus(StringTable.TextEntry17520 & IIf(entryType = StringTable.LazyString2010, StringTable.TextEntry17521, StringTable.TextEntry17522) & StringTable.TextEntry17523)
            Dim detailFlag As Integer = IIf(includeDetails, 1, 0)
            ' The same IIf choice as the count query selects which of the two sources to read. The
            ' main reader stays open for the whole loop, while the per-row lookups run on separate
            ' connections.
            Dim command As New OleDbCommand(StringTable.GetCachedString2947 & IIf(entryType = StringTable.LazyString2010, StringTable.CachedText1269, StringTable.CachedText1270) & StringTable.TextEntry17645, DataHelpers.ConnectionHolder2.connectionString)
            Dim reader As OleDbDataReader = command.ExecuteReader
            Do While reader.Read
                ' The status code is reset for each row, so a skipped or failed lookup leaves 0
                ' rather than the previous row's code. Only a code of 2 changes the status column
                ' later.
                statusCode = 0
                Try
                    ' The lookup runs only when this field differs from StatusValue. Any failure
                    ' is swallowed and leaves the code at 0.
                    If reader.Item(StringTable.LocalizedText7593) <> StringTable.StatusValue Then
                        statusCode = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.TextEntry17646 & reader.Item(StringTable.GetStringSlot2366), True)
                    End If
                Catch
                End Try
                Try
                    Dim statusText As String = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8613 & reader.Item(StringTable.CachedString784), True).ToString.Trim
                    If includeDetails Then
                        ' The two branches are mirror images. With details on, rows whose status
                        ' is one of the three listed values are dropped. With details off, only
                        ' those rows are kept.
                        include = IIf(statusText = StringTable.GetString4043 Or statusText = StringTable.ExcludedStatus2 Or statusText = StringTable.ExcludedStatus3, False, True)
                    Else
                        include = IIf(statusText = StringTable.GetString4043 Or statusText = StringTable.ExcludedStatus2 Or statusText = StringTable.ExcludedStatus3, True, False)
                    End If
                    ' These variables are declared outside the loop, so they are reset here and a
                    ' failed read or conversion leaves the defaults, not the previous row's values.
                    kind = 0
                    category = StringTable.EmptyText
                    amount = 0
                    Try
                        ' Each conversion can throw, and the catch stops the sequence. If kind
                        ' fails to convert, category and amount are not read at all and keep the
                        ' defaults set just above.
                        kind = reader.Item(StringTable.GetStringSlot2365).ToString
                        category = reader.Item(StringTable.GetStringSlot2367).ToString
                        amount = reader.Item(StringTable.LocalizedText7594).ToString
                    Catch
                    End Try
                    ' The kind label depends only on kind and, for kind 8, on category. It is
                    ' computed for every row, including rows that are later excluded.
                    Select Case kind
                        Case 4
                            kindText = StringTable.TextEntry17647
                        Case 8
                            If category = StringTable.GetStringSlot2372 Then
                                kindText = StringTable.TextEntry17648
                            Else
                                kindText = StringTable.TextEntry17649
                            End If
                        Case Else
                            kindText = StringTable.TextEntry17650
                    End Select
                    ' The second filter runs only on rows that passed the status test, and it
                    ' starts again from False. Kind 3 is always kept. Kinds 5, 6 and 7 are always
                    ' dropped. Any other kind is kept only through category A or B.
                    If include Then
                        include = False
                        If kind = 3 Then
                            include = True
                        End If
                        If kind <> 3 And kind <> 5 And kind <> 6 And kind <> 7 Then
                            If category = StringTable.CategoryCodeA Then
                                If includeDetails Then
                                    include = True
                                End If
                            ElseIf category = StringTable.CategoryCodeB Then
                                ' Both conditions must hold, and the amount test is strict. For
                                ' example, field 2 with amount 300000 is kept, field 2 with amount
                                ' 250000 is dropped, and field 1 with any amount is dropped.
                                include = IIf(reader.Item(StringTable.CachedText1315) = 2 And amount > 250000, True, False)
                            End If
                        End If
                    End If

                    If include Then
                        ' Rows whose account fails IsAccountIncluded produce no output and no
                        ' totals, but they still step the progress bar.
                        If IsAccountIncluded(reader.Item(StringTable.StringAt7246)) Then
                            itemIndex = 0
                            Dim items As New ArrayList
                            docNumber = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText1527 & reader.Item(StringTable.CachedString784), True)
                            accountName = GetAccountName(reader.Item(StringTable.GetStringSlot2417))
                            Try
                                ' A blank document number is logged only in the detailed layout,
                                ' by appending to logPath. Any write failure is ignored and the
                                ' export continues.
                                If docNumber.Trim = StringTable.EmptyText And includeDetails Then
                                    My.Computer.FileSystem.WriteAllText(logPath, String.Concat(sheet.Name, StringTable.TextEntry17528, reader.Item(StringTable.GetStringSlot2395).ToString, StringTable.TextEntry17529, reader.Item(StringTable.CachedString732), StringTable.LogSuffix, StringTable.CachedText1528), True)
                                End If
                            Catch

                            End Try
                            Try
                                description = reader.Item(StringTable.StringAt6513).ToString
                                docDate = FormatDocDate(reader.Item(StringTable.GetString4673).ToString)
                                ' The description is rebuilt only when the field matches
                                ' CachedText1437 and CheckBoxTwelve is checked. The month is
                                ' added, padded to two digits, only when its flag is 1, and the
                                ' separator only when the prefix flag is 1.
                                If reader.Item(StringTable.GetStringSlot2370) = StringTable.CachedText1437 Then
                                    If CheckBoxTwelve.Checked Then
                                        description = ImportModule.RecordValues(ImportModule.PrefixIndex) & IIf(DataHelpers.TargetObject(DataHelpers.MonthFlagIndex) = 1, TextFormatter.PadLeft(mySWTOOL.melraRel.ToolModule.GetMon(docDate, False), 2, "0"c), StringTable.EmptyText) & IIf(DataHelpers.TargetObject(DataHelpers.PrefixFlagIndex) = 1, StringTable.GetString1125, StringTable.EmptyText) & description & ImportModule.RecordValues(ImportModule.SuffixIndex)
                                    End If
                                End If
                            Catch
                            End Try

                            ' When this field matches GetString1018, the items list stays empty.
                            ' The totals below are still updated, but the For loop that writes
                            ' rows runs zero times.
                            If (reader.Item(StringTable.StringAt6520).ToString = StringTable.GetString1018) Then
                            ElseIf reader.Item(StringTable.LocalizedText7601) = 1 Then
                                ' A flag of 1 means the row itself is the only item. Its three
                                ' slots are copied straight from the row, with slot 1 taken from
                                ' GetStringSlot2501.
                                Try
                                    Dim item(2)
                                    item(0) = reader.Item(StringTable.GetStringSlot2502)
                                    item(1) = reader.Item(StringTable.GetStringSlot2501)
                                    item(2) = reader.Item(StringTable.GetStringSlot2476)
                                    items.Add(item)
                                    itemIndex = items.Count - 1
                                Catch er As Exception
                                    MsgBox(Err.Description)
                                End Try
                            Else
                                ' Otherwise, detail rows for this record are fetched from one of
                                ' two sources, chosen by the same field as the description rule.
                                ' The Finally block closes the detail reader even when a
                                ' conversion inside the loop throws.
                                Dim detailCommand As New OleDbCommand(StringTable.StringAt7187 & IIf(reader.Item(StringTable.GetStringSlot2370) = StringTable.CachedText1437, BalanceTools.Choice88, BalanceTools.Choice89) & StringTable.StringAt7263 & reader.Item(StringTable.GetStringSlot2343) & StringTable.GetStringSlot2341, DataHelpers.ConnectionHolder2.connectionString)
                                Dim detailReader As OleDbDataReader = detailCommand.ExecuteReader
                                Try
                                Do While detailReader.Read
                                    Dim entry(2)
                                    ' This is a linear search on slot 0. If the For loop finishes
                                    ' without Exit For, itemIndex ends at items.Count, which marks
                                    ' the key as new.
                                    For itemIndex = 0 To items.Count - 1
                                        If detailReader.Item(StringTable.GetStringSlot2502) = items(itemIndex)(0) Then
                                            entry = items(itemIndex)
                                            Exit For
                                        End If
                                    Next
                                    ' A new key gets a fresh three-slot array. Slots 1 and 2 start
                                    ' as Nothing, which late-bound addition treats as zero on the
                                    ' first add.
                                    If itemIndex = items.Count Then
                                        entry(0) = detailReader.Item(StringTable.GetStringSlot2502)
                                        items.Add(entry)
                                        itemIndex = items.Count - 1
                                    End If
                                    ' Detail rows with the same key are summed into one item. For
                                    ' example, detail rows (A,10,1), (B,5,2) and (A,3,4) give the
                                    ' items [A,13,5] and [B,5,2].
                                    items(itemIndex)(1) += (detailReader.Item(StringTable.GetStringSlot2460))
                                    items(itemIndex)(2) += (detailReader.Item(StringTable.GetStringSlot2476))
                                Loop
                                Finally
                                detailReader.Close()
                                detailCommand.Dispose()
                                End Try
                            End If
                            Try
                                ' AccumulateRecords fills sums from the items and the row. The
                                ' totals array must have at least seven slots. If it is Nothing or
                                ' shorter, the exception is caught here and shown, and the row is
                                ' still written below.
                                Dim sums(4) As Double
                                AccumulateRecords(items, reader, sums)
                                ' The row count in slot 0 always goes up, whatever the entry type.
                                ' Only slots 1 to 6 flip sign for CachedString700.
                                totals(0) += 1
                                ' For the CachedString700 entry type, every amount is subtracted
                                ' instead of added. Mixing both types into one totals array
                                ' therefore nets them against each other.
                                If entryType = StringTable.CachedString700 Then
                                    totals(1) -= (reader.Item(StringTable.AmountField1) + sums(1))
                                    totals(2) -= (reader.Item(StringTable.AmountField2) + sums(2))
                                    totals(3) -= (reader.Item(StringTable.AmountField3) + sums(3))
                                    totals(4) -= (reader.Item(StringTable.GetStringSlot2476) + sums(4))
                                    ' Column 5 takes the sum of slot 1 over all items.
                                    totals(5) -= SumItemAmounts(items)
                                    totals(6) -= reader.Item(StringTable.CachedString732)
                                Else
                                    totals(1) += (reader.Item(StringTable.AmountField1) + sums(1))
                                    totals(2) += (reader.Item(StringTable.AmountField2) + sums(2))
                                    totals(3) += (reader.Item(StringTable.AmountField3) + sums(3))
                                    totals(4) += (reader.Item(StringTable.GetStringSlot2476) + sums(4))
                                    totals(5) += SumItemAmounts(items)
                                    totals(6) += reader.Item(StringTable.CachedString732)
                                End If

                            Catch
                                MsgBox(Err.Description)
                            End Try

                            ' One output row or line is produced per item, and the header fields
                            ' of the main row repeat on each one.
                            For itemIndex = 0 To items.Count - 1
                                ' RadioButtonTwo chooses worksheet cells. Otherwise each item
                                ' becomes a text line appended to outputPath. In both modes, the
                                ' detailed layout writes 13 fields and the summary layout writes
                                ' 10.
                                If RadioButtonTwo.Checked Then
                                    If includeDetails Then
                                        CallByName(sheet.Cells(rowIndex, 1), StringTable.LazyString2007, CallType.Let, docNumber)
                                        CallByName(sheet.Cells(rowIndex, 2), StringTable.LazyString2007, CallType.Let, reader.Item(StringTable.DateField).ToString)
                                        CallByName(sheet.Cells(rowIndex, 3), StringTable.LazyString2007, CallType.Let, reader.Item(StringTable.GetStringSlot2395))

                                        CallByName(sheet.Cells(rowIndex, 4), StringTable.LazyString2007, CallType.Let, FormatDocDate(reader.Item(StringTable.CachedString723).ToString))
                                        CallByName(sheet.Cells(rowIndex, 5), StringTable.LazyString2007, CallType.Let, entryType)
                                        CallByName(sheet.Cells(rowIndex, 6), StringTable.LazyString2007, CallType.Let, accountName)
                                        ' Column 7 shows GetString1018 only when the status lookup
                                        ' returned 2. A row whose field equals StatusValue is then
                                        ' forced to GetString1102.
                                        CallByName(sheet.Cells(rowIndex, 7), StringTable.LazyString2007, CallType.Let, IIf(statusCode = 2, StringTable.GetString1018, StringTable.GetString1102))
                                        Try
                                            If reader.Item(StringTable.LocalizedText7593).ToString = StringTable.StatusValue Then
                                                CallByName(sheet.Cells(rowIndex, 7), StringTable.LazyString2007, CallType.Let, StringTable.GetString1102)
                                            End If
                                        Catch
                                        End Try
                                        CallByName(sheet.Cells(rowIndex, 8), StringTable.LazyString2007, CallType.Let, kindText)
                                        CallByName(sheet.Cells(rowIndex, 9), StringTable.LazyString2007, CallType.Let, reader.Item(StringTable.CachedString732))
                                        CallByName(sheet.Cells(rowIndex, 10), StringTable.LazyString2007, CallType.Let, IIf(reader.Item(StringTable.LocalizedText7669) > 0, ReportHelpers.FormatNumberValue(reader.Item(StringTable.LocalizedText7669), StringTable.GetString5799), StringTable.EmptyText))
                                        CallByName(sheet.Cells(rowIndex, 11), StringTable.LazyString2007, CallType.Let, ReportHelpers.FormatNumberValue(items(itemIndex)(0), StringTable.GetString5799).Trim)
                                        CallByName(sheet.Cells(rowIndex, 12), StringTable.LazyString2007, CallType.Let, ReportHelpers.FormatNumberValue(items(itemIndex)(1), StringTable.CachedText1523).Trim)
                                        CallByName(sheet.Cells(rowIndex, 13), StringTable.LazyString2007, CallType.Let, ReportHelpers.FormatNumberValue(items(itemIndex)(2), StringTable.CachedText1523).Trim)
                                    Else
                                        ' In the summary layout, the first column is a label
                                        ' instead of the document number. Kinds 3 and 4 get one of
                                        ' two labels chosen by category, and every other kind gets
                                        ' GetCachedString2703.
                                        CallByName(sheet.Cells(rowIndex, 1), StringTable.LazyString2007, CallType.Let, IIf(kind = 3 Or kind = 4, IIf(category = StringTable.GetCachedString2705, StringTable.GetStringSlot2375, StringTable.GetStringSlot2374), StringTable.GetCachedString2703))
                                        CallByName(sheet.Cells(rowIndex, 2), StringTable.LazyString2007, CallType.Let, reader.Item(StringTable.GetStringSlot2395))
                                        CallByName(sheet.Cells(rowIndex, 3), StringTable.LazyString2007, CallType.Let, FormatDocDate(reader.Item(StringTable.CachedString723).ToString))
                                        CallByName(sheet.Cells(rowIndex, 4), StringTable.LazyString2007, CallType.Let, entryType)
                                        CallByName(sheet.Cells(rowIndex, 5), StringTable.LazyString2007, CallType.Let, accountName)
                                        CallByName(sheet.Cells(rowIndex, 6), StringTable.LazyString2007, CallType.Let, reader.Item(StringTable.CachedString732))
                                        CallByName(sheet.Cells(rowIndex, 7), StringTable.LazyString2007, CallType.Let, IIf(reader.Item(StringTable.LocalizedText7669) > 0, ReportHelpers.FormatNumberValue(reader.Item(StringTable.LocalizedText7669), StringTable.GetString5799), StringTable.EmptyText))
                                        CallByName(sheet.Cells(rowIndex, 8), StringTable.LazyString2007, CallType.Let, ReportHelpers.FormatNumberValue(items(itemIndex)(0), StringTable.GetString5799).Trim)
                                        CallByName(sheet.Cells(rowIndex, 9), StringTable.LazyString2007, CallType.Let, ReportHelpers.FormatNumberValue(items(itemIndex)(1), StringTable.CachedText1523).Trim)
                                        CallByName(sheet.Cells(rowIndex, 10), StringTable.LazyString2007, CallType.Let, ReportHelpers.FormatNumberValue(items(itemIndex)(2), StringTable.CachedText1523).Trim)
                                    End If
                                Else
                                    ' The fields are joined with the GetString1076 separator.
                                    ' Amounts are formatted and trimmed, and the value in column
                                    ' 10 is left blank unless it is positive.
                                    If includeDetails Then
                                        line = docNumber & StringTable.GetString1076
                                        line += reader.Item(StringTable.DateField).ToString & StringTable.GetString1076
                                        line += reader.Item(StringTable.GetStringSlot2395) & StringTable.GetString1076
                                        line += FormatDocDate(reader.Item(StringTable.CachedString723).ToString) & StringTable.GetString1076
                                        line += entryType & StringTable.GetString1076
                                        line += accountName & StringTable.GetString1076
                                        line += IIf(statusCode = 2, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1076
                                        line += kindText & StringTable.GetString1076
                                        line += ReportHelpers.FormatNumberValue(reader.Item(StringTable.CachedString732), StringTable.CachedText1523).Trim & StringTable.GetString1076
                                        line += IIf(reader.Item(StringTable.LocalizedText7669) > 0, ReportHelpers.FormatNumberValue(reader.Item(StringTable.LocalizedText7669), StringTable.GetString5799), StringTable.EmptyText) & StringTable.GetString1076
                                        line += ReportHelpers.FormatNumberValue(items(itemIndex)(0), StringTable.GetString5799).Trim & StringTable.GetString1076
                                        line += ReportHelpers.FormatNumberValue(items(itemIndex)(1), StringTable.CachedText1523).Trim & StringTable.GetString1076
                                        line += ReportHelpers.FormatNumberValue(items(itemIndex)(2), StringTable.CachedText1523).Trim
                                    Else
                                        line = IIf(kind = 3 Or kind = 4, IIf(category = StringTable.GetCachedString2705, StringTable.GetStringSlot2375, StringTable.GetStringSlot2374), StringTable.GetCachedString2703) & StringTable.GetString1076
                                        line += reader.Item(StringTable.GetStringSlot2395) & StringTable.GetString1076
                                        line += FormatDocDate(reader.Item(StringTable.CachedString723).ToString) & StringTable.GetString1076
                                        line += entryType & StringTable.GetString1076
                                        line += accountName & StringTable.GetString1076
                                        line += ReportHelpers.FormatNumberValue(reader.Item(StringTable.CachedString732), StringTable.CachedText1523).Trim & StringTable.GetString1076
                                        line += IIf(reader.Item(StringTable.LocalizedText7669) > 0, ReportHelpers.FormatNumberValue(reader.Item(StringTable.LocalizedText7669), StringTable.GetString5799), StringTable.EmptyText) & StringTable.GetString1076
                                        line += ReportHelpers.FormatNumberValue(items(itemIndex)(0), StringTable.GetString5799).Trim & StringTable.GetString1076
                                        line += ReportHelpers.FormatNumberValue(items(itemIndex)(1), StringTable.CachedText1523).Trim & StringTable.GetString1076
                                        line += ReportHelpers.FormatNumberValue(items(itemIndex)(2), StringTable.CachedText1523).Trim
                                    End If
                                    ' Each line is appended with the CachedText1528 terminator, so
                                    ' repeated calls with the same outputPath add to the existing
                                    ' file.
                                    My.Computer.FileSystem.WriteAllText(outputPath, String.Concat(line, StringTable.CachedText1528), True)
                                End If
                                ' rowIndex advances once per item in both modes. In file mode, it
                                ' therefore counts the written lines above the starting value.
                                rowIndex += 1
                            Next
                        End If
                    End If
                    ' The progress bar is stepped only when the row's Try block completes. A row
                    ' that throws shows a message, skips the step and moves on to the next row.
                    My.Forms.ProgressForm.StepProgress()
                Catch
                    MsgBox(Err.Description)
                End Try
            Loop
            reader.Close()
            command.Dispose()
            My.Forms.ProgressForm.Close()
            Try
                ' A rowIndex still at 5 means nothing was written, so in the mode chosen by
                ' RadioButtonOne the empty output file is removed. The check uses the literal 5,
                ' not the rowIndex argument, so it matches only when the call started at the
                ' default row.
                If rowIndex = 5 And RadioButtonOne.Checked Then
                    My.Computer.FileSystem.DeleteFile(outputPath)
                End If
            Catch
            End Try

        Catch
            MsgBox(Err.Description)
        End Try
        ' The returned value is the first unused row. After an outer failure, it is whatever row
        ' had been reached.
        Return rowIndex
    End Function

    ''' <summary>
    ''' Adds slot 1 of each item, for example [A,13,5] and [B,5,2] give 18. An empty list gives 0.
    ''' </summary>
    Private Function SumItemAmounts(items As ArrayList) As Double
        Dim total As Double = 0
        For Each entry As Object In items
            total += entry(1)
        Next
        Return total
    End Function

#End Region


End Class
End Namespace
