' Imports rows from the connection held in DataHelpers.ConnectionHolder2 and turns each one into a
' record plus two amount lines through BalanceTools.WriteRecord and BalanceTools.WriteAmountLine.
' ImportRecords reads rows selected by BalanceTools.Choice01 and Choice02 and skips any row that a
' lookup on its id finds. It then runs a second pass over rows selected by Choice07 and Choice08.
' ImportRecordsAlternate reads a different row set and expands flagged rows into child rows from a
' nested query, while ApplyRecordChanges issues a statement keyed by a row's id whenever a lookup
' for that row returns zero. All three methods reuse the oleCMD and oleREADER fields of
' ConnectionHolder2, so each pass must dispose them before the next pass reassigns them.
Imports App.Forms
Imports Localization
Imports mySWTOOL.melraRel

Namespace Reports
Partial Public Class ReportForm
    Inherits Form

    ''' <summary>
    ''' Runs up to two independent checks on each row: one when the CachedString791 column is
    ''' positive, and one driven by the ResourceString14228 code. In each check, a lookup's result
    ''' decides whether the CachedText1260 statement is issued for the row's id. An exception on one
    ''' row is swallowed so the loop moves on, and a failure to open the reader ends the method
    ''' silently.
    ''' </summary>
    Public Sub ApplyRecordChanges()
        Dim w = 0

        Try
            DataHelpers.ConnectionHolder2.oleCMD = New OleDb.OleDbCommand(StringTable.ResourceString14224(), DataHelpers.ConnectionHolder2.connectionString)
            DataHelpers.ConnectionHolder2.oleREADER = DataHelpers.ConnectionHolder2.oleCMD.ExecuteReader
            While DataHelpers.ConnectionHolder2.oleREADER.Read()
                ' The per-row Try keeps an exception on one row from stopping the remaining rows.
                Try
                    If DataHelpers.ConnectionHolder2.oleREADER(StringTable.CachedString791()) > 0 Then
                        ' Only two type codes are handled here, and each picks its own lookup
                        ' query. Any other code skips the lookup.
                        If DataHelpers.ConnectionHolder2.oleREADER(StringTable.ResourceString14225()) = StringTable.PrimaryTypeCode() Then
                            ' The lookup is keyed by the CachedString791 value, but the follow-up
                            ' statement is keyed by the row's IdField.
                            If DataHelpers.SQL(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14226() & DataHelpers.ConnectionHolder2.oleREADER(StringTable.CachedString791()), True) = 0 Then
                                DataHelpers.SQL(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1260() & DataHelpers.ConnectionHolder2.oleREADER(StringTable.IdField()), True, True, StringTable.DefaultText())
                            End If
                        ElseIf DataHelpers.ConnectionHolder2.oleREADER(StringTable.ResourceString14225()) = StringTable.CachedString700() Then
                            If DataHelpers.SQL(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14227() & DataHelpers.ConnectionHolder2.oleREADER(StringTable.CachedString791()), True) = 0 Then
                                DataHelpers.SQL(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1260() & DataHelpers.ConnectionHolder2.oleREADER(StringTable.IdField()), True, True, StringTable.DefaultText())
                            End If
                        End If
                    End If

                    ' This check runs regardless of the first, so one row can receive the
                    ' CachedText1260 statement twice if both lookups return zero. Four codes each
                    ' pick their own lookup query, and unmatched codes do nothing.
                    If DataHelpers.ConnectionHolder2.oleREADER(StringTable.ResourceString14228()) = StringTable.PrimaryTypeCode() Then
                        ' w is local and holds only this lookup result. It never reaches a caller.
                        w = DataHelpers.SQL(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14229() & DataHelpers.ConnectionHolder2.oleREADER(StringTable.IdField()), True)
                        If w = 0 Then
                            DataHelpers.SQL(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1260() & DataHelpers.ConnectionHolder2.oleREADER(StringTable.IdField()), True, True, StringTable.DefaultText())
                        Else
                        End If
                    ElseIf DataHelpers.ConnectionHolder2.oleREADER(StringTable.ResourceString14228()) = StringTable.CachedString700() Then
                        w = DataHelpers.SQL(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14230() & DataHelpers.ConnectionHolder2.oleREADER(StringTable.IdField()), True)
                        If w = 0 Then
                            DataHelpers.SQL(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1260() & DataHelpers.ConnectionHolder2.oleREADER(StringTable.IdField()), True, True, StringTable.DefaultText())
                        Else
                        End If
                    ElseIf DataHelpers.ConnectionHolder2.oleREADER(StringTable.ResourceString14228()) = StringTable.CachedText1210() Then
                        w = DataHelpers.SQL(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14231() & DataHelpers.ConnectionHolder2.oleREADER(StringTable.IdField()), True)
                        If w = 0 Then
                            DataHelpers.SQL(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1260() & DataHelpers.ConnectionHolder2.oleREADER(StringTable.IdField()), True, True, StringTable.DefaultText())
                        Else
                        End If
                    ElseIf DataHelpers.ConnectionHolder2.oleREADER(StringTable.ResourceString14228()) = StringTable.CachedText1434() Then
                        w = DataHelpers.SQL(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14232() & DataHelpers.ConnectionHolder2.oleREADER(StringTable.IdField()), True)
                        If w = 0 Then
                            DataHelpers.SQL(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1260() & DataHelpers.ConnectionHolder2.oleREADER(StringTable.IdField()), True, True, StringTable.DefaultText())
                        Else
                        End If
                    End If
                Catch
                End Try
            End While
            DataHelpers.Disposes(DataHelpers.ConnectionHolder2.oleCMD, DataHelpers.ConnectionHolder2.oleREADER, Nothing)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Adds one to the caller's w for each row actually written. The return type is unspecified, so
    ''' a normal exit yields a boxed True. An exception in the first pass propagates to the caller
    ''' after the Finally disposes the reader.
    ''' </summary>
    Public Function ImportRecords(ByRef w As Integer)
        ' Ten slots (indices 0 to 9) are addressed by BalanceTools constants. The array is reused
        ' for every row without being cleared, so each row overwrites the previous row's values
        ' slot by slot.
        Dim ts(9)
        Me.StatusLabel.Text = StringTable.ResourceString14233()
        Me.StatusLabel.Refresh()
        Me.ProgressIndicator.Value = 0
        Me.ProgressIndicator.Step = 1
        ' Val reads only the leading number of the count result, so a non-numeric result gives a
        ' maximum of 0.
        Me.ProgressIndicator.Maximum = Val(DataHelpers.SQL(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14234() & BalanceTools.Choice01 & StringTable.ResourceString14220() & BalanceTools.Choice02, False))  '记录总数
        DataHelpers.ConnectionHolder2.oleCMD = New OleDb.OleDbCommand(StringTable.ResourceString14219() & BalanceTools.Choice01 & StringTable.ResourceString14220() & BalanceTools.Choice02 & StringTable.CachedText1495(), DataHelpers.ConnectionHolder2.connectionString)
        Try
        DataHelpers.ConnectionHolder2.oleREADER = DataHelpers.ConnectionHolder2.oleCMD.ExecuteReader
        While DataHelpers.ConnectionHolder2.oleREADER.Read()
            Try
                ' Setting Value past Maximum throws when more rows arrive than the count
                ' predicted. The Try swallows that, so the import continues while the count label
                ' stops updating.
                Me.ProgressIndicator.Value += 1
                Me.GetCountLabel.Text = ProgressIndicator.Value & StringTable.GetString1125() & ProgressIndicator.Maximum
                Me.ProgressIndicator.Update()
                Me.GetCountLabel.Update()
            Catch
            End Try

            ' Or evaluates both comparisons. Rows of any other type skip the import but still
            ' reach the zero-check block below.
            If DataHelpers.ConnectionHolder2.oleREADER(StringTable.LazyString1962()) = BalanceTools.Choice01 Or DataHelpers.ConnectionHolder2.oleREADER(StringTable.LazyString1962()) = BalanceTools.Choice02 Then
                Dim iff As Boolean = True

                ' iff stays True only when the lookup on the row id returns zero or less. A row
                ' the lookup finds is skipped and does not count toward w.
                iff = IIf(DataHelpers.SQL(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14235() & DataHelpers.ConnectionHolder2.oleREADER(StringTable.IdField()), True) > 0, False, True)
                If iff Then
                    ts(BalanceTools.AccountColumn) = DataHelpers.ConnectionHolder2.oleREADER(StringTable.CodeField())
                    ts(BalanceTools.CategoryColumn) = DataHelpers.ConnectionHolder2.oleREADER(StringTable.ResourceString14210())
                    ' Math.Round with no digit argument rounds half to even, so 2.5 becomes 2 and
                    ' 3.5 becomes 4. The amount lines below use the same rounding.
                    ts(BalanceTools.AmountColumn) = Math.Round(DataHelpers.ConnectionHolder2.oleREADER(StringTable.AmountField()))
                    ts(BalanceTools.Choice55) = DataHelpers.ConnectionHolder2.oleREADER(StringTable.CachedText1485())
                    ts(BalanceTools.Choice57) = DataHelpers.ConnectionHolder2.oleREADER(StringTable.BatchField())
                    ts(BalanceTools.Choice59) = DataHelpers.ConnectionHolder2.oleREADER(StringTable.IdField())
                    ' The two account slots swap with the amount's sign. For 150, Choice56 takes
                    ' the CachedString531 column and Choice53 takes LazyString2009, while 0 or
                    ' -150 reverses them.
                    ts(BalanceTools.Choice56) = IIf(DataHelpers.ConnectionHolder2.oleREADER(StringTable.AmountField()) > 0, DataHelpers.ConnectionHolder2.oleREADER(StringTable.CachedString531()), DataHelpers.ConnectionHolder2.oleREADER(StringTable.LazyString2009()))
                    ts(BalanceTools.Choice53) = IIf(DataHelpers.ConnectionHolder2.oleREADER(StringTable.AmountField()) > 0, DataHelpers.ConnectionHolder2.oleREADER(StringTable.LazyString2009()), DataHelpers.ConnectionHolder2.oleREADER(StringTable.CachedString531()))
                    BalanceTools.WriteRecord(ts, True, BalanceTools.Choice61)

                    ' The amount lines use a different swap: the row type, not the sign, decides
                    ' which column goes with BackupPrefix and which with Choice13.
                    If DataHelpers.ConnectionHolder2.oleREADER(StringTable.LazyString1962()) = BalanceTools.Choice01 Then
                        BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.oleREADER(StringTable.LazyString2009()), BalanceTools.BackupPrefix, BalanceTools.Choice11, Math.Round(DataHelpers.ConnectionHolder2.oleREADER(StringTable.AmountField())))
                        BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.oleREADER(StringTable.CachedString531()), BalanceTools.Choice13, BalanceTools.Choice11, Math.Round(DataHelpers.ConnectionHolder2.oleREADER(StringTable.AmountField())))
                    ElseIf DataHelpers.ConnectionHolder2.oleREADER(StringTable.LazyString1962()) = BalanceTools.Choice02 Then
                        BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.oleREADER(StringTable.LazyString2009()), BalanceTools.Choice13, BalanceTools.Choice11, Math.Round(DataHelpers.ConnectionHolder2.oleREADER(StringTable.AmountField())))
                        BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.oleREADER(StringTable.CachedString531()), BalanceTools.BackupPrefix, BalanceTools.Choice11, Math.Round(DataHelpers.ConnectionHolder2.oleREADER(StringTable.AmountField())))
                    End If

                    ' Only Choice02 rows trigger GenerateReport. A failure there is ignored, so
                    ' the row still counts.
                    Try
                        If DataHelpers.ConnectionHolder2.oleREADER(StringTable.LazyString1962()) = BalanceTools.Choice02 Then
                            Me.GenerateReport(StringTable.GetString8744())
                        End If
                    Catch
                    End Try
                    w += 1
                End If
            End If

            Try
                ' This update runs for every row read, imported or not, whenever the
                ' GetStringSlot2312 column is zero. Its value comes from ToolModule.GetMon applied
                ' to the CachedString723 column as text.
                If DataHelpers.ConnectionHolder2.oleREADER(StringTable.GetStringSlot2312()) = 0 Then
                    DataHelpers.SQL(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1143() & ToolModule.GetMon(DataHelpers.ConnectionHolder2.oleREADER(StringTable.CachedString723()).ToString, True) & StringTable.GetString1100() & DataHelpers.ConnectionHolder2.oleREADER(StringTable.IdField()), False, True, StringTable.DefaultText())
                End If
            Catch
            End Try

        End While

        Finally
        ' Releases the shared command and reader even when an exception leaves the loop. The
        ' second pass depends on this before it reassigns the same fields.
        DataHelpers.Disposes(DataHelpers.ConnectionHolder2.oleCMD, DataHelpers.ConnectionHolder2.oleREADER, Nothing)
        End Try

        ' Any exception in this second pass is swallowed, so the function still returns True.
        Try
            Dim WD = False
            DataHelpers.ConnectionHolder2.oleCMD = New OleDb.OleDbCommand(StringTable.ResourceString14219() & BalanceTools.Choice07 & StringTable.ResourceString14220() & BalanceTools.Choice08 & StringTable.CachedText1495(), DataHelpers.ConnectionHolder2.connectionString)
            DataHelpers.ConnectionHolder2.oleREADER = DataHelpers.ConnectionHolder2.oleCMD.ExecuteReader
            While DataHelpers.ConnectionHolder2.oleREADER.Read()
                WD = True
                ' WD starts True for each row. A CachedString725 value longer than one character,
                ' when found by the lookup (result above zero), clears it, and values of one
                ' character or less are never looked up.
                If DataHelpers.ConnectionHolder2.oleREADER(StringTable.CachedString725()).ToString.Trim.Length > 1 Then
                    ' Val reads the leading number of the trimmed text, so "42x" is looked up as
                    ' 42, and text with no leading digits is looked up as 0.
                    If DataHelpers.SQL(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14222() & Val(DataHelpers.ConnectionHolder2.oleREADER(StringTable.CachedString725()).ToString.Trim), True) > 0 Then
                        WD = False
                    End If
                End If
                ' Rows that keep WD True get the ResourceString14236 statement keyed by their id.
                If WD Then
                    DataHelpers.SQL(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14236() & DataHelpers.ConnectionHolder2.oleREADER(StringTable.IdField()), True, True, StringTable.DefaultText())
                End If
            End While
            DataHelpers.Disposes(DataHelpers.ConnectionHolder2.oleCMD, DataHelpers.ConnectionHolder2.oleREADER, Nothing)
        Catch
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Adds one to w per outer row, not per child row. It returns True on a normal finish, and
    ''' reader exceptions propagate after disposal.
    ''' </summary>
    Public Function ImportRecordsAlternate(ByRef w As Integer)
        Dim ts(9)
        ' Runs a statement built with Choice62 before any reading. The same Choice62 is passed to
        ' every WriteRecord call below.
        DataHelpers.SQL(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringEntry11099() & BalanceTools.Choice62, True, True, StringTable.DefaultText())
        Me.StatusLabel.Text = StringTable.ResourceString14237()
        Me.StatusLabel.Refresh()
        Me.ProgressIndicator.Value = 0
        Me.ProgressIndicator.Step = 1
        Me.ProgressIndicator.Maximum = Val(DataHelpers.SQL(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14238(), False))  '记录总数
        DataHelpers.ConnectionHolder2.oleCMD = New OleDb.OleDbCommand(StringTable.ResourceString14239(), DataHelpers.ConnectionHolder2.connectionString)
        Try
        DataHelpers.ConnectionHolder2.oleREADER = DataHelpers.ConnectionHolder2.oleCMD.ExecuteReader

        While DataHelpers.ConnectionHolder2.oleREADER.Read()
            Try
                Me.ProgressIndicator.Value += 1
                Me.GetCountLabel.Text = ProgressIndicator.Value & StringTable.GetString1125() & ProgressIndicator.Maximum
                Me.ProgressIndicator.Update()
                Me.GetCountLabel.Update()
            Catch
            End Try

            ' The text is compared with the number 1 under late binding, so the comparison is
            ' numeric: "1" matches, while text that cannot be read as a number throws and ends the
            ' import.
            If DataHelpers.ConnectionHolder2.oleREADER(StringTable.ResourceString14240()).ToString = 1 Then
                ' A local command and reader are needed because the shared fields still hold the
                ' outer reader, which must stay open while the child rows are read.
                Dim cmds1 As OleDb.OleDbCommand, cmdREADER1 As OleDb.OleDbDataReader
                cmds1 = New OleDb.OleDbCommand(StringTable.ResourceString14241() & DataHelpers.ConnectionHolder2.oleREADER(StringTable.IdField()) & StringTable.ResourceString14242(), DataHelpers.ConnectionHolder2.connectionString)
                Try
                cmdREADER1 = cmds1.ExecuteReader
                While cmdREADER1.Read()
                    ts(BalanceTools.AccountColumn) = cmdREADER1(StringTable.CodeField())
                    ' In this function the account and category slots both take the code column.
                    ' The amount is stored as read, without rounding or sign-based swapping.
                    ts(BalanceTools.CategoryColumn) = cmdREADER1(StringTable.CodeField())
                    ts(BalanceTools.Choice56) = cmdREADER1(StringTable.ResourceString14243())
                    ts(BalanceTools.AmountColumn) = cmdREADER1(StringTable.AmountField())
                    ts(BalanceTools.Choice55) = cmdREADER1(StringTable.ResourceString14244())
                    ts(BalanceTools.Choice53) = cmdREADER1(StringTable.ResourceString14245())
                    ts(BalanceTools.Choice57) = cmdREADER1(StringTable.BatchField())
                    ' Every child row is tagged with the outer row's id, so all records written
                    ' from one flagged row share one Choice59 value.
                    ts(BalanceTools.Choice59) = DataHelpers.ConnectionHolder2.oleREADER(StringTable.IdField())
                    BalanceTools.WriteRecord(ts, False, BalanceTools.Choice62)
                    BalanceTools.WriteAmountLine(cmdREADER1(StringTable.ResourceString14243()), BalanceTools.Choice13, BalanceTools.Choice11, cmdREADER1(StringTable.AmountField()))
                    BalanceTools.WriteAmountLine(cmdREADER1(StringTable.ResourceString14245()), BalanceTools.BackupPrefix, BalanceTools.Choice11, cmdREADER1(StringTable.AmountField()))
                End While


                Finally
                ' Disposes the child command and reader even if reading a child row throws. The
                ' exception then continues out through the outer Finally.
                DataHelpers.Disposes(cmds1, cmdREADER1, Nothing)
                End Try
            Else
                ' Unflagged rows are written directly from the outer row, using the same slot
                ' layout and amount lines as the child rows.
                ts(BalanceTools.AccountColumn) = DataHelpers.ConnectionHolder2.oleREADER(StringTable.CodeField())
                ts(BalanceTools.CategoryColumn) = DataHelpers.ConnectionHolder2.oleREADER(StringTable.CodeField())
                ts(BalanceTools.Choice56) = DataHelpers.ConnectionHolder2.oleREADER(StringTable.ResourceString14243())
                ts(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.oleREADER(StringTable.AmountField())
                ts(BalanceTools.Choice55) = DataHelpers.ConnectionHolder2.oleREADER(StringTable.ResourceString14244())
                ts(BalanceTools.Choice53) = DataHelpers.ConnectionHolder2.oleREADER(StringTable.ResourceString14245())
                ts(BalanceTools.Choice57) = DataHelpers.ConnectionHolder2.oleREADER(StringTable.BatchField())
                ts(BalanceTools.Choice59) = DataHelpers.ConnectionHolder2.oleREADER(StringTable.IdField())
                BalanceTools.WriteRecord(ts, False, BalanceTools.Choice62)
                BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.oleREADER(StringTable.ResourceString14243()), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.ConnectionHolder2.oleREADER(StringTable.AmountField()))
                BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.oleREADER(StringTable.ResourceString14245()), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.ConnectionHolder2.oleREADER(StringTable.AmountField()))
            End If
            ' Counted once per outer row, whether that row produced zero, one or many child
            ' records.
            w += 1
        End While
        Finally
        DataHelpers.Disposes(DataHelpers.ConnectionHolder2.oleCMD, DataHelpers.ConnectionHolder2.oleREADER, Nothing)
        End Try
        Return True
    End Function
End Class
End Namespace
