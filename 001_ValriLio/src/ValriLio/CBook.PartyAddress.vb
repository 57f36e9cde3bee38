' Handlers on the ledger form for a party's address and for the bills receivable/payable screen.
' Every Party statement here is keyed on PartyID, so PartyID must point at the chosen party before
' the save button is pressed or the party name changes. Saving writes address and contact fields,
' then state, then the two serial numbers, each as a separate UPDATE. It then returns through the
' back-button handler. A change of party name refreshes the address panel, the excise-type combo
' and the fixed-asset deduction combo.
Imports MessagingToolkit.QRCode.Codec
Imports MessagingToolkit.QRCode.Codec.Data
Imports Microsoft.Office.Interop
Imports myGTOOL

Namespace ValriLio
Partial Public Class CBook
    Inherits System.Windows.Forms.Form

#Region "   ADDRESS DETAIL - LEDGER MODULE"
    Private Sub BtnUpdtAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdtAdd.Click
        ' Each single quote is doubled so text such as "it's" becomes "it''s" and stays inside its
        ' SQL literal. BUILDNO and TELEX are written untrimmed, unlike the other fields.
        DBQuery(structC.Con, "UPDATE Party SET BUILDNO = '" & txtbuildno.Text.Replace("'", "''") & "',ADD1='" & TxtADD1.Text.Trim.Replace("'", "''") & "',ADD2='" & TxtADD2.Text.Trim.Replace("'", "''") & "',AREA='" & TxtAREA.Text.Trim.Replace("'", "''") & "',CITY='" & cbocity.Text.Trim.Replace("'", "''") & "',PIN='" & TxtPIN.Text.Trim.Replace("'", "''") & "',TELEX='" & TxtTELEX.Text.Replace("'", "''") & "',PAGER='" & TxtPAGER.Text.Trim.Replace("'", "''") & "',EMAIL='" & TxtEMAIL.Text.Trim.Replace("'", "''") & "', PHONE='" & TxtPHONE.Text.Trim.Replace("'", "''") & "' WHERE SRNO=" & PartyID, True, True, "")
        DBQuery(structC.Con, "UPDATE Party SET " & _
            "STATE='" & CboState.Text.Replace("'", "''") & "' WHERE SRNO=" & PartyID, False, True, "")

        'FIXED ASSET SERIAL NO., EXCISE VALUE SERIAL NO. STORED IN D1, D2 FIELD OF PARTY 
        DBQuery(structC.Con, "UPDATE PARTY SET D1='" & txtESrNo.Text.Replace("'", "''") & "', D2='" & txtxVSrNo.Text.Replace("'", "''") & "' WHERE SRNO = " & PartyID, True, True, "")
        MsgBox("Address detail of '" & TxtParty.Text & "' is updated successfully ...", MsgBoxStyle.Information)
        ' Reuses the back button's handler to leave the address panel after saving.
        btnPartyAdrBack_Click(sender, e)
    End Sub

    Private Sub TxtParty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtParty.TextChanged
        ' The address panel is refreshed first. The excise type is then loaded only when not in
        ' modify mode.
        ShowAddressDet()
        Try
            'SHOW EXCISE TYPE OF PARTY
            If TxtParty.Text.Trim <> "" And ModifyFlag = False Then
                ' Converts the stored EXTYPE code into a combo position: 3→1, 2→2, 1→3, 5→4, and
                ' any other value→0. For example, a stored 5 selects item 4. If the lookup throws,
                ' the empty Catch leaves the combo as it was.
                Dim AX As Integer = GetValue(structC.Con, "SELECT EXTYPE FROM PARTY WHERE SRNO = " & PartyID, True)
                If AX = 3 Then
                    AX = 1
                ElseIf AX = 2 Then
                    AX = 2
                ElseIf AX = 1 Then
                    AX = 3
                ElseIf AX = 5 Then
                    AX = 4
                Else
                    AX = 0
                End If
                CboEXType.SelectedIndex = AX
            End If
        Catch
        End Try

        Try
            'IF MENU OPTON FLAG IS BPAYSLIP/CRECEIPT THEN
            If OptionFlag = Transactions.BPAYSLIP_CRECEIVED Then
                'CHECK IF FIXED ASSET CASH/DISCT IN VOUCHER IS SELECTED
                If TxtParty.Text.Trim <> "" Then
                    ' Only fixed-asset parties show the deduction choice. For other parties it is
                    ' hidden and reset to item 0, so an earlier selection is not carried forward.
                    If PType = Transactions.T_FIXEDASSET Then
                        LblFxDed.Visible = True
                        CmbFxDed.Visible = True
                    Else
                        LblFxDed.Visible = False
                        CmbFxDed.Visible = False
                        CmbFxDed.SelectedIndex = 0
                    End If
                End If
            Else
                ' Outside BPAYSLIP_CRECEIVED, the deduction combo always goes back to item 0.
                CmbFxDed.SelectedIndex = 0
            End If
        Catch
        End Try
    End Sub
#End Region

#Region "   BILLS RECEIVABLE - PAYABLE ACCOUNTS"
    Private Sub CboExec_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboExec.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub ChkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAll.CheckedChanged
        For ICtr As Integer = 0 To DGrdLst.RowCount - 1
            'BOOKS INFORMATION
            DGrdLst.Item(DgRCFLAG.Name, ICtr).Value = ChkAll.Checked
        Next ICtr
        ' Sets the same flag on every BBOOK row, because the statement has no WHERE, to match the
        ' grid ticks above.
        DBQuery(structY.Con, "UPDATE BBOOK SET RCFLAG = " & ChkAll.Checked, True, True, "")
    End Sub

    Private Sub btnDscRcpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDscRcpt.Click
        ' The flag is set before the receipt report is opened.
        DscRcptFlag = True
        plbs.ViewReport(CInt(plbs.PRN_CRECEIPTPAY), Me, True, False, False)
    End Sub

    Private Sub TxtDSCQtyx_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDSCQtyx.LostFocus
        ' Copies the typed quantity into txtDSCQty once focus leaves the box.
        txtDSCQty.Text = TxtDSCQtyx.Text
    End Sub
#End Region

End Class
End Namespace
