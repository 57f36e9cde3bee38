Namespace ValriLio
Partial Public Class GoodsItems
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter moves on to the next field, as on the other entry forms.
    ''' </summary>
    Private Sub EntryField_KeyDown(sender As Object, e As KeyEventArgs) Handles CboBTYPE1.KeyDown, CboTAXES1.KeyDown, ChkExmpt.KeyDown, RdFinProd.KeyDown, RdGd.KeyDown, RdKgs.KeyDown, RdMeters.KeyDown, RdRawMat.KeyDown, RdServ.KeyDown, RdTradItem.KeyDown, rdNos.KeyDown, rdOthr.KeyDown, rdWorkInPrc.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

End Class
End Namespace
