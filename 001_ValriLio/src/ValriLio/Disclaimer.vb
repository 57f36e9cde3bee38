Namespace ValriLio
''' <summary>
''' The window of Login's "Read Disclaimer before use of Software" link. The disclaimer's own text
''' is not in the repository; the window shows the program's notice.
''' </summary>
Public Class Disclaimer
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblDisclaimer As New System.Windows.Forms.Label

    Public Sub New()
        Me.Text = "Disclaimer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ClientSize = New System.Drawing.Size(420, 120)
        LblDisclaimer.Dock = System.Windows.Forms.DockStyle.Fill
        LblDisclaimer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblDisclaimer.Text = "Read Disclaimer before use of Software"
        Me.Controls.Add(LblDisclaimer)
    End Sub
End Class
End Namespace
