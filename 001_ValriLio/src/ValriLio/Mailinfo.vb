Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The e-mail addresses of the mail panel (PrintOpt's help button): the accounts that have an
''' e-mail address; OK or a double click adds the one chosen to the mail's To box, and closing gives
''' the print options back.
''' </summary>
Public Class Mailinfo
    Inherits System.Windows.Forms.Form

    Friend WithEvents DgMail As New DataGridView
    Friend WithEvents BtnOk As New Button
    Friend WithEvents BtnBack As New Button

    Public Sub New()
        DgMail.SetBounds(3, 3, 514, 300)
        BtnOk.SetBounds(3, 308, 100, 30) : BtnOk.Text = "&OK"
        BtnBack.SetBounds(417, 308, 100, 30) : BtnBack.Text = "&Back"
        ClientSize = New System.Drawing.Size(520, 342)
        Controls.AddRange(New Control() {DgMail, BtnOk, BtnBack})
        KeyPreview = True : Text = "E-MAIL ADDRESS" : StartPosition = FormStartPosition.CenterScreen
    End Sub

    Private Sub Mailinfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DgMail.AllowUserToAddRows = False : DgMail.ReadOnly = True : DgMail.RowHeadersVisible = False
        DgMail.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        If DgMail.Columns.Count = 0 Then DgMail.Columns.Add("DgName", "NAME") : DgMail.Columns.Add("DgEmail", "E-MAIL") : DgMail.Columns(0).Width = 250 : DgMail.Columns(1).Width = 240
        DgMail.Rows.Clear()
        Dim xCmd As New OleDbCommand("SELECT NAME, EMAIL FROM PARTY WHERE EMAIL <> '' ORDER BY NAME", structC.Con)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            DgMail.Rows.Add(xDr("NAME") & "", xDr("EMAIL") & "")
        End While
        DisposeCmd(xCmd, xDr, Nothing)
    End Sub

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click, DgMail.CellDoubleClick
        Dim xOpt As PrintOpt = Application.OpenForms("PrintOpt")
        If Not IsNothing(DgMail.CurrentRow) And Not IsNothing(xOpt) Then
            Dim xTo As String = xOpt.TxtCC.Text.Trim
            xOpt.TxtCC.Text = xTo & IIf(xTo = "", "", ",") & DgMail.CurrentRow.Cells(1).Value
        End If
        Close()
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        Close()
    End Sub

    Private Sub Mailinfo_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dim xOpt As PrintOpt = Application.OpenForms("PrintOpt")
        If Not IsNothing(xOpt) Then xOpt.Enabled = True : xOpt.TxtCC.Focus()
    End Sub

    Private Sub Mailinfo_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Close() Else If e.KeyCode = Keys.Enter Then e.Handled = True : BtnOk.PerformClick()
    End Sub
End Class
End Namespace
