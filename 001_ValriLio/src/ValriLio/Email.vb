Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' Mail merge (MDISAcc, Tools): one mail to each ticked account's e-mail address (PARTY.EMAIL),
''' with the subject, the body (the company macros such as &lt;COMPANYNAME&gt; filled in by
''' eMailModule.ChangeMacroVal) and an optional attachment, sent by eMailModule.SendEmail with the
''' e-mail settings of SOFTSETUP (which may deliver into a pickup folder); each address's result
''' goes to MAILMERGE.TXT in the report folder.
''' </summary>
Public Class Email
    Inherits System.Windows.Forms.Form

    Friend WithEvents DgParty As New DataGridView With {.Location = New Point(8, 8), .Size = New Size(624, 200), .AllowUserToAddRows = False, .RowHeadersVisible = False}
    Friend WithEvents ChkAll As New CheckBox With {.Text = "Select all", .Location = New Point(8, 212), .AutoSize = True}
    Friend WithEvents TxtSubject As New TextBox With {.Location = New Point(90, 238), .Width = 542}
    Friend WithEvents TxtAttach As New TextBox With {.Location = New Point(90, 266), .Width = 542}
    Friend WithEvents TxtBody As New TextBox With {.Location = New Point(90, 294), .Size = New Size(542, 120), .Multiline = True, .ScrollBars = ScrollBars.Vertical}
    Friend WithEvents BtnSend As New Button With {.Text = "F10. &Send", .Location = New Point(440, 422), .Size = New Size(92, 28)}
    Friend WithEvents BtnExit As New Button With {.Text = "E&xit", .Location = New Point(540, 422), .Size = New Size(92, 28)}

    Public Sub New()
        Text = "MAIL MERGE" : KeyPreview = True : ClientSize = New Size(640, 458) : StartPosition = FormStartPosition.CenterScreen
        DgParty.Columns.Add(New DataGridViewCheckBoxColumn With {.Name = "DgTick", .HeaderText = "", .Width = 30})
        DgParty.Columns.Add("DgName", "Account") : DgParty.Columns.Add("DgEmail", "E-mail") : DgParty.Columns.Add("DgSrNo", "SrNo")
        DgParty.Columns("DgName").Width = 300 : DgParty.Columns("DgEmail").Width = 270 : DgParty.Columns("DgSrNo").Visible = False
        DgParty.Columns("DgName").ReadOnly = True : DgParty.Columns("DgEmail").ReadOnly = True
        Controls.AddRange(New Control() {DgParty, ChkAll, New Label With {.Text = "Subject", .Location = New Point(8, 241), .AutoSize = True}, TxtSubject,
                          New Label With {.Text = "Attachment", .Location = New Point(8, 269), .AutoSize = True}, TxtAttach,
                          New Label With {.Text = "Message", .Location = New Point(8, 297), .AutoSize = True}, TxtBody, BtnSend, BtnExit})
    End Sub

    ''' <summary>The e-mail settings and macros, and the accounts that have an e-mail address.</summary>
    Private Sub Email_Load(sender As Object, e As EventArgs) Handles Me.Load
        GetEmailSetupValue()
        SetMacros()
        DgParty.Rows.Clear()
        Dim Cmd As New OleDbCommand("SELECT SRNO, NAME, EMAIL FROM PARTY WHERE EMAIL <> '' ORDER BY NAME", structC.Con)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        While Dr.Read
            DgParty.Rows.Add(False, Dr("NAME") & "", Dr("EMAIL") & "", Dr("SRNO"))
        End While
        DisposeCmd(Cmd, Dr, Nothing)
    End Sub

    Private Sub Email_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MDISAcc.ToolStrip2.Visible = True
    End Sub

    Private Sub Email_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then BtnSend.PerformClick()
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub ChkAll_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAll.CheckedChanged
        For Each Row As DataGridViewRow In DgParty.Rows
            Row.Cells("DgTick").Value = ChkAll.Checked
        Next
    End Sub

    Private Sub BtnSend_Click(sender As Object, e As EventArgs) Handles BtnSend.Click
        DgParty.EndEdit()
        Dim Ticked = DgParty.Rows.Cast(Of DataGridViewRow).Where(Function(R) CBool(R.Cells("DgTick").Value)).ToList
        If Ticked.Count = 0 Then
            MsgBox("SELECT THE ACCOUNTS TO MAIL !", MsgBoxStyle.Critical) : DgParty.Focus() : Exit Sub
        End If
        Dim LogFile As String = IIf(REPORTPATH.Trim = "", DATAPATH, REPORTPATH) & "\MAILMERGE.TXT"
        Dim Sent As Integer = 0
        For Each Row In Ticked
            If SendEmail(Row.Cells("DgEmail").Value & "", TxtAttach.Text.Trim, TxtSubject.Text, ChangeMacroVal(Row.Cells("DgSrNo").Value, TxtBody), False, LogFile) Then Sent += 1
        Next
        MsgBox(Sent & " OF " & Ticked.Count & " MAIL(S) SENT" & vbCrLf & LogFile, MsgBoxStyle.Information)
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
End Class
End Namespace
