' Reads records through OLE DB into ArrayLists of Object arrays whose slots are addressed by the
' column constants, and writes such a list to a file as nested, indented text. LoadRows runs one
' query and, for each record, a second query; each id that second query returns is passed to
' LoadDetailRows, and the resulting rows are stored in the parent's ChildrenIndex slot.
' LoadDetailRows fills a much wider row for each record, adds values from a per-record lookup
' query, and attaches summary rows chosen by a type field. Both loaders build their where clause
' the same way and read the shared FilterEnabled flag. ExportTreeToFile writes selected slots of
' each item and switches _keepWhitespace on and off around its work when CacheEnabled is set.
Imports App.Forms
Imports Localization

Namespace Reports
Partial Module ReportExporter
    ''' <summary>
    ''' Slot indexes into the row arrays built by the loaders. Slots 1 to 23 are filled through
    ''' literal indexes instead. Each row is declared with DefaultLimit as its upper bound, so every
    ''' index used here must be at most DefaultLimit or the assignment throws.
    ''' </summary>
    Public Const ColumnKey As Integer = 0
    Public Const ColumnAmountA As Integer = 24
    Public Const ColumnAmountB As Integer = 25
    Public Const ColumnAmountC As Integer = 26
    Public Const ColumnAmountD As Integer = 27
    Public Const ColumnAmountE As Integer = 28
    Public Const ColumnDateA As Integer = 30
    Public Const ColumnNote As Integer = 32
    Public Const ChildKeyColumn As Integer = 37
    Public Const ColumnRemark As Integer = 38
    Public Const ColumnFlag As Integer = 39
    Public Const ColumnCount As Integer = 40
    Public Const ColumnSortOrder As Integer = 42
    Public Const ColumnGroup As Integer = 43
    Public Const ColumnRevision As Integer = 44
    Public Const ColumnWeight As Integer = 45
    Public Const ColumnSubNote As Integer = 46
    Public Const ArchiveColumn As Integer = 47
    Public Const ColumnReference As Integer = 48
    Public Const ColumnReferenceDetail As Integer = 49
    Public Const ColumnDetail As Integer = 50

    ''' <summary>
    ''' Adds the filter clause only when a loader is also called with applyFilter True. Neither flag
    ''' alone changes the query.
    ''' </summary>
    Public FilterEnabled As Boolean

    ''' <summary>
    ''' Nesting depth is kept in count, and each level indents by two spaces. When _keepWhitespace
    ''' is False, the indent is trimmed to nothing and the line-break text is omitted, so the whole
    ''' output runs on one line. Returns the path that was written, even if some items failed.
    ''' </summary>
    Public Function ExportTreeToFile(items As ArrayList) As String
        Dim path As String = BuildOutputPath(StringTable.GetText16362())
        Try
            ' A failed delete is ignored, and the StreamWriter below then opens the path for
            ' overwriting.
            If My.Computer.FileSystem.FileExists(path) Then
                My.Computer.FileSystem.DeleteFile(path)
            End If
        Catch
        End Try
        Dim str As New IO.StreamWriter(path)
        Dim count As Integer = 0
        Dim tab As String = StringTable.EmptyText()
        Dim rec As Integer = 0
        ' CacheEnabled forces indentation and line breaks for this export. The flag is set back to
        ' False at the end, whatever value it had before.
        If CacheEnabled Then
            _keepWhitespace = True
        End If
        tab = Space(count * 2)
        ' Trim on an all-space string gives an empty string, which is how indentation is turned
        ' off.
        tab = IIf(_keepWhitespace, tab, tab.Trim)
        str.Write(StringTable.GetStringSlot2379() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
        ' Depth 1 gives a two-space indent for the header texts that follow.
        count = 1
        tab = Space(count * 2)
        tab = IIf(_keepWhitespace, tab, tab.Trim)
        str.Write(tab & StringTable.GetText16299() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
        str.Write(tab & StringTable.GetText16301() & DataHelpers.SettingsStore(DataHelpers.StoreKey) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
        Try
            rec = items.Count
            ' The opening text and the extra depth level appear only for a non-empty list. The
            ' closing block at the end of the loop is guarded the same way, so the two stay
            ' balanced.
            If rec > 0 Then
                str.Write(tab & StringTable.GetText16363() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                count = count + 1
                tab = Space(count * 2)
                tab = IIf(_keepWhitespace, tab, tab.Trim)
            End If
            ' Each item gets an opening text, one deeper level for its fields, and a return to the
            ' outer level. A separator follows every item except the last. With three items,
            ' separators follow items 0 and 1 only.
            For i As Integer = 0 To items.Count - 1
                str.Write(tab & StringTable.GetStringSlot2379() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                count = count + 1
                tab = Space(count * 2)
                tab = IIf(_keepWhitespace, tab, tab.Trim)
                ' If a slot is missing or a conversion throws, the item's remaining fields are
                ' skipped, but it is still closed and separated.
                Try
                    str.Write(tab & StringTable.GetText16309() & items(i)(3) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                    str.Write(tab & StringTable.GetText16342() & items(i)(ColumnCount) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                    str.Write(tab & StringTable.GetText16346() & items(i)(ColumnRemark) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                    str.Write(tab & StringTable.GetText16302() & items(i)(ColumnOwner) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                    str.Write(tab & StringTable.GetText16316() & items(i)(ColumnUnit) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                    ' Val reads only the leading numeric part of the string. An empty or
                    ' non-numeric value gives 0, so the fixed fallback text is written in place of
                    ' the value.
                    If Val(items(i)(ColumnValue).ToString) > 0 Then
                        str.Write(tab & StringTable.GetText16317() & items(i)(ColumnValue) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                    Else
                        str.Write(tab & StringTable.GetText16364() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                    End If
                    str.Write(tab & StringTable.GetText16305() & items(i)(11) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                    ' Writes the lookup of slot 13 directly, rather than reading slot 14.
                    str.Write(tab & StringTable.GetText16365() & DataHelpers.LookupValue(CStr(items(i)(13))) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                    str.Write(tab & StringTable.GetText16366() & items(i)(ColumnSortOrder) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                    str.Write(tab & StringTable.GetText16367() & items(i)(ColumnGroup) & StringTable.LazyString1976() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                Catch
                End Try
                ' Leaves the item level. The indent returns to the list depth, so the separator
                ' lines up with the item's opening text.
                count = count - 1
                tab = Space(count * 2)
                tab = IIf(_keepWhitespace, tab, tab.Trim)
                If (i < (rec - 1)) Then
                    str.Write(tab & StringTable.GetStringSlot2391() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                End If
            Next
            ' Closes the list opened above and steps back to depth 1.
            If rec > 0 Then
                str.Write(tab & StringTable.GetStringSlot2483() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                count = count - 1
                tab = Space(count * 2)
                tab = IIf(_keepWhitespace, tab, tab.Trim)
                str.Write(tab & StringTable.GetStringSlot2359() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
            End If
        Catch
        End Try
        ' The final closing text is written without any indent, matching the first text written.
        count = count - 1
        tab = Space(count * 2)
        tab = IIf(_keepWhitespace, tab, tab.Trim)
        str.Write(StringTable.GetStringSlot2483() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
        ' The writer is closed only on this path. An exception outside the inner Try blocks would
        ' leave the file open.
        str.Close()
        If CacheEnabled Then
            _keepWhitespace = False
        End If
        Return path
    End Function

    ''' <summary>
    ''' id -1 adds no id condition. kind 1 and kind 2 each add one fixed condition, and any other
    ''' kind adds nothing. Each added condition is appended when the where text already contains the
    ''' keyword text (compared without regard to case); otherwise it replaces where entirely. For
    ''' example, with id 5 and kind 1, where starts as the id condition with "5" appended; if that
    ''' contains the keyword, the kind-1 text is appended to it.
    ''' </summary>
    Public Function LoadRows(Optional id As Integer = -1, Optional applyFilter As Boolean = False, Optional kind As Integer = 0) As ArrayList
        Dim list As New ArrayList
        Dim sql, where, orderby As String
        sql = StringTable.EmptyText()
        where = StringTable.EmptyText()
        orderby = StringTable.EmptyText()
        Try
            sql = StringTable.GetText15685()
            ' This order text is used in the per-record subquery below, not in the main query,
            ' which takes its order clause from OrderClauseText.
            orderby = StringTable.GetText15686()
            If id <> -1 Then
                where = StringTable.GetText3782() & id
            End If
            If applyFilter Then
                If FilterEnabled Then
                    If where.ToUpper.IndexOf(StringTable.KeywordText().ToUpper) >= 0 Then where = where & StringTable.GetText16368() Else where = StringTable.GetText16369()
                End If
            End If
            Select Case kind
                Case 1
                    If where.ToUpper.IndexOf(StringTable.KeywordText().ToUpper) >= 0 Then where = where & StringTable.GetText16370() Else where = StringTable.GetText16371()
                Case 2
                    If where.ToUpper.IndexOf(StringTable.KeywordText().ToUpper) >= 0 Then where = where & StringTable.GetText16372() Else where = StringTable.GetText16373()
            End Select

            ' The query is built by concatenation. id is an Integer, so only digits and a sign can
            ' enter through it.
            Dim cm As New OleDb.OleDbCommand(StringTable.CachedString5420() & sql & StringTable.GetString1155() & where & StringTable.OrderClauseText(), DataHelpers.ConnectionHolder2.connectionString)

            Dim reader As OleDb.OleDbDataReader

            ' If ExecuteReader throws, the outer Catch shows the message and returns the empty
            ' list. The Finally below has not been entered yet at that point.
            reader = cm.ExecuteReader
            Try
            While reader.Read
                ' Slots not assigned here stay Nothing.
                Dim row(DefaultLimit) As Object
                row(0) = reader(StringTable.GetText3667()).ToString.Trim
                row(3) = reader(StringTable.GetText15691()).ToString.Trim
                row(ChildKeyColumn) = reader(StringTable.GetText15698()).ToString.Trim
                row(11) = reader(StringTable.GetText15667()).ToString.Trim
                row(13) = reader(StringTable.CodeFieldText()).ToString.Trim
                row(14) = DataHelpers.LookupValue(reader(StringTable.CodeFieldText()).ToString.Trim)
                ' Val stores a Double, so this slot is numeric rather than text.
                row(AmountColumn) = Val(reader(StringTable.GetStringSlot2532()).ToString.Trim)
                row(ColumnUnit) = reader(StringTable.GetStringSlot2534()).ToString.Trim
                row(ColumnValue) = DateHelper.YyyyMmDdToDisplay(reader(StringTable.GetStringSlot2536()).ToString.Trim)
                row(ColumnOwner) = reader(StringTable.GetStringSlot2538()).ToString.Trim
                ' Each record gets its own second query. Only returned ids whose Val is above zero
                ' load child rows, so zero, empty and non-numeric ids are skipped.
                Try
                    Dim cm1 As New OleDb.OleDbCommand(StringTable.SubQueryText() _
                                                      & orderby & StringTable.GetText15703() & reader(StringTable.GetString3946()), DataHelpers.ConnectionHolder2.connectionString)
                    Dim reader1 As OleDb.OleDbDataReader
                    reader1 = cm1.ExecuteReader
                    Dim list1 As New ArrayList
                    Try
                    While reader1.Read
                        If Val(reader1(StringTable.GetString3946()).ToString) > 0 Then
                            ' keysOnly True makes each child hold only slots 0, 3, ChildKeyColumn
                            ' and ColumnFlag. kind -1 matches no Select Case branch, so no kind
                            ' condition is added.
                            list1.AddRange(LoadDetailRows(CInt(reader1(StringTable.GetString3946())), False, True, -1))
                        End If
                    End While
                    Finally
                    DataHelpers.CloseCommand(cm1, reader1, Nothing)
                    End Try
                    ' If the subquery fails, this assignment is skipped and ChildrenIndex stays
                    ' Nothing. The row is still added below.
                    row(ChildrenIndex) = list1
                Catch ex As Exception
                    MsgBox(Err.Description, MsgBoxStyle.Information)
                End Try
                list.Add(row)
            End While
            Finally
            ' The Finally closes the main reader even when a row fails outside the inner Try
            ' blocks.
            DataHelpers.CloseCommand(cm, reader, Nothing)
            End Try
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
        Return list
    End Function

    ''' <summary>
    ''' Builds the where clause exactly as LoadRows does. sql1 is passed on unchanged to
    ''' BuildSummaryRows for each record.
    ''' </summary>
    Public Function LoadDetailRows(Optional id As Integer = -1, Optional applyFilter As Boolean = False, Optional keysOnly As Boolean = False, Optional kind As Integer = 0) As ArrayList
        Dim list As New ArrayList
        Dim sql, sql1, where As String
        sql = StringTable.EmptyText()
        sql1 = StringTable.EmptyText()
        where = StringTable.EmptyText()
        Try
            sql = StringTable.GetText15686()
            sql1 = StringTable.Text15917()
            If id <> -1 Then
                where = StringTable.GetText3782() & id
            End If
            If applyFilter Then
                If FilterEnabled Then
                    If where.ToUpper.IndexOf(StringTable.KeywordText().ToUpper) >= 0 Then where = where & StringTable.GetText16368() Else where = StringTable.GetText16369()
                End If
            End If
            Select Case kind
                Case 1
                    If where.ToUpper.IndexOf(StringTable.KeywordText().ToUpper) >= 0 Then where = where & StringTable.GetText16370() Else where = StringTable.GetText16371()
                Case 2
                    If where.ToUpper.IndexOf(StringTable.KeywordText().ToUpper) >= 0 Then where = where & StringTable.GetText16372() Else where = StringTable.GetText16373()
            End Select

            Dim cm As New OleDb.OleDbCommand(StringTable.CachedString5420() & sql & StringTable.GetString1155() & where & StringTable.GetText16374(), DataHelpers.ConnectionHolder2.connectionString)

            Dim reader As OleDb.OleDbDataReader
            reader = cm.ExecuteReader
            Try
            While reader.Read
                Dim row(DefaultLimit) As Object
                row(0) = reader(StringTable.GetText3667()).ToString.Trim
                Try
                    ' On the keys-only path, Continue While skips the full read. If one of these
                    ' three reads throws, the Catch swallows the error and execution falls through
                    ' to the full read, so that row gets every slot.
                    If keysOnly Then
                        row(3) = reader(StringTable.GetText15691()).ToString.Trim
                        row(ChildKeyColumn) = reader(StringTable.GetText15698()).ToString.Trim
                        row(ColumnFlag) = reader(StringTable.GetText15723()).ToString.Trim
                        list.Add(row)
                        Continue While
                    End If
                Catch
                End Try
                row(6) = reader(StringTable.CachedString5500()).ToString.Trim
                row(4) = reader(StringTable.GetText15721()).ToString.Trim
                ' Val stores a Double, and Select Case compares it numerically. A value of 8 takes
                ' the detail text from the record itself. Any other value, such as 3, uses
                ' GetHeaderText(3). A failure there leaves ColumnDetail as Nothing.
                row(5) = Val(reader(StringTable.CachedString5499()).ToString.Trim)
                Try
                    Select Case row(5)
                        Case 8
                            row(ColumnDetail) = reader(StringTable.Text15942()).ToString.Trim
                        Case Else
                            row(ColumnDetail) = GetHeaderText(CInt(row(5)))
                    End Select
                Catch
                End Try
                row(1) = reader(StringTable.NumberFieldText()).ToString.Trim
                row(2) = DateHelper.YyyyMmDdToDisplay(reader(StringTable.DateFieldText()).ToString)
                row(3) = reader(StringTable.GetText15691()).ToString.Trim
                row(ChildKeyColumn) = reader(StringTable.GetText15698()).ToString.Trim
                row(7) = reader(StringTable.GetStringSlot2616()).ToString.Trim
                row(8) = reader(StringTable.GetString3815()).ToString.Trim
                row(9) = reader(StringTable.StringEntry11017()).ToString.Trim
                row(10) = reader(StringTable.StringEntry11019()).ToString.Trim
                row(11) = reader(StringTable.StringEntry11021()).ToString.Trim
                row(12) = Val(reader(StringTable.StringEntry11022()).ToString.Trim)
                row(13) = reader(StringTable.GetStringSlot2417()).ToString.Trim
                row(14) = Val(reader(StringTable.GetString3817()).ToString.Trim)
                row(ColumnRevision) = reader(StringTable.Text15948()).ToString.Trim
                row(15) = reader(StringTable.CachedString5493()).ToString.Trim
                row(16) = reader(StringTable.CachedString5491()).ToString.Trim
                row(17) = reader(StringTable.Text15944()).ToString.Trim
                row(18) = reader(StringTable.Text15945()).ToString.Trim
                row(19) = reader(StringTable.Text15946()).ToString.Trim
                row(20) = Val(reader(StringTable.Text15933()).ToString.Trim)
                row(21) = reader(StringTable.CachedString5494()).ToString.Trim
                row(22) = Val(reader(StringTable.QuantityFieldText()).ToString.Trim)
                row(ColumnWeight) = reader(StringTable.Text15949()).ToString.Trim
                ' Amounts are rounded to two decimals. For example, "7.126" gives 7.13, and a
                ' non-numeric value gives 0.
                row(ColumnAmountA) = Math.Round(Val(reader(StringTable.GetString3835()).ToString), 2)
                row(23) = Math.Round(Val(reader(StringTable.GetString3828()).ToString), 2)
                row(ColumnAmountB) = Math.Round(Val(reader(StringTable.GetString4823()).ToString), 2)
                row(ColumnAmountC) = Math.Round(Val(reader(StringTable.GetString4824()).ToString), 2)
                row(ColumnAmountD) = Math.Round(Val(reader(StringTable.GetString4822()).ToString), 2)
                row(ColumnAmountE) = Math.Round(Val(reader(StringTable.GetString4825()).ToString), 2)
                row(ColumnDateA) = reader(StringTable.GetStringSlot2525()).ToString.Trim
                row(ColumnDateB) = reader(StringTable.GetStringSlot2528()).ToString.Trim
                row(ColumnNote) = reader(StringTable.GetStringSlot2524()).ToString.Trim
                ' These fields are optional. If a column is absent or unreadable, its slot stays
                ' Nothing instead of failing the row.
                Try
                    row(ColumnSubNote) = reader(StringTable.GetText16375()).ToString.Trim
                Catch
                End Try
                Try
                    row(ArchiveColumn) = reader(StringTable.GetString3850()).ToString.Trim
                Catch
                End Try
                Try
                    row(ColumnReference) = reader(StringTable.Text15943()).ToString.Trim
                    row(ColumnReferenceDetail) = reader(StringTable.GetText16376()).ToString.Trim
                Catch
                End Try
                ' Defaults are set first, so these slots hold 0 or empty text when the lookup
                ' query fails or returns nothing.
                Try
                    row(ColumnCount) = 0
                    row(AmountColumn) = StringTable.EmptyText()
                    row(ColumnOwner) = StringTable.EmptyText()
                    row(ColumnUnit) = StringTable.EmptyText()
                    row(ColumnValue) = StringTable.EmptyText()
                    row(ColumnRemark) = StringTable.EmptyText()
                    Dim cm2 As New OleDb.OleDbCommand(StringTable.GetText16377() _
                                                      & reader(StringTable.GetText3667()) & StringTable.GetText16378(), DataHelpers.ConnectionHolder2.connectionString)
                    Dim reader2 As OleDb.OleDbDataReader
                    reader2 = cm2.ExecuteReader
                    ' Only the first row of the lookup is used. HasRows tells whether there was
                    ' one at all.
                    reader2.Read()
                    If reader2.HasRows Then
                        Try
                            row(ColumnCount) = reader2(StringTable.GetStringSlot2532()).ToString.Trim
                            row(AmountColumn) = reader2(StringTable.Text16091()).ToString.Trim
                            row(ColumnOwner) = reader2(StringTable.GetStringSlot2538()).ToString.Trim
                            row(ColumnUnit) = reader2(StringTable.GetStringSlot2534()).ToString.Trim
                            row(ColumnValue) = reader2(StringTable.GetText15696()).ToString.Trim
                            ' When the lookup's remark is empty, the main record's remark is used
                            ' instead.
                            If reader2(StringTable.GetStringSlot2540()).ToString.Trim <> StringTable.EmptyText() Then
                                row(ColumnRemark) = reader2(StringTable.GetStringSlot2540()).ToString.Trim
                            Else
                                row(ColumnRemark) = reader(StringTable.GetStringSlot2540()).ToString.Trim
                            End If
                        Catch
                        End Try
                        Try
                            ' A remark that is still empty gets a fixed text when Val of
                            ' AmountColumn is exactly 1. For example, "1" qualifies but "2" or ""
                            ' does not.
                            If row(ColumnRemark).ToString.Trim = StringTable.EmptyText() And Val(row(AmountColumn)) = 1 Then
                                row(ColumnRemark) = StringTable.CachedText1438()
                            End If
                        Catch
                        End Try
                    End If
                    DataHelpers.CloseCommand(cm2, reader2, Nothing)
                Catch

                End Try
                ' Children are chosen by the upper-cased, trimmed type field. Two specific values
                ' load a linked summary for the id in the link field. Every other value builds
                ' summary rows from sql1 and this record's id. If CInt fails, for example on an
                ' empty link field, a message is shown and ChildrenIndex stays unset.
                Try
                    Select Case reader(StringTable.Text15950()).ToString.ToUpper.Trim
                        Case StringTable.CachedText1210()
                            row(ChildrenIndex) = LoadLinkedSummary(StringTable.CachedText1270(), CInt(reader(StringTable.Text15952())))
                        Case StringTable.CachedText1437()
                            row(ChildrenIndex) = LoadLinkedSummary(StringTable.CachedText1269(), CInt(reader(StringTable.Text15952())))
                        Case Else
                            row(ChildrenIndex) = BuildSummaryRows(sql1, CInt(reader(StringTable.GetText3667())))
                    End Select
                Catch ex As Exception
                    MsgBox(Err.Description, MsgBoxStyle.Information)
                End Try
                ' Late-bound call of the method named by MethodNameText on the string in the slot,
                ' with two texts as arguments. The result replaces the slot. The same step is
                ' repeated for slots 10, 17 and 18.
                row(9) = CallByName(row(9), StringTable.MethodNameText(), CallType.Method, StringTable.GetString1076(), StringTable.GetString1125())
                row(10) = CallByName(row(10), StringTable.MethodNameText(), CallType.Method, StringTable.GetString1076(), StringTable.GetString1125())
                row(17) = CallByName(row(17), StringTable.MethodNameText(), CallType.Method, StringTable.GetString1076(), StringTable.GetString1125())
                row(18) = CallByName(row(18), StringTable.MethodNameText(), CallType.Method, StringTable.GetString1076(), StringTable.GetString1125())
                ' The row is added even when optional reads or child loading failed, so callers
                ' must allow Nothing in those slots.
                list.Add(row)
            End While
            Finally
            DataHelpers.CloseCommand(cm, reader, Nothing)
            End Try
        Catch ex As Exception
            ' A failure mid-read shows the message and returns the rows collected up to that
            ' point.
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
        Return list
    End Function

End Module
End Namespace
