' Removes the selected cash-book row when the remove button is clicked. It first checks the delete
' permission flag for the current mode, the month lock table and the row's source flag. It then
' asks for confirmation, and asks again if the row is linked to a sales or purchase invoice. On
' removal it clears that invoice's link, deletes the CBook row and its matching IPAID rows, and
' drops the grid row. Any error ends in a message box showing the error description.
Namespace ValriLio
Partial Public Class CBook
    Inherits System.Windows.Forms.Form

    Private Sub btnRem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRem.Click
        Try
            ' Delete rights depend on the mode: LDelCash governs cash-received mode and LDelCPaid
            ' governs cheque-paid mode, and any other OptionFlag value skips this check.
            If (OptionFlag = Transactions.BPAYSLIP_CRECEIVED And LDelCash = False) Or (OptionFlag = Transactions.BCHEQUE_CPAID And LDelCPaid = False) Then
                MsgBox("You can not remove detail !", MsgBoxStyle.Information)
                DGrdLst.Focus()
            Else
                DGrdLst.Focus()
                ' Month parses the text of the date cell, so an unparsable date raises an error
                ' that lands in the outer Catch, and nothing is removed.
                Dim LMonth As Integer = Month(CStr(DGrdLst.CurrentRow.Cells(DDgDate.Name).Value))
                If LMonth >= 1 And LMonth <= 12 Then
                    If OptionFlag = Transactions.BPAYSLIP_CRECEIVED Then
                        ' Column 4 of LockSetupArr locks a month for cash received and column 3
                        ' locks it for cheque paid; for example, a March row with LockSetupArr(3,
                        ' 4) = 1 cannot be removed in cash-received mode.
                        If LockSetupArr(LMonth, 4) = 1 Then
                            MsgBox("You can not remove record in this month !", MsgBoxStyle.Information)
                            Exit Sub
                        End If
                    ElseIf OptionFlag = Transactions.BCHEQUE_CPAID Then
                        If LockSetupArr(LMonth, 3) = 1 Then
                            MsgBox("You can not remove record in this month !", MsgBoxStyle.Information)
                            Exit Sub
                        End If
                    End If
                End If

                Dim LRemove As Boolean = False

                ' Only rows whose FLG matches one of the two transaction types may be deleted, and
                ' both Yes/No prompts default to No.
                If DGrdLst.CurrentRow.Cells(DgFLG.Name).Value = Transactions.BPAYSLIP_CRECEIVED Or DGrdLst.CurrentRow.Cells(DgFLG.Name).Value = Transactions.BCHEQUE_CPAID Then
                    If MsgBox("Do you Really Wish to Remove this Account ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                        If MsgBox("A R E   Y O U   S U R E ? ", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                            LRemove = True
                        End If
                    End If
                Else
                    MsgBox("Entry is from Different Source (Either BANK or JOURNAL)" & vbCrLf & vbCrLf & "YOU ARE NOT ALLOWED TO DELETE IT !", MsgBoxStyle.OkOnly)
                End If
                Dim LSRNO As Integer = 0
                If DGrdLst.CurrentRow.Cells(DgFLG.Name).Value = Transactions.BPAYSLIP_CRECEIVED Then
                    ' CBookID still holds the value it had before it is assigned from the current
                    ' row's SRNO further down.
                    If GetValue(structY.Con, "SELECT COUNT(*) FROM GSALE WHERE CLINK = " & CBookID, False) > 0 Then
                        ' This answer overwrites LRemove, so Yes deletes even after the earlier
                        ' confirmation was declined, and No cancels the removal.
                        If MsgBox("This cash entry is coming from Sales Invoice ?" & vbCrLf & "Would you like to remove this cash entry ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                            LRemove = True
                            LSRNO = GetValue(structY.Con, "SELECT SRNO FROM GSALE WHERE CLINK = " & CBookID, False)
                        Else
                            LRemove = False
                        End If
                    End If
                ElseIf DGrdLst.CurrentRow.Cells(DgFLG.Name).Value = Transactions.BCHEQUE_CPAID Then
                    If GetValue(structY.Con, "SELECT COUNT(*) FROM GPURCH WHERE CLINK = " & CBookID, False) > 0 Then
                        If MsgBox("This cash entry is coming from Purchase Invoice ?" & vbCrLf & "Would you like to remove this cash entry ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                            LRemove = True
                            LSRNO = GetValue(structY.Con, "SELECT SRNO FROM GPURCH WHERE CLINK = " & CBookID, False)
                        Else
                            LRemove = False
                        End If
                    End If
                End If
                If LRemove = True Then
                    ' CBookID is set from the row's SRNO before CBookReverseEff runs, and both
                    ' DELETE statements then use it.
                    CBookID = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
                    CBookReverseEff()
                    ' Clearing CLINK on the linked invoice is best effort: errors here are
                    ' swallowed and the deletes still run.
                    Try
                        If LSRNO > 0 Then
                            If DGrdLst.CurrentRow.Cells(DgFLG.Name).Value = Transactions.BPAYSLIP_CRECEIVED Then
                                DBQuery(structY.Con, "UPDATE GSALE SET CLINK = 0 WHERE srno = " & LSRNO, False, True, "")
                            ElseIf DGrdLst.CurrentRow.Cells(DgFLG.Name).Value = Transactions.BCHEQUE_CPAID Then
                                DBQuery(structY.Con, "UPDATE GPURCH SET CLINK = 0 WHERE srno = " & LSRNO, False, True, "")
                            End If
                        End If
                    Catch

                    End Try
                    DBQuery(structY.Con, "DELETE FROM CBook WHERE SRNO = " & CBookID, True, True, "")
                    ' IPAID rows are matched by BLINK with BOPT=2, and FLAG is 2 in cash-received
                    ' mode and 1 in any other mode.
                    DBQuery(structY.Con, "DELETE FROM IPAID WHERE BOPT=2 AND FLAG = " & IIf(OptionFlag = Transactions.BPAYSLIP_CRECEIVED, 2, 1) & " AND BLINK = " & CBookID, True, True, "")
                    rowid = DGrdLst.CurrentRow.Index
                    DGrdLst.Rows.RemoveAt(rowid)
                    DisableCtrl()
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        ' Focus returns to the grid after an error too, but the month-lock Exit Sub paths leave
        ' before reaching this line.
        DGrdLst.Focus()
    End Sub

End Class
End Namespace
