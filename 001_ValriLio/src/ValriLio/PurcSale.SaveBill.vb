' Saves a purchase or sale bill from the form into the table named by PSTbName, then posts its
' amount to balances and the ledger. BTNSAVE_Click refuses months locked in LockSetupArr, then
' calls SaveBill. SaveBill validates with CheckBill and either inserts a stub row under a fresh id
' or, when editing, first runs the reversal routines. It then writes every header column through a
' series of UPDATE statements keyed on SRNO = PSTabID. OptionFlag picks the sales-only columns and
' the debit/credit direction of the postings.
Imports mySWTOOL.Tool
Imports myGTOOL.plbs
Namespace ValriLio
Partial Public Class PurcSale
    ''' <summary>
    ''' Returns True only after every statement and posting has run; any exception is shown in a
    ''' message box and the function returns False.
    ''' </summary>
    Private Function SaveBill() As Boolean
        Try
            ' A failed CheckBill stops the save before anything touches the database.
            If Not CheckBill() Then Return False
            Dim VC_KST As Object
            If Not ModifyFlag Then
                ' A new bill gets its id first and a minimal row holding SRNO and STATUS, so the
                ' UPDATEs below, which all filter on SRNO = PSTabID, have a row to change.
                PSTabID = GetNextId(structY.Con, PSTbName, -1)
                DBQuery(structY.Con, "INSERT INTO " & PSTbName & " (SRNO,STATUS) VALUES (" & PSTabID & "," & NOCLR & ")", True, True, "")
            Else
                ' On edit, PSReverseEff runs before the row is rewritten and posted again below.
                PSReverseEff()
                ' Goods are reversed and the GOODDET rows linked through Flag and SLINK are
                ' deleted only when the grid row's stored CH_BILL reads "YES" (case-insensitive
                ' via UCase) and the combo is now on index 0, which is saved as CH_BILL = 1.
                If UCase(DGrdLst.CurrentRow.Cells(DgCH_BILL.Name).Value) = "YES" And CboCH_BILL.SelectedIndex = 0 Then
                    GoodsReverseEff(-1)
                    DBQuery(structY.Con, "DELETE FROM GOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID, True, True, "")
                End If
                ModifyFlag = True
            End If
            ' Text values are quoted with embedded single quotes doubled, while numbers are
            ' concatenated bare. Most combo indexes are stored plus one, so the first item saves
            ' as 1. Party area and city are read from PARTY on structC.Con, and the & "" turns a
            ' missing value into an empty string. CboUNDER.Text is split by SubStr into a numeric
            ' part, where Val yields 0 for non-numeric text, and a text label.
            DBQuery(structY.Con, "UPDATE " & PSTbName & " SET " & _
                     "[DATE] = '" & DtDATE.SetDateInSaveFormat & "'," & _
                    "[BILL] = '" & Replace(TxtBILL.Text.Trim, "'", "''") & "'," & _
                    "[TRADACC] = " & TradAccId & "," & _
                    "[PARTY] = " & PartyID & "," & _
                    "[AGENT]=" & AgentID & "," & _
                    "[TRADENM] = '" & Replace(TxtTradAcNm.Text, "'", "''") & "'," & _
                    "[PARTYNM] = '" & Replace(TxtPartyNm.Text, "'", "''") & "'," & _
                    "[AGENTNM]='" & Replace(TxtAgentNm.Text, "'", "''") & "'," & _
                    "[PARTYAREA] = '" & Replace(GetValue(structC.Con, "SELECT AREA FROM PARTY WHERE SRNO = " & PartyID, True) & "", "'", "''") & "'," & _
                    "[PARTYCT] = '" & Replace(GetValue(structC.Con, "SELECT CITY FROM PARTY WHERE SRNO = " & PartyID, True) & "", "'", "''") & "'," & _
                    "[GBTYPE] = '" & Replace(TxtGBTYPE.Text.Trim, "'", "''") & "'," & _
                    "[CH_BILL] = " & CboCH_BILL.SelectedIndex + 1 & "," & _
                    "[BTYPE] = " & CboBTYPE.SelectedIndex + 1 & "," & _
                    "[BTYPESTR] = '" & Replace(CboBTYPE.Text, "'", "''") & "'," & _
                    "[TAXES] = " & CboTAXES.SelectedIndex + 1 & "," & _
                    "[TAXESTR] = '" & Replace(CboTAXES.Text, "'", "''") & "'," & _
                    "[UNDER] = " & Val(SubStr(CboUNDER.Text, 80, 0).Trim()) & "," & _
                    "[UNDERSTR] = '" & Replace(SubStr(CboUNDER.Text, 1, 80).Trim(), "'", "''") & "'," & _
                    "[REMARK] = '" & Replace(TxtREMARK.Text.Trim, "'", "''") & "',[REMARK1] = '" & Replace(TxtREMARK1.Text.Trim, "'", "''") & "'," & _
                    "[ORDNO] = '" & Replace(TxtORDNO.Text.Trim, "'", "''") & "',[ORDDT] = '" & DtORDDT.SetDateInSaveFormat & "'," & _
                    "[CHNO] = '" & Replace(TxtCHNO.Text.Trim, "'", "''") & "',[CHDATE] = '" & DtCHDATE.SetDateInSaveFormat & "'," & _
                    "[DELTHRU] = '" & Replace(TxtDELTHRU.Text.Trim, "'", "''") & "',[DELREF] = '" & Replace(TxtDELREF.Text.Trim, "'", "''") & "'," & _
                    "[DUE] = '" & DtDue.SetDateInSaveFormat & "'," & _
                    "[AFORM] = '" & Replace(TxtAFORM.Text.Trim, "'", "''") & "',[NFORM] = '" & Replace(TxtNFORM.Text.Trim, "'", "''") & "'," & _
                    "[DFORM] = '" & DtDFORM.SetDateInSaveFormat & "',[SFORM] = " & CboSFORM.SelectedIndex + 1 & "," & _
                    "[DISCV] = " & TxtDISCV.Value & ",[DISCP] = " & TxtDISCP.Value & "," & _
                    "[DISCA] = " & TxtDISCA.Value & ",[LSTP] = " & TxtLSTP.Value & "," & _
                    "[LSTA] = " & TxtLSTA.Value & ",[EXCISEP] = " & TxtEXCISEP.Value & "," & _
                    "[EXCISEA] = " & TxtEXCISEA.Value & ",[A1] = " & TxtA1.Value & "," & _
                    "[B1] = " & TxtB1.Value & ",[C1] = " & TxtC1.Value & "," & _
                    "[D1] = " & TxtD1.Value & ",[E1] = " & TxtE1.Value & "," & _
                    "[A] = " & TxtA.Value & ",[B] = " & TxtB.Value & "," & _
                    "[C] = " & TxtC.Value & ",[D] = " & TxtD.Value & "," & _
                    "[E] = " & TxtE.Value & ",[EXPP] = " & TxtEXPP.Value & "," & _
                    "[S1]=" & TxtSHEP.Value() & ", [S2]=" & TxtSHEA.Value() & ", " & _
                    "[RNDOFF] = " & TxtRNDOFF.Value & ",[AMOUNT] = " & TxtAMOUNT.Value() & "" & _
                    " WHERE [SRNO] = " & PSTabID, True, True, "")
            ' Invoice type and the discounted and taxed amounts go in their own UPDATE on the same
            ' SRNO.
            DBQuery(structY.Con, "UPDATE " & PSTbName & " SET " & _
                    "[INVCTYPE] = " & CboInvType.SelectedIndex + 1 & ", " & _
                    "[INVCTYPESTR] = '" & Replace(CboInvType.Text, "'", "''") & "', " & _
                    "[OINVCTYPE] = '" & Replace(TxtOthInvc.Text, "'", "''") & "'," & _
                    "[AMTAFTDISC] = " & TxtAmtAftDisc.Value() & ", " & _
                    "[AMTWITHTAX] = " & TxtAmtTax.Value() & " WHERE [SRNO] = " & PSTabID, True, True, "")
            DBQuery(structY.Con, "UPDATE " & PSTbName & " SET [S3] = " & txtSTP.Value() & ", [S4] = " & txtSTA.Value() & ", [S5] = " & txtSEP.Value() & ", [S6] = " & txtSEA.Value() & " WHERE [SRNO] = " & PSTabID, True, True, "")
            DBQuery(structY.Con, "UPDATE " & PSTbName & " SET [S7] = " & TxtSBCRt.Value() & ", [S8] = " & TxtSBC.Value() & " WHERE [SRNO] = " & PSTabID, True, True, "")
            ' RNDTYPE stores SelectedIndex without the plus one used for the other combos, so its
            ' first item saves as 0.
            DBQuery(structY.Con, "UPDATE " & PSTbName & " SET [RNDTYPE] = " & cboRndType.SelectedIndex & " WHERE [SRNO] = " & PSTabID, True, True, "")
            DBQuery(structY.Con, "UPDATE " & PSTbName & " SET [S9] = " & txtKCRt.Value() & ", [S10] = " & txtKC.Value() & " WHERE [SRNO] = " & PSTabID, True, True, "")
            ' Sales bills write to the SALE table by name rather than through PSTbName.
            If OptionFlag = T_SALES Then
                DBQuery(structY.Con, "UPDATE SALE SET OPTFLAG = 0 WHERE [SRNO] = " & PSTabID, False, True, "")
                ' PRNBILLNO joins the trimmed prefix, the untrimmed bill text and the trimmed
                ' postfix. For example, prefix "A/", bill "12" and an empty postfix give "A/12".
                DBQuery(structY.Con, "UPDATE SALE SET BPREFIX = '" & Replace(txtPrefix.Text, "'", "''") & "', BPOSTFIX='" & Replace(txtPostfix.Text, "'", "''") & "', PRNBILLNO ='" & Replace(txtPrefix.Text.Trim & TxtBILL.Text & txtPostfix.Text.Trim, "'", "''") & "' WHERE [SRNO] = " & PSTabID, False, True, "")
                ' BOPT moves from 1 to 2 only; any other value is left as it is.
                If Val(GetValue(structY.Con, "SELECT BOPT FROM SALE WHERE SRNO = " & PSTabID, True)) = 1 Then
                    DBQuery(structY.Con, "UPDATE SALE SET BOPT = 2 WHERE SRNO = " & PSTabID, False, True, "")
                End If
                DBQuery(structY.Con, "UPDATE SALE SET GFLAG = '" & IIf(ChkBillType.Checked, "Y", "N") & "' WHERE [SRNO] = " & PSTabID, True, True, "")
            Else
                ' Every OptionFlag other than T_SALES takes this branch and writes to PURCH.
                DBQuery(structY.Con, "UPDATE PURCH SET GFLAG = '" & IIf(ChkBillType.Checked, "Y", "N") & "' WHERE [SRNO] = " & PSTabID, False, True, "")
            End If

            '~~~~~~~~ POSTING IN LEDGER'
            If OptionFlag = T_PURCHASE Then
                ' Both sides post the same TxtAMOUNT. A purchase debits the trading account and
                ' credits the party; any other bill does the reverse.
                PostEntToBal(TradAccId, DEBIT, ADDITION, TxtAMOUNT.Value())
                PostEntToBal(PartyID, CREDIT, ADDITION, TxtAMOUNT.Value())
            Else
                PostEntToBal(PartyID, DEBIT, ADDITION, TxtAMOUNT.Value())
                PostEntToBal(TradAccId, CREDIT, ADDITION, TxtAMOUNT.Value())
            End If
            VC_KST = Nothing
            ' Object(9) gives ten slots, indexes 0 to 9, addressed through the L* index constants.
            VC_KST = New Object(9) {}
            VC_KST(LDATE) = DtDATE.SetDateInSaveFormat
            ' The second date slot receives the same bill date.
            VC_KST(LADATE) = VC_KST(LDATE)
            VC_KST(LDBACC) = IIf(OptionFlag = T_PURCHASE, TradAccId, PartyID)
            VC_KST(LAMNT) = TxtAMOUNT.Value()
            VC_KST(LREFNO) = TxtBILL.Text.Trim()
            VC_KST(LCRACC) = IIf(OptionFlag = T_PURCHASE, PartyID, TradAccId)
            ' Both remarks are joined with one space, so two empty remarks still give " ".
            VC_KST(LREMARK) = TxtREMARK.Text.Trim() & " " & TxtREMARK1.Text.Trim()
            VC_KST(LLINK) = PSTabID
            ' The debit and credit accounts set above mirror the balance postings, and the ledger
            ' type is L_PURCHASE or L_SALE.
            PostToLedg(VC_KST, False, IIf(OptionFlag = T_PURCHASE, L_PURCHASE, L_SALE))
            Return True
        Catch ex As Exception
            ' The message comes from Err.Description, and control falls through to the final
            ' Return False.
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
        Return False
    End Function
    Private Sub BTNSAVE_Click(sender As Object, e As EventArgs) Handles Btnsave.Click
        Try
            ' The lock check runs only when the date text yields a month from 1 to 12.
            ' LockSetupArr column 6 guards purchases and column 7 guards sales, and a value of 1
            ' blocks the save.
            Dim M As Integer = Month(DtDATE.Text)
            If M >= 1 And M <= 12 Then
                If OptionFlag = T_PURCHASE Then
                    If LockSetupArr(M, 6) = 1 Then
                        MsgBox("You can not insert record in this month !", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                ElseIf OptionFlag = T_SALES Then
                    If LockSetupArr(M, 7) = 1 Then
                        MsgBox("You can not insert record in this month !", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                End If
            End If

            ' The mode from before the save is restored after SaveBill, so UpdtDgRow sees whether
            ' this was a new bill or an edit.
            Dim xFlg As Boolean = ModifyFlag
            If Not SaveBill() Then Exit Sub
            ModifyFlag = xFlg
            ' Grid refresh, disabling the controls and returning through BTNBACK_Click run only
            ' after SaveBill succeeds, and in this order.
            Call UpdtDgRow(0, Nothing)
            Call DisableCtrl()
            BTNBACK_Click(sender, e)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
    End Sub
End Class
End Namespace
