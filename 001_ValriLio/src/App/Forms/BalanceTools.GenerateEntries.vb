' Builds a set of follow-up database commands for one record, chosen by a numeric mode.
' GenerateEntries runs a lookup command built from 那 on the shared ConnectionHolder connection and
' reads only its first row. When that row exists, the value of 哪 picks one of nine fixed sequences
' of DataHelpers.ExecuteNonQuery calls against the ConnectionHolder2 connection string. Each
' statement in a sequence is assembled by concatenating StringTable fragments with 那, with values
' from that first row, and always with 这 at the very end. The lookup command and reader are then
' handed to DataHelpers.CloseResources, and the function returns True.
Imports System.Data.OleDb
Imports Localization


Namespace App.Forms
Partial Module BalanceTools

    ''' <returns>布林值</returns>
    Public Function GenerateEntries(ByVal 这 As Integer, ByVal 那 As Integer, ByVal 哪 As Integer) As Boolean

        ' The lookup text is StringTable.SelectSql() with the integer 那 appended as text, so 那 =
        ' 42 simply adds "42" to the end of that fragment. The command runs on the shared
        ' ConnectionHolder.Connection, which must already be open because nothing here opens it.
        Dim comSearc As New OleDbCommand(StringTable.SelectSql() & 那, DataHelpers.ConnectionHolder.Connection)
        ' The reader stays open until the cleanup call after the Select block, because every case
        ' below that indexes drSearch reads from it. Moving the cleanup earlier would break those
        ' lookups.
        Dim drSearch As OleDbDataReader = comSearc.ExecuteReader()
        ' Only one Read is performed and its Boolean result is ignored, so at most the first
        ' returned row is used and any further rows are never visited. This Read must come before
        ' any drSearch(...) lookup, since indexing a reader before its first Read has no current
        ' row.
        drSearch.Read()

        ' HasRows is true when the lookup returned at least one row. When it returned none, no
        ' insert sequence runs, nothing is written, and the function still goes on to cleanup and
        ' returns True.
        If drSearch.HasRows Then

            ' 哪 only chooses the sequence. Values 1 through 9 each have a fixed list of
            ' statements, and any other value matches no Case, so the function writes nothing yet
            ' still returns True. 那 and 这 are written into the statement text itself.
            Select Case 哪

                ' Mode 1 issues ten statements. The first uses three columns from the looked-up
                ' row, and the other nine pair a distinct leading fragment with 那 and a trailing
                ' fragment followed by 这.
                Case 1
                    ' Three looked-up column values are placed between fixed fragments, and 这 is
                    ' appended last. Every Case here passes True, True and
                    ' StringTable.CommandTag() as the extra ExecuteNonQuery arguments; only mode 9
                    ' passes False first.
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString28339() & drSearch(StringTable.ColumnKey1()) & StringTable.LazyString2284() & drSearch(StringTable.ColumnKey2()) & StringTable.GetString1090() & drSearch(StringTable.LazyString2224()) & StringTable.LookupString28340() & 这, True, True, StringTable.CommandTag())
                    ' With 那 = 42 and 这 = 7, the text is the SqlPart001 fragment, then "42", then
                    ' the GetString11844 fragment, then "7". The calls on the following lines
                    ' follow the same pattern with different fragment pairs and run strictly in
                    ' the order written.
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart001() & 那 & StringTable.GetString11844() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart002() & 那 & StringTable.SqlPart003() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString14986() & 那 & StringTable.SqlPart004() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart005() & 那 & StringTable.SqlPart006() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart007() & 那 & StringTable.SqlPart008() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart009() & 那 & StringTable.SqlPart010() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart011() & 那 & StringTable.SqlPart012() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart013() & 那 & StringTable.SqlPart014() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart015() & 那 & StringTable.SqlPart016() & 这, True, True, StringTable.CommandTag())

                ' Mode 2 repeats the ten-statement layout of mode 1. Its trailing fragments are
                ' mostly the same as mode 1's, while each leading fragment differs, so both modes
                ' join the same keys in the same order.
                Case 2
                    ' This matches the first statement of mode 1 and reads the same three columns
                    ' in the same order; only the leading fragment differs.
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString28341() & drSearch(StringTable.ColumnKey1()) & StringTable.LazyString2284() & drSearch(StringTable.ColumnKey2()) & StringTable.GetString1090() & drSearch(StringTable.LazyString2224()) & StringTable.LookupString28340() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart017() & 那 & StringTable.GetString11844() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart018() & 那 & StringTable.SqlPart003() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart019() & 那 & StringTable.SqlPart004() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart020() & 那 & StringTable.SqlPart006() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart021() & 那 & StringTable.SqlPart008() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart022() & 那 & StringTable.SqlPart010() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart023() & 那 & StringTable.SqlPart012() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart024() & 那 & StringTable.SqlPart014() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart025() & 那 & StringTable.SqlPart016() & 这, True, True, StringTable.CommandTag())

                ' Mode 3 issues four statements. The first two are built only from looked-up
                ' column values and 这, and the last two only from 那 and 这.
                Case 3
                    ' Both row-based statements in this mode read ColumnKey1, ColumnKey2 and the
                    ' LazyString2224 column from the same first row, so they receive identical
                    ' values and differ only in their surrounding fragments.
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString28342() & drSearch(StringTable.ColumnKey1()) & StringTable.SqlPart026() & drSearch(StringTable.ColumnKey2()) & StringTable.SqlPart027() & drSearch(StringTable.LazyString2224()) & StringTable.LookupString28343() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString28344() & drSearch(StringTable.ColumnKey1()) & StringTable.LookupString28345() & drSearch(StringTable.ColumnKey2()) & StringTable.SqlPart028() & drSearch(StringTable.LazyString2224()) & StringTable.LookupString28346() & 这, True, True, StringTable.CommandTag())
                    ' This pair ends with the same trailing fragment, SqlPart032, as the last
                    ' statement of mode 6.
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart029() & 那 & StringTable.SqlPart030() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart031() & 那 & StringTable.SqlPart032() & 这, True, True, StringTable.CommandTag())

                ' Mode 4 issues six statements: three built from the looked-up row and three built
                ' from 那. Mode 5 has the same shape, and modes 7 and 8 use it as well but with
                ' only two 那-based statements.
                Case 4
                    ' Only ColumnKey2 is taken from the row here, placed between the leading
                    ' fragment and the LookupString28354 fragment, with 这 appended after.
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString28377() & drSearch(StringTable.ColumnKey2()) & StringTable.LookupString28354() & 这, True, True, StringTable.CommandTag())
                    ' ColumnKey2, ColumnKey3 and ColumnKey4 are inserted between the StringAt7348
                    ' and LookupString28372 fragments in that order. Changing this order changes
                    ' which value lands in which position of the text.
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString28378() & drSearch(StringTable.ColumnKey2()) & StringTable.StringAt7348() & drSearch(StringTable.ColumnKey3()) & StringTable.LookupString28372() & drSearch(StringTable.ColumnKey4()) & StringTable.LookupString28340() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString28379() & drSearch(StringTable.ColumnKey2()) & StringTable.LookupString28357() & 这, True, True, StringTable.CommandTag())
                    ' The 那-based statements in modes 4, 5, 7 and 8 reuse the trailing fragments
                    ' SqlPart034 and SqlPart036. Modes 4 and 5 also share the leading
                    ' GetString8773 fragment in their sixth statement, with only its trailing
                    ' fragment differing.
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart033() & 那 & StringTable.SqlPart034() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart035() & 那 & StringTable.SqlPart036() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8773() & 那 & StringTable.SqlPart037() & 这, True, True, StringTable.CommandTag())

                ' Mode 5 mirrors mode 4 statement for statement, with its own leading fragments
                ' and a different trailing fragment in the sixth statement.
                Case 5
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString28380() & drSearch(StringTable.ColumnKey2()) & StringTable.LookupString28354() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString28381() & drSearch(StringTable.ColumnKey2()) & StringTable.StringAt7348() & drSearch(StringTable.ColumnKey3()) & StringTable.LookupString28372() & drSearch(StringTable.ColumnKey4()) & StringTable.LookupString28340() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString28382() & drSearch(StringTable.ColumnKey2()) & StringTable.LookupString28357() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart038() & 那 & StringTable.SqlPart034() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart039() & 那 & StringTable.SqlPart036() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8773() & 那 & StringTable.SqlPart040() & 这, True, True, StringTable.CommandTag())

                ' Mode 6 issues four statements. Its first two use the same leading fragment and
                ' the same two columns, ColumnKey2 and the LazyString2224 column, and differ only
                ' in the fragment placed before 这.
                Case 6
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString28347() & drSearch(StringTable.ColumnKey2()) & StringTable.SqlPart027() & drSearch(StringTable.LazyString2224()) & StringTable.LookupString28348() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString28347() & drSearch(StringTable.ColumnKey2()) & StringTable.SqlPart027() & drSearch(StringTable.LazyString2224()) & StringTable.LookupString28346() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart041() & 那 & StringTable.SqlPart042() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart043() & 那 & StringTable.SqlPart032() & 这, True, True, StringTable.CommandTag())

                ' Mode 7 issues five statements: the same three row-based shapes as mode 4,
                ' followed by two statements built from 那.
                Case 7
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString28370() & drSearch(StringTable.ColumnKey2()) & StringTable.LookupString28354() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString28371() & drSearch(StringTable.ColumnKey2()) & StringTable.StringAt7348() & drSearch(StringTable.ColumnKey3()) & StringTable.LookupString28372() & drSearch(StringTable.ColumnKey4()) & StringTable.LookupString28340() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString28373() & drSearch(StringTable.ColumnKey2()) & StringTable.LookupString28357() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart044() & 那 & StringTable.SqlPart034() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart045() & 那 & StringTable.SqlPart036() & 这, True, True, StringTable.CommandTag())

                ' Mode 8 has the same five-statement shape as mode 7, with its own leading
                ' fragments.
                Case 8
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString28374() & drSearch(StringTable.ColumnKey2()) & StringTable.LookupString28354() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString28375() & drSearch(StringTable.ColumnKey2()) & StringTable.StringAt7348() & drSearch(StringTable.ColumnKey3()) & StringTable.LookupString28372() & drSearch(StringTable.ColumnKey4()) & StringTable.LookupString28340() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString28376() & drSearch(StringTable.ColumnKey2()) & StringTable.LookupString28357() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart046() & 那 & StringTable.SqlPart034() & 这, True, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart047() & 那 & StringTable.SqlPart036() & 这, True, True, StringTable.CommandTag())

                ' Mode 9 issues twenty-five statements, the longest sequence here. It is the only
                ' Case that passes False as the first flag to ExecuteNonQuery, while the second
                ' flag and the CommandTag argument stay the same as in the other Cases.
                Case 9
                    ' Unlike the other modes, these statements place 那 before the row values, so
                    ' both the key and the looked-up columns appear in the same text, with 这 still
                    ' at the end.
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart048() & 那 & StringTable.LazyString2284() & drSearch(StringTable.ColumnKey2()) & StringTable.StringAt7348() & drSearch(StringTable.ColumnKey3()) & StringTable.LookupString28372() & drSearch(StringTable.ColumnKey4()) & StringTable.LookupString28340() & 这, False, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart049() & 那 & StringTable.LazyString2284() & drSearch(StringTable.ColumnKey2()) & StringTable.LookupString28340() & 这, False, True, StringTable.CommandTag())
                    ' A few statements in this mode, using the SqlPart051 trailing fragment, use
                    ' only 那 and 这 and no row values.
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart050() & 那 & StringTable.SqlPart051() & 这, False, True, StringTable.CommandTag())
                    ' This shape also reads the GetString972 column after ColumnKey2, ColumnKey3
                    ' and ColumnKey4, joined by the SqlPart053 fragment. It is repeated with
                    ' different leading fragments further down.
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart052() & 那 & StringTable.LazyString2284() & drSearch(StringTable.ColumnKey2()) & StringTable.StringAt7348() & drSearch(StringTable.ColumnKey3()) & StringTable.LookupString28372() & drSearch(StringTable.ColumnKey4()) & StringTable.SqlPart053() & drSearch(StringTable.GetString972()) & StringTable.LookupString28340() & 这, False, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart054() & 那 & StringTable.StringEntry10841() & drSearch(StringTable.ColumnKey2()) & StringTable.SqlPart055() & 这, False, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart056() & 那 & StringTable.LazyString2284() & drSearch(StringTable.ColumnKey2()) & StringTable.StringAt7348() & drSearch(StringTable.ColumnKey3()) & StringTable.LookupString28372() & drSearch(StringTable.ColumnKey4()) & StringTable.SqlPart053() & drSearch(StringTable.GetString972()) & StringTable.LookupString28340() & 这, False, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart057() & 那 & StringTable.LazyString2284() & drSearch(StringTable.ColumnKey2()) & StringTable.LookupString28340() & 这, False, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart058() & 那 & StringTable.SqlPart051() & 这, False, True, StringTable.CommandTag())
                    ' The Text19353 and SqlPart060 fragments, and the SqlPart062 and SqlPart063
                    ' fragments on the next line, wrap ColumnKey2 in pairs of statements that
                    ' appear twice. A third pair later in this mode adds the GetString972 column
                    ' inside each.
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart059() & 那 & StringTable.Text19353() & drSearch(StringTable.ColumnKey2()) & StringTable.SqlPart060() & 这, False, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart061() & 那 & StringTable.SqlPart062() & drSearch(StringTable.ColumnKey2()) & StringTable.SqlPart063() & 这, False, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart064() & 那 & StringTable.LazyString2284() & drSearch(StringTable.ColumnKey2()) & StringTable.StringAt7348() & drSearch(StringTable.ColumnKey3()) & StringTable.LookupString28372() & drSearch(StringTable.ColumnKey4()) & StringTable.SqlPart053() & drSearch(StringTable.GetString972()) & StringTable.LookupString28340() & 这, False, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart065() & 那 & StringTable.Text19353() & drSearch(StringTable.ColumnKey2()) & StringTable.SqlPart060() & 这, False, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart066() & 那 & StringTable.SqlPart062() & drSearch(StringTable.ColumnKey2()) & StringTable.SqlPart063() & 这, False, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart067() & 那 & StringTable.Text19353() & drSearch(StringTable.ColumnKey2()) & StringTable.SqlPart068() & drSearch(StringTable.GetString972()) & StringTable.SqlPart060() & 这, False, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart069() & 那 & StringTable.SqlPart062() & drSearch(StringTable.ColumnKey2()) & StringTable.SqlPart070() & drSearch(StringTable.GetString972()) & StringTable.SqlPart063() & 这, False, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart071() & 那 & StringTable.SqlPart051() & 这, False, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart072() & 那 & StringTable.LazyString2284() & drSearch(StringTable.ColumnKey2()) & StringTable.SqlPart053() & drSearch(StringTable.GetString972()) & StringTable.LookupString28340() & 这, False, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart073() & 那 & StringTable.LazyString2284() & drSearch(StringTable.ColumnKey2()) & StringTable.LookupString28340() & 这, False, True, StringTable.CommandTag())
                    ' The StringAt7345 and LookupString28354 fragments, and the SqlPart077 and
                    ' LookupString28357 fragments two lines down, wrap ColumnKey2. Each of these
                    ' pairings appears twice in this mode with different leading fragments.
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart074() & 那 & StringTable.StringAt7345() & drSearch(StringTable.ColumnKey2()) & StringTable.LookupString28354() & 这, False, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart075() & 那 & StringTable.LazyString2284() & drSearch(StringTable.ColumnKey2()) & StringTable.StringAt7348() & drSearch(StringTable.ColumnKey3()) & StringTable.LookupString28372() & drSearch(StringTable.ColumnKey4()) & StringTable.SqlPart053() & drSearch(StringTable.GetString972()) & StringTable.LookupString28340() & 这, False, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart076() & 那 & StringTable.SqlPart077() & drSearch(StringTable.ColumnKey2()) & StringTable.LookupString28357() & 这, False, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart078() & 那 & StringTable.StringAt7345() & drSearch(StringTable.ColumnKey2()) & StringTable.LookupString28354() & 这, False, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart079() & 那 & StringTable.LazyString2284() & drSearch(StringTable.ColumnKey2()) & StringTable.StringAt7348() & drSearch(StringTable.ColumnKey3()) & StringTable.LookupString28372() & drSearch(StringTable.ColumnKey4()) & StringTable.SqlPart053() & drSearch(StringTable.GetString972()) & StringTable.LookupString28340() & 这, False, True, StringTable.CommandTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart080() & 那 & StringTable.SqlPart077() & drSearch(StringTable.ColumnKey2()) & StringTable.LookupString28357() & 这, False, True, StringTable.CommandTag())
                    ' This is the last statement of mode 9. Since none of the calls are wrapped in
                    ' error handling, an exception from any statement skips the remaining ones,
                    ' skips the cleanup below, and propagates to the caller.
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlPart081() & 那 & StringTable.LazyString2284() & drSearch(StringTable.ColumnKey2()) & StringTable.LookupString28340() & 这, False, True, StringTable.CommandTag())

            End Select

            '-------- 以上，新增完成！ ----------

        End If

        '關閉連結與指令
        Dim sqc As OleDbConnection = Nothing
        ' This cleanup receives the lookup command and reader, and sqc is passed as Nothing, so
        ' the shared ConnectionHolder.Connection is not handed to it. It runs on every path that
        ' completes without an exception, whether or not rows were found or a Case matched.
        DataHelpers.CloseResources(comSearc, drSearch, sqc)

        ' True is returned on every path that reaches this point: no rows, an unmatched 哪, or a
        ' completed sequence. The result therefore does not tell the caller whether anything was
        ' written.
        Return True

    End Function
End Module
End Namespace
