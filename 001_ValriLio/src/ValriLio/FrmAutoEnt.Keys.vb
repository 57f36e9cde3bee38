Namespace ValriLio
Partial Public Class FrmAutoEnt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter moves on to the next field, as on the other entry forms.
    ''' </summary>
    Private Sub EntryField_KeyDown(sender As Object, e As KeyEventArgs) Handles CboBTYPE.KeyDown, CboExpFormat.KeyDown, CboHoliday.KeyDown, CboInvType.KeyDown, CboTaxes.KeyDown, CboType.KeyDown, CboVoucType.KeyDown, ChkPCash.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

End Class
End Namespace
