' Saving the form goes through SaveBBook, and only a successful save changes the screen: in edit
' mode the grid row is refreshed and the back handler runs, otherwise the grid is reloaded and the
' new-entry handler resets the form. UpdtPaymentDetails writes the form's checkbox, text and
' radio-button states into the single BBook row whose SRNO equals BBookID. It does this as a
' series of separate UPDATE statements built by string concatenation and run through Tool.DBQuery.
' Checked boxes become 1 or 0, and free text has its single quotes doubled.
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Public Class BBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When SaveBBook returns False nothing else runs, so the form keeps its current values and
    ''' mode.
    ''' </summary>
    Private Sub BTNSAVE_Click(sender As System.Object, e As System.EventArgs) Handles Btnsave.Click
        If SaveBBook() Then
            If ModifyFlag Then
                ' UpdtDgRow runs before the back handler, so the grid row is updated while the
                ' edit context still exists.
                UpdtDgRow(0, Nothing, -1)
                BTNBACK_Click(sender, e)
            Else

                FillGrid()
                BTNNEW_Click(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' CYear defaults to 2015 when the caller omits it, and its value is stored in CYEAR further
    ''' down.
    ''' </summary>
    Private Sub UpdtPaymentDetails(ByVal BBookID As Integer, Optional ByVal CYear As Integer = 2015)
        Dim ret As Boolean = True
        ' Each flag is written as IIf(checked, 1, 0), so a ticked ChkETax stores EASYTAX = 1 and
        ' an unticked one stores 0.
        Tool.DBQuery(Tool.structY.Con, "UPDATE BBook SET [SOFTUPDATE] = " & IIf(ChkUpdt.Checked, 1, 0) & ",[EASYTAX] = " & IIf(ChkETax.Checked, 1, 0) & ",[EASYVAT] = " & IIf(ChkEVat.Checked, 1, 0) & "," & "[ETDSR] = " & IIf(ChkETds.Checked, 1, 0) & ",[EASYAUDIT] = " & IIf(ChkEAudit.Checked, 1, 0) & ",[EASYWEALTH] = " & IIf(ChkEWealth.Checked, 1, 0) & "," & "[SERVTAX] = " & IIf(ChkSTax.Checked, 1, 0) & ",[EINVEST] = " & IIf(ChkeInv.Checked, 1, 0) & ",[EASYROC] = " & IIf(ChkEROC.Checked, 1, 0) & "," & "[EASYCMA] = " & IIf(ChkECma.Checked, 1, 0) & ",[EASYXBRL] = " & IIf(chkeXbrl.Checked, 1, 0) & " WHERE [SRNO] = " & BBookID, True, True, "")
        Tool.DBQuery(Tool.structY.Con, "UPDATE BBook SET [SOFTINSTALL] = " & IIf(ChkInst.Checked, 1, 0) & ",[IEASYTAX] = " & IIf(iChkETax.Checked, 1, 0) & ",[IEASYVAT] = " & IIf(iChkEVat.Checked, 1, 0) & "," & "[IETDSR] = " & IIf(iChkETds.Checked, 1, 0) & ",[IEASYAUDIT] = " & IIf(iChkEAudit.Checked, 1, 0) & ",[IEASYWEALTH] = " & IIf(iChkEWealth.Checked, 1, 0) & "," & "[ISERVTAX] = " & IIf(iChkSTax.Checked, 1, 0) & ",[IEINVEST] = " & IIf(iChkeInv.Checked, 1, 0) & ",[IEASYROC] = " & IIf(iChkEROC.Checked, 1, 0) & "," & "[IEASYCMA] = " & IIf(iChkECma.Checked, 1, 0) & "," & "[IEASYXBRL] = " & IIf(ichkeXbrl.Checked, 1, 0) & " WHERE [SRNO] = " & BBookID, True, True, "")
        ' The numeric control's Value is concatenated without quotes, so LCONT is written as a
        ' number.
        Tool.DBQuery(Tool.structY.Con, "UPDATE BBook SET [SOFTLAN] = " & IIf(ChkLan.Checked, 1, 0) & ",[LEASYOFFICE] = " & IIf(LchkEasyOffice.Checked, 1, 0) & ",[LEASYVAT] = " & IIf(lchkEasyVAT.Checked, 1, 0) & ",[LEINVEST] = " & IIf(lchkeInvest.Checked, 1, 0) & ",[LCONT] = " & txtLANCount.Value() & " WHERE [SRNO] = " & BBookID, True, True, "")
        ' Replace doubles single quotes so the text stays inside its SQL literal; for example,
        ' it's is written as it''s.
        Tool.DBQuery(Tool.structY.Con, "UPDATE BBook SET [SOFTSERVICE] = " & IIf(ChkServ.Checked, 1, 0) & ",[SEASYOFFICE] = " & IIf(SchkEasyOffice.Checked, 1, 0) & ",[SEASYVAT] = " & IIf(SchkEasyVAT.Checked, 1, 0) & ",[SEINVEST] = " & IIf(SchkeInvest.Checked, 1, 0) & ",[SREASON] = '" & Replace(cmbServiceType.Text, "'", "''") & "' WHERE [SRNO] = " & BBookID, True, True, "")
        Tool.DBQuery(Tool.structY.Con, "UPDATE BBook SET [DSC] = " & IIf(chkDSC.Checked, 1, 0) & ",[DSCQTY] = " & txtDSCQty.Value() & " WHERE [SRNO] = " & BBookID, True, True, "")
        Tool.DBQuery(Tool.structY.Con, "UPDATE BBook SET [OTHER] = " & IIf(ChkOther.Checked, 1, 0) & ",[OREASON] = '" & Replace(oPaymentType.Text, "'", "''") & "' WHERE [SRNO] = " & BBookID, True, True, "")
        Tool.DBQuery(Tool.structY.Con, "UPDATE BBook SET [RECEIVEDBY] = '" & Replace(cmbPayRcvdBy.Text, "'", "''") & "' WHERE [SRNO] = " & BBookID, True, True, "")
        Tool.DBQuery(Tool.structY.Con, "UPDATE BBook SET [PAYREMARK] = '" & Replace(txtPayRemark.Text, "'", "''") & "' WHERE [SRNO] = " & BBookID, False, True, "")
        ' Each clearance code is Y when its box is checked, otherwise X when the serial box reads
        ' exactly "NA", and N for any other text. For example, if chkOCLR is unchecked and txtSrNo
        ' is "NA", OCLR becomes X.
        Tool.DBQuery(Tool.structY.Con, "UPDATE BBook SET [OCLR] = '" & IIf(chkOCLR.Checked, "Y", IIf(txtSrNo.Text = "NA", "X", "N")) & "',[VCLR] = '" & IIf(chkVCLR.Checked, "Y", IIf(txtvSrNo.Text = "NA", "X", "N")) & "' WHERE [SRNO] = " & BBookID, False, True, "")

        ' From 2019 on, VCLR is written a second time from txtASrno instead of txtvSrNo. Because
        ' this runs after the earlier update, its value is the one that remains.
        If Tool.CurrYear >= 2019 Then
            Tool.DBQuery(Tool.structY.Con, "UPDATE BBook SET [VCLR] = '" & IIf(chkVCLR.Checked, "Y", IIf(txtASrno.Text = "NA", "X", "N")) & "' WHERE [SRNO] = " & BBookID, False, True, "")
            Tool.DBQuery(Tool.structY.Con, "UPDATE BBook SET [GCLR] = '" & IIf(chkGCLR.Checked, "Y", IIf(txtGSrno.Text = "NA", "X", "N")) & "' WHERE [SRNO] = " & BBookID, False, True, "")
        End If

        Tool.DBQuery(Tool.structY.Con, "UPDATE BBook SET [CYEAR] = " & CYear & " WHERE [SRNO] = " & BBookID, False, True, "")
        ' NEEDTOCHECK stores Y when checked and an empty string otherwise.
        Tool.DBQuery(Tool.structY.Con, "UPDATE BBook SET [NOTUPDATE] = '" & Replace(xNotUpdt, "'", "''") & "', [NEEDTOCHECK] = '" & IIf(chkNeedtoCheck.Checked, "Y", "") & "' WHERE [SRNO] = " & BBookID, False, True, "")

        ' Any exception in this block is caught and discarded. Earlier updates stay written, and
        ' the statements after the failing one are skipped.
        Try
            Dim evc As String = ""
            ' The first checked option in order gives the code letter; if none is checked, an
            ' empty ESET is written.
            If rdEOFull.Checked Then evc = "F" Else If rdEOLight.Checked Then evc = "L" Else If rdEOPopular.Checked Then evc = "P"
            Dim vc As String = ""
            If rdEVatFull.Checked Then vc = "F" Else If rdEVatLight.Checked Then vc = "L" Else If rdEVatPopular.Checked Then vc = "P" Else If rdEVatUlight.Checked Then vc = "U"
            Tool.DBQuery(Tool.structY.Con, "UPDATE BBook SET [ESRNO] = " & txtEOSrNo.Value & ",[ESET] = '" & evc & "' WHERE [SRNO] = " & BBookID, True, True, "")
            Tool.DBQuery(Tool.structY.Con, "UPDATE BBook SET [VSRNO] = " & txtEVATSrno.Value & ",[VSET] = '" & vc & "' WHERE [SRNO] = " & BBookID, True, True, "")
            Tool.DBQuery(Tool.structY.Con, "UPDATE BBook SET [VLCONT] = " & txtLANCountVAT.Value() & " WHERE [SRNO] = " & BBookID, True, True, "")

            ' ASRNO and GSRNO are stored as quoted text, unlike ESRNO and VSRNO, which are
            ' concatenated as numbers.
            Tool.DBQuery(Tool.structY.Con, "UPDATE BBook SET [ASRNO] = '" & Replace(txtASrno.Text, "'", "''") & "' WHERE [SRNO] = " & BBookID, False, True, "")
            Tool.DBQuery(Tool.structY.Con, "UPDATE BBook SET [GSRNO] = '" & Replace(txtGSrno.Text, "'", "''") & "' WHERE [SRNO] = " & BBookID, False, True, "")
        Catch ex As Exception
        End Try


    End Sub

End Class
End Namespace
