Namespace ValriLio
Partial Public Class FrmNEWUSER
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter moves on to the next field, as on the other entry forms.
    ''' </summary>
    Private Sub EntryField_KeyDown(sender As Object, e As KeyEventArgs) Handles ChkAddBBook.KeyDown, ChkAddBchq.KeyDown, ChkAddCBook.KeyDown, ChkAddCPaid.KeyDown, ChkAddComp.KeyDown, ChkAddInv.KeyDown, ChkAddJV.KeyDown, ChkAddParty.KeyDown, ChkAddPurc.KeyDown, ChkDelComp.KeyDown, ChkDelParty.KeyDown, ChkEmailInv.KeyDown, ChkImpSlp.KeyDown, ChkModBBook.KeyDown, ChkModBchq.KeyDown, ChkModCBook.KeyDown, ChkModCPaid.KeyDown, ChkModComp.KeyDown, ChkModInv.KeyDown, ChkModJV.KeyDown, ChkModOpBal.KeyDown, ChkModParty.KeyDown, ChkModPurc.KeyDown, ChkPrintInv.KeyDown, ChkRBS.KeyDown, ChkRBank.KeyDown, ChkRCash.KeyDown, ChkRDAc.KeyDown, ChkRGenLed.KeyDown, ChkRJV.KeyDown, ChkROutReg.KeyDown, ChkRPReg.KeyDown, ChkRPnl.KeyDown, ChkRSReg.KeyDown, ChkRSTReg.KeyDown, ChkRStkTrd.KeyDown, ChkRTrd.KeyDown, ChkRTrial.KeyDown, ChkRVATP.KeyDown, ChkRVATS.KeyDown, ChkRemBBook.KeyDown, ChkRemBchq.KeyDown, ChkRemCBook.KeyDown, ChkRemCPaid.KeyDown, ChkRemInv.KeyDown, ChkRemJV.KeyDown, ChkRemPurc.KeyDown, ChkViewBBook.KeyDown, ChkViewBChq.KeyDown, ChkViewCBook.KeyDown, ChkViewCPaid.KeyDown, ChkViewInv.KeyDown, ChkViewJV.KeyDown, ChkViewPurc.KeyDown, ChkViewSetup.KeyDown, cboUsrType.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

End Class
End Namespace
