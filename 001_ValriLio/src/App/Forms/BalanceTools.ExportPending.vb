' Reads rows from the Archiver connection through a shared reader and, for each row, runs lookups
' and write statements against ConnectionHolder and ConnectionHolder2, with all statement text
' taken from StringTable. ExportPending and ProcessPendingRecords each replace
' DataHelpers.Archiver.command and reader, loop over the rows, and then pass the command and
' reader to a three-argument ExecuteNonQuery overload. WriteRecordLine, WriteStatusEntry and
' WriteLogEntry take no row argument; they read columns from whatever row
' DataHelpers.Archiver.reader is on, so a caller must have it open and positioned. Write routines
' that need a new value first fetch it with the CachedString15111 query and reuse it in the
' statements that follow. IsExportableStatus is a pure lookup that touches no data.
Imports System.Data.OleDb
Imports Localization
Namespace App.Forms
Partial Module BalanceTools

    ''' <summary>
    ''' Returns False on every path, including the read-only early exit, because no statement
    ''' assigns a return value.
    ''' </summary>
    Public Function ExportPending() As Boolean
        ' Skips all reads and writes when DataHelpers.isReadOnly is set, leaving the shared
        ' Archiver command and reader untouched.
        If DataHelpers.isReadOnly = True Then Exit Function

        Dim RTT1 As Integer = 0
        Dim RTT2 As Integer = 0
        Dim RSM1 As String = StringTable.EmptyText()
        Dim RSM2 As String = StringTable.EmptyText()
        Dim RADFV As Boolean = False
        ' Read once before the loop; each row whose BalanceText02 value equals it gets the
        ' substitution below. The comparison is Double against Integer, so 42.0 matches a row
        ' value of 42 but 42.5 matches nothing.
        Dim EProd As Double = CDbl(DataHelpers.ExecuteNonQuery(DataHelpers.Archiver.connectionString, StringTable.BalanceText01(), False))
        Dim Pecas_MAB As Integer = 0
        ' Overwrites the shared Archiver command and reader, so this must not run while another
        ' routine is still iterating them; the reader stays in use until the closing call after
        ' the loop.
        DataHelpers.Archiver.command = New OleDbCommand(StringTable.ResourceString14173(), DataHelpers.Archiver.connectionString)
        DataHelpers.Archiver.reader = DataHelpers.Archiver.command.ExecuteReader()
        Do While DataHelpers.Archiver.reader.Read
            Pecas_MAB = CInt(DataHelpers.Archiver.reader(StringTable.BalanceText02()))
            ' Reset on each row so a substitution made for one row cannot force the writes for a
            ' later row.
            RADFV = False
            ' Any exception from the lookup or its CInt conversion is swallowed. Pecas_MAB then
            ' keeps the value read from the row and RADFV stays False, so the row still goes
            ' through the normal branch below.
            Try
                If EProd = Pecas_MAB Then
                    Dim PIDFV As Integer = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.BalanceText03(), True))
                    ' Only a positive result replaces the key; 0 or a negative value keeps the
                    ' row's own value. For example, a row value of 42 equal to EProd with a lookup
                    ' result of 57 continues as 57 with RADFV True.
                    If PIDFV > 0 Then
                        Pecas_MAB = PIDFV
                        RADFV = True
                    End If
                End If
            Catch
            End Try
            ' Rows with a positive GetString14474 value take their first lookup from
            ' StringEntry10791 and all others from BalanceText09; the BalanceText04 lookup, the
            ' first-character test and the two writes are the same in both branches.
            If DataHelpers.Archiver.reader(StringTable.GetString14474()) > 0 Then
                ' Both lookups in this branch use ConnectionHolder, while the writes go to
                ' ConnectionHolder2; RTT1 is the key fed into the BalanceText04 lookup on the next
                ' line.
                RTT1 = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.StringEntry10791() & Pecas_MAB, True))
                RSM1 = CStr(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.BalanceText04() & RTT1, True))
                ' The writes happen when the first character of RSM1 matches either StringTable
                ' value, or when the key was substituted above, whatever that character is; Or
                ' evaluates all three tests.
                If Mid(RSM1, 1, 1) = StringTable.CachedText1436() Or Mid(RSM1, 1, 1) = StringTable.BalanceText05() Or RADFV Then
                    ' Embeds the row's GetString14474 value twice along with the possibly
                    ' substituted key; the second statement tags the same key with
                    ' DataHelpers.currentPeriod.
                    Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14468() & DataHelpers.Archiver.reader(StringTable.GetString14474()) & StringTable.GetString14473() & DataHelpers.Archiver.reader(StringTable.GetString14474()) & StringTable.BalanceText06() & Pecas_MAB, True, True, StringTable.EmptyText())
                    Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.BalanceText07() & DataHelpers.currentPeriod & StringTable.BalanceText08() & Pecas_MAB, False, True, StringTable.EmptyText())
                End If
            Else
                ' Same sequence as the positive branch, except that the first lookup uses
                ' BalanceText09.
                RTT2 = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.BalanceText09() & Pecas_MAB, True))
                RSM2 = CStr(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.BalanceText04() & RTT2, True))
                If Mid(RSM2, 1, 1) = StringTable.CachedText1436() Or Mid(RSM2, 1, 1) = StringTable.BalanceText05() Or RADFV Then
                    Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14468() & DataHelpers.Archiver.reader(StringTable.GetString14474()) & StringTable.GetString14473() & DataHelpers.Archiver.reader(StringTable.GetString14474()) & StringTable.BalanceText06() & Pecas_MAB, True, True, StringTable.EmptyText())
                    Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.BalanceText07() & DataHelpers.currentPeriod & StringTable.BalanceText08() & Pecas_MAB, False, True, StringTable.EmptyText())
                End If
            End If
        Loop
        ' These five statements run once after every row has been handled, and they also run when
        ' the reader returned no rows.
        Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.BalanceText10(), False, True, StringTable.EmptyText())
        Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt25343(), False, True, StringTable.EmptyText())
        Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt25344(), False, True, StringTable.EmptyText())
        Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt25345(), False, True, StringTable.EmptyText())
        Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt25346(), False, True, StringTable.EmptyText())
        ' Hands the shared command and reader to the three-argument overload once iteration is
        ' done.
        Call DataHelpers.ExecuteNonQuery(DataHelpers.Archiver.command, DataHelpers.Archiver.reader, Nothing)
    End Function

    ''' <summary>
    ''' Returns False for any of the six listed constants Choice31, Choice32, Choice33, Choice34,
    ''' Choice35 and Choice36, and True for every other value; for example, Piapol equal to Choice33
    ''' gives False.
    ''' </summary>
    Public Function IsExportableStatus(ByVal Piapol As Integer) As Boolean
        Dim PSfab As Boolean = True
        Select Case Piapol
            Case Choice31, Choice32, Choice33, Choice34, Choice35, Choice36
                PSfab = False
            Case Else
                PSfab = True
        End Select
        Return PSfab
    End Function

    Public Function ProcessPendingRecords() As Boolean
        ' Replaces the shared Archiver command and reader just as ExportPending does, so the two
        ' cannot iterate at the same time.
        DataHelpers.Archiver.command = New OleDbCommand(StringTable.BalanceText11(), DataHelpers.Archiver.connectionString)
        DataHelpers.Archiver.reader = DataHelpers.Archiver.command.ExecuteReader
        Do While DataHelpers.Archiver.reader.Read
            ' The BalanceText12 query is keyed by the row's BalanceText02 value; only a result
            ' equal to 0 leads to the writes, so rows that yield any other value are skipped.
            If DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.BalanceText12() & DataHelpers.Archiver.reader(StringTable.BalanceText02()), True) = 0 Then
                Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.BalanceText13() & DataHelpers.Archiver.reader(StringTable.BalanceText02()) & StringTable.BalanceText14(), True, True, StringTable.EmptyText())
                ' Builds one statement from nine reads of the current row, with
                ' CachedStringAt18891 read twice, and ends it with the BalanceText02 key used in
                ' the statement above.
                Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt27892() & DataHelpers.Archiver.reader(StringTable.CachedText6064()) & StringTable.BalanceText15() & DataHelpers.Archiver.reader(StringTable.BalanceText16()) & StringTable.GetString1094() & StringTable.LookupString23240() & DataHelpers.Archiver.reader(StringTable.BalanceText17()) & StringTable.BalanceText18() & DataHelpers.Archiver.reader(StringTable.BalanceText19()) & StringTable.GetString1094() & StringTable.LookupString23241() & DataHelpers.Archiver.reader(StringTable.CachedStringAt18891()) & StringTable.LookupString23242() & DataHelpers.Archiver.reader(StringTable.CachedStringAt18891()) & StringTable.GetString1076() & StringTable.LookupString23243() & DataHelpers.Archiver.reader(StringTable.BalanceText20()) & StringTable.LookupString23244() & DataHelpers.Archiver.reader(StringTable.LookupString15361()) & StringTable.GetString1046() & DataHelpers.Archiver.reader(StringTable.BalanceText02()), True, True, StringTable.EmptyText())
                ' Runs after both writes for the row, passing the key converted with CInt while
                ' the shared reader is still on that row.
                ExportYearlyRecords(CInt(DataHelpers.Archiver.reader(StringTable.BalanceText02())))
            End If
        Loop
        Call DataHelpers.ExecuteNonQuery(DataHelpers.Archiver.command, DataHelpers.Archiver.reader, Nothing)
        ' Return Nothing in a Boolean function yields False, so this always reports False.
        Return Nothing
    End Function

    Public Function WriteRecordLine(ByVal PSf As String) As Boolean
        ' Adds five columns of the current row and subtracts four others. For example, 10+5+0+0+0
        ' minus 3, 2, 0 and 0 gives PLi = 10.
        Dim PLi As Double = CDbl((DataHelpers.Archiver.reader(StringTable.ResourceString14267()) + DataHelpers.Archiver.reader(StringTable.GetString842()) + DataHelpers.Archiver.reader(StringTable.ResourceString14273()) + DataHelpers.Archiver.reader(StringTable.ResourceString14268()) + DataHelpers.Archiver.reader(StringTable.ResourceString14265())) - DataHelpers.Archiver.reader(StringTable.ResourceString14264()) - DataHelpers.Archiver.reader(StringTable.ResourceString14272()) - DataHelpers.Archiver.reader(StringTable.ResourceString14266()) - DataHelpers.Archiver.reader(StringTable.BalanceText21()))
        ' This statement runs on every call, including when PLi is 0.
        Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.BalanceText22() & PLi & StringTable.LookupString23259() & DataHelpers.Archiver.reader(StringTable.CachedStringAt18891()) & StringTable.GetString1046() & DataHelpers.Archiver.reader(StringTable.BalanceText02()), True, True, StringTable.EmptyText())
        ' Only a nonzero PLi creates the extra entry; with PLi = 0 the function ends after the
        ' statement above.
        If PLi <> 0 Then
            ' Fetched before both statements below because each one embeds this value.
            Dim ProxABC1212 = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString15111(), -1)
            Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.BalanceText23() & ProxABC1212 & StringTable.BalanceText14(), True, True, StringTable.EmptyText())
            ' Combines row columns with the constants Choice09 and Choice87, the caller's PSf
            ' text, and, at the end, the value fetched above.
            Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.BalanceText24() & DataHelpers.Archiver.reader(StringTable.BalanceText25()) & StringTable.LookupString23263() & DataHelpers.Archiver.reader(StringTable.CachedText6064()) & StringTable.GetString1094() & StringTable.LookupString23264() & DataHelpers.Archiver.reader(StringTable.ResourceString14267()) & StringTable.LookupString23265() & DataHelpers.Archiver.reader(StringTable.CachedStringAt18891()) & StringTable.LookupString23267() & DataHelpers.Archiver.reader(StringTable.BalanceText20()) & StringTable.StringEntry10805() & StringTable.BalanceText26() & Choice09 & StringTable.GetString1076() & StringTable.GetStringSlot2434() & Choice87 & StringTable.LookupString23270() & PSf & StringTable.LookupString23271() & ProxABC1212, True, True, StringTable.EmptyText())
        End If
        ' Returns False on both paths.
        Return Nothing
    End Function

    Public Function WriteStatusEntry(ByVal PSf As String) As Boolean
        ' Fetches the value embedded by the next statements; unlike in WriteRecordLine, this
        ' happens on every call with no condition.
        Dim ProxABC1212 = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString15111(), -1)
        Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.BalanceText27() & ProxABC1212 & StringTable.GetString1076() & DataHelpers.Archiver.reader(StringTable.GetStringSlot2440()) & StringTable.BalanceText14(), True, True, StringTable.EmptyText())
        ' The quantity written is the row's GetStringSlot2452 value minus its BalanceText28 value;
        ' for example, 100 minus 30 gives 70.
        Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.BalanceText24() & DataHelpers.Archiver.reader(StringTable.GetStringSlot2440()) & StringTable.LookupString23263() & DataHelpers.Archiver.reader(StringTable.CachedText6064()) & StringTable.GetString1094() & StringTable.LookupString23264() & (DataHelpers.Archiver.reader(StringTable.GetStringSlot2452()) - DataHelpers.Archiver.reader(StringTable.BalanceText28())) & StringTable.GetString1076() & StringTable.LookupString23243() & DataHelpers.Archiver.reader(StringTable.BalanceText20()) & StringTable.BalanceText29() & StringTable.CachedText1209() + DataHelpers.Archiver.reader(StringTable.CachedStringAt18914()) & StringTable.GetString1076() & StringTable.BalanceText30() & DataHelpers.Archiver.reader(StringTable.GetString823()) & StringTable.BalanceText31() & Choice09 & StringTable.BalanceText32() & Choice87 & StringTable.GetString1076() & StringTable.BalanceText33() & PSf & StringTable.BalanceText34() & DataHelpers.Archiver.reader(StringTable.BalanceText35()) & StringTable.GetString1076() & StringTable.BalanceText36() & ProxABC1212, True, True, StringTable.EmptyText())
        ' Runs last and uses the same two columns, GetStringSlot2452 and GetStringSlot2440, as the
        ' statements before it.
        Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.BalanceText37() & DataHelpers.Archiver.reader(StringTable.GetStringSlot2452()) & StringTable.BalanceText38() & DataHelpers.Archiver.reader(StringTable.GetStringSlot2440()), True, True, StringTable.EmptyText())
        ' Returns False.
        Return Nothing
    End Function

    ''' <summary>
    ''' PIG = 1 selects the CachedText6073 column and any other value selects BalanceText41, in both
    ''' places that choice appears; this routine returns True, unlike the other write routines here.
    ''' </summary>
    Public Function WriteLogEntry(ByVal PIG As Integer, ByVal PSf As String) As Boolean
        Dim ProxABC1212 = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString15111(), -1)
        Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.BalanceText39() & ProxABC1212 & StringTable.BalanceText14(), True, True, StringTable.EmptyText())
        ' IIf evaluates both branches, so CachedText6073 and BalanceText41 are both read on every
        ' call and both must be readable on the current row. The quantity is GetStringSlot2452
        ' minus the sum of BalanceText28 and ResourceString14272; for example, 100 minus (30 + 5)
        ' gives 65.
        Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.BalanceText40() & DataHelpers.Archiver.reader(StringTable.GetStringSlot2440()) & StringTable.LookupString23275() & DataHelpers.Archiver.reader(StringTable.LookupString18744()) & StringTable.LookupString23276() & (DataHelpers.Archiver.reader(StringTable.GetStringSlot2452()) - (DataHelpers.Archiver.reader(StringTable.BalanceText28()) + DataHelpers.Archiver.reader(StringTable.ResourceString14272()))) & StringTable.GetString1076() & StringTable.LookupString23277() & IIf(PIG = 1, DataHelpers.Archiver.reader(StringTable.CachedText6073()), DataHelpers.Archiver.reader(StringTable.BalanceText41())) & StringTable.BalanceText42() & DataHelpers.Archiver.reader(StringTable.BalanceText20()) & StringTable.GetString1094() & StringTable.BalanceText43() & DataHelpers.Archiver.reader(StringTable.BalanceText44()) & StringTable.BalanceText45() & DataHelpers.Archiver.reader(StringTable.GetString823()) & StringTable.GetString1076() & StringTable.BalanceText46() & DataHelpers.Archiver.reader(StringTable.LazyString2009()) & StringTable.GetString5772() & StringTable.BalanceText47() & DataHelpers.Archiver.reader(StringTable.CachedStringAt18914()) & StringTable.GetString5772() & StringTable.BalanceText48() & Choice09 & StringTable.LookupString23281() & Choice87 & StringTable.LookupString23282() & StringTable.LookupString23283() & PSf & StringTable.BalanceText49() & DataHelpers.Archiver.reader(StringTable.BalanceText50()) & StringTable.GetString1076() & StringTable.BalanceText51() & DataHelpers.Archiver.reader(StringTable.BalanceText35()) & StringTable.BalanceText52() & DataHelpers.Archiver.reader(StringTable.BalanceText53()) & StringTable.StringEntry10805() & StringTable.BalanceText54() & IIf(PIG = 1, DataHelpers.Archiver.reader(StringTable.CachedText6073()), DataHelpers.Archiver.reader(StringTable.BalanceText41())) & StringTable.BalanceText55() & DataHelpers.Archiver.reader(StringTable.BalanceText56()) & StringTable.StringEntry10805() & StringTable.BalanceText57() & DataHelpers.Archiver.reader(StringTable.GetString857()) & StringTable.BalanceText58() & DataHelpers.Archiver.reader(StringTable.CachedString29134()) & StringTable.GetString1100() & ProxABC1212, True, True, StringTable.EmptyText())
        ' Runs after the entry is written and is keyed by the same GetStringSlot2440 column.
        Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.BalanceText59() & DataHelpers.Archiver.reader(StringTable.GetStringSlot2452()) & StringTable.BalanceText60() & DataHelpers.Archiver.reader(StringTable.GetStringSlot2440()), True, True, StringTable.EmptyText())
        Return True
    End Function

End Module
End Namespace
