Namespace ValriLio
''' <summary>
''' C/F previous balances (MDISAcc, Tools): the previous year's closing balances of the accounts
''' (and, when asked for, its closing goods and setup) become this year's opening balances through
''' Transactions.BalCrForward, which asks each step and gives the menu back when done.
''' </summary>
Public Class PrevData
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblYears As New Label With {.Location = New Point(12, 15), .Size = New Size(400, 40)}
    Friend WithEvents BtnProceed As New Button With {.Text = "F10. &Proceed", .Location = New Point(212, 65), .Size = New Size(95, 28)}
    Friend WithEvents BtnExit As New Button With {.Text = "E&xit", .Location = New Point(317, 65), .Size = New Size(95, 28)}

    Public Sub New()
        Text = "C/F PREVIOUS BALANCES" : KeyPreview = True : ClientSize = New Size(425, 105)
        FormBorderStyle = FormBorderStyle.FixedDialog : StartPosition = FormStartPosition.CenterScreen
        Controls.AddRange(New Control() {LblYears, BtnProceed, BtnExit})
    End Sub

    Private Sub PrevData_Load(sender As Object, e As EventArgs) Handles Me.Load
        LblYears.Text = "Closing balances of " & CurrYear - 1 & "-" & Format((CurrYear) Mod 100, "00") & " become the opening balances of " & CurrYear & "-" & Format((CurrYear + 1) Mod 100, "00")
    End Sub

    Private Sub PrevData_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MDISAcc.ToolStrip2.Visible = True
    End Sub

    Private Sub PrevData_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then BtnProceed.PerformClick()
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        BalCrForward()
        Me.Close()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
End Class
End Namespace
