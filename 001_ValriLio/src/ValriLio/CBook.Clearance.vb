Namespace ValriLio
Partial Public Class CBook
    Inherits System.Windows.Forms.Form

    Private Sub BtnBClr_Click(sender As Object, e As EventArgs) Handles BtnBClr.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        ' Show is modeless, so this form is disabled while the clearance window works on the
        ' selected row's values.
        Me.Enabled = False
        GBClrINVOICE.BOption = "C"
        GBClrINVOICE.PartyName = DGrdLst.CurrentRow.Cells(DgPARTYNM.Name).Value
        GBClrINVOICE.ChequeNo = DGrdLst.CurrentRow.Cells(DgCHQNO.Name).Value
        GBClrINVOICE.BDate = DGrdLst.CurrentRow.Cells(DDgDate.Name).Value
        GBClrINVOICE.BAmount = DGrdLst.CurrentRow.Cells(DgPAMOUNT.Name).Value
        GBClrINVOICE.PartyID = DGrdLst.CurrentRow.Cells(DgPARTYID.Name).Value
        GBClrINVOICE.BankId = DGrdLst.CurrentRow.Cells(DgBANK.Name).Value
        GBClrINVOICE.BlinkId = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
        GBClrINVOICE.Show()
    End Sub
    Private Sub btnOldInvClear_Click(sender As Object, e As EventArgs) Handles btnOldInvClear.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        Me.Enabled = False
        ClrINVOICE.BOption = "C"
        ClrINVOICE.PartyName = DGrdLst.CurrentRow.Cells(DgPARTYNM.Name).Value
        ClrINVOICE.ChequeNo = DGrdLst.CurrentRow.Cells(DgCHQNO.Name).Value
        ClrINVOICE.BDate = DGrdLst.CurrentRow.Cells(DDgDate.Name).Value
        ClrINVOICE.BAmount = DGrdLst.CurrentRow.Cells(DgPAMOUNT.Name).Value
        ClrINVOICE.PartyID = DGrdLst.CurrentRow.Cells(DgPARTYID.Name).Value
        ClrINVOICE.BankId = DGrdLst.CurrentRow.Cells(DgBANK.Name).Value
        ClrINVOICE.BlinkId = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
        ClrINVOICE.Show()
    End Sub
    Private Sub btnAgencyVoucherClearance_Click(sender As Object, e As EventArgs) Handles btnAgencyVoucherClearance.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        Me.Enabled = False
        GBNClrINVOICE.BOption = "C"
        GBNClrINVOICE.PartyName = DGrdLst.CurrentRow.Cells(DgPARTYNM.Name).Value
        GBNClrINVOICE.ChequeNo = DGrdLst.CurrentRow.Cells(DgCHQNO.Name).Value
        GBNClrINVOICE.BDate = DGrdLst.CurrentRow.Cells(DDgDate.Name).Value
        GBNClrINVOICE.BAmount = DGrdLst.CurrentRow.Cells(DgPAMOUNT.Name).Value
        GBNClrINVOICE.PartyID = DGrdLst.CurrentRow.Cells(DgPARTYID.Name).Value
        GBNClrINVOICE.BankId = DGrdLst.CurrentRow.Cells(DgBANK.Name).Value
        GBNClrINVOICE.BlinkId = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
        GBNClrINVOICE.Show()
    End Sub
    Private Sub btnGSTInvClrInside_Click(sender As Object, e As EventArgs) Handles btnGSTInvClrInside.Click
        ' Clearance opens only after a successful save, and it uses the values on screen instead
        ' of the grid row.
        If SaveRecord() = True Then
            ModifyFlag = True
            Me.Enabled = False
            GBClrINVOICE.BOption = "C"
            GBClrINVOICE.PartyName = TxtParty.Text
            GBClrINVOICE.ChequeNo = TxtCHQNO.Text
            GBClrINVOICE.BDate = DtDate.Text
            GBClrINVOICE.BAmount = TxtAMOUNT.Text
            GBClrINVOICE.PartyID = PartyID
            GBClrINVOICE.BankId = CashID
            GBClrINVOICE.BlinkId = CBookID
            GBClrINVOICE.Show()
        End If
    End Sub

End Class
End Namespace
