Namespace ValriLio
''' <summary>
''' Plain stand-in for the vendor's query / suggestion window of MDISAcc (optFlag 2: a query, 1: a
''' suggestion). The vendor's web service that takes them cannot be had here; nothing is sent.
''' </summary>
Public Class Query
    Inherits System.Windows.Forms.Form

    Public optFlag As Integer
    Friend WithEvents LblQuery As New System.Windows.Forms.Label

    Public Sub New()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ClientSize = New System.Drawing.Size(360, 80)
        LblQuery.Dock = System.Windows.Forms.DockStyle.Fill
        LblQuery.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblQuery.Text = "SUPPORT DESK @555-0100"
        Me.Controls.Add(LblQuery)
    End Sub

    Private Sub Query_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = IIf(optFlag = 1, "Suggestion", "Query")
    End Sub
End Class
End Namespace
