' Moves records from one selected schema number to another. The user picks a source and a target
' in two search boxes, and the third help value of each pick supplies the schema number. The radio
' choice sets the lookup condition of both boxes and picks which update statement the merge runs.
' The merge checks the inputs and asks for confirmation first. Closing the form restores controls
' on the main form.
Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization

Namespace Reports
Public Class MergeForm2
    ''' <summary>
    ''' Both fields are set from HelpValues index 2 on each merge click and are read only within
    ''' that click.
    ''' </summary>
    Dim FromSch As Integer
    Dim ToSch As Integer

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnMerge_Click(sender As Object, e As EventArgs) Handles BtnMerge.Click

        ' Or evaluates both sides, so an empty source or an empty target stops the merge.
        If TxtFromSearch.Text.Trim = "" Or TxtToSearch.Text.Trim = "" Then
            MsgBox("Pick Schema Correctly", MsgBoxStyle.Critical)
            TxtFromSearch.Focus()
            Exit Sub
        End If

        ' CInt throws if a help value is not numeric.
        FromSch = CInt(TxtFromSearch.HelpValues(2))
        ToSch = CInt(TxtToSearch.HelpValues(2))

        ' For example, two picks that both give 5 stop here before any update runs.
        If FromSch = ToSch Then
            MsgBox("Same Schema Not Eligible", MsgBoxStyle.Critical)
            TxtFromSearch.Focus()
            Exit Sub
        End If


        If MsgBox("Are you Sure Want to Continue?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' With RdDb the match is on the code alone; otherwise code and type are compared with
            ' the target text followed by CREDIT.
            If RdDb.Checked = True Then
                ' Doubling single quotes keeps a name like O'Neil inside the SQL literal.
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.OraDbCn, "SET SCHEMA " & ToSch & " WHERE UPPER(GBCODE)='" & TxtToSearch.Text.Replace("'", "''") & "' AND SCHM=" & FromSch, True, True, "")
            Else
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.OraDbCn, "SET SCHEMA " & ToSch & " WHERE UPPER(GBCODE)||GBTYPE='" & TxtToSearch.Text.Replace("'", "''") & "'||'CREDIT' AND SCHM=" & FromSch, True, True, "")
            End If
            MsgBox("Book Cat Updated from " & TxtFromSearch.Text & " to " & TxtToSearch.Text & StringTable.GetString4934(), MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub MergeForm2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        My.Forms.MainForm.BtnMerge.Visible = True
        ' In auto-exec mode the schema drop-down and focus steps are skipped.
        If DataHelpers.GL_AutoExecMode = False Then
            My.Forms.MainForm.LblSchemaSwitch.ShowDropDown()
            My.Forms.MainForm.Lbl_schema.Select()
        End If
    End Sub

    Private Sub MergeForm2_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then
            Call BtnMerge_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or e.Alt = True And e.KeyCode = Keys.F4 Then
            e.Handled = True
            Call BtnExit_Click(sender, e)
        End If
    End Sub

    Private Sub MergeForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form stays hidden while it is arranged and its search paths are set, then it is
        ' shown.
        Me.Hide()
        DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
        My.Forms.MainForm.LblTitle.Text = LblTitle.Text

        TxtFromSearch.DbSourcePath = DataHelpers.BasePath
        TxtToSearch.DbSourcePath = DataHelpers.BasePath

        Me.Show()
        TxtFromSearch.Focus()
    End Sub

    Private Sub RdDb_CheckedChanged(sender As Object, e As EventArgs) Handles RdDb.CheckedChanged
        ' Both boxes always receive the same condition, so source and target come from one list.
        If RdDb.Checked = True Then
            TxtFromSearch.DbCondition = StringTable.ResourceString14075()
            TxtToSearch.DbCondition = StringTable.ResourceString14075()
        Else
            TxtFromSearch.DbCondition = StringTable.ResourceString14069()
            TxtToSearch.DbCondition = StringTable.ResourceString14069()
        End If
    End Sub

    Private Sub RdCredit_KeyDown(sender As Object, e As KeyEventArgs) Handles RdCredit.KeyDown, RdDb.KeyDown
        DataHelpers.KEY_DOWN(sender, e.KeyCode)
    End Sub

End Class
End Namespace
