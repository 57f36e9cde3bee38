Namespace ValriLio
Partial Public Class GEXPORTG4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All three boxes share this handler, so their key handling stays identical.
    ''' </summary>
    Private Sub ChkAllJW_KeyDown(sender As Object, e As KeyEventArgs) Handles ChkAllJW.KeyDown, ChkMfgToJW.KeyDown, ChkJWToMfg.KeyDown
        Tool.ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub ChkAllJW_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAllJW.CheckedChanged
        ChkMfgToJW.Enabled = IIf(ChkAllJW.Checked, False, True)
        ChkJWToMfg.Enabled = IIf(ChkAllJW.Checked, False, True)
        ' Unticking "all" only re-enables both direction boxes; they stay cleared until ticked
        ' again.
        If ChkAllJW.Checked = True Then
            ChkMfgToJW.Checked = False
            ChkJWToMfg.Checked = False
        End If
    End Sub
End Class
End Namespace
