' Maps keys to the form's buttons and, on close, shows the parent window's second toolbar again
' and reopens its report drop-down with the lot detail item selected.
Namespace ValriLio
Partial Public Class GLOTREP
    Inherits System.Windows.Forms.Form

    Private Sub GLOTREP_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        MDISAcc.ToolStrip2.Visible = True
        MDISAcc.GREPORTToolStripDropDownButton1.ShowDropDown()
        MDISAcc.GOODSLOTDETAILToolStripMenuItem.Select()
    End Sub
    Private Sub GLOTREP_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F8 Then
            BtnPrnt.PerformClick()
        ElseIf e.KeyCode = Keys.F10 Then
            BtnProceed_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or e.Alt And e.KeyCode = Keys.F4 Then
            e.Handled = True
            btn_exit_Click(sender, e)
        End If
    End Sub
End Class
End Namespace
