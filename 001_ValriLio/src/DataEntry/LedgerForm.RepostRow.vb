' Posts balance lines for the row currently selected in the grid dgv, using the record id in
' _currentRecordId. First it reads several numeric settings for that record from the database. The
' values of OffsetX, ImportModule's active record value and those settings then choose which
' amounts go to which stores or ImportModule accounts through BalanceTools.WriteAmountLine. Each
' successful path ends with BalanceTools.WriteStatus. Any exception that is not caught locally
' stops the remaining writes and is shown to the user in a message box.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class LedgerForm
    Inherits Form

    ''' <summary>
    ''' Needs a selected dgv.CurrentRow and a positive _currentRecordId. OffsetX picks the path:
    ''' zero gives the two-store posting and a positive value gives the single-store posting. A
    ''' negative value, or an id of zero or less, runs only the opening lookups and writes nothing.
    ''' </summary>
    Private Sub RecalculateCurrentRow()
        Try
            Dim ok = True
            ' These four lookups run before the id check so that both branches can share their
            ' results. Each result is converted implicitly to the declared numeric type, so a
            ' value that cannot be converted throws into the outer catch.
            Dim giakholon As Double = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20560() & _currentRecordId, False)
            Dim kho_day As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20561() & _currentRecordId, False)
            Dim Khgiaonhan As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20562() & _currentRecordId, False)
            Dim kho_giaonhan As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20563() & _currentRecordId, False)
            If _currentRecordId > 0 And OffsetX = 0 Then
                ' The cell values convert implicitly to Integer, so a blank or non-numeric store
                ' cell throws here before any amount line is written.
                Dim khoxuat As Integer = dgv.CurrentRow.Cells(colSourceStore.Name).Value
                Dim khonhap As Integer = dgv.CurrentRow.Cells(colTargetStore.Name).Value

                ' When this lookup returns a positive value, two commands run before any posting:
                ' one is keyed by that value and one by the record id.
                Dim makh As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20564() & _currentRecordId, True)
                If makh > 0 Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2189() & makh, True, True, StringTable.DefaultText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringEntry10787() & _currentRecordId, True, True, StringTable.DefaultText())
                End If

                ' Defaults to 0 so that a failed lookup leaves the amount sums below unchanged
                ' instead of aborting the posting.
                Dim kh_thuong_luong = 0
                Try
                    kh_thuong_luong = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20565() & _currentRecordId, False)
                Catch
                End Try
                ' The outer split compares the active ImportModule record value with one string
                ' table entry. Inside each side, Khgiaonhan = 2 picks the detailed posting and any
                ' other value picks a simpler one.
                If ImportModule.RecordValues(ImportModule.ActiveIndex) = StringTable.GetString1018() Then
                    If Khgiaonhan = 2 Then
                        If kho_giaonhan = 1 Then
                            ' When kho_giaonhan is 1, both stores get the base amount and no cash,
                            ' debit, credit or surcharge lines are written.
                            BalanceTools.WriteAmountLine(khoxuat, BalanceTools.Choice13, BalanceTools.Choice12, dgv.CurrentRow.Cells(colBaseAmount.Name).Value)
                            BalanceTools.WriteAmountLine(khonhap, BalanceTools.BackupPrefix, BalanceTools.Choice12, dgv.CurrentRow.Cells(colBaseAmount.Name).Value)
                        Else
                            BalanceTools.WriteAmountLine(khoxuat, BalanceTools.Choice13, BalanceTools.Choice12, dgv.CurrentRow.Cells(colTotalAmount.Name).Value)
                            ' The target store gets base + extra + kh_thuong_luong, not the total.
                            ' For example, with base 200, extra 30 and kh_thuong_luong 10 it gets
                            ' 240, while the source store got the total amount.
                            BalanceTools.WriteAmountLine(khonhap, BalanceTools.BackupPrefix, BalanceTools.Choice12, dgv.CurrentRow.Cells(colBaseAmount.Name).Value + dgv.CurrentRow.Cells(colExtraAmount.Name).Value + kh_thuong_luong)
                            ' Payment type 2 posts only the cash column. Any other type posts the
                            ' first and second amounts to the debit and credit accounts instead.
                            If dgv.CurrentRow.Cells(colPaymentType.Name).Value = 2 Then
                                BalanceTools.WriteAmountLine(ImportModule.CashInAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, dgv.CurrentRow.Cells(colCashAmount.Name).Value)
                            Else
                                BalanceTools.WriteAmountLine(ImportModule.DebitInAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, dgv.CurrentRow.Cells(colFirstAmount.Name).Value)
                                BalanceTools.WriteAmountLine(ImportModule.CreditInAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, dgv.CurrentRow.Cells(colSecondAmount.Name).Value)
                            End If
                            BalanceTools.WriteAmountLine(ImportModule.SurchargeInAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, dgv.CurrentRow.Cells(colSurcharge.Name).Value)
                        End If
                    Else
                        ' In this case both stores get the same total amount.
                        BalanceTools.WriteAmountLine(khoxuat, BalanceTools.Choice13, BalanceTools.Choice12, dgv.CurrentRow.Cells(colTotalAmount.Name).Value)
                        BalanceTools.WriteAmountLine(khonhap, BalanceTools.BackupPrefix, BalanceTools.Choice12, dgv.CurrentRow.Cells(colTotalAmount.Name).Value)
                    End If
                Else
                    If Khgiaonhan = 2 Then
                        ' Both stores get the same base + extra + kh_thuong_luong sum, and each
                        ' payment amount is then written twice: once to an Out account with
                        ' Choice13 and once to the matching In account with BackupPrefix.
                        BalanceTools.WriteAmountLine(khoxuat, BalanceTools.Choice13, BalanceTools.Choice12, dgv.CurrentRow.Cells(colBaseAmount.Name).Value + dgv.CurrentRow.Cells(colExtraAmount.Name).Value + kh_thuong_luong)
                        BalanceTools.WriteAmountLine(khonhap, BalanceTools.BackupPrefix, BalanceTools.Choice12, dgv.CurrentRow.Cells(colBaseAmount.Name).Value + dgv.CurrentRow.Cells(colExtraAmount.Name).Value + kh_thuong_luong)
                        If dgv.CurrentRow.Cells(colPaymentType.Name).Value = 2 Then
                            BalanceTools.WriteAmountLine(ImportModule.CashOutAccount, BalanceTools.Choice13, BalanceTools.Choice12, dgv.CurrentRow.Cells(colCashAmount.Name).Value)
                            BalanceTools.WriteAmountLine(ImportModule.CashInAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, dgv.CurrentRow.Cells(colCashAmount.Name).Value)
                        Else
                            BalanceTools.WriteAmountLine(ImportModule.DebitOutAccount, BalanceTools.Choice13, BalanceTools.Choice12, dgv.CurrentRow.Cells(colFirstAmount.Name).Value)
                            BalanceTools.WriteAmountLine(ImportModule.CreditOutAccount, BalanceTools.Choice13, BalanceTools.Choice12, dgv.CurrentRow.Cells(colSecondAmount.Name).Value)
                            BalanceTools.WriteAmountLine(ImportModule.DebitInAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, dgv.CurrentRow.Cells(colFirstAmount.Name).Value)
                            BalanceTools.WriteAmountLine(ImportModule.CreditInAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, dgv.CurrentRow.Cells(colSecondAmount.Name).Value)
                        End If
                        BalanceTools.WriteAmountLine(ImportModule.SurchargeOutAccount, BalanceTools.Choice13, BalanceTools.Choice12, dgv.CurrentRow.Cells(colSurcharge.Name).Value)
                        BalanceTools.WriteAmountLine(ImportModule.SurchargeInAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, dgv.CurrentRow.Cells(colSurcharge.Name).Value)
                    Else
                        ' A further lookup on the record decides the path. When it returns 4, both
                        ' stores get the total amount. Otherwise only the source side is split
                        ' into payment accounts, and the target gets the total at the end.
                        If DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20566() & _currentRecordId, False) = 4 Then
                            BalanceTools.WriteAmountLine(khoxuat, BalanceTools.Choice13, BalanceTools.Choice12, dgv.CurrentRow.Cells(colTotalAmount.Name).Value)
                            BalanceTools.WriteAmountLine(khonhap, BalanceTools.BackupPrefix, BalanceTools.Choice12, dgv.CurrentRow.Cells(colTotalAmount.Name).Value)
                        Else
                            BalanceTools.WriteAmountLine(khoxuat, BalanceTools.Choice13, BalanceTools.Choice12, dgv.CurrentRow.Cells(colBaseAmount.Name).Value + dgv.CurrentRow.Cells(colExtraAmount.Name).Value + kh_thuong_luong)
                            If dgv.CurrentRow.Cells(colPaymentType.Name).Value = 2 Then
                                BalanceTools.WriteAmountLine(ImportModule.CashOutAccount, BalanceTools.Choice13, BalanceTools.Choice12, dgv.CurrentRow.Cells(colCashAmount.Name).Value)
                            Else
                                BalanceTools.WriteAmountLine(ImportModule.DebitOutAccount, BalanceTools.Choice13, BalanceTools.Choice12, dgv.CurrentRow.Cells(colFirstAmount.Name).Value)
                                BalanceTools.WriteAmountLine(ImportModule.CreditOutAccount, BalanceTools.Choice13, BalanceTools.Choice12, dgv.CurrentRow.Cells(colSecondAmount.Name).Value)
                            End If
                            BalanceTools.WriteAmountLine(ImportModule.SurchargeOutAccount, BalanceTools.Choice13, BalanceTools.Choice12, dgv.CurrentRow.Cells(colSurcharge.Name).Value)
                            BalanceTools.WriteAmountLine(khonhap, BalanceTools.BackupPrefix, BalanceTools.Choice12, dgv.CurrentRow.Cells(colTotalAmount.Name).Value)
                        End If
                    End If
                End If
                ' The two extra lines between khonhap and kho_day use mirrored directions.
                ' Khgiaonhan 3 gives khonhap BackupPrefix and kho_day Choice13, while 2 or 4 swap
                ' them. Any other value adds no extra lines.
                If Khgiaonhan = 3 Then
                    ' A giakholon of zero skips the pair, so no zero-amount lines are written.
                    If giakholon <> 0 Then
                        BalanceTools.WriteAmountLine(khonhap, BalanceTools.BackupPrefix, BalanceTools.Choice12, giakholon)
                        BalanceTools.WriteAmountLine(kho_day, BalanceTools.Choice13, BalanceTools.Choice12, giakholon)
                    End If
                ElseIf Khgiaonhan = 2 Or Khgiaonhan = 4 Then
                    Try
                        ' A failure anywhere in this lookup or in its two follow-up commands is
                        ' swallowed. The giakholon pair below is still written.
                        Dim LuongLonDenKho As Integer = CInt(Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20567() & _currentRecordId, False)))
                        ' The follow-up commands run only for a positive value. They are keyed
                        ' first by that value and then by the record id.
                        If LuongLonDenKho > 0 Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1260() & LuongLonDenKho, False, True, StringTable.DefaultText())
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20568() & _currentRecordId, False, True, StringTable.DefaultText())
                        End If
                    Catch

                    End Try
                    If giakholon <> 0 Then
                        BalanceTools.WriteAmountLine(khonhap, BalanceTools.Choice13, BalanceTools.Choice12, giakholon)
                        BalanceTools.WriteAmountLine(kho_day, BalanceTools.BackupPrefix, BalanceTools.Choice12, giakholon)
                    End If

                End If
                ' Runs only after every amount line on this path succeeds. An exception before
                ' this point skips it and goes to the message box.
                BalanceTools.WriteStatus(BalanceTools.Choice76, _currentRecordId)
            ElseIf _currentRecordId > 0 And OffsetX > 0 Then
                ' This branch writes anything only when the active ImportModule value differs from
                ' the compared string. Otherwise it leaves without any amount lines and without a
                ' status write.
                If ImportModule.RecordValues(ImportModule.ActiveIndex) <> StringTable.GetString1018() Then
                    Dim kho_thu_nhat As Integer = dgv.CurrentRow.Cells(colSourceStore.Name).Value
                    Dim Sotien As Double = 0
                    If dgv.CurrentRow.Cells(colPaymentType.Name).Value = 2 Then
                        Sotien = dgv.CurrentRow.Cells(colCashAmount.Name).Value
                    Else
                        ' The store receives the whole payment plus the surcharge. For example,
                        ' payment type 1 with first 100, second 50 and surcharge 5 gives Sotien =
                        ' 155. With type 2 and cash 80, it gives 85.
                        Sotien = dgv.CurrentRow.Cells(colFirstAmount.Name).Value + dgv.CurrentRow.Cells(colSecondAmount.Name).Value
                    End If
                    Sotien += Val(dgv.CurrentRow.Cells(colSurcharge.Name).Value)
                    ' Only the source store cell is used as the receiving side here. The payment
                    ' and surcharge accounts are then written with Choice13 to balance it.
                    BalanceTools.WriteAmountLine(kho_thu_nhat, BalanceTools.BackupPrefix, BalanceTools.Choice12, Sotien)

                    If dgv.CurrentRow.Cells(colPaymentType.Name).Value = 2 Then
                        BalanceTools.WriteAmountLine(ImportModule.CashOutAccount, BalanceTools.Choice13, BalanceTools.Choice12, dgv.CurrentRow.Cells(colCashAmount.Name).Value)
                    Else
                        BalanceTools.WriteAmountLine(ImportModule.DebitOutAccount, BalanceTools.Choice13, BalanceTools.Choice12, dgv.CurrentRow.Cells(colFirstAmount.Name).Value)
                        BalanceTools.WriteAmountLine(ImportModule.CreditOutAccount, BalanceTools.Choice13, BalanceTools.Choice12, dgv.CurrentRow.Cells(colSecondAmount.Name).Value)
                    End If
                    BalanceTools.WriteAmountLine(ImportModule.SurchargeOutAccount, BalanceTools.Choice13, BalanceTools.Choice12, dgv.CurrentRow.Cells(colSurcharge.Name).Value)

                    ' The same giakholon rules as the two-store path apply, except the target
                    ' store is read straight from the cell on each write.
                    If Khgiaonhan = 3 Then
                        If giakholon <> 0 Then
                            BalanceTools.WriteAmountLine(dgv.CurrentRow.Cells(colTargetStore.Name).Value, BalanceTools.BackupPrefix, BalanceTools.Choice12, giakholon)
                            BalanceTools.WriteAmountLine(kho_day, BalanceTools.Choice13, BalanceTools.Choice12, giakholon)
                        End If
                    ElseIf Khgiaonhan = 2 Or Khgiaonhan = 4 Then
                        Try
                            Dim LuongLonDenKho As Integer = CInt(Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20567() & _currentRecordId, False)))
                            If LuongLonDenKho > 0 Then
                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1260() & LuongLonDenKho, False, True, StringTable.DefaultText())
                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20568() & _currentRecordId, False, True, StringTable.DefaultText())
                            End If
                        Catch

                        End Try
                        If giakholon <> 0 Then
                            BalanceTools.WriteAmountLine(dgv.CurrentRow.Cells(colTargetStore.Name).Value, BalanceTools.Choice13, BalanceTools.Choice12, giakholon)
                            BalanceTools.WriteAmountLine(kho_day, BalanceTools.BackupPrefix, BalanceTools.Choice12, giakholon)
                        End If

                    End If
                    BalanceTools.WriteStatus(BalanceTools.Choice76, _currentRecordId)
                End If
            End If
        Catch ex As Exception
            ' Shows the current error description rather than ex.Message. Writes already made
            ' before the failure stay in place.
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.StringAt7261())
        End Try
    End Sub

End Class
End Namespace
