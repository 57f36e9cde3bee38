''' <summary>
''' Shows the portal answer saved in SrcFile, as the CASHITCBALANCE option asks.
''' </summary>
Public Class frmShowDetail
    Inherits System.Windows.Forms.Form

    Public SrcFile As String = ""
    Private txtDetail As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill}

    Public Sub New()
        Me.Text = "DETAIL"
        Me.ClientSize = New Size(600, 400)
        Me.Controls.Add(txtDetail)
    End Sub

    Private Sub frmShowDetail_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If My.Computer.FileSystem.FileExists(SrcFile) Then txtDetail.Text = My.Computer.FileSystem.ReadAllText(SrcFile)
    End Sub
End Class
