Namespace ValriLio
Partial Public Class SubGoods
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter moves on to the next field, as on the other entry forms.
    ''' </summary>
    Private Sub EntryField_KeyDown(sender As Object, e As KeyEventArgs) Handles RdLatest.KeyDown, RdMaster.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

End Class
End Namespace
