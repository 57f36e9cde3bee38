Namespace ValriLio
Partial Public Class SoftSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter moves on to the next field, as on the other entry forms.
    ''' </summary>
    Private Sub EntryField_KeyDown(sender As Object, e As KeyEventArgs) Handles CboAcc1.KeyDown, CboAcc2.KeyDown, CboAcc3.KeyDown, CboAcc4.KeyDown, CboAcc5.KeyDown, CboGrProfAc.KeyDown, CboGrProfAc1.KeyDown, CboInvImg.KeyDown, CboInvType.KeyDown, CboPLNtProfAc.KeyDown, CboPnlAcc.KeyDown, CboSepfAc.KeyDown, CboSptAc.KeyDown, CboStdsAc.KeyDown, CboUForm.KeyDown, ChkBillType.KeyDown, RdBPrntS.KeyDown, RdBPrntU.KeyDown, RdUOthForm.KeyDown, RdUStdForm.KeyDown, cboBank.KeyDown, cboCash.KeyDown, cboUFormat.KeyDown, cboXLSImport.KeyDown, chkPskip.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Esc is the Exit button's key (its caption), whether or not the button is shown.
    ''' </summary>
    Private Sub SoftSetup_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then BtnExit_Click(sender, e)
    End Sub

End Class
End Namespace
