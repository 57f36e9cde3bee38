Namespace ValriLio
''' <summary>
''' Merge account (MDISAcc, Tools): every entry of the account picked first, with its balances,
''' moves to the second one (Transactions.MergeAccount), which then holds both accounts' entries.
''' </summary>
Public Class MergeAcc
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtFromAc As New MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtToAc As New MyHelpTextBox.MyHelpBox
    Friend WithEvents BtnMerge As New Button With {.Text = "F10. &Merge", .Location = New Point(340, 90), .Size = New Size(95, 28)}
    Friend WithEvents BtnExit As New Button With {.Text = "E&xit", .Location = New Point(445, 90), .Size = New Size(95, 28)}

    Public Sub New()
        Text = "MERGE ACCOUNT" : KeyPreview = True : ClientSize = New Size(560, 130)
        FormBorderStyle = FormBorderStyle.FixedDialog : StartPosition = FormStartPosition.CenterScreen
        Dim Y As Integer = 15
        For Each Box As MyHelpTextBox.MyHelpBox In {TxtFromAc, TxtToAc}
            Box.Location = New Point(150, Y) : Box.Size = New Size(330, 22)
            Box.DbSourceType = DbSrcTy.AccYear : Box.DbSourceFile = "ACCYEAR.mdb" : Box.DbTableName = "BALANCE"
            Box.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "SRNO"}
            Box.DbFieldWidth = New Integer() {280, 150, 120, 1}
            Box.DbGridHeadText = New String() {"ACCOUNT", "A/C TYPE", "BALANCE", "SRNO"}
            Y += 32
        Next
        Controls.AddRange(New Control() {New Label With {.Text = "Merge account", .Location = New Point(12, 18), .AutoSize = True}, TxtFromAc,
                          New Label With {.Text = "Into account", .Location = New Point(12, 50), .AutoSize = True}, TxtToAc, BtnMerge, BtnExit})
    End Sub

    Private Sub MergeAcc_Load(sender As Object, e As EventArgs) Handles Me.Load
        TxtFromAc.DbSourcePath = YEARPATH : TxtToAc.DbSourcePath = YEARPATH
    End Sub

    Private Sub MergeAcc_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MDISAcc.ToolStrip2.Visible = True
    End Sub

    Private Sub MergeAcc_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then BtnMerge.PerformClick()
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    ''' <summary>The key (last help value) of the account picked in xBox; 0 when none is.</summary>
    Private Shared Function PickedId(ByVal xBox As MyHelpTextBox.MyHelpBox) As Integer
        If xBox.Text.Trim = "" OrElse IsNothing(xBox.HelpValues) Then Return 0
        Return Val(xBox.HelpValues(xBox.HelpValues.Length - 1) & "")
    End Function

    Private Sub BtnMerge_Click(sender As Object, e As EventArgs) Handles BtnMerge.Click
        Dim FromId As Integer = PickedId(TxtFromAc), ToId As Integer = PickedId(TxtToAc)
        If FromId = 0 Or ToId = 0 Then
            MsgBox("SELECT BOTH ACCOUNTS !", MsgBoxStyle.Critical) : TxtFromAc.Focus() : Exit Sub
        ElseIf FromId = ToId Then
            MsgBox("MERGE ACCOUNT AND INTO ACCOUNT SHOULD NOT BE SAME !", MsgBoxStyle.Critical) : TxtToAc.Focus() : Exit Sub
        End If
        MergeAccount(FromId, ToId)
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
End Class
End Namespace
