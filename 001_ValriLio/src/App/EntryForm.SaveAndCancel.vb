' Saves and cancels the entry selected in the form's grid, posting paired amount lines and status
' writes through BalanceTools and running follow-up statements over the ConnectionHolder2
' connection. GetGrid is an event handler that checks the mode's cancel permission and a
' month-based ScoreGrid result. It then asks twice for confirmation, stores the row's offset in
' _pageIndex, calls SaveCurrentRecord, runs the remaining statements and removes the row from the
' grid. SaveCurrentRecord reads both _pageIndex and the current grid row, so it depends on GetGrid
' having set _pageIndex for the row that is still selected. Mode decides which id receives
' Choice13 and which receives BackupPrefix in each pair of WriteAmountLine calls, and which mode
' number the later queries use.
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Posts the amount lines and status writes for the record whose key is in _pageIndex, taking
    ''' the party, bank and level values from the grid's current row. It runs in three stages: the
    ''' row's own pair of lines, then a Choice02-only pass over linked room records, then a pass
    ''' over the transaction group. The last two stages each have their own Try block, so a failure
    ''' in one shows a message and the next stage still runs.
    ''' </summary>
    Private Sub SaveCurrentRecord()

        Try
            ' With _pageIndex at zero or below, the method does nothing at all.
            If _pageIndex > 0 Then

                ' The cells are converted implicitly to Integer, so an empty or non-numeric cell
                ' throws here. The outer Catch then reports it before anything has been written.
                Dim partyId As Integer = GetDataGrid.CurrentRow.Cells(GetDgPARTYID.Name).Value
                Dim capacity As Integer = GetDataGrid.CurrentRow.Cells(GetCapacityColumn.Name).Value
                Dim bankId As Integer = GetDataGrid.CurrentRow.Cells(GetDgBANK.Name).Value

                ' Each record produces a pair of lines for the same level value, with party and
                ' bank getting opposite markers. In Choice02 mode the party gets Choice13 and the
                ' bank gets BackupPrefix; in any other mode the two are swapped.
                If Mode = BalanceTools.Choice02 Then
                    BalanceTools.WriteAmountLine(partyId, BalanceTools.Choice13, BalanceTools.Choice12, GetDataGrid.CurrentRow.Cells(GetLevelColumn.Name).Value)
                    BalanceTools.WriteAmountLine(bankId, BalanceTools.BackupPrefix, BalanceTools.Choice12, GetDataGrid.CurrentRow.Cells(GetLevelColumn.Name).Value)
                Else
                    BalanceTools.WriteAmountLine(partyId, BalanceTools.BackupPrefix, BalanceTools.Choice12, GetDataGrid.CurrentRow.Cells(GetLevelColumn.Name).Value)
                    BalanceTools.WriteAmountLine(bankId, BalanceTools.Choice13, BalanceTools.Choice12, GetDataGrid.CurrentRow.Cells(GetLevelColumn.Name).Value)
                End If

                ' Written after both amount lines and keyed by the record's own _pageIndex.
                BalanceTools.WriteStatus(BalanceTools.Choice60, _pageIndex)
                ' Only rows whose capacity equals Choice28 get this extra statement, which embeds
                ' bankId, partyId and _pageIndex. It picks Choice04 when Mode is Choice01 and
                ' Choice03 otherwise, so a Mode that is neither still takes Choice03.
                If capacity = BalanceTools.Choice28 Then
                    DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1234 & IIf(Mode = BalanceTools.Choice01, BalanceTools.Choice04, BalanceTools.Choice03) & StringTable.CachedText1235 & bankId & _
                              StringTable.GetString1049 & partyId & StringTable.CachedText1236 & _pageIndex & StringTable.GetString1059, True, True, StringTable.ErrorCaption)
                End If

                Try
                    ' This linked-record pass happens only in Choice02 mode. All three scalars are
                    ' looked up by _pageIndex; the first two are embedded in later queries and
                    ' status writes, while the third only chooses the branch.
                    If Mode = BalanceTools.Choice02 Then
                        Dim STATUS_ROOM As Integer
                        STATUS_ROOM = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1237 & _pageIndex, True)
                        Dim tempROOM_START As Integer
                        tempROOM_START = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1238 & _pageIndex, True)
                        Dim tempROOM_END As Integer
                        tempROOM_END = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1239 & _pageIndex, True)
                        ' Either of the first two values being positive is enough to enter. The
                        ' third value then decides how linked rows are read: 2 reads a single row,
                        ' 1 loops over all matching rows and runs a follow-up statement, and any
                        ' other value skips reading but still does the status writes below.
                        If STATUS_ROOM > 0 Or tempROOM_START > 0 Then
                            If tempROOM_END = 2 Then
                                Dim tempCommand As OleDb.OleDbCommand
                                tempCommand = New OleDb.OleDbCommand(StringTable.CachedText1240 & STATUS_ROOM, DataHelpers.ConnectionHolder2.connectionString)
                                Dim Temp_OleDbDataReader As OleDb.OleDbDataReader
                                Temp_OleDbDataReader = tempCommand.ExecuteReader
                                Try
                                ' Read is called before HasRows is checked. With no row the pair
                                ' is skipped, and the reader is closed in Finally either way.
                                Temp_OleDbDataReader.Read()
                                If Temp_OleDbDataReader.HasRows Then
                                    ' The pair follows the Choice02 order above: the first id gets
                                    ' Choice13 and the second gets BackupPrefix, both for the same
                                    ' amount column.
                                    BalanceTools.WriteAmountLine(Temp_OleDbDataReader(StringTable.CachedString648), BalanceTools.Choice13, BalanceTools.Choice12, Temp_OleDbDataReader(StringTable.CachedString732))
                                    BalanceTools.WriteAmountLine(Temp_OleDbDataReader(StringTable.CachedText1241), BalanceTools.BackupPrefix, BalanceTools.Choice12, Temp_OleDbDataReader(StringTable.CachedString732))
                                End If
                                Finally
                                    DataHelpers.CloseReader(tempCommand, Temp_OleDbDataReader, Nothing)
                                End Try
                            ElseIf tempROOM_END = 1 Then
                                Dim tempCommand As OleDb.OleDbCommand
                                ' This query uses both ids, so each matching row adds its own pair
                                ' of lines. With no rows nothing is written, but the statement
                                ' after the loop still runs.
                                tempCommand = New OleDb.OleDbCommand(StringTable.CachedText1242 & STATUS_ROOM & StringTable.CachedText1243 & tempROOM_START, DataHelpers.ConnectionHolder2.connectionString)
                                Dim Temp_OleDbDataReader As OleDb.OleDbDataReader
                                Temp_OleDbDataReader = tempCommand.ExecuteReader
                                Try
                                While Temp_OleDbDataReader.Read
                                    BalanceTools.WriteAmountLine(Temp_OleDbDataReader(StringTable.CachedString648), BalanceTools.Choice13, BalanceTools.Choice12, Temp_OleDbDataReader(StringTable.CachedString732))
                                    BalanceTools.WriteAmountLine(Temp_OleDbDataReader(StringTable.CachedText1241), BalanceTools.BackupPrefix, BalanceTools.Choice12, Temp_OleDbDataReader(StringTable.CachedString732))
                                End While
                                Finally
                                    DataHelpers.CloseReader(tempCommand, Temp_OleDbDataReader, Nothing)
                                End Try
                                ' Runs only after the Finally block above has closed the reader.
                                DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1244 & STATUS_ROOM & StringTable.CachedText1243 & tempROOM_START, True, True, StringTable.ErrorCaption)
                            End If
                            ' STATUS_ROOM is written whenever this block is entered, while
                            ' tempROOM_START is written only when it is positive. The final
                            ' statement embeds both values, so with tempROOM_START = 0 it is built
                            ' with a 0.
                            BalanceTools.WriteStatus(BalanceTools.Choice62, STATUS_ROOM)
                            If tempROOM_START > 0 Then
                                BalanceTools.WriteStatus(BalanceTools.Choice62, tempROOM_START)
                            End If
                            DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1245 & STATUS_ROOM & StringTable.CachedText1246 & tempROOM_START, True, True, StringTable.ErrorCaption)
                        End If
                    End If
                Catch
                    ' A failure in the linked-record pass is shown, but it does not stop the
                    ' transaction-group pass below.
                    MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.CachedText1251)
                End Try

                Try
                    Dim TRAN_GROUP_ID As Integer
                    ' A result of zero or less skips the whole group pass.
                    TRAN_GROUP_ID = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1247 & _pageIndex, False)
                    Dim tempService_Fee As Double = 0
                    If TRAN_GROUP_ID > 0 Then
                        Dim FLAG_HAVE_ROOM As Integer = 0
                        ' Unlike the other readers in this file, this one is held in the shared
                        ' ConnectionHolder2 command and reader fields. Any other code using those
                        ' fields cannot rely on their contents across this call.
                        DataHelpers.ConnectionHolder2.command = New OleDb.OleDbCommand(StringTable.CachedText1248 & TRAN_GROUP_ID, DataHelpers.ConnectionHolder2.connectionString)
                        DataHelpers.ConnectionHolder2.reader = DataHelpers.ConnectionHolder2.command.ExecuteReader
                        Try
                        DataHelpers.ConnectionHolder2.reader.Read()
                        If DataHelpers.ConnectionHolder2.reader.HasRows Then
                            FLAG_HAVE_ROOM = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString789)
                            ' partyId and bankId are overwritten with the group row's values; the
                            ' grid values are not used again after the first stage.
                            partyId = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784)
                            capacity = DataHelpers.ConnectionHolder2.reader(StringTable.TypeField)
                            bankId = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString793)
                            tempService_Fee = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString730)
                            ' Uses the same pairing rule as the first stage, but the choice is
                            ' made by the row's FLAG_HAVE_ROOM value instead of Mode, and the
                            ' amount is the service fee.
                            If FLAG_HAVE_ROOM = BalanceTools.Choice02 Then
                                BalanceTools.WriteAmountLine(partyId, BalanceTools.Choice13, BalanceTools.Choice12, tempService_Fee)
                                BalanceTools.WriteAmountLine(bankId, BalanceTools.BackupPrefix, BalanceTools.Choice12, tempService_Fee)
                            Else
                                BalanceTools.WriteAmountLine(partyId, BalanceTools.BackupPrefix, BalanceTools.Choice12, tempService_Fee)
                                BalanceTools.WriteAmountLine(bankId, BalanceTools.Choice13, BalanceTools.Choice12, tempService_Fee)
                            End If
                            BalanceTools.WriteStatus(BalanceTools.Choice60, TRAN_GROUP_ID)
                            ' Both branches run a statement keyed by _pageIndex: CachedText1249
                            ' when the group row exists, and CachedText1250 when a group id was
                            ' found but its row was not.
                            DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1249 & _pageIndex, False, True, StringTable.ErrorCaption)
                        Else
                            DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1250 & _pageIndex, False, True, StringTable.ErrorCaption)
                        End If
                        Finally
                            ' Closing happens in Finally, so the shared fields are released even
                            ' if a write above throws.
                            DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.command, DataHelpers.ConnectionHolder2.reader, Nothing)
                        End Try
                    End If
                Catch
                    ' Errors here are shown with the same caption as the other stages, and the
                    ' method then returns normally to its caller.
                    MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.CachedText1251)
                End Try
            End If
        Catch ex As Exception
            ' Failures inside the inner Try blocks never reach here; they show their own message.
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.CachedText1251)
        End Try

    End Sub

    ''' <summary>
    ''' Handles the cancel action for the grid's current row. It stops early with a message when the
    ''' current mode's cancel permission is off or when ScoreGrid flags the row's month. Otherwise
    ''' it asks twice and, after two Yes answers, saves and undoes the record and then removes its
    ''' row.
    ''' </summary>
    Private Sub GetGrid(sender As Object, e As EventArgs)
        Try
            ' Cancel is blocked per mode: Choice01 needs AllowPrimaryCancel and Choice02 needs
            ' AllowSecondaryCancel. A Mode that is neither of these passes this check.
            If (Mode = BalanceTools.Choice01 And DataHelpers.AllowPrimaryCancel = False) Or (Mode = BalanceTools.Choice02 And DataHelpers.AllowSecondaryCancel = False) Then
                MsgBox(StringTable.CachedText1252, MsgBoxStyle.Information, StringTable.CachedText1229)
                GetDataGrid.Focus()
            Else
                GetDataGrid.Focus()

                Dim tempAge As Integer
                ' The parsed value is acted on only when it lies in 1 to 12; any other value skips
                ' the ScoreGrid check.
                tempAge = DateHelper.ParseMonth(GetDataGrid.CurrentRow.Cells(GetOwnerColumn.Name).Value)
                If tempAge >= 1 And tempAge <= 12 Then
                    If Mode = BalanceTools.Choice01 Then
                        ' ScoreGrid is given the month and 1 for Choice01 or 2 for Choice02, and a
                        ' result of 1 stops the cancel. Exit Sub here also skips the Focus call at
                        ' the end, but focus has already been set above.
                        If DataHelpers.ScoreGrid(tempAge, 1) = 1 Then
                            MsgBox(StringTable.CachedText1253, MsgBoxStyle.Information)
                            Exit Sub
                        End If
                    ElseIf Mode = BalanceTools.Choice02 Then
                        If DataHelpers.ScoreGrid(tempAge, 2) = 1 Then
                            MsgBox(StringTable.CachedText1253, MsgBoxStyle.Information)
                            Exit Sub
                        End If
                    End If
                End If

                ' Only rows whose flag cell equals Choice01 or Choice02 can be cancelled; any
                ' other row gets the message in the Else branch.
                If GetDataGrid.CurrentRow.Cells(GetDgFLG.Name).Value = BalanceTools.Choice01 Or GetDataGrid.CurrentRow.Cells(GetDgFLG.Name).Value = BalanceTools.Choice02 Then
                    ' Both prompts default to No, so pressing Enter on either one abandons the
                    ' cancel without any change.
                    If MsgBox(StringTable.CachedText1254, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = vbYes Then
                        If MsgBox(StringTable.CachedText1256, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = vbYes Then
                            ' _pageIndex must be set here, before SaveCurrentRecord reads it, and
                            ' it stays set after this handler returns.
                            _pageIndex = GetDataGrid.CurrentRow.Cells(GetOffsetColumn.Name).Value

                            Try
                                Dim tempChk_Receive_Hos_Result As String
                                ' Any error in this pre-step is swallowed and the cancel
                                ' continues. A result equal to GetString1018 runs one statement
                                ' for the record. Otherwise Val turns the second lookup into a
                                ' number, so a non-numeric result becomes 0 and no statement runs.
                                tempChk_Receive_Hos_Result = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1257 & _pageIndex, False)
                                If tempChk_Receive_Hos_Result = StringTable.GetString1018 Then
                                    DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1258 & _pageIndex, False, True, StringTable.ErrorCaption)
                                Else
                                    Dim tempHOS_ORDER_ID As Integer = Val(DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1259 & _pageIndex, False))
                                    If tempHOS_ORDER_ID > 0 Then
                                        DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1260 & tempHOS_ORDER_ID, False, True, StringTable.ErrorCaption)
                                    End If
                                End If
                            Catch
                            End Try

                            ' SaveCurrentRecord reports its own errors and returns normally, so
                            ' the statements below run even when it fails part way.
                            SaveCurrentRecord()
                            Dim tempStat As Integer
                            ' This is the same statement SaveCurrentRecord runs when a group row
                            ' exists; here it runs again unconditionally.
                            DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1249 & _pageIndex, False, True, StringTable.ErrorCaption)
                            ' tempStat is looked up only after that statement has run, and both of
                            ' the following statements are keyed by it.
                            tempStat = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1261 & _pageIndex, True)
                            DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1262 & tempStat, True, True, StringTable.ErrorCaption)
                            DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1263 & tempStat, True, True, StringTable.ErrorCaption)

                            DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1264 & _pageIndex, True, True, StringTable.ErrorCaption)

                            Try
                                Dim MAIN_COMMAND As OleDb.OleDbCommand
                                ' The mode number is the opposite one: Choice01 gives 2 and any
                                ' other Mode gives 1. For example, Choice02 with _pageIndex 57
                                ' builds the query with 1 and 57.
                                MAIN_COMMAND = New OleDb.OleDbCommand(StringTable.CachedText1265 & IIf(Mode = BalanceTools.Choice01, 2, 1) & StringTable.CachedText1266 & _pageIndex & StringTable.CachedText1267, DataHelpers.ConnectionHolder2.connectionString)
                                Dim MAIN_Temp_OleDbDataReader As OleDb.OleDbDataReader
                                MAIN_Temp_OleDbDataReader = MAIN_COMMAND.ExecuteReader
                                Try
                                While MAIN_Temp_OleDbDataReader.Read
                                    ' Each row yields one statement built from its IdField and
                                    ' CachedText1273 columns, with the text picked by Mode. The
                                    ' closing statement after the loop uses the same mode number
                                    ' and _pageIndex.
                                    DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & IIf(Mode = BalanceTools.Choice01, StringTable.CachedText1269, StringTable.CachedText1270) & StringTable.CachedText1271 & MAIN_Temp_OleDbDataReader.Item(StringTable.IdField) & StringTable.CachedText1272 & MAIN_Temp_OleDbDataReader.Item(StringTable.IdField) & StringTable.GetString1046 & MAIN_Temp_OleDbDataReader.Item(StringTable.CachedText1273), True, True, StringTable.ErrorCaption)
                                End While
                                Finally
                                    DataHelpers.CloseReader(MAIN_COMMAND, MAIN_Temp_OleDbDataReader, Nothing)
                                End Try
                                DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1274 & IIf(Mode = BalanceTools.Choice01, 2, 1) & StringTable.CachedText1266 & _pageIndex, True, True, StringTable.ErrorCaption)
                            Catch
                            End Try

                            ' Follows the same pattern as the block above with different statement
                            ' texts. This block swallows its own failures, so it does not stop the
                            ' row removal that follows.
                            Try
                                Dim PARTNER_COMMAND As OleDb.OleDbCommand
                                PARTNER_COMMAND = New OleDb.OleDbCommand(StringTable.CachedText1275 & IIf(Mode = BalanceTools.Choice01, 2, 1) & StringTable.CachedText1266 & _pageIndex & StringTable.CachedText1267, DataHelpers.ConnectionHolder2.connectionString)
                                Dim PARTNER_Temp_OleDbDataReader As OleDb.OleDbDataReader
                                PARTNER_Temp_OleDbDataReader = PARTNER_COMMAND.ExecuteReader
                                Try
                                While PARTNER_Temp_OleDbDataReader.Read
                                    DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & IIf(Mode = BalanceTools.Choice01, StringTable.CachedText1276, StringTable.CachedText1277) & StringTable.CachedText1271 & PARTNER_Temp_OleDbDataReader.Item(StringTable.IdField) & StringTable.GetString1046 & PARTNER_Temp_OleDbDataReader.Item(StringTable.CachedText1273), True, True, StringTable.ErrorCaption)
                                End While
                                Finally
                                    DataHelpers.CloseReader(PARTNER_COMMAND, PARTNER_Temp_OleDbDataReader, Nothing)
                                End Try
                                DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1278 & IIf(Mode = BalanceTools.Choice01, 2, 1) & StringTable.CachedText1266 & _pageIndex, True, True, StringTable.ErrorCaption)
                            Catch
                            End Try

                            ' The grid row is removed only after all database steps, even if some
                            ' of them were silently skipped by their empty Catch blocks.
                            _currentRowIndex = GetDataGrid.CurrentRow.Index
                            GetDataGrid.Rows.RemoveAt(_currentRowIndex)
                            UpdateControlState()
                        End If
                    End If
                Else
                    ' Rows with any other flag value are left unchanged.
                    MsgBox(StringTable.CachedText1279, MsgBoxStyle.OkOnly)
                End If
            End If
        Catch
        End Try
        ' Runs after the outer Try, including when an error was swallowed there; only the Exit Sub
        ' paths skip it.
        GetDataGrid.Focus()
    End Sub

End Class
End Namespace
