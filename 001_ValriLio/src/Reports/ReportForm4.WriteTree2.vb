' Builds a merged list of material rows for one report node and writes it to a text writer as
' nested entries, indented or not. WriteTree2 reads the main records first. It folds each item
' row, and up to five numbered cost sets per record, into an ArrayList of 13-slot object arrays.
' It then adds the rows of an additions query and subtracts the rows of a deductions query into
' that same list. Rows merge when they share an item code and either a name or, with chb_Carry
' checked, a spec and quantity; in split mode they must also share a group label. Output is
' written only after all three passes, so it shows net figures.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports MessagingToolkit.QRCode.Codec
Imports MessagingToolkit.QRCode.Codec.Data
Imports System.IO
Imports MTool.GTool
Imports MTool.SWTool
Imports System.Data.OleDb
Imports App.Forms
Imports App.Forms2
Imports Localization
Namespace Reports
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The function always returns nodeText unchanged, and all of its output goes to writer. level
    ''' is shared with the caller: each nested block raises it and lowers it again on closing, so a
    ''' normal run leaves it at its starting value. numberFormat is used only for the five cost
    ''' fields; the amount is always formatted with 2 decimals.
    ''' </summary>
    Private Function WriteTree2(ByVal nodeText As String, ByRef writer As IO.StreamWriter, ByVal indented As Boolean, ByRef level As Integer, ByVal numberFormat As String) As String
        Try
            ' pad holds the leading spaces for the current level and is recomputed after every
            ' level change.
            Dim pad As String = StringTable.EmptyText
            '處理階層
            Dim mainCommand As OleDbCommand = Nothing
            Dim mainReader As OleDbDataReader = Nothing
            Dim itemCommand As OleDbCommand = Nothing
            Dim itemReader As OleDbDataReader = Nothing
            '總表
            Dim totals As New ArrayList
            ' Each entry of totals is an Object(12) array. Slot 1 is the item code, 2 the name, 3
            ' the spec and 4 the amount from ComputeAmount. Slot 5 is the sum of the cost fields,
            ' 6 to 10 are the separate cost fields, 11 is the quantity and 12 is the group label
            ' in split mode. Slot 0 is never set.
            Dim position As Integer = 0
            ' matchIndex uses -1 for "no existing entry", and each pass resets it before every
            ' search.
            Dim matchIndex As Integer = 0
            ' When DataHelpers.currentPeriod is 2025 or more, every entry carries a group label in
            ' slot 12. Entries of different groups never merge, and the output is written as two
            ' group blocks instead of one flat list.
            Dim splitGroups As Boolean = IIf(DataHelpers.currentPeriod >= 2025, True, False)
            ' The bar maximum comes from a count query passed through Val, so a non-numeric result
            ' gives 0.
            MainForm.Progress().Bar().Maximum = Val(DataHelpers.QueryValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt17707 & BalanceTools.Choice81, True))
            MainForm.Progress().SetText(StringTable.StringAt17708)
            mainCommand = New OleDbCommand(StringTable.TextEntry17409, DataHelpers.ConnectionHolder2.connectionString)
            ' The main reader stays open while nested item readers on the same connection string
            ' and lookup readers on ConnectionHolder are opened and closed for each row.
            mainReader = mainCommand.ExecuteReader
            While mainReader.Read
                ' An error anywhere in one main record is dropped here and the loop moves to the
                ' next record; changes already made to totals stay.
                Try
                    ' Only records for which IsIncludedItem returns True contribute, and this
                    ' covers their five numbered cost sets as well.
                    If IsIncludedItem(mainReader(StringTable.StringAt7246)) Then
                        '工料
                        itemCommand = New OleDbCommand(StringTable.StringAt7187 & BalanceTools.Choice81 & StringTable.StringAt7263 & mainReader(StringTable.GetStringSlot2343) & StringTable.GetStringSlot2341, DataHelpers.ConnectionHolder2.connectionString)
                        ' The item query is built by placing this record's key column between
                        ' fixed text parts, so it returns only this record's item rows.
                        itemReader = itemCommand.ExecuteReader
                        While itemReader.Read
                            Try
                                ' Slot 1 starts as empty text and slot 11 as 0, so a row whose
                                ' lookup finds nothing can still be compared and merged; slots 2
                                ' and 3 stay Nothing in that case.
                                Dim obj(12) As Object
                                obj(1) = StringTable.EmptyText
                                obj(11) = 0
                                Dim lookupCommand As OleDbCommand = New OleDbCommand(StringTable.GetString8842 & itemReader(StringTable.LookupString17323), DataHelpers.ConnectionHolder.connectionString)
                                Dim lookupReader As OleDbDataReader = lookupCommand.ExecuteReader
                                ' Only the first lookup row is used, and HasRows tells whether one
                                ' exists.
                                lookupReader.Read()
                                If lookupReader.HasRows Then
                                    obj(1) = lookupReader(StringTable.ItemColumn).ToString.Trim
                                    obj(2) = lookupReader(StringTable.NameColumn).ToString.Trim
                                    Try
                                        obj(3) = lookupReader(StringTable.GetString4096).ToString.Trim
                                    Catch
                                    End Try
                                    '20210714-將沒有取到品名規格，改取工料的品名規格，仍random取的到要依工料設定
                                    If obj(3) = StringTable.EmptyText Then obj(3) = ResolveSpecText(lookupReader(StringTable.StringAt7211).ToString.Trim)
                                    ' The lookup quantity is only a fallback. The item row's
                                    ' quantity read below overwrites slot 11 whenever that read
                                    ' does not throw.
                                    Try
                                        obj(11) = Val(lookupReader(StringTable.GetString4094).ToString)
                                    Catch
                                    End Try
                                End If
                                lookupCommand.Dispose()
                                lookupReader.Close()

                                ' ComputeAmount receives the whole item row, and its result
                                ' becomes the amount that is summed on merges.
                                obj(4) = ComputeAmount(itemReader)
                                obj(6) = itemReader(StringTable.GetStringSlot2460)
                                obj(7) = itemReader(StringTable.CostColumn2)
                                obj(8) = itemReader(StringTable.CostColumn3)
                                obj(9) = itemReader(StringTable.CostColumn4)
                                obj(10) = itemReader(StringTable.GetStringSlot2476)
                                ' Slot 5 is the sum of the five columns stored in slots 6 to 10;
                                ' for example, 100, 20, 5, 3 and 2 give 130. If a value cannot be
                                ' added, the row's Catch shows a message box and the row is left
                                ' out of totals.
                                obj(5) = itemReader(StringTable.GetStringSlot2460) + itemReader(StringTable.CostColumn2) + itemReader(StringTable.CostColumn3) + itemReader(StringTable.CostColumn4) + itemReader(StringTable.GetStringSlot2476)

                                '處理數量
                                Try
                                    ' A column holding 3 gives 3, and an empty column gives 0
                                    ' through Val, either way replacing the lookup quantity.
                                    obj(11) = Val(itemReader(StringTable.GetStringSlot2502).ToString)
                                Catch
                                End Try

                                ' The label is SecondGroupText only when the main record's group
                                ' column, trimmed, equals it. Any other value, empty included,
                                ' gives FirstGroupText, so every entry lands in exactly one of the
                                ' two groups.
                                If splitGroups Then obj(12) = IIf(mainReader(StringTable.GetStringSlot2368).ToString.Trim = StringTable.SecondGroupText, StringTable.SecondGroupText, StringTable.FirstGroupText)


                                matchIndex = -1

                                ' If a comparison throws, the search stops with matchIndex still
                                ' -1, so the row is added as a new entry instead of being merged.
                                Try
                                    For i As Integer = 0 To totals.Count - 1
                                        ' IIf evaluates both branches, but only the chosen one
                                        ' decides. With chb_Carry checked, the key is code plus
                                        ' spec plus quantity; otherwise it is code plus name. For
                                        ' example, two rows coded A with name X and quantities 2
                                        ' and 3 merge when the box is unchecked and stay apart
                                        ' when it is checked.
                                        If totals(i)(1) = obj(1) And IIf(chb_Carry.Checked, totals(i)(3) = obj(3) And totals(i)(11) = obj(11), totals(i)(2) = obj(2)) And IIf(splitGroups, totals(i)(12) = obj(12), True) Then
                                            matchIndex = i
                                            Exit For
                                        End If
                                    Next
                                Catch
                                End Try

                                If matchIndex > -1 Then
                                    '2020-09-28
                                    '同一條件下，金額加總，不加總無意義
                                    totals(matchIndex)(4) += obj(4)
                                    ' Only slots 4 to 10 are summed, so the matched entry keeps
                                    ' the name, spec, quantity and group of the row that created
                                    ' it.
                                    totals(matchIndex)(5) += obj(5)
                                    totals(matchIndex)(6) += obj(6)
                                    totals(matchIndex)(7) += obj(7)
                                    totals(matchIndex)(8) += obj(8)
                                    totals(matchIndex)(9) += obj(9)
                                    totals(matchIndex)(10) += obj(10)
                                Else
                                    ' Each row declares a fresh array, so every entry in totals is
                                    ' its own object and later merges change it in place.
                                    totals.Add(obj)
                                End If
                            Catch ex1 As Exception
                                ' Err.Description reports the same error that ex1 holds.
                                MsgBox(Err.Description)
                            End Try
                            ' StepIt sits outside the row's Try, so the bar advances for failed
                            ' rows too.
                            MainForm.Progress().StepIt()
                        End While
                        itemReader.Close()
                        itemCommand.Dispose()

                        '處理 5位數的內容 依碼處理 依版號版本辨別  2020-01-22
                        Try
                            ' Each main record also carries five numbered column sets with
                            ' suffixes 1 to 5. A set counts only when its base cost is non-zero
                            ' and its GetStringSlot2491 column is above 0.
                            For i As Integer = 1 To 5
                                If mainReader(StringTable.BaseCostPrefix & i) <> 0 And mainReader(StringTable.GetStringSlot2491 & i) > 0 Then
                                    ' itemName and specName come from scalar queries on the other
                                    ' connection, keyed by the set's StringAt17710 column.
                                    Dim itemName As String = DataHelpers.QueryValue(DataHelpers.ConnectionHolder.connectionString, StringTable.GetStringSlot2488 & mainReader(StringTable.StringAt17710 & i), True)
                                    Dim specName As String = DataHelpers.QueryValue(DataHelpers.ConnectionHolder.connectionString, StringTable.NameLookupPrefix & mainReader(StringTable.StringAt17710 & i), True)
                                    ' When nothing matches, this loop ends with position equal to
                                    ' totals.Count, and the test below treats that as "not found".
                                    ' With an empty list the body never runs and position is set
                                    ' to 0, which also equals Count. With chb_Carry checked, the
                                    ' set's quantity is compared with slot 11; otherwise specName
                                    ' is compared with slot 2.
                                    For position = 0 To totals.Count - 1
                                        If itemName = totals(position)(1) And IIf(chb_Carry.Checked, mainReader(StringTable.GetStringSlot2491 & i) = totals(position)(11), specName = totals(position)(2)) And If(splitGroups, totals(position)(12) = IIf(mainReader(StringTable.GetStringSlot2368).ToString.Trim = StringTable.SecondGroupText, StringTable.SecondGroupText, StringTable.FirstGroupText), True) Then Exit For
                                    Next
                                    '20210802-找不到工項標準本
                                    If position = totals.Count Then
                                        ' A set with no matching entry gets a new one. Its
                                        ' quantity comes from the set, slots 4 and 10 hold
                                        ' StringTable.DefaultCellText, and slots 6 to 9 are first
                                        ' filled by the additions below.
                                        Dim obj(12) As Object
                                        obj(1) = itemName
                                        obj(2) = DataHelpers.QueryValue(DataHelpers.ConnectionHolder.connectionString, StringTable.NameLookupPrefix & mainReader(StringTable.StringAt17710 & i), True)
                                        obj(3) = StringTable.CachedText1201
                                        obj(4) = StringTable.DefaultCellText
                                        obj(5) = 0
                                        obj(10) = StringTable.DefaultCellText
                                        obj(11) = mainReader(StringTable.GetStringSlot2491 & i)
                                        If splitGroups Then obj(12) = IIf(mainReader(StringTable.GetStringSlot2368).ToString.Trim = StringTable.SecondGroupText, StringTable.SecondGroupText, StringTable.FirstGroupText)
                                        totals.Add(obj)
                                        ' position is moved to the new entry so that the set's
                                        ' costs go into it.
                                        position = totals.Count - 1
                                    End If

                                    ' The set's four cost columns go into slots 6 to 9 and their
                                    ' sum into slot 5, while slots 4 and 10 are untouched. For
                                    ' example, costs 50, 10, 0 and 5 add 65 to slot 5.
                                    totals(position)(6) += mainReader(StringTable.BaseCostPrefix & i)
                                    totals(position)(7) += mainReader(StringTable.GetStringSlot2495 & i)
                                    totals(position)(8) += mainReader(StringTable.GetStringSlot2494 & i)
                                    totals(position)(9) += mainReader(StringTable.GetStringSlot2493 & i)
                                    totals(position)(5) += (mainReader(StringTable.BaseCostPrefix & i) + mainReader(StringTable.GetStringSlot2495 & i) + mainReader(StringTable.GetStringSlot2494 & i) + mainReader(StringTable.GetStringSlot2493 & i))

                                End If
                            Next
                        Catch ex As Exception
                            ' A failure skips the remaining sets of this record, but sets already
                            ' added stay in totals.
                            MsgBox(Err.Description)
                        End Try
                    End If
                Catch

                End Try

            End While

            mainReader.Close()
            mainCommand.Dispose()
            ' The progress display closes here, so the additions and deductions passes run without
            ' it.
            MainForm.Progress().Close()

            ' These readers are declared outside the Try so that its Catch can close whichever
            ' ones were opened.
            Dim addReader As OleDbDataReader = Nothing
            Dim addItemReader As OleDbDataReader = Nothing
            Dim addLookupReader As OleDbDataReader = Nothing
            Try
                '追加項目
                Dim addCommand As OleDbCommand = New OleDbCommand(StringTable.StringAt17770, DataHelpers.ConnectionHolder2.connectionString)
                addReader = addCommand.ExecuteReader

                ' The additions pass has the same shape as the first pass. Its item query uses
                ' BalanceTools.Choice88, StringAt17753 and Choice10, its group label comes from
                ' the GetStringSlot2367 column, and it adds each row's figures to a matched or new
                ' entry.
                While addReader.Read
                    If IsIncludedItem(addReader(StringTable.StringAt7246)) Then
                        '工料
                        Dim addItemCommand As OleDbCommand = New OleDbCommand(StringTable.ItemQueryPrefix & BalanceTools.Choice88 & StringTable.StringAt17753 & BalanceTools.Choice10 & StringTable.StringAt7263 & addReader(StringTable.GetStringSlot2343) & StringTable.GetStringSlot2341, DataHelpers.ConnectionHolder2.connectionString)
                        addItemReader = addItemCommand.ExecuteReader
                        While addItemReader.Read
                            matchIndex = -1

                            Dim addRow(12) As Object
                            If splitGroups Then addRow(12) = IIf(addReader(StringTable.GetStringSlot2367).ToString.Trim = StringTable.SecondGroupText, StringTable.SecondGroupText, StringTable.FirstGroupText)
                            Dim lookupCommand As OleDbCommand = New OleDbCommand(StringTable.GetString8842 & addItemReader(StringTable.LookupString17323), DataHelpers.ConnectionHolder.connectionString)
                            Dim lookupReader As OleDbDataReader = lookupCommand.ExecuteReader
                            addLookupReader = lookupReader
                            lookupReader.Read()
                            ' When the lookup returns no row, no search is made. matchIndex stays
                            ' -1, and the row becomes a new entry whose code, name and spec are
                            ' Nothing.
                            If lookupReader.HasRows Then
                                ' A failure part way through leaves the later fields of addRow
                                ' unset, but the search below still runs.
                                Try
                                    addRow(1) = lookupReader(StringTable.ItemColumn).ToString.Trim
                                    addRow(2) = lookupReader(StringTable.NameColumn).ToString.Trim
                                    addRow(3) = lookupReader(StringTable.GetString4096).ToString.Trim
                                    '20210714-將沒有取到品名規格，改取工料的品名規格，仍random取的到要依工料設定
                                    If addRow(3) = StringTable.EmptyText Then addRow(3) = ResolveSpecText(lookupReader(StringTable.StringAt7211).ToString.Trim)
                                    addRow(11) = Val(lookupReader(StringTable.GetString4094).ToString)
                                Catch
                                End Try
                                Try
                                    '數量
                                    addRow(11) = Val(addItemReader(StringTable.GetStringSlot2502).ToString)
                                Catch
                                End Try
                                ' The search reads the lookup and item columns again and applies
                                ' the first pass's key rule: code, then spec plus quantity or name
                                ' depending on chb_Carry, then group in split mode.
                                For i As Integer = 0 To totals.Count - 1
                                    If totals(i)(1) = lookupReader(StringTable.ItemColumn).ToString.Trim And IIf(chb_Carry.Checked, totals(i)(3) = lookupReader(StringTable.GetString4096).ToString.Trim And totals(i)(11) = Val(addItemReader(StringTable.GetStringSlot2502).ToString), totals(i)(2) = lookupReader(StringTable.NameColumn).ToString.Trim) And IIf(splitGroups, totals(i)(12) = addRow(12), True) Then
                                        matchIndex = i
                                        Exit For
                                    End If
                                Next
                            End If
                            lookupCommand.Dispose()
                            lookupReader.Close()

                            ' A new entry starts with slots 4 to 10 at 0, so after the additions
                            ' below it holds exactly this row's figures.
                            If matchIndex = -1 Then
                                addRow(4) = 0
                                addRow(5) = 0
                                addRow(6) = 0
                                addRow(7) = 0
                                addRow(8) = 0
                                addRow(9) = 0
                                addRow(10) = 0
                                totals.Add(addRow)
                                matchIndex = totals.Count - 1
                            End If

                            If matchIndex > -1 Then
                                totals(matchIndex)(4) += ComputeAmount(addItemReader)
                                ' An entry whose slot 5 is 130 and an added row whose five costs
                                ' sum to 20 end with slot 5 at 150.
                                totals(matchIndex)(5) += addItemReader(StringTable.GetStringSlot2460) + addItemReader(StringTable.CostColumn2) + addItemReader(StringTable.CostColumn3) + addItemReader(StringTable.CostColumn4) + addItemReader(StringTable.GetStringSlot2476)
                                totals(matchIndex)(6) += addItemReader(StringTable.GetStringSlot2460)
                                totals(matchIndex)(7) += addItemReader(StringTable.CostColumn2)
                                totals(matchIndex)(8) += addItemReader(StringTable.CostColumn3)
                                totals(matchIndex)(9) += addItemReader(StringTable.CostColumn4)
                                totals(matchIndex)(10) += addItemReader(StringTable.GetStringSlot2476)
                            End If
                        End While
                        ' The finished item query's command and reader go to CloseResources before
                        ' the next additions record is read.
                        DataHelpers.CloseResources(addItemCommand, addItemReader, Nothing)
                    End If
                End While
                DataHelpers.CloseResources(addCommand, addReader, Nothing)
            Catch
                ' Any failure stops the whole additions pass. Readers opened so far are closed
                ' here, and entries already added or changed stay in totals.
                If addLookupReader IsNot Nothing Then addLookupReader.Close()
                If addItemReader IsNot Nothing Then addItemReader.Close()
                If addReader IsNot Nothing Then addReader.Close()
            End Try

            ' The deductions pass mirrors the additions pass, with BalanceTools.Choice09 in the
            ' item query, and subtracts instead of adding. A failure ends the pass with no
            ' message, keeping the changes made so far.
            Try

                '扣除項目
                Dim dedCommand As OleDbCommand = New OleDbCommand(StringTable.DeductionQuery, DataHelpers.ConnectionHolder2.connectionString)
                Dim dedReader As OleDbDataReader = dedCommand.ExecuteReader

                While dedReader.Read
                    If IsIncludedItem(dedReader(StringTable.StringAt7246)) Then
                        '工料
                        Dim dedItemCommand As OleDbCommand = New OleDbCommand(StringTable.ItemQueryPrefix & BalanceTools.Choice88 & StringTable.StringAt17753 & BalanceTools.Choice09 & StringTable.StringAt7263 & dedReader(StringTable.GetStringSlot2343) & StringTable.GetStringSlot2341, DataHelpers.ConnectionHolder2.connectionString)
                        Dim dedItemReader As OleDbDataReader = dedItemCommand.ExecuteReader
                        While dedItemReader.Read
                            matchIndex = -1

                            Dim dedRow(12) As Object
                            If splitGroups Then dedRow(12) = IIf(dedReader(StringTable.GetStringSlot2367).ToString.Trim = StringTable.SecondGroupText, StringTable.SecondGroupText, StringTable.FirstGroupText)
                            Dim lookupCommand As OleDbCommand = New OleDbCommand(StringTable.GetString8842 & dedItemReader(StringTable.LookupString17323), DataHelpers.ConnectionHolder.connectionString)
                            Dim lookupReader As OleDbDataReader = lookupCommand.ExecuteReader
                            lookupReader.Read()
                            If lookupReader.HasRows Then
                                Try
                                    dedRow(1) = lookupReader(StringTable.ItemColumn).ToString.Trim
                                    dedRow(2) = lookupReader(StringTable.NameColumn).ToString.Trim
                                    dedRow(3) = lookupReader(StringTable.GetString4096).ToString.Trim
                                    '20210714-將沒有取到品名規格，改取工料的品名規格，仍random取的到要依工料設定
                                    If dedRow(3) = StringTable.EmptyText Then dedRow(3) = ResolveSpecText(lookupReader(StringTable.StringAt7211).ToString.Trim)
                                    dedRow(11) = Val(lookupReader(StringTable.GetString4094).ToString)
                                Catch
                                End Try
                                Try
                                    '數量
                                    dedRow(11) = Val(dedItemReader(StringTable.GetStringSlot2502).ToString)
                                Catch
                                End Try

                                Dim i As Integer

                                For i = 0 To totals.Count - 1
                                    If totals(i)(1) = lookupReader(StringTable.ItemColumn).ToString.Trim And IIf(chb_Carry.Checked, totals(i)(3) = lookupReader(StringTable.GetString4096).ToString.Trim And totals(i)(11) = Val(dedItemReader(StringTable.GetStringSlot2502).ToString), totals(i)(2) = lookupReader(StringTable.NameColumn).ToString.Trim) And IIf(splitGroups, totals(i)(12) = dedRow(12), True) Then
                                        matchIndex = i
                                        Exit For
                                    End If
                                Next
                            End If
                            lookupCommand.Dispose()
                            lookupReader.Close()
                            ' A deduction with no matching entry creates a zeroed entry that then
                            ' goes negative; deducted costs summing to 40 leave its slot 5 at -40.
                            If matchIndex = -1 Then
                                dedRow(4) = 0
                                dedRow(5) = 0
                                dedRow(6) = 0
                                dedRow(7) = 0
                                dedRow(8) = 0
                                dedRow(9) = 0
                                dedRow(10) = 0
                                totals.Add(dedRow)
                                matchIndex = totals.Count - 1
                            End If
                            If matchIndex > -1 Then
                                ' An entry with amount 10 and a deduction whose ComputeAmount is 4
                                ' ends at 6.
                                totals(matchIndex)(4) -= ComputeAmount(dedItemReader)
                                totals(matchIndex)(5) -= dedItemReader(StringTable.GetStringSlot2460) + dedItemReader(StringTable.CostColumn2) + dedItemReader(StringTable.CostColumn3) + dedItemReader(StringTable.CostColumn4) + dedItemReader(StringTable.GetStringSlot2476)
                                totals(matchIndex)(6) -= dedItemReader(StringTable.GetStringSlot2460)
                                totals(matchIndex)(7) -= dedItemReader(StringTable.CostColumn2)
                                totals(matchIndex)(8) -= dedItemReader(StringTable.CostColumn3)
                                totals(matchIndex)(9) -= dedItemReader(StringTable.CostColumn4)
                                totals(matchIndex)(10) -= dedItemReader(StringTable.GetStringSlot2476)
                            End If
                        End While
                        DataHelpers.CloseResources(dedItemCommand, dedItemReader, Nothing)
                    End If
                End While
                DataHelpers.CloseResources(dedCommand, dedReader, Nothing)
            Catch
            End Try

            ' With no entries nothing is written, and level is left as it was.
            If totals.Count > 0 Then
                ' At level 2 the pad is four spaces when indented is True. When indented is False
                ' the pad trims to empty and no CachedText1528 is appended, so the whole node
                ' comes out on one line.
                pad = Space(level * 2)
                pad = IIf(indented, pad, pad.Trim)
                writer.Write(pad & nodeText & StringTable.CachedString18071 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                ' The node's contents sit one level deeper; the matching decrease follows the last
                ' block below.
                level += 1
                pad = Space(level * 2)
                pad = IIf(indented, pad, pad.Trim)
                '是登錄卡再多層級顯示 因列印寬度不足
                If splitGroups Then
                    ' cHeader is empty for the first group header written and GetString1076
                    ' afterwards, so a separator goes only between two group headers.
                    Dim cHeader As String = StringTable.EmptyText
                    Dim dCount As Integer = 0
                    ' groupIndex 1 writes entries labelled FirstGroupText and groupIndex 2 those
                    ' labelled SecondGroupText. A group with no entries writes nothing at all.
                    For groupIndex As Integer = 1 To 2
                        dCount = 0
                        For row As Integer = 0 To totals.Count - 1
                            If totals(row)(12) = IIf(groupIndex = 1, StringTable.FirstGroupText, StringTable.SecondGroupText) Then
                                ' The group's first entry writes the group header, moves one level
                                ' deeper and writes the GetStringSlot2379 opener. Later entries
                                ' write GetStringSlot2553 at that same pad instead.
                                If dCount = 0 Then
                                    '先寫總統計項及本欄位項數
                                    writer.Write(pad & cHeader & StringTable.LazyString1976 & IIf(groupIndex = 1, StringTable.CachedString18072, StringTable.CachedString18073) & StringTable.GetString5003 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                                    level += 1
                                    pad = Space(level * 2)
                                    pad = IIf(indented, pad, pad.Trim)
                                    writer.Write(pad & StringTable.GetStringSlot2379 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                                    cHeader = StringTable.GetString1076
                                Else
                                    writer.Write(pad & StringTable.GetStringSlot2553 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                                End If

                                level += 1
                                pad = Space(level * 2)
                                pad = IIf(indented, pad, pad.Trim)
                                ' The printed number is the entry's position in the whole list
                                ' plus one, not its position within the group. If entries 0 and 2
                                ' are in the first group and entry 1 is in the second, the output
                                ' reads 1, 3, then 2.
                                writer.Write(pad & StringTable.StringAt18028 & row + 1 & StringTable.GetString1076 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))

                                ' The code is written only when it is not blank, because entries
                                ' from empty lookups have an empty or Nothing code.
                                If Trim(totals(row)(1)) <> StringTable.EmptyText Then
                                    writer.Write(pad & StringTable.CachedString18074 & totals(row)(1) & StringTable.GetStringSlot2383 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                                End If
                                ' The name goes through TextFormatter.PadText with width 30 and is
                                ' then trimmed; the spec below uses width 3.
                                writer.Write(pad & StringTable.CachedString18075 & TextFormatter.PadText(totals(row)(2), 30, Chr(32)).Trim & StringTable.GetStringSlot2383 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                                writer.Write(pad & StringTable.CachedString18076 & TextFormatter.PadText(totals(row)(3), 3, Chr(32)).Trim & StringTable.GetStringSlot2383 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                                ' The amount always uses 2 decimals, and the quantity in slot 11
                                ' is written as it stands, trimmed.
                                writer.Write(pad & StringTable.CachedString18077 & ReportHelpers.FormatNumberValue(totals(row)(4), 2).Trim & StringTable.GetString1076 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                                writer.Write(pad & StringTable.StringAt18030 & Trim(totals(row)(11)) & StringTable.GetString1076 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                                writer.Write(pad & StringTable.GetString5021 & ReportHelpers.FormatNumberValue(totals(row)(6), numberFormat).Trim & StringTable.GetString1076 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                                writer.Write(pad & StringTable.GetString5022 & ReportHelpers.FormatNumberValue(totals(row)(7), numberFormat).Trim & StringTable.GetString1076 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                                ' Slot 9 is written before slot 8, labelled GetString5024 and
                                ' GetString5023 respectively; the slot 10 line that follows has no
                                ' trailing GetString1076.
                                writer.Write(pad & StringTable.GetString5024 & ReportHelpers.FormatNumberValue(totals(row)(9), numberFormat).Trim & StringTable.GetString1076 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                                writer.Write(pad & StringTable.GetString5023 & ReportHelpers.FormatNumberValue(totals(row)(8), numberFormat).Trim & StringTable.GetString1076 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                                writer.Write(pad & StringTable.StringAt18031 & ReportHelpers.FormatNumberValue(totals(row)(10), numberFormat).Trim & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))

                                ' The entry closes one level up with GetStringSlot2483, which also
                                ' sets the pad for the next entry's separator.
                                level -= 1
                                pad = Space(level * 2)
                                pad = IIf(indented, pad, pad.Trim)
                                writer.Write(pad & StringTable.GetStringSlot2483 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                                dCount += 1
                            End If
                        Next
                        ' Only a group that wrote a header gets its GetStringSlot2359 closer and
                        ' has its level lowered.
                        If dCount > 0 Then
                            level -= 1
                            pad = Space(level * 2)
                            pad = IIf(indented, pad, pad.Trim)
                            writer.Write(pad & StringTable.GetStringSlot2359 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                        End If
                    Next
                Else
                    ' The flat layout is one CachedString18078 block holding every entry, each
                    ' opened with GetStringSlot2379.
                    writer.Write(pad & StringTable.CachedString18078 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                    level += 1
                    pad = Space(level * 2)
                    pad = IIf(indented, pad, pad.Trim)
                    For row As Integer = 0 To totals.Count - 1
                        ' GetString1076 comes before every opener except the first, so three
                        ' entries produce opener, separator plus opener, separator plus opener.
                        writer.Write(pad & IIf(row = 0, StringTable.EmptyText, StringTable.GetString1076) & StringTable.GetStringSlot2379 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                        level += 1
                        pad = Space(level * 2)
                        pad = IIf(indented, pad, pad.Trim)

                        writer.Write(pad & StringTable.StringAt18028 & row + 1 & StringTable.GetString1076 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                        If Trim(totals(row)(1)) <> StringTable.EmptyText Then
                            writer.Write(pad & StringTable.CachedString18074 & totals(row)(1) & StringTable.GetStringSlot2383 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                        End If
                        writer.Write(pad & StringTable.CachedString18075 & TextFormatter.PadText(totals(row)(2), 30, Chr(32)).Trim & StringTable.GetStringSlot2383 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                        writer.Write(pad & StringTable.CachedString18076 & TextFormatter.PadText(totals(row)(3), 3, Chr(32)).Trim & StringTable.GetStringSlot2383 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                        writer.Write(pad & StringTable.CachedString18077 & ReportHelpers.FormatNumberValue(totals(row)(4), 2).Trim & StringTable.GetString1076 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                        writer.Write(pad & StringTable.StringAt18030 & Trim(totals(row)(11)) & StringTable.GetString1076 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                        '新增項目 明細之數量(活用未用到欄位)
                        writer.Write(pad & StringTable.GetString5021 & ReportHelpers.FormatNumberValue(totals(row)(6), numberFormat).Trim & StringTable.GetString1076 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                        writer.Write(pad & StringTable.GetString5022 & ReportHelpers.FormatNumberValue(totals(row)(7), numberFormat).Trim & StringTable.GetString1076 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                        writer.Write(pad & StringTable.GetString5024 & ReportHelpers.FormatNumberValue(totals(row)(9), numberFormat).Trim & StringTable.GetString1076 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                        writer.Write(pad & StringTable.GetString5023 & ReportHelpers.FormatNumberValue(totals(row)(8), numberFormat).Trim & StringTable.GetString1076 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))

                        writer.Write(pad & StringTable.StringAt18031 & ReportHelpers.FormatNumberValue(totals(row)(10), numberFormat).Trim & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))

                        level -= 1
                        pad = Space(level * 2)
                        pad = IIf(indented, pad, pad.Trim)
                        writer.Write(pad & StringTable.GetStringSlot2483 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                    Next
                    ' Closing the flat block undoes the raise made when it was opened.
                    level -= 1
                    pad = Space(level * 2)
                    pad = IIf(indented, pad, pad.Trim)
                    writer.Write(pad & StringTable.GetStringSlot2359 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                End If
                ' This closes the node opened with nodeText, which brings level back to the value
                ' it had on entry.
                level -= 1
                pad = Space(level * 2)
                pad = IIf(indented, pad, pad.Trim)
                writer.Write(pad & StringTable.GetStringSlot2483 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
            End If

        Catch ex As Exception
            ' An error outside the pass handlers ends writing with a message box, and whatever was
            ' already written stays in writer.
            MsgBox(StringTable.CachedString18079 & Err.Description)
        End Try

        ' nodeText is returned just as it was passed in, whether or not anything was written.
        Return nodeText
    End Function
End Class
End Namespace
