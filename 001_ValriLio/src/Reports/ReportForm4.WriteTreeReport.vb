' Writes one nested, indented report section to a stream writer, reading the database in two
' passes one row at a time. WriteTreeReport runs the same query twice, with one piece of it chosen
' by the pass. Each row is filtered by a looked-up prefix and by its type and code columns. Its
' line items come either from the row itself or from a summed detail query, and it is written as
' group, record and item blocks. The level counter is shared with the caller by reference: it is
' raised before opening lines and lowered after closing lines, so each raise needs a matching
' lowering to keep the nesting balanced. The last group key, the per-group record count and the
' header count are kept across both passes.
Imports Localization
Imports App.Forms

Namespace Reports
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' On a normal run this returns the caller's title unchanged if no record was written.
    ''' Otherwise it returns a fixed StringTable text, after closing the open blocks, and level ends
    ''' one above its entry value. When pretty is False every indent collapses to an empty string
    ''' and no line-break text is appended.
    ''' </summary>
    Private Function WriteTreeReport(ByVal title As String,
                       ByRef writer As System.IO.StreamWriter,
                       ByVal pretty As Boolean,
                       ByRef level As Integer,
                       ByVal tag As String) As String
        Try
            Dim itemCount As Integer = 0
            Dim headerCount As Integer = 0
            Dim indent As String = StringTable.EmptyText
            Dim spareText As String = StringTable.EmptyText
            Dim prefix As String = StringTable.EmptyText
            Dim unusedCommand As OleDb.OleDbCommand = Nothing
            Dim unusedReader As OleDb.OleDbDataReader = Nothing
            Dim unusedCommand2 As OleDb.OleDbCommand = Nothing
            Dim unusedReader2 As OleDb.OleDbDataReader = Nothing
            Dim items As New ArrayList
            Dim itemIndex As Integer = 0
            Dim include As Boolean = True
            Dim category As String = StringTable.EmptyText
            Dim spareText2 As String = StringTable.EmptyText
            Dim lastInvoice As String = StringTable.EmptyText
            Dim code As String = StringTable.EmptyText
            Dim invoiceType As Integer = 0
            Dim amount As Double = 0
            Dim typeCode As String = StringTable.EmptyText
            Dim separator As String = StringTable.EmptyText
            Dim flag As String = StringTable.GetString1102
            ' The passes differ only in the source query piece, the detail query choice and one
            ' written field. lastInvoice, itemCount and headerCount are not reset between passes,
            ' so the header is written once. A pass 2 row whose group key matches the last pass 1
            ' row continues that group.
            For passIndex = 1 To 2
                ' The progress maximum comes from a per-pass scalar query converted with Val.
                ' StepProgress is called once for every row read, whether or not the row is
                ' written.
                App.Forms2.MainForm.ProgressForm.ProgressBar.Maximum = Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.GetString8634 & IIf(passIndex = 2, StringTable.CachedText1270, StringTable.CachedText1269) & StringTable.TextEntry17644, True))
                App.Forms2.MainForm.ProgressForm.ShowMessage(StringTable.TextEntry17520 & IIf(passIndex = 2, StringTable.TextEntry17522, StringTable.TextEntry17521) & StringTable.TextEntry17523)
                Dim command As New OleDb.OleDbCommand(StringTable.GetCachedString2947 & IIf(passIndex = 2, StringTable.CachedText1270, StringTable.CachedText1269) & StringTable.StringAt18045, DataHelpers.Db.connectionString)
                Dim reader As OleDb.OleDbDataReader = command.ExecuteReader
                Dim prefixValue As String
                Try
                While reader.Read
                    prefixValue = DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString8613 & reader(StringTable.CachedString784), True).ToString.Trim
                    ' include starts False when the trimmed looked-up value equals any of the
                    ' three StringTable texts, and True otherwise. A row excluded here is never
                    ' turned back on by the type rules below.
                    include = IIf(prefixValue = StringTable.GetString4043 = True Or prefixValue = StringTable.AltPrefix = True Or prefixValue = StringTable.ThirdPrefix = True, False, True)
                    ' items is replaced for every row, so line items never carry over from one row
                    ' to the next.
                    items = New ArrayList
                    ' If any of these reads fails, the Catch leaves the failed field and the ones
                    ' after it holding the defaults set just below.
                    invoiceType = 0
                    typeCode = StringTable.EmptyText
                    amount = 0
                    flag = StringTable.GetString1102
                    Try
                        invoiceType = reader(StringTable.GetStringSlot2365).ToString
                        typeCode = reader(StringTable.GetStringSlot2367).ToString
                        amount = reader(StringTable.LocalizedText7594).ToString
                        ' The default flag is the same text as the non-matching case, so a failed
                        ' read is written as a non-match.
                        flag = IIf(reader(StringTable.TextEntry17525).ToString = StringTable.AltPrefix, StringTable.GetString1018, StringTable.GetString1102)
                    Catch

                    End Try
                    category = StringTable.CachedText1438
                    ' Category depends only on invoiceType. Type 4 gives one text; type 8 gives
                    ' one of two texts depending on whether typeCode matches a given value; every
                    ' other type keeps the default.
                    Select Case invoiceType
                        Case 4
                            category = StringTable.GetString4766
                        Case 8
                            If typeCode = StringTable.GetStringSlot2372 Then
                                category = StringTable.GetString4765
                            Else
                                category = StringTable.GetString4764
                            End If
                        Case Else
                            category = StringTable.CachedText1438
                    End Select
                    ' For rows that passed the prefix check, type 3 is kept and types 5, 6 and 7
                    ' are dropped. Other types are kept when the type is 4 or 8 or typeCode is
                    ' TypeCodeA. With TypeCodeB a row is kept only when another column equals 2
                    ' and amount is above 250000: amount 300000 is kept, exactly 250000 is
                    ' dropped. Any other code drops the row.
                    If include = True Then
                        include = False
                        Select Case invoiceType
                            Case 3
                                include = True
                            Case Else
                        End Select
                        If invoiceType <> 3 And invoiceType <> 5 And invoiceType <> 6 And invoiceType <> 7 Then
                            If typeCode = StringTable.TypeCodeA Or invoiceType = 4 Or invoiceType = 8 Then
                                include = True
                            ElseIf typeCode = StringTable.TypeCodeB Then
                                include = IIf(reader(StringTable.CachedText1315) = 2 And amount > 250000, True, False)
                            End If
                        End If
                    End If

                    If include = True Then
                        ' Only rows for which CheckNumber returns True on this column are written;
                        ' the others still advance the progress bar.
                        If CheckNumber(reader(StringTable.StringAt7246)) = True Then
                            itemIndex = 0
                            code = FormatCode(reader(StringTable.GetStringSlot2417))
                            ' When this column equals 1, the row itself supplies one three-value
                            ' item. An error while reading those values is shown in a message box
                            ' and leaves items empty.
                            If reader(StringTable.LocalizedText7601) = 1 Then
                                Try
                                    Dim entry(2) As Object
                                    entry(0) = reader(StringTable.GetStringSlot2502)
                                    entry(1) = reader(StringTable.GetStringSlot2501)
                                    entry(2) = reader(StringTable.GetStringSlot2476)
                                    items.Add(entry)
                                    itemIndex = items.Count - 1
                                Catch
                                    MsgBox(Err.Description)
                                End Try
                            Else
                                ' Otherwise the items come from a detail query chosen by pass and
                                ' keyed by a column of the current row. Detail rows sharing the
                                ' same first value are merged into one item by summing their
                                ' second and third values.
                                Dim detailCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand(StringTable.DetailQueryStart & BalanceTools.Choice88 & StringTable.StringAt18046 & BalanceTools.Choice89 & StringTable.DetailQueryMiddle & IIf(passIndex = 1, BalanceTools.Choice10, BalanceTools.Choice09) & StringTable.StringAt7263 & reader(StringTable.GetStringSlot2343) & StringTable.GetStringSlot2341, DataHelpers.Db.connectionString)
                                Dim detailReader As OleDb.OleDbDataReader = detailCommand.ExecuteReader
                                Try
                                While detailReader.Read
                                    Dim detailEntry(2) As Object
                                    Dim lastIndex As Integer = items.Count - 1
                                    itemIndex = 0
                                    ' Linear search for an item with the same key; if none
                                    ' matches, itemIndex ends equal to items.Count. With keys 5
                                    ' and 8 stored, detail key 8 stops at index 1, while key 9
                                    ' ends at index 2 and is appended.
                                    Do Until itemIndex > lastIndex
                                        If detailReader(StringTable.GetStringSlot2502) = items(itemIndex)(0) Then
                                            detailEntry = items(itemIndex)
                                            Exit Do
                                        End If
                                        itemIndex += 1
                                    Loop
                                    ' detailEntry is declared inside the loop, so each new key
                                    ' gets its own array and no two items share one.
                                    If itemIndex = items.Count Then
                                        detailEntry(0) = detailReader(StringTable.GetStringSlot2502)
                                        items.Add(detailEntry)
                                        itemIndex = items.Count - 1
                                    End If
                                    items(itemIndex)(1) += detailReader(StringTable.GetStringSlot2460)
                                    items(itemIndex)(2) += detailReader(StringTable.GetStringSlot2476)
                                End While
                                Finally
                                DataHelpers.ReleaseReader(detailCommand, detailReader, Nothing)
                                End Try
                            End If
                            ' The gathered item list and the current row are passed on here, after
                            ' all items are collected and before anything for this row is written.
                            Call AccumulateRecords(items, reader, Nothing)
                            ' The indent is two spaces per level, so level 3 gives six spaces. It
                            ' is rebuilt from level before every write and trimmed to empty when
                            ' pretty is False.
                            indent = Space(level * 2)
                            indent = IIf(pretty = True, indent, indent.Trim)
                            ' The title line is written only for the first record of the whole
                            ' call, since headerCount is never reset.
                            If headerCount = 0 Then
                                writer.Write(indent & title & StringTable.StringAt18047 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                                headerCount += 1
                            End If
                            ' A change in the trimmed group key closes the previous group first.
                            ' Level is lowered three times, undoing the two raises of the group
                            ' opening and the raise of its first record, before the new group
                            ' opens.
                            If lastInvoice <> reader(StringTable.GetStringSlot2642).ToString.Trim Then
                                If lastInvoice <> StringTable.EmptyText Then
                                    level = level - 1
                                    indent = Space(level * 2)
                                    indent = IIf(pretty = True, indent, indent.Trim()) '縮排
                                    writer.Write(indent & StringTable.GetStringSlot2359 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                                    level = level - 1
                                    indent = Space(level * 2)
                                    indent = IIf(pretty = True, indent, indent.Trim()) '縮排
                                    writer.Write(indent & StringTable.GetStringSlot2391 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                                    level = level - 1
                                End If
                                lastInvoice = reader(StringTable.GetStringSlot2642).ToString.Trim
                                ' prefix is the first two characters of the group key and goes
                                ' into every record of that group; Mid returns fewer characters
                                ' for a shorter key.
                                prefix = Mid(lastInvoice, 1, 2)
                                level += 1
                                indent = Space(level * 2)
                                indent = IIf(pretty = True, indent, indent.Trim()) '縮排
                                writer.Write(indent & StringTable.GetStringSlot2379 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                                level += 1
                                indent = Space(level * 2)
                                indent = IIf(pretty = True, indent, indent.Trim()) '縮排
                                writer.Write(indent & StringTable.StringAt18023 & lastInvoice & StringTable.GetStringSlot2383 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                                writer.Write(indent & StringTable.StringAt18048 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                                ' Resetting itemCount makes the next record raise level once and
                                ' omit its leading separator.
                                itemCount = 0
                            End If
                            '開始寫入欄位資料
                            ' Later records of the same group open at the level the previous record
                            ' closed at.
                            If itemCount = 0 Then level += 1
                            indent = Space(level * 2)
                            indent = IIf(pretty = True, indent, indent.Trim()) '縮排
                            ' Records after the first in a group are preceded by the separator
                            ' text; the first record's opener stands alone.
                            writer.Write(indent & IIf(itemCount = 0, StringTable.EmptyText, StringTable.GetString1076) & StringTable.GetStringSlot2379 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                            level += 1
                            indent = Space(level * 2)
                            indent = IIf(pretty = True, indent, indent.Trim()) '縮排
                            writer.Write(indent & StringTable.GetString5009 & reader(StringTable.GetStringSlot2395).ToString.Trim & StringTable.GetStringSlot2383 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                            writer.Write(indent & StringTable.GetString5010 & mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(reader(StringTable.CachedString723).ToString).ToString.Replace(StringTable.GetString1125, StringTable.CachedText1480) & StringTable.GetStringSlot2383 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                            ' This is the only record field whose text depends on the pass.
                            writer.Write(indent & StringTable.StringAt18049 & IIf(passIndex = 2, StringTable.CachedString700, StringTable.LazyString2010) & StringTable.GetStringSlot2383 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                            writer.Write(indent & StringTable.GetString5020 & ReportHelpers.FormatNumberValue(reader(StringTable.CachedString732).ToString, StringTable.CachedText1523).Trim & StringTable.GetString1076 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                            writer.Write(indent & StringTable.GetString5018 & prefix & StringTable.GetStringSlot2383 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                            writer.Write(indent & StringTable.StringAt18025 & flag & StringTable.GetStringSlot2383 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                            writer.Write(indent & StringTable.GetString5017 & category & StringTable.GetStringSlot2383 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                            ' Written only when the column's Val is nonzero. The value is divided
                            ' by 100 and rounded to two places, so a stored 1234 is written as
                            ' 12.34 and 5 as 0.05.
                            If Val(reader(StringTable.LocalizedText7669).ToString) <> 0 Then
                                writer.Write(indent & StringTable.StringAt18026 & Math.Round((reader(StringTable.LocalizedText7669) / 100), 2).ToString() & StringTable.GetString1076 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                            End If
                            writer.Write(indent & StringTable.StringAt18027 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                            ' itemIndex is reused as the loop counter, and items are numbered from
                            ' 1 in the output.
                            For itemIndex = 0 To items.Count - 1
                                ' An error while writing one item is ignored. Output made before
                                ' the failure stays in place, level is set to where the item would
                                ' have left it, and the loop moves on to the next item.
                                Dim itemLevel As Integer = level
                                Try
                                    level += 1
                                    indent = Space(level * 2)
                                    indent = IIf(pretty = True, indent, indent.Trim()) '縮排
                                    writer.Write(indent & StringTable.GetStringSlot2379 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                                    level = level + 1
                                    indent = Space(level * 2)
                                    indent = IIf(pretty = True, indent, indent.Trim()) '縮排
                                    writer.Write(indent & StringTable.StringAt18028 & CStr(itemIndex + 1) & StringTable.GetString1076 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                                    writer.Write(indent & StringTable.StringAt18029 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                                    level += 1
                                    indent = Space(level * 2)
                                    indent = IIf(pretty = True, indent, indent.Trim()) '縮排
                                    writer.Write(indent & StringTable.GetString5021 & ReportHelpers.FormatNumberValue(items(itemIndex)(1), StringTable.CachedText1523).Trim & StringTable.GetString1076 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                                    writer.Write(indent & StringTable.StringAt18030 & ReportHelpers.FormatNumberValue(items(itemIndex)(0), StringTable.GetString5799) & StringTable.GetString1076 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                                    ' When the column used in the inclusion rule equals 2, one
                                    ' value is written: the product of the item's second and first
                                    ' values divided by 100. Otherwise the product divided by 200
                                    ' is written twice under two field names. Values 5 and 500
                                    ' give 25 in the first case and 12.5 twice in the second.
                                    If reader(StringTable.CachedText1315) = 2 Then
                                        writer.Write(indent & StringTable.GetString5022 & ReportHelpers.FormatNumberValue(items(itemIndex)(1) * items(itemIndex)(0) / 100, StringTable.CachedText1523).Trim & StringTable.GetString1076 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                                    Else
                                        writer.Write(indent & StringTable.GetString5023 & ReportHelpers.FormatNumberValue(items(itemIndex)(1) * items(itemIndex)(0) / 200, StringTable.CachedText1523).Trim & StringTable.GetString1076 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                                        writer.Write(indent & StringTable.GetString5024 & ReportHelpers.FormatNumberValue(items(itemIndex)(1) * items(itemIndex)(0) / 200, StringTable.CachedText1523).Trim & StringTable.GetString1076 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                                    End If
                                    writer.Write(indent & StringTable.StringAt18031 & ReportHelpers.FormatNumberValue(items(itemIndex)(2), StringTable.CachedText1523).Trim & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                                    level -= 1
                                    indent = Space(level * 2)
                                    indent = IIf(pretty = True, indent, indent.Trim()) '縮排
                                    writer.Write(indent & StringTable.GetStringSlot2483 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                                    level -= 1
                                    indent = Space(level * 2)
                                    indent = IIf(pretty = True, indent, indent.Trim()) '縮排
                                    ' Only items before the last write this trailing text and
                                    ' lower level one step further. The last item leaves level one
                                    ' higher, for the closer written after the loop.
                                    If itemIndex < items.Count - 1 Then
                                        writer.Write(indent & StringTable.GetStringSlot2391 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                                        level -= 1
                                        indent = Space(level * 2)
                                        indent = IIf(pretty = True, indent, indent.Trim()) '縮排
                                    End If

                                Catch
                                    ' The recovered level matches where a finished item would
                                    ' leave it: itemLevel for items before the last and one above
                                    ' it for the last, which the block after the loop expects.
                                    level = IIf(itemIndex < items.Count - 1, itemLevel, itemLevel + 1)
                                    indent = Space(level * 2)
                                    indent = IIf(pretty = True, indent, indent.Trim()) '縮排
                                End Try
                            Next
                            ' Skipped when there are no items, so level is not lowered here.
                            If items.Count > 0 Then
                                writer.Write(indent & StringTable.GetStringSlot2483 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                                level -= 1
                            End If
                            indent = Space(level * 2)
                            indent = IIf(pretty = True, indent, indent.Trim()) '縮排
                            ' The record closes in two steps, returning level to the value its
                            ' opener was written at, so the next record of the same group opens
                            ' there.
                            writer.Write(indent & StringTable.GetStringSlot2359 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                            level -= 1
                            indent = Space(level * 2)
                            indent = IIf(pretty = True, indent, indent.Trim()) '縮排
                            ' itemCount counts records written in the current group and is reset
                            ' only when a group opens.
                            itemCount += 1
                            writer.Write(indent & StringTable.GetStringSlot2483 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                            separator = StringTable.GetString1076
                        End If
                    End If
                    App.Forms2.MainForm.ProgressForm.StepProgress()
                End While
                Finally
                ' The outer command and reader are released in Finally even if writing fails,
                ' before the next pass opens its own.
                DataHelpers.ReleaseReader(command, reader, Nothing)
                End Try
            Next
            ' itemCount is 0 here only if no record was ever written, since each group reset is
            ' followed by an increment for its first record. Otherwise the open group and section
            ' are closed and the title is replaced, so the caller can see that output was
            ' produced.
            If itemCount > 0 Then
                level -= 1
                indent = Space(level * 2)
                indent = IIf(pretty = True, indent, indent.Trim()) '縮排
                writer.Write(indent & StringTable.GetStringSlot2359 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                level -= 1
                indent = Space(level * 2)
                indent = IIf(pretty = True, indent, indent.Trim()) '縮排
                writer.Write(indent & StringTable.GetStringSlot2483 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                writer.Write(indent & StringTable.GetStringSlot2359 & IIf(pretty = True, StringTable.CachedText1528, StringTable.EmptyText))
                title = StringTable.GetString1076
            End If
            App.Forms2.MainForm.ProgressForm.Close()
        Catch
            ' An error escaping the inner handlers ends the whole section. Text already written
            ' stays in the writer and level keeps whatever value it had reached.
            MsgBox(StringTable.StringAt18050 & Err.Description)
        End Try
        ' This is the fixed text if any record was written, and the caller's title otherwise.
        Return title
    End Function


End Class
End Namespace
