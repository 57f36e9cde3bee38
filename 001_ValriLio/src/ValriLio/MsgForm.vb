Namespace ValriLio
''' <summary>
''' Plain stand-in for the vendor's renewal / payment notice that Login and MDISAcc show after a
''' failed licence or renewal check (that billing service cannot be had here). It only shows the
''' notice title and closes; it registers nothing.
''' </summary>
Public Class MsgForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblMessage As New System.Windows.Forms.Label
    Friend WithEvents BtnOk As New System.Windows.Forms.Button

    Public Sub New()
        Me.Text = "ValriLio"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ClientSize = New System.Drawing.Size(360, 110)
        LblMessage.SetBounds(10, 10, 340, 55)
        LblMessage.Text = "Renewal / payment pending"
        BtnOk.SetBounds(275, 75, 75, 25)
        BtnOk.Text = "OK"
        BtnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.AcceptButton = BtnOk
        Me.Controls.AddRange(New System.Windows.Forms.Control() {LblMessage, BtnOk})
    End Sub
End Class
End Namespace
