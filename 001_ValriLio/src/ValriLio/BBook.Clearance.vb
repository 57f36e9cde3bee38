Namespace ValriLio
Partial Public Class BBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The bank book's pre-GST and agency voucher clearances of the chosen entry, as the cash book's
    ''' buttons open them (BOption "B", the bank book).
    ''' </summary>
    Private Sub btnOldInvClear_Click(sender As Object, e As EventArgs) Handles btnOldInvClear.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        Me.Enabled = False
        ClrINVOICE.BOption = "B"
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
        GBNClrINVOICE.BOption = "B"
        GBNClrINVOICE.PartyName = DGrdLst.CurrentRow.Cells(DgPARTYNM.Name).Value
        GBNClrINVOICE.ChequeNo = DGrdLst.CurrentRow.Cells(DgCHQNO.Name).Value
        GBNClrINVOICE.BDate = DGrdLst.CurrentRow.Cells(DDgDate.Name).Value
        GBNClrINVOICE.BAmount = DGrdLst.CurrentRow.Cells(DgPAMOUNT.Name).Value
        GBNClrINVOICE.PartyID = DGrdLst.CurrentRow.Cells(DgPARTYID.Name).Value
        GBNClrINVOICE.BankId = DGrdLst.CurrentRow.Cells(DgBANK.Name).Value
        GBNClrINVOICE.BlinkId = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
        GBNClrINVOICE.Show()
    End Sub
End Class
End Namespace
