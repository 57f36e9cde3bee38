' Builds per-period numeric totals in Parameters and fills 29 module-level ArrayLists with report
' rows. It runs eight OleDb queries in a fixed order. Each included row adds its amount columns
' into fixed five-entry groups of a 211-entry Object array, picked by the row's category columns,
' and is also passed to LoadRows or grouped inline into one of the lists. With a month above zero,
' only rows of that month count and all of them land in slot 1; otherwise DateHelper.ParseMonth on
' the row picks the slot. Each query sits in its own Try, so a failing query shows a message box
' and the next one still runs. A final pass then combines the group totals into derived entries,
' so it must come after every query.
Imports System.Data.OleDb
Imports App.Forms
Imports App.Forms2
Imports Localization
Imports mySWTOOL.melraRel

Namespace DataEntry
    Partial Module ReportBuilder
        ''' <summary>
        ''' Nothing is returned; the results stay in Parameters and the module lists. Parameters
        ''' must already exist with its final length, because this method only replaces its elements
        ''' from index 1 upward. Every included row reads MainForm.ReportOptions(), so the main form
        ''' must be available. With the defaults (0, 0), no filter clause is added and rows are
        ''' spread over slots by ParseMonth.
        ''' </summary>
        Public Sub ExportReport(Optional filterId As Integer = 0, Optional month As Integer = 0)
            Try
                ' slot has no type, so it is an Object. It holds ParseMonth results used as the
                ' Parameters index, and it is also the loop counter for the allocation and the
                ' final pass.
                Dim slot
                Dim include As Boolean, index As Integer, found As Boolean, amount As Double
                If month > 0 Then
                    slot = 1
                    Parameters(slot) = New Object(210) {}
                End If
                ' Each slot from 1 upward gets a fresh array with indices 0 to 210, which are the
                ' fixed positions the queries add into. FillArrayRange is called on it with 0.0
                ' and 0 before any additions. Slot 0 is not reset by this loop.
                For slot = 1 To Parameters.Length - 1
                    Parameters(slot) = New Object(210) {}
                    ReportHelpers.FillArrayRange(Parameters(slot), 0.0, 0)
                Next
                ' slot starts as month so it has a value even when every query comes back empty.
                slot = month
                ' When month is 0, include stays True for the whole run, so every row of every
                ' query counts. When month is set, include is recomputed for each row, and its
                ' value after the first query's last row also steers the _tagNames step.
                include = True
                ' index and found serve the linear search in the inline grouping of the sixth,
                ' seventh and eighth queries. amount holds each row's SumAmountColumns result.
                index = 0
                found = False
                amount = 0
                ' Every list is replaced by a new empty ArrayList before any query runs, so a
                ' second call does not append to the previous run's rows. Each list later receives
                ' the rows of one category, either through LoadRows or through the inline
                ' grouping.
                _sectionsA = New ArrayList()
                Staging = New ArrayList()
                _stylesA = New ArrayList()
                Pending = New ArrayList()
                Completed = New ArrayList()
                _stylesB = New ArrayList()
                _linesA = New ArrayList()
                _linesB = New ArrayList()
                _valuesA = New ArrayList()
                Failed = New ArrayList()
                _anchorsB = New ArrayList()
                _labelsA = New ArrayList()
                _pageNotes = New ArrayList()
                _extraItems = New ArrayList()
                _labelsB = New ArrayList()
                _tagNames = New ArrayList()
                _tagValues = New ArrayList()
                _blocksA = New ArrayList()
                _footers = New ArrayList()
                Lookup = New ArrayList()
                _markersA = New ArrayList()
                _markersB = New ArrayList()
                _blocksB = New ArrayList()
                _notesA = New ArrayList()
                _valuesB = New ArrayList()
                Archive = New ArrayList()
                _rowsB = New ArrayList()
                _columnsA = New ArrayList()
                _notesB = New ArrayList()
                Try
                    ' The first query uses StringAt7187 joined with BalanceTools.Choice87 and,
                    ' unlike the other seven, never gets the filterId clause. Its rows add five
                    ' columns straight into entries 1 to 5, without calling SumAmountColumns.
                    _activeCommand = New OleDbCommand(StringTable.StringAt7187() & BalanceTools.Choice87, DataHelpers.Db.connectionString)
                    _activeReader = _activeCommand.ExecuteReader()
                    Do While _activeReader.Read
                        Try
                            ' The same row pattern repeats in all eight loops. ParseMonth is
                            ' applied to the row's date column, here GetString398. When month is
                            ' 0, its result is used directly as the Parameters index. A result
                            ' outside 1 to Length-1 throws on the first access, and the per-row
                            ' Catch reports it and skips the row.
                            slot = DateHelper.ParseMonth(_activeReader(StringTable.GetString398()))
                            If month > 0 Then
                                ' Example with month = 3: a row that gives 3 sets include to True
                                ' and is added into slot 1; a row that gives 5 sets include to
                                ' False and is skipped. slot is forced to 1 in both cases.
                                include = CBool(IIf(slot = month, True, False))
                                slot = 1
                            End If
                            If include = True Then
                                ' Entry 1 gets the GetStringSlot2463 column. Entries 2 to 5 get
                                ' columns 246, 248, 244 and 2476, the same four columns that later
                                ' queries add beside their SumAmountColumns amount.
                                Parameters(slot)(1) += _activeReader(StringTable.GetStringSlot2463())
                                Parameters(slot)(2) += _activeReader(StringTable.GetString246())
                                Parameters(slot)(3) += _activeReader(StringTable.GetString248())
                                Parameters(slot)(4) += _activeReader(StringTable.GetString244())
                                Parameters(slot)(5) += _activeReader(StringTable.GetStringSlot2476())
                            End If
                        Catch ex As Exception
                            ' A failure in one row shows its error and the loop moves on to the
                            ' next Read. Any additions already made for that row before the
                            ' failing column stay in Parameters.
                            MsgBox(Err.Description)
                        End Try
                    Loop
                    ' ExecuteNonQuery is called with the command and reader just used once the
                    ' loop ends. Every block does this before the next block overwrites
                    ' _activeCommand and _activeReader.
                    DataHelpers.ExecuteNonQuery(_activeCommand, _activeReader, Nothing)
                    ' If Summary is checked it wins over Detail. If neither is checked, LoadRows
                    ' is not called, _tagNames stays empty and the step below adds nothing.
                    If MainForm.ReportOptions().SummaryOption().Checked = True Then
                        LoadRows(0, _tagNames, BalanceTools.Choice87, True, Nothing)
                    ElseIf MainForm.ReportOptions().DetailOption().Checked = True Then
                        LoadRows(0, _tagNames, BalanceTools.Choice87, False, Nothing)
                    End If
                    ' This only runs in month mode when the last row read fell outside the month.
                    ' An empty result leaves include True, so in that case this block is skipped.
                    ' When it does run, slot is 1. VB's And evaluates both sides. In summary mode,
                    ' elements 2 to 6 of the first _tagNames entry go into entries 1 to 5; in
                    ' detail mode only element 4 goes into entry 1.
                    If _tagNames.Count > 0 And include = False Then
                        If MainForm.ReportOptions().SummaryOption().Checked = True Then
                            Parameters(slot)(1) += _tagNames(0)(2)
                            Parameters(slot)(2) += _tagNames(0)(3)
                            Parameters(slot)(3) += _tagNames(0)(4)
                            Parameters(slot)(4) += _tagNames(0)(5)
                            Parameters(slot)(5) += _tagNames(0)(6)
                        Else
                            Parameters(slot)(1) += _tagNames(0)(4)
                        End If
                    End If
                Catch ex As Exception
                    ' A failure anywhere in this block, including the query itself or LoadRows,
                    ' shows GetString22658 with the error and moves on to the second query. Totals
                    ' already added are kept.
                    MsgBox(StringTable.GetString22658() & Err.Description)
                End Try
                Try
                    ' The second query is LookupString18615 plus a filter. IIf evaluates both
                    ' branches. A positive filterId appends StringAt7205 followed by the number;
                    ' zero or a negative value appends GetString0 instead. Later queries build
                    ' their text the same way.
                    _activeCommand = New OleDbCommand(StringTable.LookupString18615() & IIf(filterId > 0, StringTable.StringAt7205() & filterId, StringTable.GetString0()), DataHelpers.Db.connectionString)
                    _activeReader = _activeCommand.ExecuteReader()
                    Do While _activeReader.Read
                        Try
                            slot = DateHelper.ParseMonth(_activeReader(StringTable.GetString398()))
                            If month > 0 Then
                                include = CBool(IIf(slot = month, True, False))
                                slot = 1
                            End If
                            If include = True Then
                                ' SumAmountColumns turns the whole row into one number. That
                                ' number goes into the first entry of each five-entry group, and
                                ' the other four entries get columns 246, 248, 244 and 2476 read
                                ' directly.
                                amount = SumAmountColumns(_activeReader)
                                ' targetList is declared inside the loop body, and every branch of
                                ' the Select below assigns it, so LoadRows always gets a list for
                                ' the chosen category.
                                Dim targetList As ArrayList
                                ' Routing on the GetStringSlot2366 column: 2 goes to entries 61 to
                                ' 65 and _stylesA; 3 or 4 to 66 to 70 and _stylesB; 5 to 71 to 75
                                ' and _linesA; 6 to 76 to 80 and _linesB; 7 to 201 to 205 and
                                ' _valuesA.
                                Select Case _activeReader(StringTable.GetStringSlot2366())
                                    Case 2
                                        Parameters(slot)(61) += amount
                                        Parameters(slot)(62) += _activeReader(StringTable.GetString246())
                                        Parameters(slot)(63) += _activeReader(StringTable.GetString248())
                                        Parameters(slot)(64) += _activeReader(StringTable.GetString244())
                                        Parameters(slot)(65) += _activeReader(StringTable.GetStringSlot2476())
                                        targetList = _stylesA
                                    Case 3, 4
                                        Parameters(slot)(66) += amount
                                        Parameters(slot)(67) += _activeReader(StringTable.GetString246())
                                        Parameters(slot)(68) += _activeReader(StringTable.GetString248())
                                        Parameters(slot)(69) += _activeReader(StringTable.GetString244())
                                        Parameters(slot)(70) += _activeReader(StringTable.GetStringSlot2476())
                                        targetList = _stylesB
                                    Case 5
                                        Parameters(slot)(71) += amount
                                        Parameters(slot)(72) += _activeReader(StringTable.GetString246())
                                        Parameters(slot)(73) += _activeReader(StringTable.GetString248())
                                        Parameters(slot)(74) += _activeReader(StringTable.GetString244())
                                        Parameters(slot)(75) += _activeReader(StringTable.GetStringSlot2476())
                                        targetList = _linesA
                                    Case 6
                                        Parameters(slot)(76) += amount
                                        Parameters(slot)(77) += _activeReader(StringTable.GetString246())
                                        Parameters(slot)(78) += _activeReader(StringTable.GetString248())
                                        Parameters(slot)(79) += _activeReader(StringTable.GetString244())
                                        Parameters(slot)(80) += _activeReader(StringTable.GetStringSlot2476())
                                        targetList = _linesB
                                    Case 7
                                        Parameters(slot)(201) += amount
                                        Parameters(slot)(202) += _activeReader(StringTable.GetString246())
                                        Parameters(slot)(203) += _activeReader(StringTable.GetString248())
                                        Parameters(slot)(204) += _activeReader(StringTable.GetString244())
                                        Parameters(slot)(205) += _activeReader(StringTable.GetStringSlot2476())
                                        targetList = _valuesA
                                    Case Else
                                        ' Any other category, including values outside 2 to 7, is
                                        ' split on the CachedText1315 column. A value of 2 goes to
                                        ' entries 81 to 85 and Staging; anything else goes to 86
                                        ' to 90 and _sectionsA.
                                        If _activeReader(StringTable.CachedText1315()) = 2 Then
                                            Parameters(slot)(81) += amount
                                            Parameters(slot)(82) += _activeReader(StringTable.GetString246())
                                            Parameters(slot)(83) += _activeReader(StringTable.GetString248())
                                            Parameters(slot)(84) += _activeReader(StringTable.GetString244())
                                            Parameters(slot)(85) += _activeReader(StringTable.GetStringSlot2476())
                                            targetList = Staging
                                        Else
                                            Parameters(slot)(86) += amount
                                            Parameters(slot)(87) += _activeReader(StringTable.GetString246())
                                            Parameters(slot)(88) += _activeReader(StringTable.GetString248())
                                            Parameters(slot)(89) += _activeReader(StringTable.GetString244())
                                            Parameters(slot)(90) += _activeReader(StringTable.GetStringSlot2476())
                                            targetList = _sectionsA
                                        End If
                                End Select
                                ' Entries 6 to 10 receive every included row of this query
                                ' whatever its category. Entry 6 therefore equals the sum of
                                ' entries 61, 66, 71, 76, 201, 81 and 86 for this query in the
                                ' same slot. Entry 6 feeds entry 51 in the final pass.
                                Parameters(slot)(6) += amount
                                Parameters(slot)(7) += _activeReader(StringTable.GetString246())
                                Parameters(slot)(8) += _activeReader(StringTable.GetString248())
                                Parameters(slot)(9) += _activeReader(StringTable.GetString244())
                                Parameters(slot)(10) += _activeReader(StringTable.GetStringSlot2476())
                                If MainForm.ReportOptions().SummaryOption().Checked = True Then
                                    ' LoadRows gets the row's GetString84 value, the list picked
                                    ' above, BalanceTools.Choice81, True for summary or False for
                                    ' detail, and the live reader. It must run before the next
                                    ' Read, while the reader still points at this row.
                                    LoadRows(_activeReader(StringTable.GetString84()), targetList, BalanceTools.Choice81, True, _activeReader)
                                ElseIf MainForm.ReportOptions().DetailOption().Checked = True Then
                                    LoadRows(_activeReader(StringTable.GetString84()), targetList, BalanceTools.Choice81, False, _activeReader)
                                End If
                            End If
                        Catch ex As Exception
                            MsgBox(Err.Description)
                        End Try
                    Loop
                    DataHelpers.ExecuteNonQuery(_activeCommand, _activeReader, Nothing)
                Catch ex As Exception
                    MsgBox(StringTable.GetString22659() & Err.Description)
                End Try
                Try
                    ' The third query splits on the GetStringSlot2370 column. Rows equal to
                    ' CachedText1437 go to entries 171 to 175 and Failed; all others go to 36 to
                    ' 40 and _footers. Both use Choice88. The two groups reach different finals:
                    ' 171 goes into entry 51, and 36 goes into entry 56.
                    _activeCommand = New OleDbCommand(StringTable.GetString22660() & IIf(filterId > 0, StringTable.StringAt7205() & filterId, StringTable.GetString0()), DataHelpers.Db.connectionString)
                    _activeReader = _activeCommand.ExecuteReader()
                    Do While _activeReader.Read
                        Try
                            slot = DateHelper.ParseMonth(_activeReader(StringTable.GetString398()))
                            If month > 0 Then
                                include = CBool(IIf(slot = month, True, False))
                                slot = 1
                            End If
                            If include = True Then
                                amount = SumAmountColumns(_activeReader)
                                If _activeReader(StringTable.GetStringSlot2370()) = StringTable.CachedText1437() Then
                                    Parameters(slot)(171) += amount
                                    Parameters(slot)(172) += _activeReader(StringTable.GetString246())
                                    Parameters(slot)(173) += _activeReader(StringTable.GetString248())
                                    Parameters(slot)(174) += _activeReader(StringTable.GetString244())
                                    Parameters(slot)(175) += _activeReader(StringTable.GetStringSlot2476())
                                    If MainForm.ReportOptions().SummaryOption().Checked = True Then
                                        LoadRows(_activeReader(StringTable.GetString84()), Failed, BalanceTools.Choice88, True, _activeReader)
                                    ElseIf MainForm.ReportOptions().DetailOption().Checked = True Then
                                        LoadRows(_activeReader(StringTable.GetString84()), Failed, BalanceTools.Choice88, False, _activeReader)
                                    End If
                                Else
                                    Parameters(slot)(36) += amount
                                    Parameters(slot)(37) += _activeReader(StringTable.GetString246())
                                    Parameters(slot)(38) += _activeReader(StringTable.GetString248())
                                    Parameters(slot)(39) += _activeReader(StringTable.GetString244())
                                    Parameters(slot)(40) += _activeReader(StringTable.GetStringSlot2476())
                                    If MainForm.ReportOptions().SummaryOption().Checked = True Then
                                        LoadRows(_activeReader(StringTable.GetString84()), _footers, BalanceTools.Choice88, True, _activeReader)
                                    ElseIf MainForm.ReportOptions().DetailOption().Checked = True Then
                                        LoadRows(_activeReader(StringTable.GetString84()), _footers, BalanceTools.Choice88, False, _activeReader)
                                    End If
                                End If
                            End If
                        Catch ex As Exception
                            MsgBox(Err.Description)
                        End Try
                    Loop
                    DataHelpers.ExecuteNonQuery(_activeCommand, _activeReader, Nothing)
                Catch ex As Exception
                    ' A failure here shows GetString22661 with the error. The fourth query still
                    ' runs, and totals already added by this block are kept.
                    MsgBox(StringTable.GetString22661() & Err.Description)
                End Try
                Try
                    ' The fourth query routes on two columns. This query also feeds entries 11 to
                    ' 15 and the paired entries 181 to 190, which later make up 196 to 200 and 31
                    ' to 35.
                    _activeCommand = New OleDbCommand(StringTable.LookupString18614() & IIf(filterId > 0, StringTable.StringAt7205() & filterId, StringTable.GetString0()), DataHelpers.Db.connectionString)
                    _activeReader = _activeCommand.ExecuteReader()
                    Do While _activeReader.Read
                        Try
                            slot = DateHelper.ParseMonth(_activeReader(StringTable.GetString398()))
                            If month > 0 Then
                                include = CBool(IIf(slot = month, True, False))
                                slot = 1
                            End If
                            If include = True Then
                                amount = SumAmountColumns(_activeReader)
                                Dim targetList As ArrayList
                                ' Rows with GetStringSlot2388 equal to 2 take the first branch,
                                ' and their groups all feed entries 191 to 195. Other rows take
                                ' the Select below, and their groups feed entries 56 to 60.
                                If _activeReader(StringTable.GetStringSlot2388()) = 2 Then
                                    ' VB's Or reads the column twice and evaluates both
                                    ' comparisons. Category 3 or 4 goes to entries 176 to 180 and
                                    ' _labelsB. Otherwise, CachedText1315 equal to 2 gives entries
                                    ' 151 to 155 and _labelsA, and anything else gives 156 to 160
                                    ' and _anchorsB.
                                    If _activeReader(StringTable.GetStringSlot2366()) = 3 Or _activeReader(StringTable.GetStringSlot2366()) = 4 Then
                                        Parameters(slot)(176) += amount
                                        Parameters(slot)(177) += _activeReader(StringTable.GetString246())
                                        Parameters(slot)(178) += _activeReader(StringTable.GetString248())
                                        Parameters(slot)(179) += _activeReader(StringTable.GetString244())
                                        Parameters(slot)(180) += _activeReader(StringTable.GetStringSlot2476())
                                        targetList = _labelsB
                                    Else
                                        If _activeReader(StringTable.CachedText1315()) = 2 Then
                                            Parameters(slot)(151) += amount
                                            Parameters(slot)(152) += _activeReader(StringTable.GetString246())
                                            Parameters(slot)(153) += _activeReader(StringTable.GetString248())
                                            Parameters(slot)(154) += _activeReader(StringTable.GetString244())
                                            Parameters(slot)(155) += _activeReader(StringTable.GetStringSlot2476())
                                            targetList = _labelsA
                                        Else
                                            Parameters(slot)(156) += amount
                                            Parameters(slot)(157) += _activeReader(StringTable.GetString246())
                                            Parameters(slot)(158) += _activeReader(StringTable.GetString248())
                                            Parameters(slot)(159) += _activeReader(StringTable.GetString244())
                                            Parameters(slot)(160) += _activeReader(StringTable.GetStringSlot2476())
                                            targetList = _anchorsB
                                        End If
                                    End If
                                Else
                                    ' This table mirrors the second query's but with different
                                    ' entries: 2 goes to 91 to 95 and _blocksB; 3 or 4 to 96 to
                                    ' 100 and _markersA; 5 to 101 to 105 and _markersB; 6 to 106
                                    ' to 110 and _notesA; 7 to 206 to 210 and _valuesB. Other
                                    ' categories are split on CachedText1315: a value of 2 goes to
                                    ' 111 to 115 and _blocksA, anything else to 116 to 120 and
                                    ' _tagValues.
                                    Select Case _activeReader(StringTable.GetStringSlot2366())
                                        Case 2
                                            Parameters(slot)(91) += amount
                                            Parameters(slot)(92) += _activeReader(StringTable.GetString246())
                                            Parameters(slot)(93) += _activeReader(StringTable.GetString248())
                                            Parameters(slot)(94) += _activeReader(StringTable.GetString244())
                                            Parameters(slot)(95) += _activeReader(StringTable.GetStringSlot2476())
                                            targetList = _blocksB
                                        Case 3, 4
                                            Parameters(slot)(96) += amount
                                            Parameters(slot)(97) += _activeReader(StringTable.GetString246())
                                            Parameters(slot)(98) += _activeReader(StringTable.GetString248())
                                            Parameters(slot)(99) += _activeReader(StringTable.GetString244())
                                            Parameters(slot)(100) += _activeReader(StringTable.GetStringSlot2476())
                                            targetList = _markersA
                                        Case 5
                                            Parameters(slot)(101) += amount
                                            Parameters(slot)(102) += _activeReader(StringTable.GetString246())
                                            Parameters(slot)(103) += _activeReader(StringTable.GetString248())
                                            Parameters(slot)(104) += _activeReader(StringTable.GetString244())
                                            Parameters(slot)(105) += _activeReader(StringTable.GetStringSlot2476())
                                            targetList = _markersB
                                        Case 6
                                            Parameters(slot)(106) += amount
                                            Parameters(slot)(107) += _activeReader(StringTable.GetString246())
                                            Parameters(slot)(108) += _activeReader(StringTable.GetString248())
                                            Parameters(slot)(109) += _activeReader(StringTable.GetString244())
                                            Parameters(slot)(110) += _activeReader(StringTable.GetStringSlot2476())
                                            targetList = _notesA
                                        Case 7
                                            Parameters(slot)(206) += amount
                                            Parameters(slot)(207) += _activeReader(StringTable.GetString246())
                                            Parameters(slot)(208) += _activeReader(StringTable.GetString248())
                                            Parameters(slot)(209) += _activeReader(StringTable.GetString244())
                                            Parameters(slot)(210) += _activeReader(StringTable.GetStringSlot2476())
                                            targetList = _valuesB
                                        Case Else
                                            If _activeReader(StringTable.CachedText1315()) = 2 Then
                                                Parameters(slot)(111) += amount
                                                Parameters(slot)(112) += _activeReader(StringTable.GetString246())
                                                Parameters(slot)(113) += _activeReader(StringTable.GetString248())
                                                Parameters(slot)(114) += _activeReader(StringTable.GetString244())
                                                Parameters(slot)(115) += _activeReader(StringTable.GetStringSlot2476())
                                                targetList = _blocksA
                                            Else
                                                Parameters(slot)(116) += amount
                                                Parameters(slot)(117) += _activeReader(StringTable.GetString246())
                                                Parameters(slot)(118) += _activeReader(StringTable.GetString248())
                                                Parameters(slot)(119) += _activeReader(StringTable.GetString244())
                                                Parameters(slot)(120) += _activeReader(StringTable.GetStringSlot2476())
                                                targetList = _tagValues
                                            End If
                                    End Select
                                End If
                                ' Entries 11 to 15 receive every included row of this query,
                                ' whichever branch chose its group.
                                Parameters(slot)(11) += amount
                                Parameters(slot)(12) += _activeReader(StringTable.GetString246())
                                Parameters(slot)(13) += _activeReader(StringTable.GetString248())
                                Parameters(slot)(14) += _activeReader(StringTable.GetString244())
                                Parameters(slot)(15) += _activeReader(StringTable.GetStringSlot2476())
                                ' Entries 181 and 186 only ever have 0 added, here and in the
                                ' sixth query. The pairs 182/187 through 185/190 split four
                                ' columns into a first part and the remainder. Example: if column
                                ' 8520 is 100 and column 8577 is 30, entry 182 gains 30 and entry
                                ' 187 gains 70, so the pair together gains the full 100.
                                Parameters(slot)(181) += 0
                                Parameters(slot)(182) += _activeReader(StringTable.GetString8577())
                                Parameters(slot)(183) += _activeReader(StringTable.GetString8578())
                                Parameters(slot)(184) += _activeReader(StringTable.GetString8576())
                                Parameters(slot)(185) += _activeReader(StringTable.GetString8579())
                                Parameters(slot)(186) += 0
                                Parameters(slot)(187) += _activeReader(StringTable.GetString8520()) - _activeReader(StringTable.GetString8577())
                                Parameters(slot)(188) += _activeReader(StringTable.GetString8521()) - _activeReader(StringTable.GetString8578())
                                Parameters(slot)(189) += _activeReader(StringTable.GetString8519()) - _activeReader(StringTable.GetString8576())
                                Parameters(slot)(190) += _activeReader(StringTable.GetString8522()) - _activeReader(StringTable.GetString8579())
                                If MainForm.ReportOptions().SummaryOption().Checked = True Then
                                    ' This call uses BalanceTools.Choice80 and the target list
                                    ' chosen above. As with the other queries, no list row is
                                    ' built if neither report option is checked, but the totals
                                    ' above are still added.
                                    LoadRows(_activeReader(StringTable.GetString84()), targetList, BalanceTools.Choice80, True, _activeReader)
                                ElseIf MainForm.ReportOptions().DetailOption().Checked = True Then
                                    LoadRows(_activeReader(StringTable.GetString84()), targetList, BalanceTools.Choice80, False, _activeReader)
                                End If
                            End If
                        Catch ex As Exception
                            MsgBox(Err.Description)
                        End Try
                    Loop
                    DataHelpers.ExecuteNonQuery(_activeCommand, _activeReader, Nothing)
                Catch ex As Exception
                    MsgBox(StringTable.GetString22662() & Err.Description)
                End Try
                Try
                    ' The fifth query splits on GetStringSlot2370 against CachedText1210. Matching
                    ' rows go to entries 161 to 165 and _pageNotes; the rest go to 41 to 45 and
                    ' Archive. Entry 161 later joins entry 51, and entry 41 joins entry 56.
                    _activeCommand = New OleDbCommand(StringTable.GetString22663() & IIf(filterId > 0, StringTable.StringAt7205() & filterId, StringTable.GetString0()), DataHelpers.Db.connectionString)
                    _activeReader = _activeCommand.ExecuteReader()
                    Do While _activeReader.Read
                        Try
                            slot = DateHelper.ParseMonth(_activeReader(StringTable.GetString398()))
                            If month > 0 Then
                                include = CBool(IIf(slot = month, True, False))
                                slot = 1
                            End If
                            If include = True Then
                                amount = SumAmountColumns(_activeReader)
                                Dim targetList As ArrayList
                                If _activeReader(StringTable.GetStringSlot2370()) = StringTable.CachedText1210() Then
                                    Parameters(slot)(161) += amount
                                    Parameters(slot)(162) += _activeReader(StringTable.GetString246())
                                    Parameters(slot)(163) += _activeReader(StringTable.GetString248())
                                    Parameters(slot)(164) += _activeReader(StringTable.GetString244())
                                    Parameters(slot)(165) += _activeReader(StringTable.GetStringSlot2476())
                                    targetList = _pageNotes
                                Else
                                    Parameters(slot)(41) += amount
                                    Parameters(slot)(42) += _activeReader(StringTable.GetString246())
                                    Parameters(slot)(43) += _activeReader(StringTable.GetString248())
                                    Parameters(slot)(44) += _activeReader(StringTable.GetString244())
                                    Parameters(slot)(45) += _activeReader(StringTable.GetStringSlot2476())
                                    targetList = Archive
                                End If
                                If MainForm.ReportOptions().SummaryOption().Checked = True Then
                                    LoadRows(_activeReader(StringTable.GetString84()), targetList, BalanceTools.Choice89, True, _activeReader)
                                ElseIf MainForm.ReportOptions().DetailOption().Checked = True Then
                                    LoadRows(_activeReader(StringTable.GetString84()), targetList, BalanceTools.Choice89, False, _activeReader)
                                End If
                            End If
                        Catch ex As Exception
                            MsgBox(Err.Description)
                        End Try
                    Loop
                    DataHelpers.ExecuteNonQuery(_activeCommand, _activeReader, Nothing)
                Catch ex As Exception
                    ' A failure shows GetString22664 with the error. The table-based queries that
                    ' follow still run.
                    MsgBox(StringTable.GetString22664() & Err.Description)
                End Try
                Try
                    ' The sixth query puts MainForm.TableNames().FirstTable between
                    ' CachedStringAt19016 and the filter clause. It reads its date from the
                    ' GetString4280 column, not GetString398. It does not call SumAmountColumns:
                    ' entry 16 gets column 732 directly, and entries 17 to 20 get columns 1283,
                    ' 3837, 3836 and 4681.
                    _activeCommand = New OleDbCommand(StringTable.CachedStringAt19016() & MainForm.TableNames().FirstTable & IIf(filterId > 0, StringTable.StringAt7205() & filterId, StringTable.GetString0()), DataHelpers.Db.connectionString)
                    _activeReader = _activeCommand.ExecuteReader()
                    Do While _activeReader.Read
                        Try
                            slot = DateHelper.ParseMonth(_activeReader(StringTable.GetString4280()))
                            If month > 0 Then
                                include = CBool(IIf(slot = month, True, False))
                                slot = 1
                            End If
                            If include = True Then
                                Parameters(slot)(16) += _activeReader(StringTable.CachedString732())
                                Parameters(slot)(17) += _activeReader(StringTable.CachedText1283())
                                Parameters(slot)(18) += _activeReader(StringTable.GetString3837())
                                Parameters(slot)(19) += _activeReader(StringTable.GetString3836())
                                Parameters(slot)(20) += _activeReader(StringTable.GetString4681())
                                ' Summary mode merges rows into _rowsB by the GetStringSlot2502
                                ' value kept in element 1, using a linear search. Example: if
                                ' _rowsB holds two groups and the key is new, the loop ends with
                                ' index 2, Add makes the count 3, and index is set to 2 again. If
                                ' the key matches the group at 0, Exit For leaves index at 0.
                                If MainForm.ReportOptions().SummaryOption().Checked = True Then
                                    found = False
                                    For index = 0 To _rowsB.Count() - 1
                                        If _rowsB(index)(1) = _activeReader(StringTable.GetStringSlot2502()) Then
                                            found = True
                                            Exit For
                                        End If
                                    Next
                                    If found = False Then
                                        ' A new group is a seven-element array. Elements 0 and 2
                                        ' to 6 start as Nothing, so the first additions below add
                                        ' onto Nothing.
                                        _rowsB.Add(New Object() {Nothing, _activeReader(StringTable.GetStringSlot2502()), Nothing, Nothing, Nothing, Nothing, Nothing})
                                        index = _rowsB.Count - 1
                                    End If
                                    _rowsB(index)(2) += _activeReader(StringTable.CachedString732())
                                    _rowsB(index)(3) += _activeReader(StringTable.CachedText1283())
                                    _rowsB(index)(4) += _activeReader(StringTable.GetString3837())
                                    _rowsB(index)(5) += _activeReader(StringTable.GetString3836())
                                    _rowsB(index)(6) += _activeReader(StringTable.GetString4681())
                                ElseIf MainForm.ReportOptions().DetailOption().Checked = True Then
                                    ' In detail mode, one unmerged eleven-element row is added per
                                    ' record. Element 0 holds GetString3807 when CachedText1315 is
                                    ' 2, and CachedText1437 otherwise. Element 1 holds the
                                    ' GetString4280 date passed through SetDateInShowFormat.
                                    ' Elements 2 and 3 hold columns 4279 and 79, element 4 holds
                                    ' the 2502 key, elements 5 to 9 hold the five amount columns,
                                    ' and element 10 holds column 8640. The row is filled with
                                    ' GetString0 first.
                                    Dim detailRow(10) As Object
                                    ReportHelpers.FillArrayRange(detailRow, StringTable.GetString0(), 0)
                                    detailRow(0) = IIf(_activeReader(StringTable.CachedText1315()) = 2, StringTable.GetString3807(), StringTable.CachedText1437())
                                    detailRow(1) = ToolModule.SetDateInShowFormat(_activeReader(StringTable.GetString4280()))
                                    detailRow(2) = _activeReader(StringTable.GetString4279())
                                    detailRow(3) = _activeReader(StringTable.GetString79())
                                    detailRow(4) = _activeReader(StringTable.GetStringSlot2502())
                                    detailRow(5) = _activeReader(StringTable.CachedString732())
                                    detailRow(6) = _activeReader(StringTable.CachedText1283())
                                    detailRow(7) = _activeReader(StringTable.GetString3837())
                                    detailRow(8) = _activeReader(StringTable.GetString3836())
                                    detailRow(9) = _activeReader(StringTable.GetString4681())
                                    detailRow(10) = _activeReader(StringTable.GetString8640())
                                    _rowsB.Add(detailRow)
                                End If
                            End If
                            ' Every included table row also adds its four values to 182 to 185 when the
                            ' GetCachedString7823 column is 4, and to 187 to 190 otherwise. These
                            ' feed 196 to 200 and 31 to 35 at the end.
                            If include = True Then
                            ' This split is outside the summary/detail choice, so it runs even
                            ' when neither option is checked. It adds into the same 182 to 190
                            ' entries that the fourth query filled, so both queries feed the same
                            ' final subtractions.
                            If _activeReader(StringTable.GetCachedString7823()) = 4 Then
                                Parameters(slot)(181) += 0
                                Parameters(slot)(182) += _activeReader(StringTable.CachedText1283())
                                Parameters(slot)(183) += _activeReader(StringTable.GetString3837())
                                Parameters(slot)(184) += _activeReader(StringTable.GetString3836())
                                Parameters(slot)(185) += _activeReader(StringTable.GetString4681())
                            Else
                                Parameters(slot)(186) += 0
                                Parameters(slot)(187) += _activeReader(StringTable.CachedText1283())
                                Parameters(slot)(188) += _activeReader(StringTable.GetString3837())
                                Parameters(slot)(189) += _activeReader(StringTable.GetString3836())
                                Parameters(slot)(190) += _activeReader(StringTable.GetString4681())
                            End If
                            End If
                        Catch ex As Exception
                            MsgBox(Err.Description)
                        End Try
                    Loop
                    ' The reader is handed to ExecuteNonQuery only after the loop. It is handed
                    ' over whether or not the split above ran for every row.
                    DataHelpers.ExecuteNonQuery(_activeCommand, _activeReader, Nothing)
                Catch ex As Exception
                    MsgBox(StringTable.GetString22665() & Err.Description)
                End Try
                Try
                    ' The seventh query has the same shape as the sixth, but uses SecondTable,
                    ' entries 21 to 25 and _columnsA. Unlike the sixth query, it adds nothing to
                    ' entries 182 to 190.
                    _activeCommand = New OleDbCommand(StringTable.CachedStringAt19016() & MainForm.TableNames().SecondTable & IIf(filterId > 0, StringTable.StringAt7205() & filterId, StringTable.GetString0()), DataHelpers.Db.connectionString)
                    _activeReader = _activeCommand.ExecuteReader()
                    Do While _activeReader.Read
                        Try
                            slot = DateHelper.ParseMonth(_activeReader(StringTable.GetString4280()))
                            If month > 0 Then
                                include = CBool(IIf(slot = month, True, False))
                                slot = 1
                            End If
                            If include = True Then
                                Parameters(slot)(21) += _activeReader(StringTable.CachedString732())
                                Parameters(slot)(22) += _activeReader(StringTable.CachedText1283())
                                Parameters(slot)(23) += _activeReader(StringTable.GetString3837())
                                Parameters(slot)(24) += _activeReader(StringTable.GetString3836())
                                Parameters(slot)(25) += _activeReader(StringTable.GetString4681())
                                If MainForm.ReportOptions().SummaryOption().Checked = True Then
                                    found = False
                                    For index = 0 To _columnsA.Count() - 1
                                        If _columnsA(index)(1) = _activeReader(StringTable.GetStringSlot2502()) Then
                                            found = True
                                            Exit For
                                        End If
                                    Next
                                    If found = False Then
                                        ' New _columnsA groups use the same seven-element layout
                                        ' as _rowsB, with the 2502 key in element 1 and the totals
                                        ' in elements 2 to 6.
                                        _columnsA.Add(New Object() {Nothing, _activeReader(StringTable.GetStringSlot2502()), Nothing, Nothing, Nothing, Nothing, Nothing})
                                        index = _columnsA.Count - 1
                                    End If
                                    _columnsA(index)(2) += _activeReader(StringTable.CachedString732())
                                    _columnsA(index)(3) += _activeReader(StringTable.CachedText1283())
                                    _columnsA(index)(4) += _activeReader(StringTable.GetString3837())
                                    _columnsA(index)(5) += _activeReader(StringTable.GetString3836())
                                    _columnsA(index)(6) += _activeReader(StringTable.GetString4681())
                                ElseIf MainForm.ReportOptions().DetailOption().Checked = True Then
                                    ' Detail rows here use the same eleven-element layout as the
                                    ' sixth query's rows and are appended to _columnsA without
                                    ' merging.
                                    Dim detailRow(10) As Object
                                    ReportHelpers.FillArrayRange(detailRow, StringTable.GetString0(), 0)
                                    detailRow(0) = IIf(_activeReader(StringTable.CachedText1315()) = 2, StringTable.GetString3807(), StringTable.CachedText1437())
                                    detailRow(1) = ToolModule.SetDateInShowFormat(_activeReader(StringTable.GetString4280()))
                                    detailRow(2) = _activeReader(StringTable.GetString4279())
                                    detailRow(3) = _activeReader(StringTable.GetString79())
                                    detailRow(4) = _activeReader(StringTable.GetStringSlot2502())
                                    detailRow(5) = _activeReader(StringTable.CachedString732())
                                    detailRow(6) = _activeReader(StringTable.CachedText1283())
                                    detailRow(7) = _activeReader(StringTable.GetString3837())
                                    detailRow(8) = _activeReader(StringTable.GetString3836())
                                    detailRow(9) = _activeReader(StringTable.GetString4681())
                                    detailRow(10) = _activeReader(StringTable.GetString8640())
                                    _columnsA.Add(detailRow)
                                End If
                            End If
                        Catch ex As Exception
                            MsgBox(Err.Description)
                        End Try
                    Loop
                    DataHelpers.ExecuteNonQuery(_activeCommand, _activeReader, Nothing)
                Catch ex As Exception
                    MsgBox(StringTable.GetString22666() & Err.Description)
                End Try
                Try
                    ' The eighth query uses GetString22667 rather than StringAt7205 before
                    ' filterId, and it reads its date from the GetString4280 column. Like the two
                    ' table queries before it, it adds columns 732, 1283, 3837, 3836 and 4681
                    ' directly.
                    _activeCommand = New OleDbCommand(StringTable.GetString14445() & IIf(filterId > 0, StringTable.GetString22667() & filterId, StringTable.GetString0()), DataHelpers.Db.connectionString)
                    _activeReader = _activeCommand.ExecuteReader()
                    Do While _activeReader.Read
                        Try
                            slot = DateHelper.ParseMonth(_activeReader(StringTable.GetString4280()))
                            If month > 0 Then
                                include = CBool(IIf(slot = month, True, False))
                                slot = 1
                            End If
                            If include = True Then
                                Dim targetList As ArrayList
                                ' Rows whose GetStringSlot2364 value equals
                                ' MainForm.CompanyInfo().CurrentCode take this branch.
                                ' GetStringSlot2388 equal to 2 sends them to entries 146 to 150
                                ' and _extraItems. Otherwise they go to 126 to 130 when
                                ' CachedText1315 is 2, or to 131 to 135 when it is not, and both
                                ' of those use _notesB. Every row in this branch also adds to
                                ' entries 121 to 125.
                                If _activeReader(StringTable.GetStringSlot2364()) = MainForm.CompanyInfo().CurrentCode Then
                                    If _activeReader(StringTable.GetStringSlot2388()) = 2 Then
                                        Parameters(slot)(146) += _activeReader(StringTable.CachedString732())
                                        Parameters(slot)(147) += _activeReader(StringTable.CachedText1283())
                                        Parameters(slot)(148) += _activeReader(StringTable.GetString3837())
                                        Parameters(slot)(149) += _activeReader(StringTable.GetString3836())
                                        Parameters(slot)(150) += _activeReader(StringTable.GetString4681())
                                        targetList = _extraItems
                                    Else
                                        If _activeReader(StringTable.CachedText1315()) = 2 Then
                                            Parameters(slot)(126) += _activeReader(StringTable.CachedString732())
                                            Parameters(slot)(127) += _activeReader(StringTable.CachedText1283())
                                            Parameters(slot)(128) += _activeReader(StringTable.GetString3837())
                                            Parameters(slot)(129) += _activeReader(StringTable.GetString3836())
                                            Parameters(slot)(130) += _activeReader(StringTable.GetString4681())
                                        Else
                                            Parameters(slot)(131) += _activeReader(StringTable.CachedString732())
                                            Parameters(slot)(132) += _activeReader(StringTable.CachedText1283())
                                            Parameters(slot)(133) += _activeReader(StringTable.GetString3837())
                                            Parameters(slot)(134) += _activeReader(StringTable.GetString3836())
                                            Parameters(slot)(135) += _activeReader(StringTable.GetString4681())
                                        End If
                                        targetList = _notesB
                                    End If
                                    Parameters(slot)(121) += _activeReader(StringTable.CachedString732())
                                    Parameters(slot)(122) += _activeReader(StringTable.CachedText1283())
                                    Parameters(slot)(123) += _activeReader(StringTable.GetString3837())
                                    Parameters(slot)(124) += _activeReader(StringTable.GetString3836())
                                    Parameters(slot)(125) += _activeReader(StringTable.GetString4681())
                                Else
                                    ' Rows with any other code are split on CachedText1315. A
                                    ' value of 2 goes to entries 136 to 140 and Completed;
                                    ' anything else goes to 141 to 145 and Pending. Every such row
                                    ' also adds to entries 26 to 30, which feed entry 51.
                                    If _activeReader(StringTable.CachedText1315()) = 2 Then
                                        Parameters(slot)(136) += _activeReader(StringTable.CachedString732())
                                        Parameters(slot)(137) += _activeReader(StringTable.CachedText1283())
                                        Parameters(slot)(138) += _activeReader(StringTable.GetString3837())
                                        Parameters(slot)(139) += _activeReader(StringTable.GetString3836())
                                        Parameters(slot)(140) += _activeReader(StringTable.GetString4681())
                                        targetList = Completed
                                    Else
                                        Parameters(slot)(141) += _activeReader(StringTable.CachedString732())
                                        Parameters(slot)(142) += _activeReader(StringTable.CachedText1283())
                                        Parameters(slot)(143) += _activeReader(StringTable.GetString3837())
                                        Parameters(slot)(144) += _activeReader(StringTable.GetString3836())
                                        Parameters(slot)(145) += _activeReader(StringTable.GetString4681())
                                        targetList = Pending
                                    End If
                                    Parameters(slot)(26) += _activeReader(StringTable.CachedString732())
                                    Parameters(slot)(27) += _activeReader(StringTable.CachedText1283())
                                    Parameters(slot)(28) += _activeReader(StringTable.GetString3837())
                                    Parameters(slot)(29) += _activeReader(StringTable.GetString3836())
                                    Parameters(slot)(30) += _activeReader(StringTable.GetString4681())
                                End If
                                ' Here the summary key is the pair of the 2502 value (element 1)
                                ' and the 2364 code (element 7), so new groups have eight
                                ' elements. Example: two rows with the same 2502 value but codes A
                                ' and B end up as two separate groups in the same list.
                                If MainForm.ReportOptions().SummaryOption().Checked = True Then
                                    found = False
                                    For index = 0 To targetList.Count() - 1
                                        ' VB's And evaluates both comparisons on every entry it
                                        ' checks, not just the first.
                                        If targetList(index)(1) = _activeReader(StringTable.GetStringSlot2502()) And targetList(index)(7) = _activeReader(StringTable.GetStringSlot2364()) Then
                                            found = True
                                            Exit For
                                        End If
                                    Next
                                    If found = False Then
                                        targetList.Add(New Object() {Nothing, _activeReader(StringTable.GetStringSlot2502()), Nothing, Nothing, Nothing, Nothing, Nothing, _activeReader(StringTable.GetStringSlot2364())})
                                        index = targetList.Count - 1
                                    End If
                                    targetList(index)(2) += _activeReader(StringTable.CachedString732())
                                    targetList(index)(3) += _activeReader(StringTable.CachedText1283())
                                    targetList(index)(4) += _activeReader(StringTable.GetString3837())
                                    targetList(index)(5) += _activeReader(StringTable.GetString3836())
                                    targetList(index)(6) += _activeReader(StringTable.GetString4681())
                                ElseIf MainForm.ReportOptions().DetailOption().Checked = True Then
                                    ' Detail mode appends one eleven-element row per record to
                                    ' whichever list the routing above chose, with the same layout
                                    ' as the table queries.
                                    Dim detailRow(10) As Object
                                    ReportHelpers.FillArrayRange(detailRow, StringTable.GetString0(), 0)
                                    detailRow(0) = IIf(_activeReader(StringTable.CachedText1315()) = 2, StringTable.GetString3807(), StringTable.CachedText1437())
                                    detailRow(1) = ToolModule.SetDateInShowFormat(_activeReader(StringTable.GetString4280()))
                                    detailRow(2) = _activeReader(StringTable.GetString4279())
                                    detailRow(3) = _activeReader(StringTable.GetString79())
                                    detailRow(4) = _activeReader(StringTable.GetStringSlot2502())
                                    detailRow(5) = _activeReader(StringTable.CachedString732())
                                    detailRow(6) = _activeReader(StringTable.CachedText1283())
                                    detailRow(7) = _activeReader(StringTable.GetString3837())
                                    detailRow(8) = _activeReader(StringTable.GetString3836())
                                    detailRow(9) = _activeReader(StringTable.GetString4681())
                                    detailRow(10) = _activeReader(StringTable.GetString8640())
                                    targetList.Add(detailRow)
                                End If
                            End If
                        Catch ex As Exception
                            MsgBox(Err.Description)
                        End Try
                    Loop
                    DataHelpers.ExecuteNonQuery(_activeCommand, _activeReader, Nothing)
                Catch ex As Exception
                    MsgBox(StringTable.GetString22668() & Err.Description)
                End Try
                ' The final pass runs over every slot, including slots that received no rows.
                ' Entries 51 to 55, 191 to 195 and 56 to 60 must be computed before 196 to 200 and
                ' 31 to 35, because those read them.
                For slot = 1 To Parameters.Length - 1
                ' Entry 51 adds the second query's total (6), the eighth query's other-code total
                ' (26), the third query's CachedText1437 group (171) and the fifth query's
                ' CachedText1210 group (161). Example: 100 + 20 + 5 + 0 gives 125. Entries 52 to
                ' 55 repeat this for the next four positions.
                Parameters(slot)(51) = Parameters(slot)(6) + Parameters(slot)(26) + Parameters(slot)(171) + Parameters(slot)(161)
                Parameters(slot)(52) = Parameters(slot)(7) + Parameters(slot)(27) + Parameters(slot)(172) + Parameters(slot)(162)
                Parameters(slot)(53) = Parameters(slot)(8) + Parameters(slot)(28) + Parameters(slot)(173) + Parameters(slot)(163)
                Parameters(slot)(54) = Parameters(slot)(9) + Parameters(slot)(29) + Parameters(slot)(174) + Parameters(slot)(164)
                Parameters(slot)(55) = Parameters(slot)(10) + Parameters(slot)(30) + Parameters(slot)(175) + Parameters(slot)(165)
                ' Entry 191 adds the fourth query's GetStringSlot2388 = 2 groups (156, 151 and
                ' 176) and the eighth query's current-code GetStringSlot2388 = 2 group (146).
                Parameters(slot)(191) = Parameters(slot)(156) + Parameters(slot)(151) + Parameters(slot)(146) + Parameters(slot)(176)
                Parameters(slot)(192) = Parameters(slot)(157) + Parameters(slot)(152) + Parameters(slot)(147) + Parameters(slot)(177)
                Parameters(slot)(193) = Parameters(slot)(158) + Parameters(slot)(153) + Parameters(slot)(148) + Parameters(slot)(178)
                Parameters(slot)(194) = Parameters(slot)(159) + Parameters(slot)(154) + Parameters(slot)(149) + Parameters(slot)(179)
                Parameters(slot)(195) = Parameters(slot)(160) + Parameters(slot)(155) + Parameters(slot)(150) + Parameters(slot)(180)
                ' Entry 56 adds the fourth query's seven remaining groups (116, 111, 96, 101, 91,
                ' 106 and 206), the sixth and seventh queries' totals (16 and 21), and the other
                ' groups of the third and fifth queries (36 and 41).
                Parameters(slot)(56) = Parameters(slot)(116) + Parameters(slot)(111) + Parameters(slot)(96) + Parameters(slot)(101) + Parameters(slot)(91) + Parameters(slot)(106) + Parameters(slot)(206) + Parameters(slot)(16) + Parameters(slot)(21) + Parameters(slot)(36) + Parameters(slot)(41)
                Parameters(slot)(57) = Parameters(slot)(117) + Parameters(slot)(112) + Parameters(slot)(97) + Parameters(slot)(102) + Parameters(slot)(92) + Parameters(slot)(107) + Parameters(slot)(207) + Parameters(slot)(17) + Parameters(slot)(22) + Parameters(slot)(37) + Parameters(slot)(42)
                Parameters(slot)(58) = Parameters(slot)(118) + Parameters(slot)(113) + Parameters(slot)(98) + Parameters(slot)(103) + Parameters(slot)(93) + Parameters(slot)(108) + Parameters(slot)(208) + Parameters(slot)(18) + Parameters(slot)(23) + Parameters(slot)(38) + Parameters(slot)(43)
                Parameters(slot)(59) = Parameters(slot)(119) + Parameters(slot)(114) + Parameters(slot)(99) + Parameters(slot)(104) + Parameters(slot)(94) + Parameters(slot)(109) + Parameters(slot)(209) + Parameters(slot)(19) + Parameters(slot)(24) + Parameters(slot)(39) + Parameters(slot)(44)
                Parameters(slot)(60) = Parameters(slot)(120) + Parameters(slot)(115) + Parameters(slot)(100) + Parameters(slot)(105) + Parameters(slot)(95) + Parameters(slot)(110) + Parameters(slot)(210) + Parameters(slot)(20) + Parameters(slot)(25) + Parameters(slot)(40) + Parameters(slot)(45)
                ' Entry 196 subtracts entry 181, which only ever had 0 added, from entry 56.
                ' Entries 197 to 200 subtract the first parts in 182 to 185. Example: with 57 =
                ' 400 and 182 = 150, entry 197 becomes 250.
                Parameters(slot)(196) = Parameters(slot)(56) - Parameters(slot)(181)
                Parameters(slot)(197) = Parameters(slot)(57) - Parameters(slot)(182)
                Parameters(slot)(198) = Parameters(slot)(58) - Parameters(slot)(183)
                Parameters(slot)(199) = Parameters(slot)(59) - Parameters(slot)(184)
                Parameters(slot)(200) = Parameters(slot)(60) - Parameters(slot)(185)
                ' Entries 31 to 35 combine 51 to 55 with 191 to 195 and then subtract 186 to 190.
                ' Example: with 52 = 300, 192 = 50 and 187 = 70, entry 32 becomes 280.
                Parameters(slot)(31) = Parameters(slot)(51) + Parameters(slot)(191) - Parameters(slot)(186)
                Parameters(slot)(32) = Parameters(slot)(52) + Parameters(slot)(192) - Parameters(slot)(187)
                Parameters(slot)(33) = Parameters(slot)(53) + Parameters(slot)(193) - Parameters(slot)(188)
                Parameters(slot)(34) = Parameters(slot)(54) + Parameters(slot)(194) - Parameters(slot)(189)
                Parameters(slot)(35) = Parameters(slot)(55) + Parameters(slot)(195) - Parameters(slot)(190)
                Next
            Catch ex As Exception
                ' A failure outside the per-query blocks, such as during allocation or the final
                ' pass, shows the error and ends the method. Whatever Parameters already holds
                ' stays as it is, and any derived entries not yet computed are left unchanged.
                MsgBox(Err.Description)
            End Try
        End Sub
    End Module
End Namespace
