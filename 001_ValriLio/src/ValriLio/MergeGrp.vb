Namespace ValriLio
''' <summary>
''' Schedule to schedule (MDISAcc, Tools): the accounts of the schedule (account group) picked first
''' move to the second one, on the debit and the credit side, in the accounts (PARTY) and in the
''' year's balances (BALANCE).
''' </summary>
Public Class MergeGrp
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtFromSch As New MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtToSch As New MyHelpTextBox.MyHelpBox
    Friend WithEvents BtnMerge As New Button With {.Text = "F10. &Move", .Location = New Point(340, 90), .Size = New Size(95, 28)}
    Friend WithEvents BtnExit As New Button With {.Text = "E&xit", .Location = New Point(445, 90), .Size = New Size(95, 28)}

    Public Sub New()
        Text = "SCHEDULE TO SCHEDULE" : KeyPreview = True : ClientSize = New Size(560, 130)
        FormBorderStyle = FormBorderStyle.FixedDialog : StartPosition = FormStartPosition.CenterScreen
        Dim Y As Integer = 15
        For Each Box As MyHelpTextBox.MyHelpBox In {TxtFromSch, TxtToSch}
            Box.Location = New Point(150, Y) : Box.Size = New Size(330, 22)
            Box.DbSourceType = DbSrcTy.COMPPATH : Box.DbSourceFile = "ACCDATA.mdb" : Box.DbTableName = "ACCOUNT"
            Box.DbFieldNames = New String() {"NAME", "HEADNM", "SRNO"}
            Box.DbFieldWidth = New Integer() {260, 160, 1}
            Box.DbGridHeadText = New String() {"NAME", "HEAD", "SRNO"}
            Y += 32
        Next
        Controls.AddRange(New Control() {New Label With {.Text = "Accounts of schedule", .Location = New Point(12, 18), .AutoSize = True}, TxtFromSch,
                          New Label With {.Text = "Move to schedule", .Location = New Point(12, 50), .AutoSize = True}, TxtToSch, BtnMerge, BtnExit})
    End Sub

    Private Sub MergeGrp_Load(sender As Object, e As EventArgs) Handles Me.Load
        TxtFromSch.DbSourcePath = COMPPATH : TxtToSch.DbSourcePath = COMPPATH
    End Sub

    Private Sub MergeGrp_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MDISAcc.ToolStrip2.Visible = True
    End Sub

    Private Sub MergeGrp_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then BtnMerge.PerformClick()
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Shared Function PickedId(ByVal xBox As MyHelpTextBox.MyHelpBox) As Integer
        If xBox.Text.Trim = "" OrElse IsNothing(xBox.HelpValues) Then Return 0
        Return Val(xBox.HelpValues(xBox.HelpValues.Length - 1) & "")
    End Function

    Private Sub BtnMerge_Click(sender As Object, e As EventArgs) Handles BtnMerge.Click
        Dim FromId As Integer = PickedId(TxtFromSch), ToId As Integer = PickedId(TxtToSch)
        If FromId = 0 Or ToId = 0 Then
            MsgBox("SELECT BOTH SCHEDULES !", MsgBoxStyle.Critical) : TxtFromSch.Focus() : Exit Sub
        ElseIf FromId = ToId Then
            MsgBox("FROM SCHEDULE AND TO SCHEDULE SHOULD NOT BE SAME !", MsgBoxStyle.Critical) : TxtToSch.Focus() : Exit Sub
        End If
        If MsgBox("Do you wish to move the accounts of " & TxtFromSch.Text & " to " & TxtToSch.Text & " ?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Dim ToName As String = GetValueP(structC.Con, "SELECT NAME FROM ACCOUNT WHERE SRNO = ?", ToId) & ""
        Dim Moved As Integer = Val(GetValueP(structC.Con, "SELECT COUNT(*) FROM PARTY WHERE DBSIDE = ? OR CRSIDE = ?", FromId, FromId) & "")
        DBQueryP(structC.Con, "UPDATE PARTY SET DBSIDE = ?, DBGROUP = ? WHERE DBSIDE = ?", ToId, ToName, FromId)
        DBQueryP(structC.Con, "UPDATE PARTY SET CRSIDE = ?, CRGROUP = ? WHERE CRSIDE = ?", ToId, ToName, FromId)
        DBQueryP(structY.Con, "UPDATE BALANCE SET DBID = ?, DBNAME = ? WHERE DBID = ?", ToId, ToName, FromId)
        DBQueryP(structY.Con, "UPDATE BALANCE SET CRID = ?, CRNAME = ? WHERE CRID = ?", ToId, ToName, FromId)
        MsgBox(Moved & " ACCOUNT(S) MOVED TO " & ToName, MsgBoxStyle.Information)
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
End Class
End Namespace
