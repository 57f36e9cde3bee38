Namespace ValriLio
''' <summary>
''' Plain stand-in for the vendor's contact window (Login's and MDISAcc's Contact us). CallFromMDI
''' says it was opened from the main window, where it opens as its child.
''' </summary>
Public Class frmContactUs
    Inherits System.Windows.Forms.Form

    Public CallFromMDI As Boolean = False
    Friend WithEvents LblContact As New System.Windows.Forms.Label

    Public Sub New()
        Me.Text = "Contact us"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ClientSize = New System.Drawing.Size(360, 80)
        LblContact.Dock = System.Windows.Forms.DockStyle.Fill
        LblContact.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblContact.Text = "SUPPORT DESK @555-0100"
        Me.Controls.Add(LblContact)
    End Sub

    Private Sub frmContactUs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If CallFromMDI AndAlso Not Me.Modal Then Me.MdiParent = My.Forms.MDISAcc
    End Sub
End Class
End Namespace
