' Removes a bank book entry chosen in the grid DGrdLst and undoes its effects. btnRem_Click checks
' the delete permission flag and the month lock for the current OptionFlag, then asks for two
' confirmations. It then clears or deletes the TDSDET link and calls BBookReverseEff, and only
' after that deletes the BBook row, its BLINK children, any GADVANCE/GADVNDET advance and the
' IPAID settlement rows. BBookReverseEff calls PostEntToBal with SUBTRACT for the party and bank
' heads, for any linked journal (SJVID, SJVID1) and for any linked bank entry (BLINK). The order
' matters: BBookID must be set, and the BBook row must still exist, when BBookReverseEff reads
' SJVID, SJVID1, STYPE and BLINK from it.
Imports myGTOOL.Tool
Imports myGTOOL.ImportExport
Imports System.Math
Imports myGTOOL.DateModule
Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class BBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reverses the entry identified by BBookID, taking party, type, bank and amount from the
    ''' grid's current row, so the caller must keep that row selected. An error before the journal
    ''' step stops the whole method, while errors in the journal or linked-entry parts are shown and
    ''' the next part still runs.
    ''' </summary>
    Private Sub BBookReverseEff()
        Try
            ' Zero or negative means no saved entry is selected, so nothing is reversed.
            If BBookID <= 0 Then Exit Sub
            Dim PAccHead As Integer = DGrdLst.CurrentRow.Cells(DgPARTYID.Name).Value
            Dim pTYPE As Integer = DGrdLst.CurrentRow.Cells(DgTYPE.Name).Value
            Dim BankAccHead As Integer = DGrdLst.CurrentRow.Cells(DgBANK.Name).Value
            ' For BCHEQUE_CPAID, SUBTRACT is posted with DEBIT on the party and CREDIT on the
            ' bank; for any other flag the two sides swap.
            If OptionFlag = BCHEQUE_CPAID Then
                PostEntToBal(PAccHead, DEBIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgPAMOUNT.Name).Value)
                PostEntToBal(BankAccHead, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgPAMOUNT.Name).Value)
            Else
                PostEntToBal(PAccHead, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgPAMOUNT.Name).Value)
                PostEntToBal(BankAccHead, DEBIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgPAMOUNT.Name).Value)
            End If
            LedgBackEff(L_BANK, BBookID)
            ' For a cash-type row, the matching CBook entry is deleted. It is found with PARTY and
            ' BANK swapped, the H_ flag opposite to OptionFlag, and CHQNO built as 'B' plus the
            ' serial, so serial 57 matches CHQNO 'B57'.
            If pTYPE = T_CASH Then DBQuery(structY.Con, "DELETE FROM CBook WHERE FLG = " & IIf(OptionFlag = BPAYSLIP_CRECEIVED, H_BCHEQUE_CPAID, H_BPAYSLIP_CRECEIVED) & " AND PARTY = " & BankAccHead & " AND BANK = " & PAccHead & " AND CHQNO = 'B" & BBookID & "'", True, True, "")
            Try
                If OptionFlag = BCHEQUE_CPAID Then
                    ' Journal links are read only for BCHEQUE_CPAID entries; SJVID and SJVID1 are
                    ' zero when no journal is linked.
                    Dim Jour_SRNO As Integer = GetValue(structY.Con, "SELECT SJVID FROM BBOOK WHERE SRNO = " & BBookID, True)
                    Dim Jour_SRNO1 As Integer = GetValue(structY.Con, "SELECT SJVID1 FROM BBOOK WHERE SRNO = " & BBookID, True)
                    Dim pcash_type As Integer = GetValue(structY.Con, "SELECT STYPE FROM BBOOK WHERE SRNO = " & BBookID, True)
                    If Jour_SRNO > 0 Or Jour_SRNO1 > 0 Then
                        Dim Cmd As OleDbCommand
                        Dim Dr As OleDbDataReader
                        ' STYPE 2 reads one JOUR row by SRNO, and STYPE 1 reads every JOURM row
                        ' whose JLINK matches either journal id. Any other value posts nothing,
                        ' but LedgBackEff and the Jour delete below still run.
                        If pcash_type = 2 Then
                            Cmd = New OleDbCommand("SELECT * FROM JOUR WHERE SRNO = " & Jour_SRNO, structY.Con)
                            Dr = Cmd.ExecuteReader
                            Try
                                ' Read is called before HasRows, so at most the first row is
                                ' reversed, and no row means no postings.
                                Dr.Read()
                                If Dr.HasRows Then
                                    PostEntToBal(Dr("ACC"), DEBIT, SUBTRACT, Dr("AMOUNT"))
                                    PostEntToBal(Dr("CRACC"), CREDIT, SUBTRACT, Dr("AMOUNT"))
                                End If
                            Finally
                                DisposeCmd(Cmd, Dr, Nothing)
                            End Try
                        ElseIf pcash_type = 1 Then
                            Cmd = New OleDbCommand("SELECT * FROM JOURM WHERE JLINK = " & Jour_SRNO & " OR JLINK = " & Jour_SRNO1, structY.Con)
                            Dr = Cmd.ExecuteReader
                            Try
                                Do While Dr.Read
                                    PostEntToBal(Dr("ACC"), DEBIT, SUBTRACT, Dr("AMOUNT"))
                                    PostEntToBal(Dr("CRACC"), CREDIT, SUBTRACT, Dr("AMOUNT"))
                                Loop
                            Finally
                                DisposeCmd(Cmd, Dr, Nothing)
                            End Try
                            ' JOURM rows are deleted only after their amounts have been read and
                            ' the reader disposed.
                            DBQuery(structY.Con, "DELETE FROM JourM WHERE JLINK = " & Jour_SRNO & " OR JLINK = " & Jour_SRNO1, True, True, "")
                        End If
                        LedgBackEff(L_JOUR, Jour_SRNO)
                        ' The second journal id is passed to LedgBackEff only when it is positive.
                        If Jour_SRNO1 > 0 Then LedgBackEff(L_JOUR, Jour_SRNO1)
                        ' A single statement removes both journal rows by matching either SRNO.
                        DBQuery(structY.Con, "DELETE FROM Jour WHERE SRNO = " & Jour_SRNO & " OR SRNO = " & Jour_SRNO1, True, True, "")
                    End If
                End If
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical, "BBookReverseEff")
            End Try
            Try
                ' BLINK points to a paired BBook entry. That entry's stored party, type, bank and
                ' amount replace the grid values read earlier, so its reversal uses its own
                ' record.
                Dim TmpBlink As Integer = GetValue(structY.Con, "SELECT BLINK FROM BBOOK WHERE SRNO = " & BBookID, False)
                Dim PCHLINK_Amount As Double = 0
                If TmpBlink > 0 Then
                    Dim TmpFlag As Integer = 0
                    structY.Cmd = New OleDbCommand("SELECT * FROM BBOOK WHERE SRNO = " & TmpBlink, structY.Con)
                    structY.Dr = structY.Cmd.ExecuteReader
                    structY.Dr.Read()
                    If structY.Dr.HasRows Then
                        TmpFlag = structY.Dr("FLG")
                        PAccHead = structY.Dr("PARTY")
                        pTYPE = structY.Dr("TYPE")
                        BankAccHead = structY.Dr("BANK")
                        PCHLINK_Amount = structY.Dr("PAMOUNT")
                        ' Uses the same side selection as above, but driven by the linked row's
                        ' FLG instead of OptionFlag.
                        If TmpFlag = BCHEQUE_CPAID Then
                            PostEntToBal(PAccHead, DEBIT, SUBTRACT, PCHLINK_Amount)
                            PostEntToBal(BankAccHead, CREDIT, SUBTRACT, PCHLINK_Amount)
                        Else
                            PostEntToBal(PAccHead, CREDIT, SUBTRACT, PCHLINK_Amount)
                            PostEntToBal(BankAccHead, DEBIT, SUBTRACT, PCHLINK_Amount)
                        End If
                        LedgBackEff(L_BANK, TmpBlink)
                        ' Deletes rows whose BLINK points back to this entry; btnRem_Click runs
                        ' the same delete again after this method returns.
                        DBQuery(structY.Con, "DELETE FROM BBook WHERE BLINK = " & BBookID, False, True, "")
                    Else
                        ' When BLINK names a row that no longer exists, the link is reset to 0.
                        DBQuery(structY.Con, "UPDATE BBOOK SET BLINK=0 WHERE SRNO = " & BBookID, False, True, "")
                    End If
                    ' structY.Cmd and structY.Dr are shared fields, so they are disposed on both
                    ' the normal path and in the Catch.
                    DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                End If
            Catch
                DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                MsgBox(Err.Description, MsgBoxStyle.Critical, "BBookReverseEff")
            End Try
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "BBookReverseEff")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected bank entry once the permission, month-lock and flag checks pass. An
    ''' exception anywhere ends the handler without a message, and focus still returns to the grid.
    ''' </summary>
    Private Sub btnRem_Click(sender As Object, e As EventArgs) Handles BtnRem.Click
        Try
            ' LDelBank governs BPAYSLIP_CRECEIVED and LDelBChq governs BCHEQUE_CPAID; any other
            ' OptionFlag passes this check.
            If (OptionFlag = BPAYSLIP_CRECEIVED And LDelBank = False) Or
                (OptionFlag = BCHEQUE_CPAID And LDelBChq = False) Then
                MsgBox("You can not remove Bank Transaction !", MsgBoxStyle.Information, "PERMISSION NOT GIVEN") : DGrdLst.Focus()
            Else
                DGrdLst.Focus()
                ' The month of the row's date indexes LockSetupArr, using column 1 for
                ' BPAYSLIP_CRECEIVED and column 2 for BCHEQUE_CPAID. For example, a 15 March entry
                ' checks LockSetupArr(3, 1), and a value of 1 there blocks removal.
                Dim MM As Integer = Month(DGrdLst.CurrentRow.Cells(DDgDate.Name).Value)
                If MM >= 1 And MM <= 12 Then
                    If OptionFlag = BPAYSLIP_CRECEIVED Then
                        If LockSetupArr(MM, 1) = 1 Then MsgBox("You can not remove record in this month !", MsgBoxStyle.Information) : Exit Sub
                    ElseIf OptionFlag = BCHEQUE_CPAID Then
                        If LockSetupArr(MM, 2) = 1 Then MsgBox("You can not remove record in this month !", MsgBoxStyle.Information) : Exit Sub
                    End If
                End If
                ' Only rows whose FLG is one of the two bank flags can be removed here.
                If DGrdLst.CurrentRow.Cells(DgFLG.Name).Value = BPAYSLIP_CRECEIVED Or DGrdLst.CurrentRow.Cells(DgFLG.Name).Value = BCHEQUE_CPAID Then
                    If MsgBox("Do you Really Wish to Remove this Account ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                        If MsgBox("A R E   Y O U   S U R E ? ", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                            ' BBookID is set only after both confirmations, and BBookReverseEff
                            ' depends on it.
                            BBookID = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
                            Try
                                ' When CHLENT is 'Y', the linked TDSDET rows are kept but their
                                ' challan and cheque fields are blanked. Otherwise the single
                                ' TDSDET row named by TDETID is deleted, and a TDETID of 0 or a
                                ' non-numeric value deletes nothing.
                                Dim CHLENT As String = GetValue(structY.Con, "SELECT CHLENT FROM BBook WHERE SRNO = " & BBookID, False)
                                If CHLENT = "Y" Then
                                    DBQuery(structY.Con, "UPDATE TDSDET SET LINK = 0,CHNO = '',CHDATE = '',BSRCD = '',CHQNO = '',CHQDATE = '',BNAME = '',BANKID = 0,BBRANCH = '' WHERE LINK = " & BBookID, False, True, "")
                                Else
                                    Dim TDETID As Integer = CInt(Val(GetValue(structY.Con, "SELECT TDETID FROM BBook WHERE SRNO = " & BBookID, False)))
                                    If TDETID > 0 Then DBQuery(structY.Con, "DELETE FROM TDSDET WHERE SRNO = " & TDETID, False, True, "")
                                End If
                            Catch
                            End Try
                            ' Must run before the BBook row is deleted below, because it reads
                            ' SJVID, SJVID1, STYPE and BLINK from that row.
                            BBookReverseEff()
                            DBQuery(structY.Con, "DELETE FROM BBook WHERE BLINK = " & BBookID, False, True, "")
                            ' The advance is found by PAYTYPE 'B' and BCLINK; its GADVNDET detail
                            ' rows are deleted before the GADVANCE header.
                            Dim PpayID As Integer = GetValue(structY.Con, "SELECT SRNO FROM GADVANCE WHERE PAYTYPE = 'B' AND BCLINK = " & BBookID, True)
                            DBQuery(structY.Con, "DELETE FROM GADVNDET WHERE SLINK = " & PpayID, True, True, "")
                            DBQuery(structY.Con, "DELETE FROM GADVANCE WHERE SRNO = " & PpayID, True, True, "")
                            DBQuery(structY.Con, "DELETE FROM BBook WHERE SRNO = " & BBookID, True, True, "")
                            Try
                                ' FLAG is 2 for BPAYSLIP_CRECEIVED and 1 otherwise. Each GFLAG 'Y'
                                ' settlement is taken back out of its GSALE or GPURCH bill: an
                                ' IPAID amount of 500 lowers CLRAMT by 500 and raises PENDAMT by
                                ' 500 on the bill whose SRNO equals SLINK.
                                Dim Cmd As OleDbCommand = New OleDbCommand("SELECT * FROM IPAID WHERE GFLAG = 'Y' AND BOPT=1 AND FLAG = " & IIf(OptionFlag = BPAYSLIP_CRECEIVED, 2, 1) & " AND BLINK = " & BBookID & " ORDER BY DATE DESC", structY.Con)
                                Dim Dr As OleDbDataReader = Cmd.ExecuteReader
                                Try
                                    Do While Dr.Read
                                        DBQuery(structY.Con, "UPDATE " & IIf(OptionFlag = BPAYSLIP_CRECEIVED, "GSALE", "GPURCH") & " SET [CLRAMT] = CLRAMT - " & Dr("Amount") & ",PENDAMT = PENDAMT + " & Dr("Amount") & " WHERE SRNO = " & Dr("SLINK"), True, True, "")
                                    Loop
                                Finally
                                    DisposeCmd(Cmd, Dr, Nothing)
                                End Try
                                ' Settlement rows are deleted only after the reader is closed,
                                ' since their amounts were needed for the bill updates.
                                DBQuery(structY.Con, "DELETE FROM IPAID WHERE GFLAG = 'Y' AND BOPT=1 AND FLAG = " & IIf(OptionFlag = BPAYSLIP_CRECEIVED, 2, 1) & " AND BLINK = " & BBookID, True, True, "")
                            Catch : End Try
                            Try
                                ' Other settlements adjust SALE or PURCH, where only CLRAMT is
                                ' reduced and PENDAMT is left unchanged.
                                Dim Cmd As OleDbCommand = New OleDbCommand("SELECT * FROM IPAID WHERE GFLAG <> 'Y' AND BOPT=1 AND FLAG = " & IIf(OptionFlag = BPAYSLIP_CRECEIVED, 2, 1) & " AND BLINK = " & BBookID & " ORDER BY DATE DESC", structY.Con)
                                Dim Dr As OleDbDataReader = Cmd.ExecuteReader
                                Try
                                    Do While Dr.Read
                                        DBQuery(structY.Con, "UPDATE " & IIf(OptionFlag = BPAYSLIP_CRECEIVED, "SALE", "PURCH") & " SET [CLRAMT] = CLRAMT - " & Dr("Amount") & " WHERE SRNO = " & Dr("SLINK"), True, True, "")
                                    Loop
                                Finally
                                    DisposeCmd(Cmd, Dr, Nothing)
                                End Try
                                DBQuery(structY.Con, "DELETE FROM IPAID WHERE GFLAG <> 'Y' AND BOPT=1 AND FLAG = " & IIf(OptionFlag = BPAYSLIP_CRECEIVED, 2, 1) & " AND BLINK = " & BBookID, True, True, "")
                            Catch : End Try
                            ' Drops the removed entry's row from the grid, then DisableCtrl runs.
                            rowid = DGrdLst.CurrentRow.Index
                            DGrdLst.Rows.RemoveAt(rowid)
                            DisableCtrl()
                        End If
                    End If
                Else
                    MsgBox("Entry is from Different Source (Either CASH or JOURNAL)" & vbCrLf & vbCrLf & _
                           "YOU ARE NOT ALLOWED TO DELETE IT !")
                End If
            End If
        Catch ex As Exception
        End Try
        DGrdLst.Focus()
    End Sub

End Class
End Namespace
