Namespace ValriLio
''' <summary>
''' Plain stand-in for the vendor's refer-a-friend window of MDISAcc. The vendor's web service that
''' takes the reference cannot be had here; nothing is sent.
''' </summary>
Public Class Friends
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblFriends As New System.Windows.Forms.Label

    Public Sub New()
        Me.Text = "Refer a Friend"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ClientSize = New System.Drawing.Size(360, 80)
        LblFriends.Dock = System.Windows.Forms.DockStyle.Fill
        LblFriends.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblFriends.Text = "SUPPORT DESK @555-0100"
        Me.Controls.Add(LblFriends)
    End Sub
End Class
End Namespace
