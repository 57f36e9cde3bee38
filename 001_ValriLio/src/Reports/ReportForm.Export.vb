' Exports the rows of one source query into balance postings. Each row becomes pairs of amount
' lines through BalanceTools.WriteAmountLine and matching records through
' BalanceTools.WriteRecord. primaryMode picks one of two parallel sets of statement fragments,
' account roles and output targets (Choice74 or Choice75), and in primary mode three setup
' statements run first. Each row goes through stages in a fixed order: source lookup sync, a row
' update, direct postings, mode-specific postings, a linked entry, and then counting. Most stages
' sit in their own Try with an empty Catch, so a failure skips only that stage. The shared
' DataHelpers.Db command and reader fields are overwritten here and are closed only when an
' exception reaches the outer handler.
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace Reports
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True once the reader is exhausted, or False after an error has been shown, boxed as
    ''' Object. recordCount is ByRef and is only incremented, never reset, so the caller sets its
    ''' starting value. A row counts once it reaches the end of the loop body, whether or not any
    ''' posting was written for it.
    ''' </summary>
    Private Function Export(ByRef recordCount As Int32, primaryMode As Boolean) As Object
        ' Any exception that escapes the per-stage handlers lands in the outer Catch and ends the
        ' whole export at that row. That covers the work done outside inner Try blocks, such as
        ' filling the base values slots and the postings selected by the mode setting.
        Try
            ' The array has ten slots, 0 to 9, and it is reused for every row and every
            ' WriteRecord call. A slot keeps its last value until it is overwritten. For example,
            ' Choice57 gets the amount in the first posting stage, and every later record of the
            ' same row carries that amount. The base slots are refilled at the top of each row.
            Dim values(9) As Object
            ' The three setup statements run only in primary mode, before the statement that both
            ' modes run.
            If primaryMode Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14400(), False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14401(), False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14402(), False, True, StringTable.EmptyText)
            End If
            ' Both modes run this statement. Its text ends with Choice74 or Choice75, the same
            ' value this mode passes to most of its WriteRecord calls.
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringEntry11099 & IIf(primaryMode, BalanceTools.Choice74, BalanceTools.Choice75), True, True, StringTable.EmptyText)
            ' Refresh repaints the label at once, since the loop below keeps the UI thread busy
            ' until every row is done.
            StatusLabel.Text = IIf(primaryMode, StringTable.GetString842, StringTable.GetString844) & StringTable.ResourceString14403
            StatusLabel.Refresh()
            ' The maximum comes from a query built with the same mode fragment (CachedText1277 or
            ' CachedText1276) as the reader query below, so the count and the rows share one
            ' source. Val turns non-numeric text into 0, which makes the maximum 0.
            ProgressIndicator.Value = 0 : ProgressIndicator.Step = 1 : ProgressIndicator.Maximum = CInt(Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14404 & IIf(primaryMode, StringTable.CachedText1277(), StringTable.CachedText1276) & StringTable.ResourceString14405, False)))
            ' The command runs on the connection object held in DataHelpers.Db.connectionString
            ' and replaces the shared command field. ExecuteReader needs that connection to be
            ' open already, and the later statements in the loop run on it while this reader is
            ' still open.
            DataHelpers.Db.command = New OleDb.OleDbCommand(StringTable.ResourceString14406 & IIf(primaryMode, StringTable.CachedText1277(), StringTable.CachedText1276) & StringTable.ResourceString14407(), DataHelpers.Db.connectionString)
            DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader
            ' Each Read handles one source row through all the stages below. Every reader(...)
            ' access reads columns of this current row.
            While DataHelpers.Db.reader.Read
                Try
                    ' Value += 1 throws once Value passes Maximum. For example, if the count query
                    ' returned 120 and the reader yields 121 rows, the 121st increment throws. The
                    ' empty Catch keeps that from stopping the row, and only the progress display
                    ' halts.
                    ProgressIndicator.Value += 1 : GetCountLabel.Text = ProgressIndicator.Value & StringTable.GetString1125() & ProgressIndicator.Maximum : ProgressIndicator.Update() : GetCountLabel.Update()
                Catch
                End Try
                ' Both locals are declared per row so the Finally below can reach them even when
                ' the sync stage fails partway through.
                Dim sourceConnection As OleDb.OleDbConnection = Nothing
                Dim lookupReader As OleDb.OleDbDataReader = Nothing
                ' This sync stage acts only on rows whose GetStringSlot2364 value is 2. Any other
                ' value skips straight to the Finally.
                Try
                    If DataHelpers.Db.reader(StringTable.GetStringSlot2364) = 2 Then
                        ' A LocalizedText7592 value of 0 reuses the shared connection. Any other
                        ' value is concatenated into a new connection string with
                        ' DataHelpers.BasePath and StatusFiles.TitleText, and that connection is
                        ' opened for this row only.
                        If DataHelpers.Db.reader(StringTable.LocalizedText7592) = 0 Then
                            sourceConnection = DataHelpers.Db.connectionString
                        Else
                            sourceConnection = New OleDb.OleDbConnection(StringTable.LazyString1955 & DataHelpers.BasePath & StringTable.GetString1043 & DataHelpers.Db.reader(StringTable.LocalizedText7592) & StringTable.LazyString1956 & StatusFiles.TitleText & StringTable.ConnectionSuffix)
                            sourceConnection.Open()
                        End If
                        ' The GetStringSlot2370 text chooses the query. CachedText1434 uses the
                        ' lookup query. Every other value uses the detail query, whose table
                        ' fragment depends on whether the value equals CachedText1437.
                        If DataHelpers.Db.reader(StringTable.GetStringSlot2370).ToString = StringTable.CachedText1434() Then
                            ' The current row's GetStringSlot2366 value is concatenated directly
                            ' into the query text.
                            Dim lookupCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand(StringTable.ResourceString14408 & DataHelpers.Db.reader(StringTable.GetStringSlot2366), sourceConnection)
                            lookupReader = lookupCommand.ExecuteReader
                            ' Read is called once, so only the first result row is used. HasRows
                            ' then tells whether there was any row at all.
                            lookupReader.Read()
                            If lookupReader.HasRows Then
                                If primaryMode Then
                                    ' The primary and secondary statements differ only in their
                                    ' leading fragment. The flag becomes FlagText when either
                                    ' StringAt7202 or LocalizedText7613 is non-empty, and
                                    ' DecodedText3103 otherwise. VB Or evaluates both comparisons,
                                    ' so both columns are always read.
                                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14409 & lookupReader(StringTable.LinkedFieldA).ToString & StringTable.StringAt7423 & lookupReader(StringTable.LinkedFieldB).ToString & StringTable.StringAt7424 & IIf(lookupReader(StringTable.StringAt7202) <> StringTable.EmptyText Or lookupReader(StringTable.LocalizedText7613) <> StringTable.EmptyText, StringTable.FlagText, StringTable.DecodedText3103) & StringTable.GetString14410 & lookupReader(StringTable.GetStringSlot2388) & StringTable.GetString14411 & lookupReader(StringTable.GetString8640) & StringTable.GetString1100 & DataHelpers.Db.reader(StringTable.KeyColumn), False, True, StringTable.EmptyText)
                                Else
                                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString14412 & lookupReader(StringTable.LinkedFieldA).ToString & StringTable.StringAt7423 & lookupReader(StringTable.LinkedFieldB).ToString & StringTable.StringAt7424 & IIf(lookupReader(StringTable.StringAt7202) <> StringTable.EmptyText Or lookupReader(StringTable.LocalizedText7613) <> StringTable.EmptyText, StringTable.FlagText, StringTable.DecodedText3103) & StringTable.GetString14410 & lookupReader(StringTable.GetStringSlot2388) & StringTable.GetString14411 & lookupReader(StringTable.GetString8640) & StringTable.GetString1100 & DataHelpers.Db.reader(StringTable.KeyColumn), False, True, StringTable.EmptyText)
                                End If
                                ' This runs after the update and only when the lookup returned a
                                ' row. It pairs the outer row's KeyColumn with the lookup row's
                                ' KeyColumn.
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString14413 & DataHelpers.Db.reader(StringTable.KeyColumn) & StringTable.GetString1121() & lookupReader(StringTable.KeyColumn), False, True, StringTable.EmptyText)
                            End If
                            ' The lookup reader closes here on success. The Finally checks
                            ' IsClosed, so it does not close the reader a second time.
                            lookupCommand.Dispose() : lookupReader.Close()
                        Else
                            ' The detail query joins GetString14414, CachedText1269 or
                            ' CachedText1270 (chosen by CachedText1437), GetString1121 and the
                            ' row's GetStringSlot2366 value, and runs on the selected source
                            ' connection.
                            Dim detailCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand(StringTable.GetString14414 & IIf(DataHelpers.Db.reader(StringTable.GetStringSlot2370) = StringTable.CachedText1437, StringTable.CachedText1269, StringTable.CachedText1270) & StringTable.GetString1121 & DataHelpers.Db.reader(StringTable.GetStringSlot2366), sourceConnection)
                            Dim detailReader As OleDb.OleDbDataReader = detailCommand.ExecuteReader
                            detailReader.Read()
                            If detailReader.HasRows Then
                                If primaryMode Then
                                    ' This has the same shape as the lookup update: the mode
                                    ' decides only the leading fragment. The flag is replaced by
                                    ' the detail row's GetStringSlot2366 and GetStringSlot2368
                                    ' values, and CachedString732 replaces GetString8640.
                                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14409 & detailReader(StringTable.GetStringSlot2395).ToString & StringTable.StringAt7423 & detailReader(StringTable.CachedString723).ToString & StringTable.StringAt7429 & detailReader(StringTable.GetStringSlot2366) & StringTable.StringAt7430 & detailReader(StringTable.GetStringSlot2368).ToString & StringTable.GetString14410 & detailReader(StringTable.GetStringSlot2388) & StringTable.GetString14411 & detailReader(StringTable.CachedString732) & StringTable.GetString1100 & DataHelpers.Db.reader(StringTable.KeyColumn), False, True, StringTable.EmptyText)
                                Else
                                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString14412 & detailReader(StringTable.GetStringSlot2395).ToString & StringTable.StringAt7423 & detailReader(StringTable.CachedString723).ToString & StringTable.StringAt7429 & detailReader(StringTable.GetStringSlot2366) & StringTable.StringAt7430 & detailReader(StringTable.GetStringSlot2368).ToString & StringTable.GetString14410 & detailReader(StringTable.GetStringSlot2388) & StringTable.GetString14411 & detailReader(StringTable.CachedString732) & StringTable.GetString1100 & DataHelpers.Db.reader(StringTable.KeyColumn), False, True, StringTable.EmptyText)
                                End If
                            End If
                            detailCommand.Dispose() : detailReader.Close()
                        End If
                        ' A separately opened connection is closed as soon as the sync work is
                        ' done. The shared connection is never closed, because the outer reader
                        ' still depends on it.
                        If DataHelpers.Db.reader(StringTable.LocalizedText7592) > 0 Then
                            sourceConnection.Close()
                        End If
                    End If
                Catch
                Finally
                    ' The Finally releases the lookup reader and any separately opened connection
                    ' even after a swallowed error. The IsNot identity test keeps the shared
                    ' connection open. Closing an already closed OleDbConnection has no effect, so
                    ' the earlier Close does not conflict with this one.
                    If lookupReader IsNot Nothing AndAlso Not lookupReader.IsClosed Then lookupReader.Close()
                    If sourceConnection IsNot Nothing AndAlso sourceConnection IsNot DataHelpers.Db.connectionString Then sourceConnection.Close()
                End Try
                Try
                    ' A per-row update is built from the CachedString784 value, the trimmed
                    ' TextColumn value, StringAt6494, and Choice80 or Choice81 by mode, and is
                    ' filtered on the row's KeyColumn. A failure here is ignored and the row
                    ' continues.
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString14415 & DataHelpers.Db.reader(StringTable.CachedString784) & StringTable.GetString8967 & DataHelpers.Db.reader(StringTable.TextColumn).ToString.Trim & StringTable.GetString14416 & DataHelpers.Db.reader(StringTable.StringAt6494) & StringTable.GetString14417 & IIf(primaryMode, BalanceTools.Choice80, BalanceTools.Choice81) & StringTable.KeyFilterText & DataHelpers.Db.reader(StringTable.KeyColumn), False, True, StringTable.EmptyText)
                Catch
                End Try
                ' AccountColumn and CategoryColumn both start as the row's CachedString723 value.
                ' Choice57 starts as CachedString767 text and is replaced by the amount if the
                ' first posting stage writes.
                values(BalanceTools.AccountColumn) = DataHelpers.Db.reader(StringTable.CachedString723)
                values(BalanceTools.CategoryColumn) = values(BalanceTools.AccountColumn)
                values(BalanceTools.Choice55) = DataHelpers.Db.reader(StringTable.GetStringSlot2395)
                values(BalanceTools.Choice57) = DataHelpers.Db.reader(StringTable.CachedString767).ToString
                values(BalanceTools.Choice59) = DataHelpers.Db.reader(StringTable.KeyColumn)
                Try
                    ' Assigning these reader values to Integer throws on DBNull or on non-numeric
                    ' text, and the empty Catch then skips only this stage. Fractions are rounded
                    ' to even, so 10.5 becomes 10 and 11.5 becomes 12.
                    Dim amount As Integer = DataHelpers.Db.reader(StringTable.LocalizedText7649)
                    Dim firstAccount As Integer = DataHelpers.Db.reader(StringTable.LocalizedText7659)
                    Dim secondAccount As Integer = DataHelpers.Db.reader(StringTable.StringAt6494)
                    ' And binds tighter than Or, so the test reads as three cases. The first is
                    ' GetStringSlot2364 = 1. The second is primary with 2364 = 2 and 2370 equal to
                    ' CachedText1210 or CachedText1434. The third is non-primary with 2364 = 2 and
                    ' 2370 = CachedText1437. VB And and Or do not short-circuit, so every column
                    ' here is read for every row.
                    If (DataHelpers.Db.reader(StringTable.GetStringSlot2364) = 1 Or (primaryMode And DataHelpers.Db.reader(StringTable.GetStringSlot2364) = 2) And (DataHelpers.Db.reader(StringTable.GetStringSlot2370) = StringTable.CachedText1210() Or DataHelpers.Db.reader(StringTable.GetStringSlot2370).ToString = StringTable.CachedText1434)) Or (Not primaryMode And DataHelpers.Db.reader(StringTable.GetStringSlot2364) = 2) And DataHelpers.Db.reader(StringTable.GetStringSlot2370) = StringTable.CachedText1437 Then
                        ' All three values must be positive. A zero or negative value skips the
                        ' posting without any message.
                        If amount > 0 And firstAccount > 0 And secondAccount > 0 Then
                            BalanceTools.WriteAmountLine(secondAccount, BalanceTools.BackupPrefix, BalanceTools.Choice11, amount)
                            BalanceTools.WriteAmountLine(firstAccount, BalanceTools.Choice13, BalanceTools.Choice11, amount)
                            ' Here, and wherever a WriteRecord follows its WriteAmountLine calls
                            ' in this method, Choice56 holds the account given the Choice13 line
                            ' and Choice53 the account given the BackupPrefix line. In this branch
                            ' that puts firstAccount in Choice56 and secondAccount in Choice53.
                            values(BalanceTools.Choice56) = firstAccount : values(BalanceTools.Choice53) = secondAccount : values(BalanceTools.AmountColumn) = amount : values(BalanceTools.Choice57) = amount
                            ' The target is Choice75 only for a non-primary row with
                            ' GetStringSlot2364 = 1. For example, a non-primary row with 2364 = 2
                            ' is written to Choice74.
                            BalanceTools.WriteRecord(values, False, IIf(primaryMode Or DataHelpers.Db.reader(StringTable.GetStringSlot2364) = 2, BalanceTools.Choice74, BalanceTools.Choice75))
                        End If
                    ElseIf primaryMode And DataHelpers.Db.reader(StringTable.GetStringSlot2364) = 2 And DataHelpers.Db.reader(StringTable.GetStringSlot2370) = StringTable.CachedText1437 Or Not primaryMode And DataHelpers.Db.reader(StringTable.GetStringSlot2364) = 2 And (DataHelpers.Db.reader(StringTable.GetStringSlot2370) = StringTable.CachedText1210() Or DataHelpers.Db.reader(StringTable.GetStringSlot2370).ToString = StringTable.CachedText1434) Then
                        If amount > 0 And firstAccount > 0 And secondAccount > 0 Then
                            BalanceTools.WriteAmountLine(firstAccount, BalanceTools.BackupPrefix, BalanceTools.Choice11, amount)
                            BalanceTools.WriteAmountLine(secondAccount, BalanceTools.Choice13, BalanceTools.Choice11, amount)
                            values(BalanceTools.Choice56) = secondAccount : values(BalanceTools.Choice53) = firstAccount : values(BalanceTools.AmountColumn) = amount : values(BalanceTools.Choice57) = amount
                            BalanceTools.WriteRecord(values, False, IIf(primaryMode Or DataHelpers.Db.reader(StringTable.GetStringSlot2364) = 2, BalanceTools.Choice74, BalanceTools.Choice75))
                        End If
                    End If
                Catch
                End Try
                ' The non-primary postings follow. The primary block after Else mirrors them with
                ' the Choice13 and BackupPrefix roles swapped, the TaxAccountB and TaxAccountC
                ' accounts in place of TaxAccountA, and Choice74 as the target.
                If Not primaryMode Then
                    Try
                        ' LocalizedText7603 and LocalizedText7658 must both be positive, and
                        ' GetStringSlot2388 must be 3, 4 or 5. Value 3 gives CachedString784 the
                        ' Choice13 line, and values 4 and 5 reverse the two accounts.
                        If DataHelpers.Db.reader(StringTable.LocalizedText7603) > 0 And DataHelpers.Db.reader(StringTable.LocalizedText7658) > 0 And (DataHelpers.Db.reader(StringTable.GetStringSlot2388) = 3 Or DataHelpers.Db.reader(StringTable.GetStringSlot2388) = 4 Or DataHelpers.Db.reader(StringTable.GetStringSlot2388) = 5) Then
                            If DataHelpers.Db.reader(StringTable.GetStringSlot2388) = 3 Then
                                BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.CachedString784), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.LocalizedText7603))
                                BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.LocalizedText7658), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.LocalizedText7603))
                                values(BalanceTools.Choice56) = DataHelpers.Db.reader(StringTable.CachedString784)
                                values(BalanceTools.Choice53) = DataHelpers.Db.reader(StringTable.LocalizedText7658)
                                values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.LocalizedText7603)
                            ElseIf DataHelpers.Db.reader(StringTable.GetStringSlot2388) = 4 Or DataHelpers.Db.reader(StringTable.GetStringSlot2388) = 5 Then
                                BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.CachedString784), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.LocalizedText7603))
                                BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.LocalizedText7658), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.LocalizedText7603))
                                values(BalanceTools.Choice56) = DataHelpers.Db.reader(StringTable.LocalizedText7658)
                                values(BalanceTools.Choice53) = DataHelpers.Db.reader(StringTable.CachedString784)
                                values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.LocalizedText7603)
                            End If
                            ' One record is written for whichever direction was chosen, always to
                            ' Choice75.
                            BalanceTools.WriteRecord(values, False, BalanceTools.Choice75)
                        End If
                        Try
                            ' The second pair (LocalizedText7607 and LocalizedText7608) is posted
                            ' only while DataHelpers.RunCounter is at least 2020 and
                            ' GetStringSlot2388 is 5. Its own Try keeps a failure here contained.
                            If DataHelpers.RunCounter >= 2020 Then
                                If DataHelpers.Db.reader(StringTable.LocalizedText7607) > 0 And DataHelpers.Db.reader(StringTable.LocalizedText7608) > 0 And DataHelpers.Db.reader(StringTable.GetStringSlot2388) = 5 Then
                                    BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.CachedString784), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.LocalizedText7607))
                                    BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.LocalizedText7608), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.LocalizedText7607))
                                    values(BalanceTools.Choice56) = DataHelpers.Db.reader(StringTable.CachedString784) : values(BalanceTools.Choice53) = DataHelpers.Db.reader(StringTable.LocalizedText7608) : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.LocalizedText7607)
                                    BalanceTools.WriteRecord(values, False, BalanceTools.Choice75)
                                End If
                            End If
                        Catch
                        End Try
                    Catch
                    End Try
                    ' The setting at ModeSettingIndex picks between a plain two-line posting of
                    ' CachedString732 and the split posting with tax accounts. This block is
                    ' outside any inner Try, so an exception here aborts the whole export.
                    If ImportModule.RecordValues(ImportModule.ModeSettingIndex) = StringTable.GetString1018 Then
                        BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.CachedString784), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.CachedString732))
                        BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.StringAt6489), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.CachedString732))
                        values(BalanceTools.Choice56) = DataHelpers.Db.reader(StringTable.CachedString784) : values(BalanceTools.Choice53) = DataHelpers.Db.reader(StringTable.StringAt6489) : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.CachedString732) : BalanceTools.WriteRecord(values, False, BalanceTools.Choice75)
                    Else
                        ' extraAmount adds up the GetStringSlot2486 value of each slot 1 to 5
                        ' whose GetStringSlot2484 id is positive but whose GetStringSlot2485
                        ' lookup returns 0. Negative values count too, because the test is <> 0.
                        Dim extraAmount As Double = 0
                        Try
                            Dim linkedAccount As Int32 = 0
                            For index As Int32 = 1 To 5
                                If DataHelpers.Db.reader(StringTable.GetStringSlot2484 & index) > 0 Then
                                    ' The lookup runs on DataHelpers.DataConnection, not the
                                    ' shared Db connection. A non-zero result means the slot has a
                                    ' linked account, and that slot is instead posted by the
                                    ' adjustment loop further down.
                                    linkedAccount = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetStringSlot2485 & DataHelpers.Db.reader(StringTable.GetStringSlot2484 & index), True)
                                    If linkedAccount = 0 And DataHelpers.Db.reader(StringTable.GetStringSlot2486 & index) <> 0 Then
                                        ' As an example, suppose slots 1 and 3 hold 50 and 20, and
                                        ' only slot 3's lookup finds an account. Then extraAmount
                                        ' becomes 50 here. A failure partway through keeps the sum
                                        ' reached so far.
                                        extraAmount += DataHelpers.Db.reader(StringTable.GetStringSlot2486 & index)
                                    End If
                                End If
                            Next
                        Catch
                        End Try
                        ' DecodedText3294 is added after the loop and outside its Try, so a
                        ' failure in that loop does not drop it.
                        extraAmount += DataHelpers.Db.reader(StringTable.DecodedText3294)
                        ' The deduction variant applies when 2370 is CachedText1210 or
                        ' CachedText1434 and GetStringSlot2364 is 2. Every other row takes the
                        ' same split without deductions.
                        If (DataHelpers.Db.reader(StringTable.GetStringSlot2370) = StringTable.CachedText1210() Or DataHelpers.Db.reader(StringTable.GetStringSlot2370).ToString = StringTable.CachedText1434) And DataHelpers.Db.reader(StringTable.GetStringSlot2364) = 2 Then
                            ' The four deduction queries differ only in their leading fragment,
                            ' and each uses Choice89 and the row key. Val turns an empty or
                            ' non-numeric result into 0, so a missing value deducts nothing.
                            Dim deductionA As Double = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7262 & BalanceTools.Choice89 & StringTable.StringAt7263 & DataHelpers.Db.reader(StringTable.KeyColumn) & StringTable.StringAt7264, False))
                            Dim deductionB As Double = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7265 & BalanceTools.Choice89 & StringTable.StringAt7263 & DataHelpers.Db.reader(StringTable.KeyColumn) & StringTable.StringAt7264, False))
                            Dim deductionC As Double = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7266 & BalanceTools.Choice89 & StringTable.StringAt7263 & DataHelpers.Db.reader(StringTable.KeyColumn) & StringTable.StringAt7264, False))
                            Dim deductionD As Double = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7267 & BalanceTools.Choice89 & StringTable.StringAt7263 & DataHelpers.Db.reader(StringTable.KeyColumn) & StringTable.StringAt7264, False))
                            BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.CachedString784), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.CachedString732))
                            ' As an example, take GetStringSlot2501 = 100, extraAmount = 5 and
                            ' deductions 3, 0, 0 and 2. The BackupPrefix line gets 110, while the
                            ' Choice13 line on CachedString784 gets CachedString732.
                            BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.StringAt6489), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.GetStringSlot2501) + extraAmount + (deductionA + deductionB + deductionC + deductionD))
                            ' A CachedText1315 value of 2 puts all of TaxColumnA on TaxAccountA1.
                            ' Any other value splits the tax over TaxAccountA2 and TaxAccountA3.
                            ' TaxAccountA4 always gets GetStringSlot2476.
                            If DataHelpers.Db.reader(StringTable.CachedText1315) = 2 Then
                                ' Each tax line is net of its deduction and is written even when
                                ' that net is zero or negative. The records further down are
                                ' written only for positive nets.
                                BalanceTools.WriteAmountLine(ImportModule.TaxAccountA1, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.TaxColumnA) - deductionA)
                            Else
                                BalanceTools.WriteAmountLine(ImportModule.TaxAccountA2, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.TaxColumnB) - deductionB)
                                BalanceTools.WriteAmountLine(ImportModule.TaxAccountA3, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.TaxColumnC) - deductionC)
                            End If
                            BalanceTools.WriteAmountLine(ImportModule.TaxAccountA4, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.GetStringSlot2476) - deductionD)
                            ' The record amount equals the BackupPrefix line above, not
                            ' CachedString732. Choice56 stays CachedString784 for every tax record
                            ' that follows.
                            values(BalanceTools.Choice56) = DataHelpers.Db.reader(StringTable.CachedString784) : values(BalanceTools.Choice53) = DataHelpers.Db.reader(StringTable.StringAt6489) : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.GetStringSlot2501) + extraAmount + (deductionA + deductionB + deductionC + deductionD) : BalanceTools.WriteRecord(values, False, BalanceTools.Choice75)
                            If DataHelpers.Db.reader(StringTable.CachedText1315) = 2 Then
                                ' As an example, TaxColumnA 3 minus deductionA 3 gives 0. An
                                ' amount line of 0 was written above, but no record is written
                                ' here.
                                If DataHelpers.Db.reader(StringTable.TaxColumnA) - deductionA > 0 Then
                                    values(BalanceTools.Choice53) = ImportModule.TaxAccountA1 : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.TaxColumnA) - deductionA : BalanceTools.WriteRecord(values, False, BalanceTools.Choice75)
                                End If
                            Else
                                If DataHelpers.Db.reader(StringTable.TaxColumnB) - deductionB > 0 Then
                                    values(BalanceTools.Choice53) = ImportModule.TaxAccountA2 : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.TaxColumnB) - deductionB : BalanceTools.WriteRecord(values, False, BalanceTools.Choice75)
                                End If
                                If DataHelpers.Db.reader(StringTable.TaxColumnC) - deductionC > 0 Then
                                    values(BalanceTools.Choice53) = ImportModule.TaxAccountA3 : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.TaxColumnC) - deductionC : BalanceTools.WriteRecord(values, False, BalanceTools.Choice75)
                                End If
                            End If
                            If DataHelpers.Db.reader(StringTable.GetStringSlot2476) - deductionD > 0 Then values(BalanceTools.Choice53) = ImportModule.TaxAccountA4 : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.GetStringSlot2476) - deductionD : BalanceTools.WriteRecord(values, False, BalanceTools.Choice75)
                        Else
                            ' This is the same split without the deduction queries. The
                            ' BackupPrefix amount is GetStringSlot2501 plus extraAmount.
                            BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.CachedString784), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.CachedString732))
                            BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.StringAt6489), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.GetStringSlot2501) + extraAmount)
                            If DataHelpers.Db.reader(StringTable.CachedText1315) = 2 Then
                                BalanceTools.WriteAmountLine(ImportModule.TaxAccountA1, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.TaxColumnA))
                            Else
                                BalanceTools.WriteAmountLine(ImportModule.TaxAccountA2, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.TaxColumnB))
                                BalanceTools.WriteAmountLine(ImportModule.TaxAccountA3, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.TaxColumnC))
                            End If
                            BalanceTools.WriteAmountLine(ImportModule.TaxAccountA4, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.GetStringSlot2476))
                            values(BalanceTools.Choice56) = DataHelpers.Db.reader(StringTable.CachedString784)
                            values(BalanceTools.Choice53) = DataHelpers.Db.reader(StringTable.StringAt6489)
                            values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.GetStringSlot2501) + extraAmount
                            BalanceTools.WriteRecord(values, False, BalanceTools.Choice75)
                            If DataHelpers.Db.reader(StringTable.CachedText1315) = 2 Then
                                ' In this single-line If, every colon-separated statement belongs
                                ' to the Then part. A zero tax value therefore writes neither a
                                ' record nor any slot change.
                                If DataHelpers.Db.reader(StringTable.TaxColumnA) > 0 Then values(BalanceTools.Choice53) = ImportModule.TaxAccountA1 : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.TaxColumnA) : BalanceTools.WriteRecord(values, False, BalanceTools.Choice75)
                            Else
                                If DataHelpers.Db.reader(StringTable.TaxColumnB) > 0 Then values(BalanceTools.Choice53) = ImportModule.TaxAccountA2 : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.TaxColumnB) : BalanceTools.WriteRecord(values, False, BalanceTools.Choice75)
                                If DataHelpers.Db.reader(StringTable.TaxColumnC) > 0 Then values(BalanceTools.Choice53) = ImportModule.TaxAccountA3 : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.TaxColumnC) : BalanceTools.WriteRecord(values, False, BalanceTools.Choice75)
                            End If
                            If DataHelpers.Db.reader(StringTable.GetStringSlot2476) > 0 Then values(BalanceTools.Choice53) = ImportModule.TaxAccountA4 : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.GetStringSlot2476) : BalanceTools.WriteRecord(values, False, BalanceTools.Choice75)
                        End If
                        ' The adjustment loop posts the slots whose lookup did find a linked
                        ' account, each one on its own. Slots that were added to extraAmount above
                        ' are skipped here, because their lookup returns 0.
                        Try
                            Dim linkedAccount As Int32 = 0
                            Dim adjustment As Double = 0
                            For index As Int32 = 1 To 5
                                If DataHelpers.Db.reader(StringTable.GetStringSlot2484 & index) > 0 Then
                                    linkedAccount = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetStringSlot2485 & DataHelpers.Db.reader(StringTable.GetStringSlot2484 & index), True)
                                    adjustment = DataHelpers.Db.reader(StringTable.AdjustmentColumn & index)
                                    If linkedAccount > 0 And adjustment <> 0 Then
                                        ' In a single-line If, the statements before Else form the
                                        ' Then part and everything after Else forms the Else part.
                                        ' A positive adjustment gives the linked account a
                                        ' BackupPrefix line. A negative one gives it a Choice13
                                        ' line: for example, -12.5 posts 12.5 and records 12.5.
                                        If adjustment > 0 Then BalanceTools.WriteAmountLine(linkedAccount, BalanceTools.BackupPrefix, BalanceTools.Choice11, adjustment) : values(BalanceTools.Choice56) = DataHelpers.Db.reader(StringTable.LazyString2009) : values(BalanceTools.Choice53) = linkedAccount Else BalanceTools.WriteAmountLine(linkedAccount, BalanceTools.Choice13, BalanceTools.Choice11, Math.Abs(adjustment)) : values(BalanceTools.Choice56) = linkedAccount : values(BalanceTools.Choice53) = DataHelpers.Db.reader(StringTable.LazyString2009)
                                        values(BalanceTools.AmountColumn) = Math.Abs(adjustment)
                                        BalanceTools.WriteRecord(values, False, BalanceTools.Choice75)
                                    End If
                                End If
                            Next
                        Catch
                        End Try
                    End If
                Else
                    ' The primary postings of LocalizedText7603 need only the two positive values.
                    ' Values 3, 4 and 5 of GetStringSlot2388 set the direction the opposite way to
                    ' the non-primary stage.
                    Try
                        If DataHelpers.Db.reader(StringTable.LocalizedText7603) > 0 And DataHelpers.Db.reader(StringTable.LocalizedText7658) > 0 Then
                            If DataHelpers.Db.reader(StringTable.GetStringSlot2388) = 3 Then
                                BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.CachedString784), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.LocalizedText7603))
                                BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.LocalizedText7658), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.LocalizedText7603))
                                values(BalanceTools.Choice56) = DataHelpers.Db.reader(StringTable.LocalizedText7658) : values(BalanceTools.Choice53) = DataHelpers.Db.reader(StringTable.CachedString784) : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.LocalizedText7603)
                            ElseIf DataHelpers.Db.reader(StringTable.GetStringSlot2388) = 4 Or DataHelpers.Db.reader(StringTable.GetStringSlot2388) = 5 Then
                                BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.CachedString784), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.LocalizedText7603))
                                BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.LocalizedText7658), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.LocalizedText7603))
                                values(BalanceTools.Choice56) = DataHelpers.Db.reader(StringTable.CachedString784) : values(BalanceTools.Choice53) = DataHelpers.Db.reader(StringTable.LocalizedText7658) : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.LocalizedText7603)
                                ' For values 4 and 5 only, the CachedText1309 lookup on the
                                ' LazyString2009 account decides the follow-up. A result equal to
                                ' CachedText1310 creates a new linked row. Any other result runs
                                ' the CachedText1260 statement, but only when GetString14419 is
                                ' positive.
                                Try
                                    If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1309 & DataHelpers.Db.reader(StringTable.LazyString2009), False) = StringTable.CachedText1310 Then
                                        Dim ledgerName As String = StringTable.EmptyText
                                        Try
                                            ' Reading LocalizedText7604 can fail, and then
                                            ' ledgerName stays EmptyText, which sends it to the
                                            ' fallback below.
                                            ledgerName = DataHelpers.Db.reader(StringTable.LocalizedText7604).ToString
                                        Catch
                                        End Try
                                        Dim partyText As String
                                        Try
                                            partyText = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.LazyString2008 & DataHelpers.Db.reader(StringTable.CachedString784), False)
                                            If ledgerName = StringTable.EmptyText Then
                                                ' The fallback finds a group on
                                                ' DataHelpers.DataConnection and then a name for
                                                ' that group on DataHelpers.Accessor, so three
                                                ' different connections are involved.
                                                Dim ledgerGroup As Int32 = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.LocalizedText7561 & DataHelpers.Db.reader(StringTable.CachedString784), False)
                                                ledgerName = DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.connectionString, StringTable.LocalizedText7562 & ledgerGroup, False)
                                            End If
                                            ' newId must be fetched before the three statements
                                            ' that follow, because each of them embeds it. The
                                            ' last one stores newId against the current row's
                                            ' KeyColumn.
                                            Dim newId As Int32 = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CounterQuery, -1)
                                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LocalizedText7563 & newId & StringTable.LocalizedText7564, True, True, StringTable.GetString1077 & newId)
                                            ' If this insert fails, the statement before it has
                                            ' already run, and the write-back of newId is skipped
                                            ' for this row.
                                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.InsertText1 & DataHelpers.Db.reader(StringTable.TextColumn).ToString.Trim & StringTable.InsertText2 & partyText & StringTable.InsertText3 & DataHelpers.Db.reader(StringTable.CachedString784) & StringTable.InsertText4 & ledgerName & StringTable.InsertText5 & DataHelpers.Db.reader(StringTable.CachedString732) & StringTable.InsertText6 & DataHelpers.Db.reader(StringTable.CachedString723) & StringTable.InsertText7 & DataHelpers.Db.reader(StringTable.LocalizedText7603) & StringTable.GetString1046 & newId, False, True, StringTable.EmptyText)
                                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString14418 & newId & StringTable.GetString1046 & DataHelpers.Db.reader(StringTable.KeyColumn), False, True, StringTable.EmptyText)
                                        Catch
                                        End Try
                                    Else
                                        Try
                                            If DataHelpers.Db.reader(StringTable.GetString14419) > 0 Then DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1260 & DataHelpers.Db.reader(StringTable.GetString14419), False, True, StringTable.EmptyText)
                                        Catch
                                        End Try
                                    End If
                                Catch
                                End Try
                            End If
                            ' The record is written whatever the outcome of the lookup block,
                            ' always to Choice74.
                            BalanceTools.WriteRecord(values, False, BalanceTools.Choice74)
                        End If
                        Try
                            ' This is the primary mirror of the RunCounter stage.
                            ' LocalizedText7608 gets the Choice13 line, and the record goes to
                            ' Choice74.
                            If DataHelpers.RunCounter >= 2020 Then
                                If DataHelpers.Db.reader(StringTable.LocalizedText7607) > 0 And DataHelpers.Db.reader(StringTable.LocalizedText7608) > 0 And DataHelpers.Db.reader(StringTable.GetStringSlot2388) = 5 Then
                                    BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.CachedString784), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.LocalizedText7607))
                                    BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.LocalizedText7608), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.LocalizedText7607))
                                    values(BalanceTools.Choice56) = DataHelpers.Db.reader(StringTable.LocalizedText7608) : values(BalanceTools.Choice53) = DataHelpers.Db.reader(StringTable.CachedString784) : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.LocalizedText7607)
                                    BalanceTools.WriteRecord(values, False, BalanceTools.Choice74)
                                End If
                            End If
                        Catch
                        End Try
                    Catch
                    End Try
                    ' Under the plain setting, only rows with GetStringSlot2364 = 1 and
                    ' GetStringSlot2388 = 2 are split with tax. Every other row posts
                    ' CachedString732 to both sides.
                    If ImportModule.RecordValues(ImportModule.ModeSettingIndex) = StringTable.GetString1018 Then
                        If DataHelpers.Db.reader(StringTable.GetStringSlot2364) = 1 And DataHelpers.Db.reader(StringTable.GetStringSlot2388) = 2 Then
                            ' Here extraAmount is only DecodedText3294. Unlike the non-primary
                            ' path, the slot loop is not applied.
                            Dim extraAmount As Double = 0
                            extraAmount += DataHelpers.Db.reader(StringTable.DecodedText3294)
                            BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.StringAt6489), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.CachedString732))
                            ' StringAt6489 gets the Choice13 line with CachedString732, and
                            ' CachedString784 gets the BackupPrefix line with GetStringSlot2501
                            ' plus DecodedText3294. The record below uses the second amount.
                            BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.CachedString784), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.GetStringSlot2501) + extraAmount)
                            If DataHelpers.Db.reader(StringTable.CachedText1315) = 2 Then
                                BalanceTools.WriteAmountLine(ImportModule.TaxAccountB1, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.TaxColumnA))
                            Else
                                BalanceTools.WriteAmountLine(ImportModule.TaxAccountB2, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.TaxColumnB))
                                BalanceTools.WriteAmountLine(ImportModule.TaxAccountB3, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.TaxColumnC))
                            End If
                            BalanceTools.WriteAmountLine(ImportModule.TaxAccountB4, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.GetStringSlot2476))
                            values(BalanceTools.Choice56) = DataHelpers.Db.reader(StringTable.StringAt6489) : values(BalanceTools.Choice53) = DataHelpers.Db.reader(StringTable.CachedString784) : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.GetStringSlot2501) + extraAmount
                            BalanceTools.WriteRecord(values, False, BalanceTools.Choice74)
                            If DataHelpers.Db.reader(StringTable.CachedText1315) = 2 Then
                                If DataHelpers.Db.reader(StringTable.TaxColumnA) > 0 Then values(BalanceTools.Choice53) = ImportModule.TaxAccountB1 : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.TaxColumnA) : BalanceTools.WriteRecord(values, False, BalanceTools.Choice74)
                            Else
                                If DataHelpers.Db.reader(StringTable.TaxColumnB) > 0 Then values(BalanceTools.Choice53) = ImportModule.TaxAccountB2 : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.TaxColumnB) : BalanceTools.WriteRecord(values, False, BalanceTools.Choice74)
                                If DataHelpers.Db.reader(StringTable.TaxColumnC) > 0 Then values(BalanceTools.Choice53) = ImportModule.TaxAccountB3 : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.TaxColumnC) : BalanceTools.WriteRecord(values, False, BalanceTools.Choice74)
                            End If
                            If DataHelpers.Db.reader(StringTable.GetStringSlot2476) > 0 Then values(BalanceTools.Choice53) = ImportModule.TaxAccountB4 : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.GetStringSlot2476) : BalanceTools.WriteRecord(values, False, BalanceTools.Choice74)
                        Else
                            BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.StringAt6489), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.CachedString732))
                            BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.CachedString784), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.CachedString732))
                            values(BalanceTools.Choice56) = DataHelpers.Db.reader(StringTable.StringAt6489) : values(BalanceTools.Choice53) = DataHelpers.Db.reader(StringTable.CachedString784) : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.CachedString732) : BalanceTools.WriteRecord(values, False, BalanceTools.Choice74)
                        End If
                    Else
                        ' For these rows both sides of each pair carry the same amount. For
                        ' example, a TaxColumnB of 8 posts 8 to TaxAccountC2 as Choice13 and 8 to
                        ' TaxAccountB2 as BackupPrefix, then records C2 and B2 with amount 8.
                        If DataHelpers.Db.reader(StringTable.GetStringSlot2364) = 1 And DataHelpers.Db.reader(StringTable.GetStringSlot2388) = 2 Then
                            BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.StringAt6489), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.GetStringSlot2501) + DataHelpers.Db.reader(StringTable.DecodedText3294))
                            BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.CachedString784), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.GetStringSlot2501) + DataHelpers.Db.reader(StringTable.DecodedText3294))
                            If DataHelpers.Db.reader(StringTable.CachedText1315) = 2 Then
                                BalanceTools.WriteAmountLine(ImportModule.TaxAccountC1, BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.TaxColumnA))
                                BalanceTools.WriteAmountLine(ImportModule.TaxAccountB1, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.TaxColumnA))
                            Else
                                BalanceTools.WriteAmountLine(ImportModule.TaxAccountC2, BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.TaxColumnB))
                                BalanceTools.WriteAmountLine(ImportModule.TaxAccountC3, BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.TaxColumnC))
                                BalanceTools.WriteAmountLine(ImportModule.TaxAccountB2, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.TaxColumnB))
                                BalanceTools.WriteAmountLine(ImportModule.TaxAccountB3, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.TaxColumnC))
                            End If
                            BalanceTools.WriteAmountLine(ImportModule.TaxAccountC4, BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.GetStringSlot2476))
                            BalanceTools.WriteAmountLine(ImportModule.TaxAccountB4, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.GetStringSlot2476))
                            ' The amount slot is set after Choice56 and Choice53 here. In the tax
                            ' records that follow, all three slots are set before each write, so
                            ' their order there does not matter.
                            values(BalanceTools.Choice56) = DataHelpers.Db.reader(StringTable.StringAt6489) : values(BalanceTools.Choice53) = DataHelpers.Db.reader(StringTable.CachedString784) : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.GetStringSlot2501) + DataHelpers.Db.reader(StringTable.DecodedText3294)
                            BalanceTools.WriteRecord(values, False, BalanceTools.Choice74)
                            If DataHelpers.Db.reader(StringTable.CachedText1315) = 2 Then
                                If DataHelpers.Db.reader(StringTable.TaxColumnA) > 0 Then values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.TaxColumnA) : values(BalanceTools.Choice56) = ImportModule.TaxAccountC1 : values(BalanceTools.Choice53) = ImportModule.TaxAccountB1 : BalanceTools.WriteRecord(values, False, BalanceTools.Choice74)
                            Else
                                If DataHelpers.Db.reader(StringTable.TaxColumnB) > 0 Then values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.TaxColumnB) : values(BalanceTools.Choice56) = ImportModule.TaxAccountC2 : values(BalanceTools.Choice53) = ImportModule.TaxAccountB2 : BalanceTools.WriteRecord(values, False, BalanceTools.Choice74)
                                If DataHelpers.Db.reader(StringTable.TaxColumnC) > 0 Then values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.TaxColumnC) : values(BalanceTools.Choice56) = ImportModule.TaxAccountC3 : values(BalanceTools.Choice53) = ImportModule.TaxAccountB3 : BalanceTools.WriteRecord(values, False, BalanceTools.Choice74)
                            End If
                            If DataHelpers.Db.reader(StringTable.GetStringSlot2476) > 0 Then values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.GetStringSlot2476) : values(BalanceTools.Choice56) = ImportModule.TaxAccountC4 : values(BalanceTools.Choice53) = ImportModule.TaxAccountB4 : BalanceTools.WriteRecord(values, False, BalanceTools.Choice74)
                        Else
                            ' Primary deductions use Choice80 where the non-primary path uses
                            ' Choice89. Otherwise they are built the same way and also fall back
                            ' to 0 through Val.
                            Dim deductionA As Double = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7262 & BalanceTools.Choice80 & StringTable.StringAt7263 & DataHelpers.Db.reader(StringTable.KeyColumn) & StringTable.StringAt7264, False))
                            Dim deductionB As Double = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7265 & BalanceTools.Choice80 & StringTable.StringAt7263 & DataHelpers.Db.reader(StringTable.KeyColumn) & StringTable.StringAt7264, False))
                            Dim deductionC As Double = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7266 & BalanceTools.Choice80 & StringTable.StringAt7263 & DataHelpers.Db.reader(StringTable.KeyColumn) & StringTable.StringAt7264, False))
                            Dim deductionD As Double = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7267 & BalanceTools.Choice80 & StringTable.StringAt7263 & DataHelpers.Db.reader(StringTable.KeyColumn) & StringTable.StringAt7264, False))
                            Dim extraAmount As Double = 0
                            Try
                                Dim linkedAccount As Int32 = 0
                                For index As Int32 = 1 To 5
                                    ' Unlike the non-primary sum, a slot counts here only when
                                    ' both its id and its GetStringSlot2486 value are positive.
                                    If DataHelpers.Db.reader(StringTable.GetStringSlot2484 & index) > 0 And DataHelpers.Db.reader(StringTable.GetStringSlot2486 & index) > 0 Then
                                        linkedAccount = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetStringSlot2485 & DataHelpers.Db.reader(StringTable.GetStringSlot2484 & index), True)
                                        If linkedAccount = 0 Then extraAmount += DataHelpers.Db.reader(StringTable.GetStringSlot2486 & index)
                                    End If
                                Next
                            Catch
                            End Try
                            extraAmount += DataHelpers.Db.reader(StringTable.DecodedText3294)
                            ' StringAt6489 takes the gross Choice13 amount. The TaxAccountC lines
                            ' take the tax net of each deduction. CachedString784 takes
                            ' CachedString732 on the BackupPrefix side.
                            BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.StringAt6489), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.GetStringSlot2501) + extraAmount + (deductionA + deductionB + deductionC + deductionD))
                            If DataHelpers.Db.reader(StringTable.CachedText1315) = 2 Then
                                BalanceTools.WriteAmountLine(ImportModule.TaxAccountC1, BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.TaxColumnA) - deductionA)
                            Else
                                BalanceTools.WriteAmountLine(ImportModule.TaxAccountC2, BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.TaxColumnB) - deductionB)
                                BalanceTools.WriteAmountLine(ImportModule.TaxAccountC3, BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.TaxColumnC) - deductionC)
                            End If
                            BalanceTools.WriteAmountLine(ImportModule.TaxAccountC4, BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.GetStringSlot2476) - deductionD)
                            BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.CachedString784), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.CachedString732))
                            ' Choice53 is CachedString784 for this record and for every tax record
                            ' below, and only Choice56 moves to the TaxAccountC accounts.
                            values(BalanceTools.Choice53) = DataHelpers.Db.reader(StringTable.CachedString784) : values(BalanceTools.Choice56) = DataHelpers.Db.reader(StringTable.StringAt6489) : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.GetStringSlot2501) + extraAmount + (deductionA + deductionB + deductionC + deductionD)
                            BalanceTools.WriteRecord(values, False, BalanceTools.Choice74)
                            If DataHelpers.Db.reader(StringTable.CachedText1315) = 2 Then
                                If DataHelpers.Db.reader(StringTable.TaxColumnA) - deductionA > 0 Then values(BalanceTools.Choice56) = ImportModule.TaxAccountC1 : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.TaxColumnA) - deductionA : BalanceTools.WriteRecord(values, False, BalanceTools.Choice74)
                            Else
                                If DataHelpers.Db.reader(StringTable.TaxColumnB) - deductionB > 0 Then values(BalanceTools.Choice56) = ImportModule.TaxAccountC2 : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.TaxColumnB) - deductionB : BalanceTools.WriteRecord(values, False, BalanceTools.Choice74)
                                If DataHelpers.Db.reader(StringTable.TaxColumnC) - deductionC > 0 Then values(BalanceTools.Choice56) = ImportModule.TaxAccountC3 : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.TaxColumnC) - deductionC : BalanceTools.WriteRecord(values, False, BalanceTools.Choice74)
                            End If
                            If DataHelpers.Db.reader(StringTable.GetStringSlot2476) - deductionD > 0 Then values(BalanceTools.Choice56) = ImportModule.TaxAccountC4 : values(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.GetStringSlot2476) - deductionD : BalanceTools.WriteRecord(values, False, BalanceTools.Choice74)
                            Try
                                Dim linkedAccount As Int32 = 0
                                ' extraAmount is reused as the per-slot adjustment and reset
                                ' first. After this loop it no longer holds the sum, and nothing
                                ' below reads it.
                                extraAmount = 0
                                For index As Int32 = 1 To 5
                                    If DataHelpers.Db.reader(StringTable.GetStringSlot2484 & index) > 0 Then
                                        linkedAccount = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetStringSlot2485 & DataHelpers.Db.reader(StringTable.GetStringSlot2484 & index), True)
                                        extraAmount = DataHelpers.Db.reader(StringTable.AdjustmentColumn & index)
                                        If linkedAccount > 0 And extraAmount <> 0 Then
                                            ' This mirrors the non-primary adjustment. A positive
                                            ' value gives the linked account a Choice13 line and
                                            ' puts it in Choice56, and a negative value posts its
                                            ' absolute amount on the BackupPrefix side.
                                            If extraAmount > 0 Then BalanceTools.WriteAmountLine(linkedAccount, BalanceTools.Choice13, BalanceTools.Choice11, extraAmount) : values(BalanceTools.Choice56) = linkedAccount : values(BalanceTools.Choice53) = DataHelpers.Db.reader(StringTable.LazyString2009) Else BalanceTools.WriteAmountLine(linkedAccount, BalanceTools.BackupPrefix, BalanceTools.Choice11, Math.Abs(extraAmount)) : values(BalanceTools.Choice56) = DataHelpers.Db.reader(StringTable.LazyString2009) : values(BalanceTools.Choice53) = linkedAccount
                                            values(BalanceTools.AmountColumn) = Math.Abs(extraAmount)
                                            BalanceTools.WriteRecord(values, False, BalanceTools.Choice74)
                                        End If
                                    End If
                                Next
                            Catch
                            End Try
                        End If
                    End If
                End If
                Try
                    ' The linked-entry stage is skipped when the setting at LinkSettingIndex
                    ' equals GetString1018. Otherwise it needs a positive StringAt6533 id and a
                    ' positive StringAt7271 result for that id.
                    If ImportModule.RecordValues(ImportModule.LinkSettingIndex) <> StringTable.GetString1018 Then
                        Dim linkId As Int32 = DataHelpers.Db.reader(StringTable.StringAt6533)
                        If linkId > 0 Then
                            If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7271 & linkId, False) > 0 Then
                                ' The entry is created only when this check returns 0. The mode
                                ' code it tests (2 for non-primary, 1 for primary) and linkId are
                                ' the same values written into the entry below.
                                If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString14420 & IIf(Not primaryMode, 2, 1) & StringTable.StringAt7275 & linkId, True) = 0 Then
                                    Dim linkedValue As Int32 = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7272 & linkId, True)
                                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString14421 & IIf(primaryMode, StringTable.CachedText1277(), StringTable.CachedText1276) & StringTable.GetString14422 & DataHelpers.Db.reader(StringTable.CachedString732) & StringTable.LocalizedText7542 & DataHelpers.Db.reader(StringTable.KeyColumn), False, True, StringTable.EmptyText)
                                    ' entryId is fetched after the mode-specific update and is
                                    ' used both to create the entry and to fill in its text
                                    ' fields.
                                    Dim entryId As Int32 = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LocalizedText7543, -1)
                                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LocalizedText7544 & entryId & StringTable.GetString1076 & IIf(Not primaryMode, 2, 1) & StringTable.GetString1076 & DataHelpers.Db.reader(StringTable.KeyColumn) & StringTable.LocalizedText7545 & linkedValue & StringTable.GetString1076 & linkId & StringTable.LocalizedText7546, False, False, StringTable.StringAt7280 & entryId)
                                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LocalizedText7547 & DataHelpers.Db.reader(StringTable.StringAt6439).ToString & StringTable.LocalizedText7548 & DataHelpers.Db.reader(StringTable.CachedString723).ToString & StringTable.LocalizedText7549 & DataHelpers.Db.reader(StringTable.CachedString732) & StringTable.GetString14423 & StringTable.GetString1100 & entryId, False, True, StringTable.EmptyText)
                                End If
                            End If
                        End If
                    End If
                Catch
                End Try
                ' The count increases even when every stage was skipped or failed, as long as
                ' nothing reached the outer Catch.
                recordCount += 1
            End While
            ' This is reached only after Read returns False, that is, after every row was
            ' processed.
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
        Catch ex As Exception
            ' Inside a Catch, the VB Err object describes the caught exception, so Err.Description
            ' is that exception's message. The remaining rows are not processed.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            ' Only the shared reader and command are released, so the shared connection stays open
            ' for later use.
            If DataHelpers.Db.reader IsNot Nothing AndAlso Not DataHelpers.Db.reader.IsClosed Then DataHelpers.Db.reader.Close()
            If DataHelpers.Db.command IsNot Nothing Then DataHelpers.Db.command.Dispose()
            ' The False result is boxed as Object, and the caller tells success from failure by
            ' this value rather than by recordCount.
            Return False
        End Try
        Return True
    End Function
End Class
End Namespace
