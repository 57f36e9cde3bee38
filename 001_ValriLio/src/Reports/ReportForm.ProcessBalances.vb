' Recalculates stored balance figures per record, checks and recreates ledger entry links, and
' totals grouped figures for the report form, all through SQL text run over the shared
' ConnectionHolder2 connection. ProcessBalances walks two result sets in turn with the same
' per-row steps. For each row it writes back an adjusted base, the paid and extra sums, a
' remaining amount and two status values, while moving the progress bar and the ByRef counter w.
' FillMissingValues checks four entry ids per record and creates entries through MainForm.Ledger
' where needed. SummarizeGroup writes totals keyed by w. ProcessBalances keeps its command and
' reader in shared fields, so each pass must finish with them before the next pass replaces them.
Imports System.Data.OleDb
Imports Localization
Imports App.Forms
Imports App.Forms2
Imports DataEntry

Namespace Reports
    Partial Public Class ReportForm
        Inherits Form

        ''' <summary>
        ''' The Function has no declared type, so it returns Object, and every path returns True,
        ''' including after an error message. w is ByRef and goes up by one per row in either pass,
        ''' so the caller gets the combined row count added to its own value.
        ''' </summary>
        Private Function ProcessBalances(ByRef w As Integer)
            Try
                ' These four are reused across rows of both passes. Each row sets paid, extra,
                ' settled and remaining before using them, so no value carries from one row to the
                ' next.
                Dim paid, settled, remaining, extra As Double
                paid = 0
                settled = 0
                remaining = 0
                extra = 0

                Me.StatusLabel.Text = StringTable.GetString14432()
                Me.StatusLabel.Refresh()
                ProgressIndicator.Value = 0
                ProgressIndicator.Step = 1
                ' The bar is reset before each pass and its maximum comes from a separate query
                ' run before the reader opens. Val turns the returned value into a number and
                ' gives 0 for non-numeric text.
                ProgressIndicator.Maximum = Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14433(), False))

                ' The command and reader are kept on the shared ConnectionHolder2. This lets the
                ' handler at the bottom release them whichever pass failed.
                DataHelpers.ConnectionHolder2.command = New OleDbCommand(StringTable.GetString14434(), DataHelpers.ConnectionHolder2.connectionString)
                DataHelpers.ConnectionHolder2.reader = DataHelpers.ConnectionHolder2.command.ExecuteReader
                While DataHelpers.ConnectionHolder2.reader.Read()
                    ' Setting ProgressBar.Value above Maximum throws. This Try keeps a row count
                    ' larger than the queried maximum from stopping the balance work for that row.
                    Try
                        ProgressIndicator.Value += 1
                        CountLabel.Text = ProgressIndicator.Value & StringTable.GetString1125() & ProgressIndicator.Maximum
                        ProgressIndicator.Update()
                        CountLabel.Update()
                    Catch ex As Exception

                    End Try

                    Dim bcs As Double = 0
                    ' The working amount starts from the row's stored base. The status test
                    ' further down still reads that column unadjusted.
                    bcs = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString732())
                    Try
                        ' Type 3 adds the adjustment column, type 4 subtracts it, and any other
                        ' type leaves the base as is. For example, base 100 with adjustment 20
                        ' gives 120 for type 3, 80 for type 4 and 100 otherwise.
                        Select Case DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2388())
                            Case 3
                                bcs += DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7603())
                            Case 4
                                bcs -= DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7603())
                        End Select
                        ' The adjusted base is written back by id inside the same Try. If the type
                        ' or adjustment read throws, this write is skipped, yet bcs keeps what was
                        ' computed and still feeds remaining below.
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14435() & bcs & StringTable.GetString1100() & DataHelpers.ConnectionHolder2.reader(StringTable.IdKey()), False, True, StringTable.DefaultText())
                    Catch ex As Exception

                    End Try
                    ' paid and extra come from two per-id lookups run while the reader is still
                    ' open on the same connection string.
                    paid = Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14436() & DataHelpers.ConnectionHolder2.reader(StringTable.IdKey()), True))
                    extra = Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14437() & DataHelpers.ConnectionHolder2.reader(StringTable.IdKey()), True))
                    ' This first settled value sits outside any inner Try. A failure here leaves
                    ' the loop for the outer handler, and the rest of both passes is skipped.
                    settled = paid + DataHelpers.ConnectionHolder2.reader(StringTable.DecodedText3409())
                    ' When the second column can be read and added, its result replaces the first
                    ' one; if it throws, settled keeps the value above. For example, paid 50 with
                    ' 10 gives 60, or with 25 gives 75 when the second column is readable.
                    Try
                        settled = paid + DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7416())
                    Catch

                    End Try

                    ' remaining uses the adjusted base, so bcs 120 with settled 75 stores 45. It
                    ' goes negative when settled exceeds bcs.
                    remaining = bcs - settled
                    ' Two status values are written. The first compares settled with the limit
                    ' column and picks full, partial or none. The second compares settled with the
                    ' unadjusted base column and picks one of two texts or the default. With limit
                    ' 100, base 120 and settled 75, both take the middle choice; settled 0 gives
                    ' none and the default text.
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7540() & IIf(settled >= DataHelpers.ConnectionHolder2.reader(StringTable.LimitKey()), MainForm.PaymentStatus().StatusFull, IIf(settled > 0, MainForm.PaymentStatus().StatusPartial, MainForm.PaymentStatus().StatusNone)) & StringTable.GetString9010() & IIf(settled >= DataHelpers.ConnectionHolder2.reader(StringTable.CachedString732()), StringTable.CachedText1208(), IIf(settled > 0, StringTable.CachedText1210(), StringTable.DefaultText())) & StringTable.ResourceString14318() & paid & StringTable.ResourceString14319() & extra & StringTable.GetString14438() & remaining & StringTable.GetString1100() & DataHelpers.ConnectionHolder2.reader(StringTable.IdKey()), False, True, StringTable.DefaultText())
                    ' The row is counted even when the inner updates failed, because their errors
                    ' are swallowed.
                    w += 1
                End While
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.command, DataHelpers.ConnectionHolder2.reader, Nothing)

                ' The second pass repeats the first row by row; only its count, reader and
                ' write-back SQL texts differ. A change to the per-row rules has to be made in
                ' both loops.
                Me.StatusLabel.Text = StringTable.GetString14439()
                Me.StatusLabel.Refresh()
                ProgressIndicator.Value = 0
                ProgressIndicator.Step = 1
                ProgressIndicator.Maximum = Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14440(), False))
                DataHelpers.ConnectionHolder2.command = New OleDbCommand(StringTable.GetString14441(), DataHelpers.ConnectionHolder2.connectionString)
                DataHelpers.ConnectionHolder2.reader = DataHelpers.ConnectionHolder2.command.ExecuteReader
                While DataHelpers.ConnectionHolder2.reader.Read()
                    Try
                        ProgressIndicator.Value += 1
                        CountLabel.Text = ProgressIndicator.Value & StringTable.GetString1125() & ProgressIndicator.Maximum
                        ProgressIndicator.Update()
                        CountLabel.Update()
                    Catch ex As Exception

                    End Try
                    Dim bcs As Double = 0
                    bcs = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString732())
                    Try
                        Select Case DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2388())
                            Case 3
                                bcs += DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7603())
                            Case 4
                                bcs -= DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7603())
                        End Select
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14442() & bcs & StringTable.GetString1100() & DataHelpers.ConnectionHolder2.reader(StringTable.IdKey()), False, True, StringTable.DefaultText())
                    Catch ex As Exception

                    End Try
                    paid = Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14443() & DataHelpers.ConnectionHolder2.reader(StringTable.IdKey()), True))
                    extra = Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14444() & DataHelpers.ConnectionHolder2.reader(StringTable.IdKey()), True))
                    settled = paid + DataHelpers.ConnectionHolder2.reader(StringTable.DecodedText3409())
                    Try
                        settled = paid + DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7416())
                    Catch

                    End Try
                    remaining = bcs - settled
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7556() & IIf(settled >= DataHelpers.ConnectionHolder2.reader(StringTable.LimitKey()), MainForm.PaymentStatus().StatusFull, IIf(settled > 0, MainForm.PaymentStatus().StatusPartial, MainForm.PaymentStatus().StatusNone)) & StringTable.GetString9010() & IIf(settled >= DataHelpers.ConnectionHolder2.reader(StringTable.CachedString732()), StringTable.CachedText1208(), IIf(settled > 0, StringTable.CachedText1210(), StringTable.DefaultText())) & StringTable.ResourceString14318() & paid & StringTable.ResourceString14319() & extra & StringTable.GetString14438() & remaining & StringTable.GetString1100() & DataHelpers.ConnectionHolder2.reader(StringTable.IdKey()), False, True, StringTable.DefaultText())
                    w += 1
                End While
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.command, DataHelpers.ConnectionHolder2.reader, Nothing)
            Catch
                ' Errors outside the inner Try blocks end up here. The message is shown, the
                ' shared reader and command are released, and True is still returned. An error in
                ' the first pass means the second pass never runs.
                MsgBox(Err.Description, MsgBoxStyle.Critical)
                If DataHelpers.ConnectionHolder2.reader IsNot Nothing Then DataHelpers.ConnectionHolder2.reader.Close()
                If DataHelpers.ConnectionHolder2.command IsNot Nothing Then DataHelpers.ConnectionHolder2.command.Dispose()
            End Try
            Return True
        End Function

        ''' <summary>
        ''' For each positive amount on a record, the matching id is confirmed through a lookup. An
        ''' entry is created when the id is zero or the lookup gives 0, and then all four ids are
        ''' saved back by record id.
        ''' </summary>
        Sub FillMissingValues()

            Try
                ' x, y, z and c live outside the loop, so they hold the previous record's ids
                ' until the reads below replace them. The idsRead flag keeps such leftover values
                ' from being written.
                Dim x, y, z, c As Integer, oa As OleDbCommand = Nothing
                oa = New OleDbCommand(StringTable.GetString14445(), DataHelpers.ConnectionHolder2.connectionString)
                Dim rd As OleDbDataReader = oa.ExecuteReader
                While rd.Read
                    Dim idsRead As Boolean = False
                    ' A record that throws, for example on a null id column, is skipped; once its
                    ' ids were read they are still written back. Later records still run.
                    Try
                        x = rd(StringTable.GetString14446())
                        y = rd(StringTable.GetString14447())
                        z = rd(StringTable.GetString14448())
                        c = rd(StringTable.GetString14449())
                        idsRead = True
                        ' Sale records pass the fixed ImportModule account first and the record's
                        ' account column second to AddEntry; other records reverse that order.
                        If rd(StringTable.GetStringSlot2364()) = MainForm.Ledger().SaleType Then
                            ' Mode 2 uses only the x slot; any other mode uses the y and z slots
                            ' with their own amounts. The c slot below is handled in either mode.
                            If rd(StringTable.CachedText1315()) = 2 Then
                                If rd(StringTable.GetString3836()) > 0 Then
                                    ' An id above 0 is replaced by what the lookup returns, so a
                                    ' return of 0 lets the next line create a fresh entry. For
                                    ' example, x 15 whose entry is gone becomes 0, then the new id
                                    ' from AddEntry, say 42. A negative id is neither checked nor
                                    ' replaced.
                                    If x > 0 Then x = Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14450() & x, True))
                                    If x = 0 Then x = MainForm.Ledger().AddEntry(ImportModule.DebitAccount1, rd(StringTable.GetString14451()), rd(StringTable.GetString3836()))
                                End If
                            Else
                                If rd(StringTable.CachedText1283()) > 0 Then
                                    If y > 0 Then y = Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14450() & y, True))
                                    If y = 0 Then y = MainForm.Ledger().AddEntry(ImportModule.DebitAccount2, rd(StringTable.GetString14451()), rd(StringTable.CachedText1283()))
                                End If
                                If rd(StringTable.GetString3837()) > 0 Then
                                    If z > 0 Then z = Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14450() & z, True))
                                    If z = 0 Then z = MainForm.Ledger().AddEntry(ImportModule.DebitAccount3, rd(StringTable.GetString14451()), rd(StringTable.GetString3837()))
                                End If
                            End If
                            If rd(StringTable.GetString4681()) > 0 Then
                                If c > 0 Then c = Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14450() & c, True))
                                If c = 0 Then c = MainForm.Ledger().AddEntry(ImportModule.DebitAccount4, rd(StringTable.GetString14451()), rd(StringTable.GetString4681()))
                            End If
                        Else
                            If rd(StringTable.CachedText1315()) = 2 Then
                                If rd(StringTable.GetString3836()) > 0 Then
                                    If x > 0 Then x = Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14450() & x, True))
                                    If x = 0 Then x = MainForm.Ledger().AddEntry(rd(StringTable.GetString14451()), ImportModule.CreditAccount1, rd(StringTable.GetString3836()))
                                End If

                            Else
                                If rd(StringTable.CachedText1283()) > 0 Then
                                    If y > 0 Then y = Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14450() & y, True))
                                    If y = 0 Then y = MainForm.Ledger().AddEntry(rd(StringTable.GetString14451()), ImportModule.CreditAccount2, rd(StringTable.CachedText1283()))
                                End If
                                If rd(StringTable.GetString3837()) > 0 Then
                                    If z > 0 Then z = Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14450() & z, True))
                                    If z = 0 Then z = MainForm.Ledger().AddEntry(rd(StringTable.GetString14451()), ImportModule.CreditAccount3, rd(StringTable.GetString3837()))
                                End If
                            End If
                            If rd(StringTable.GetString4681()) > 0 Then
                                If c > 0 Then c = Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14450() & c, True))
                                If c = 0 Then c = MainForm.Ledger().AddEntry(rd(StringTable.GetString14451()), ImportModule.CreditAccount4, rd(StringTable.GetString4681()))
                            End If
                        End If
                        ' All four ids are written together, so ids this record left untouched are
                        ' simply rewritten.
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14452() & x & StringTable.GetString14453() & y & StringTable.GetString14454() & z & StringTable.GetString14455() & c & StringTable.GetString1100() & rd(StringTable.IdKey()), True, True, StringTable.DefaultText())
                    Catch
                        ' If a record fails part way, ids already replaced, and any entries
                        ' AddEntry made, are still saved so they stay linked. The nested Try keeps
                        ' a failing write, such as one on an unreadable record id, from ending the
                        ' loop.
                        If idsRead Then
                            Try
                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14452() & x & StringTable.GetString14453() & y & StringTable.GetString14454() & z & StringTable.GetString14455() & c & StringTable.GetString1100() & rd(StringTable.IdKey()), True, True, StringTable.DefaultText())
                            Catch
                            End Try
                        End If
                    End Try
                End While
                rd.Close()
                oa.Dispose()
            Catch
                ' Errors outside the per-record Try, such as opening the query, show the message
                ' with its source and end the method.
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try
        End Sub

        Sub SummarizeGroup(w As Integer)
            Try
                Dim oa As OleDbCommand = Nothing
                Dim rd As OleDbDataReader
                Dim Ab1, Ab2 As Double
                Ab1 = 0
                Ab2 = 0

                ' This statement runs before the rows are read, so whatever it does for w is in
                ' place when the sums are taken.
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14456() & w, False, True, StringTable.DefaultText())

                oa = New OleDbCommand(StringTable.GetString14457() & w & StringTable.GetString14458(), DataHelpers.ConnectionHolder2.connectionString)
                rd = oa.ExecuteReader
                Try
                While rd.Read
                    ' Ab2 adds five columns per row and Ab1 adds one more. A null in any of them
                    ' throws, which skips the final write, but Finally still closes the reader.
                    Ab2 += rd(StringTable.GetString14459()) + rd(StringTable.GetString14460()) + rd(StringTable.GetString14461()) + rd(StringTable.GetString14462()) + rd(StringTable.GetString14463())

                    Ab1 += rd(StringTable.StringAt6503())
                End While
                Finally
                rd.Close()
                oa.Dispose()
                End Try
                ' + binds tighter than &, so Ab1 + Ab2 is added as numbers before being joined
                ' into the text. For example, Ab1 30 and Ab2 70 write 100, not 3070. With no
                ' matching rows, all three values are 0.
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14464() & Ab1 & StringTable.GetString14465() & Ab2 & StringTable.GetString14466() & Ab1 + Ab2 & StringTable.GetString1100() & w, False, True, StringTable.DefaultText())
            Catch
                ' After a failure only the message is shown and nothing more is written for w. The
                ' statement run first has already taken effect by then.
                MsgBox(Err.Description)
            End Try

        End Sub
    End Class
End Namespace
