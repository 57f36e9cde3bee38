' Rebuilds per-account debit, credit and closing totals from a stream of rows, and opens the
' voucher form filled in from the row selected in the report grid. RecalculateBalances reads rows
' through the command and reader it places on DataHelpers.ConnectionHolder2. It groups consecutive
' rows by account and writes each group's totals when the account changes, then once more after
' the last row. ShowSelectedDetails first decides whether the selection is on the debit or credit
' side. It then copies either a run of detail rows or a single account into the voucher form.
Imports Localization

Namespace App.Forms
Partial Public Class ReportForm3
    Inherits Form

#Region "RECALCULATE BALANCES"
    ''' <summary>
    ''' Rows whose level, read with Val, exceeds maxLevel add nothing to the totals. Errors are
    ''' shown in a message box, and the function returns True on every path.
    ''' </summary>
    Public Function RecalculateBalances(ByVal maxLevel As Double) As Object
        Try
            DataHelpers.RunQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt32981(), True, True, StringTable.LevelTableName())
            ' -1 means no account has been seen yet, so the first row always goes to the
            ' accumulating branch.
            Dim accountId As Double = -1
            Dim openingBalance As Double
            Dim debitTotal As Double = 0
            Dim creditTotal As Double = 0
            DataHelpers.ConnectionHolder2.command = New OleDb.OleDbCommand(StringTable.StringAt32865(), DataHelpers.ConnectionHolder2.connectionString)
            ' The reader is kept on the shared holder so the Catch block can close it if a later
            ' step throws.
            DataHelpers.ConnectionHolder2.reader = DataHelpers.ConnectionHolder2.command.ExecuteReader
            Dim closingBalance As Double
            Do While DataHelpers.ConnectionHolder2.reader.Read
                ' Totals are right only when all rows of one account arrive together, because a
                ' row for any other account ends the current group.
                If DataHelpers.ConnectionHolder2.reader.Item(StringTable.LookupString28632()) = accountId Or accountId = -1 Then
                    ' Val returns 0 for text it cannot read as a number, so such rows pass
                    ' whenever maxLevel is zero or more.
                    If Val(DataHelpers.ConnectionHolder2.reader.Item(StringTable.LevelFieldName())) <= maxLevel Then
                        ' Positive amounts count as debits. Zero and negative amounts go to the
                        ' credit total as absolute values, and a zero adds nothing.
                        If DataHelpers.ConnectionHolder2.reader.Item(StringTable.AmountFieldName()) > 0 Then
                            debitTotal = debitTotal + DataHelpers.ConnectionHolder2.reader.Item(StringTable.AmountFieldName())
                        Else
                            creditTotal = creditTotal + Math.Abs(DataHelpers.ConnectionHolder2.reader.Item(StringTable.AmountFieldName()))
                        End If
                        accountId = DataHelpers.ConnectionHolder2.reader.Item(StringTable.LookupString28632())
                    End If
                Else
                    ' When an account's rows were all filtered out or all zero, both totals are
                    ' zero and nothing is written for it.
                    If debitTotal > 0 Or creditTotal > 0 Then
                        ' The opening balance is fetched by its own query, keyed by the account
                        ' id, before the group's update.
                        openingBalance = DataHelpers.RunQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt32431() & accountId, True)
                        ' Worked example: an opening of 50 with amounts 100, -40 and 25 gives
                        ' debits 125, credits 40 and a closing of 50 + 125 - 40 = 135.
                        closingBalance = openingBalance + debitTotal - creditTotal
                        ' The totals and closing balance are joined into the statement text, and
                        ' the account id appended last picks the row to update.
                        DataHelpers.RunQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt32866() & debitTotal & StringTable.StringAt32867() & creditTotal & StringTable.StringAt32982() & closingBalance & StringTable.GetString1046() & accountId, False, True, StringTable.LevelTableName())
                    End If

                        ' The current row starts the new account's totals by assignment rather
                        ' than addition, because the previous totals were just written or were zero.
                        If Val(DataHelpers.ConnectionHolder2.reader.Item(StringTable.LevelFieldName())) <= maxLevel Then
                            If DataHelpers.ConnectionHolder2.reader.Item(StringTable.AmountFieldName()) > 0 Then
                                debitTotal = DataHelpers.ConnectionHolder2.reader.Item(StringTable.AmountFieldName())
                                creditTotal = 0
                            Else
                                debitTotal = 0
                                creditTotal = Math.Abs(DataHelpers.ConnectionHolder2.reader.Item(StringTable.AmountFieldName()))
                            End If
                            accountId = DataHelpers.ConnectionHolder2.reader.Item(StringTable.LookupString28632())
                        End If
                End If
            Loop
            ' Inside the loop a group is written only when the next account's row arrives, so at
            ' this point the last group is still unwritten.
            DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.command, DataHelpers.ConnectionHolder2.reader, Nothing)
            ' Writes the last account, which no following row ended. With no rows at all both
            ' totals stay zero and nothing is written.
            If debitTotal > 0 Or creditTotal > 0 Then
                openingBalance = DataHelpers.RunQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt32431() & accountId, True)
                closingBalance = openingBalance + debitTotal - creditTotal
                DataHelpers.RunQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt32866() & debitTotal & StringTable.StringAt32867() & creditTotal & StringTable.StringAt32982() & closingBalance & StringTable.GetString1046() & accountId, False, True, StringTable.LevelTableName())
            End If
        Catch ex As Exception
            ' The reader is closed only when it exists and is still open, since the error may come
            ' before ExecuteReader or after the normal close.
            If DataHelpers.ConnectionHolder2.reader IsNot Nothing AndAlso Not DataHelpers.ConnectionHolder2.reader.IsClosed Then DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.command, DataHelpers.ConnectionHolder2.reader, Nothing)
            MsgBox(Err.Description)
        End Try
        Return True
    End Function
#End Region

#Region "SHOW DETAIL"
    ''' <summary>
    ''' Does nothing unless the main grid has a current row, and the empty Catch swallows any
    ''' exception.
    ''' </summary>
    Private Sub ShowSelectedDetails(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Not IsNothing(GetDgMain().CurrentRow) Then
                Me.Enabled = False
                DataHelpers.RefreshEnabled = False

                Global.App.Forms2.MainForm.GetVoucherForm().IsFromReport = True
                Global.App.Forms2.MainForm.GetVoucherForm().Show()
                Dim rowIndex As Integer = 0
                Dim detailRow As Integer = 0
                ' side starts as the value that later selects the debit fields and debit option.
                ' It only ever changes to the value that selects the credit side.
                Dim side As String = StringTable.CachedString700()
                ' In single mode, side becomes credit when any row from the top down to the
                ' current row holds the value
                ' DataHelpers.TargetObject(DataHelpers.CurrentAccountIndex) returns. The scan
                ' stops at the first match.
                If GetRdStdSingle().Checked Then
                    Dim lastRow As Integer
                    lastRow = GetDgMain().CurrentRow.Index
                    rowIndex = 0
                    Do While rowIndex <= lastRow
                        If GetDgMain()(StringTable.StringAt32817(), rowIndex).Value = DataHelpers.TargetObject(DataHelpers.CurrentAccountIndex) Then
                            side = StringTable.LazyString2010()
                            Exit Do
                        End If
                        rowIndex = rowIndex + 1
                    Loop
                Else
                    ' In the other mode, the clicked column decides: the credit-description column
                    ' and every column to its right count as credit.
                    If GetDgMain().CurrentCell.ColumnIndex >= GetDgCredDesColumn().Index Then
                        side = StringTable.LazyString2010()
                    End If
                End If
                ' Each IIf picks a column set. Single mode or the debit side reads the first set,
                ' and the credit side in the other mode reads the alternate set. A type of 1 marks
                ' the head of a multi-line entry.
                If GetDgMain().CurrentRow.Cells(IIf(GetRdStdSingle().Checked Or side = StringTable.CachedString700(), StringTable.StringAt32887(), StringTable.StringAt32891())).Value = 1 Then
                    Global.App.Forms2.MainForm.GetVoucherForm().GetMultiLineOption().Checked = True
                    If side = StringTable.LazyString2010() Then
                        Global.App.Forms2.MainForm.GetVoucherForm().GetCreditOption().Checked = True
                    Else
                        Global.App.Forms2.MainForm.GetVoucherForm().GetDebitOption().Checked = True
                    End If
                    ' Detail rows start just below the head and continue while the type column
                    ' reads 2. For example, a head at row 4, rows 5 and 6 of type 2 and row 7 of
                    ' type 1 fill detail rows 0 and 1 from rows 5 and 6.
                    rowIndex = GetDgMain().CurrentRow.Index + 1
                    Do While rowIndex <= GetDgMain().RowCount - 1
                        If GetDgMain()(IIf(GetRdStdSingle().Checked Or side = StringTable.CachedString700(), StringTable.StringAt32887(), StringTable.StringAt32891()), rowIndex).Value = 2 Then
                            ' detailRow counts the rows added here, so it matches the detail
                            ' grid's indexes only when that grid starts empty.
                            Global.App.Forms2.MainForm.GetVoucherForm().GetDetailGrid().Rows.Add(1)
                            Global.App.Forms2.MainForm.GetVoucherForm().GetDetailGrid().Rows(detailRow).Cells(StringTable.CachedString27982()).Value = Trim(GetDgMain()(IIf(GetRdStdSingle().Checked Or side = StringTable.CachedString700(), StringTable.StringAt32817(), StringTable.StringAt32819()), rowIndex).Value)
                            Global.App.Forms2.MainForm.GetVoucherForm().GetDetailGrid().Rows(detailRow).Cells(StringTable.CachedString27984()).Value = GetDgMain()(IIf(GetRdStdSingle().Checked Or side = StringTable.CachedString700(), StringTable.StringAt32822(), StringTable.StringAt32824()), rowIndex).Value
                            Global.App.Forms2.MainForm.GetVoucherForm().GetDetailGrid().Rows(detailRow).Cells(StringTable.LookupString23354()).Value = Trim(GetDgMain()(IIf(GetRdStdSingle().Checked Or side = StringTable.CachedString700(), StringTable.StringAt32818(), StringTable.StringAt32820()), rowIndex).Value)

                            rowIndex = rowIndex + 1
                            detailRow = detailRow + 1
                        Else
                            Exit Do
                        End If
                    Loop
                Else
                    ' A single-line entry fills one side only: the debit fields, or the credit
                    ' fields when the id cell is numeric. Here the column set depends on the mode
                    ' alone, not on the side.
                    If side = StringTable.CachedString700() Then
                        Global.App.Forms2.MainForm.GetVoucherForm().GetDebitAccountBox().Text = CStr(GetDgMain().CurrentRow.Cells(IIf(GetRdStdSingle().Checked, StringTable.StringAt32817(), StringTable.StringAt32819())).Value)
                        Global.App.Forms2.MainForm.GetVoucherForm().DebitAccountId = CInt(GetDgMain().CurrentRow.Cells(IIf(GetRdStdSingle().Checked, StringTable.StringAt32822(), StringTable.StringAt32824())).Value)
                        Global.App.Forms2.MainForm.GetVoucherForm().DebitTypeId = CInt(GetDgMain().CurrentRow.Cells(IIf(GetRdStdSingle().Checked, StringTable.StringAt32887(), StringTable.StringAt32891())).Value)
                    ElseIf IsNumeric(GetDgMain().CurrentRow.Cells(IIf(GetRdStdSingle().Checked, StringTable.StringAt32822(), StringTable.StringAt32824())).Value) Then
                        Global.App.Forms2.MainForm.GetVoucherForm().GetCreditAccountBox().Text = CStr(GetDgMain().CurrentRow.Cells(IIf(GetRdStdSingle().Checked, StringTable.StringAt32817(), StringTable.StringAt32819())).Value)
                        Global.App.Forms2.MainForm.GetVoucherForm().CreditAccountId = CInt(GetDgMain().CurrentRow.Cells(IIf(GetRdStdSingle().Checked, StringTable.StringAt32822(), StringTable.StringAt32824())).Value)
                        Global.App.Forms2.MainForm.GetVoucherForm().CreditTypeId = CInt(GetDgMain().CurrentRow.Cells(IIf(GetRdStdSingle().Checked, StringTable.StringAt32887(), StringTable.StringAt32891())).Value)
                    End If
                End If
                ' The note column wins when it has text. Otherwise the description falls back to
                ' the column that also supplies the detail rows' third cell.
                If Len(GetDgMain().CurrentRow.Cells(IIf(GetRdStdSingle().Checked Or side = StringTable.CachedString700(), StringTable.StringAt32885(), StringTable.AlternateNoteColumn())).Value) > 0 Then
                    Global.App.Forms2.MainForm.GetVoucherForm().GetDescriptionBox().Text = Trim(GetDgMain().CurrentRow.Cells(IIf(GetRdStdSingle().Checked Or side = StringTable.CachedString700(), StringTable.StringAt32885(), StringTable.AlternateNoteColumn())).Value)
                Else
                    Global.App.Forms2.MainForm.GetVoucherForm().GetDescriptionBox().Text = Trim(GetDgMain().CurrentRow.Cells(IIf(GetRdStdSingle().Checked Or side = StringTable.CachedString700(), StringTable.StringAt32818(), StringTable.StringAt32820())).Value)
                End If
            End If
        Catch
        End Try
    End Sub
#End Region

End Class
End Namespace
