' Merges one account into another by moving its transaction rows to the target account's id. The
' merge handler checks that both lookup boxes are filled, that their fourth help values match and
' that their ids differ. It then reads the target's code, group, open date and SBT from Ac_Mast
' and writes them into trn_main, STK_JV and Gl_Trnmain rows that carry the source id. Closing the
' form, by button or key, restores the main form's controls.
Namespace App.Forms
Public Class AccountMergeForm

    ''' <summary>
    ''' NewId holds the source id from FromAccountBox and PrevId the target id from ToAccountBox,
    ''' each taken from the last entry of that box's help values.
    ''' </summary>
    Dim PrevId, NewId As Integer

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns "" for Nothing or DBNull, otherwise the text with each single quote doubled so it
    ''' fits inside a quoted SQL literal, e.g. A'B becomes A''B.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value).Replace("'", "''")
    End Function

    Private Sub btn_Click(sender As Object, e As EventArgs) Handles MergeButton.Click
        Dim Rs As OleDb.OleDbDataReader
        Dim Cm As OleDb.OleDbCommand
        Dim Sq As String
        Dim DbCon As OleDb.OleDbConnection = Nothing

        If (FromAccountBox.Text.Trim = String.Empty) Or (ToAccountBox.Text.Trim = String.Empty) Then
            MsgBox("Account Field Should Not Be Empty....Press F6...To Select A/C...", vbCritical)
            FromAccountBox.Focus()
            Exit Sub
        End If
        Try
            ' Index 3 of each box's help values is parsed as a number and compared as the
            ' currency; if either value cannot be converted, the check is skipped and the merge
            ' goes on.
            Dim FromValue As Double = CDbl(FromAccountBox.HelpValues(3))
            Dim ToValue As Double = CDbl(ToAccountBox.HelpValues(3))
            If FromValue = ToValue Then
            Else
                MsgBox("Currency Not Match " & FromValue & " and " & ToValue & ". Merge Not Possible...", vbCritical, "Currency Not Match")
                FromAccountBox.Focus()
                Exit Sub
            End If
        Catch ex As Exception
        End Try

        NewId = FromAccountBox.HelpValues(UBound(FromAccountBox.HelpValues))
        PrevId = ToAccountBox.HelpValues(UBound(ToAccountBox.HelpValues))

        If NewId = PrevId Then
            MsgBox("Account Code is Same....Merge Not Possible...", vbCritical)
            FromAccountBox.Focus()
        Else
            ' Only the target account's row is read; its fields feed every update below.
            Cm = New OleDb.OleDbCommand("Select [Code],[Grp_Code],[AC_OpenDT],[SBT] from [Ac_Mast] where id=" & PrevId, DataHelpers.ConnectionHolder.connectionString)
            Rs = Cm.ExecuteReader
            Try
            Rs.Read()

            ' This update must run before the AmtId updates, because it matches rows on
            ' AmtId=NewId and also records the target id in GLJVNO.
            Sq = "update trn_main set [Party]='" & SqlText(Rs("Code").ToString.Trim) & "'," & _
                                      "Bank='" & SqlText(Rs("Grp_Code").ToString.Trim) & "'," & _
                                      "PMTNO='" & SqlText(Rs("AC_OpenDT")) & "'," & _
                                      "Location='" & SqlText(Rs("Grp_Code").ToString.Trim) & "'," & _
                                      "Sscode='" & SqlText(Rs("SBT")) & "'," & _
                                      "GLJVNO=" & PrevId & " where AmtId=" & NewId

            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, Sq, True, True, "")

            ' From here each statement also sets AmtId to PrevId, so the rows it touches no longer
            ' match AmtId=NewId in later statements.
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, "update [trn_main] set [Party]='" & SqlText(Rs("Code").ToString.Trim) & "'," & "Addl_Amt2='" & SqlText(Rs("Grp_Code").ToString.Trim) & "'" & "," & "AmtId=" & PrevId & " where AmtId=" & NewId, True, True, "")
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, "update [trn_main] set [Party]='" & SqlText(Rs("Code").ToString.Trim) & "'," & "AmtId=" & PrevId & " where AmtId=" & NewId, True, True, "")
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, "update [trn_main] set [Party]='" & SqlText(Rs("Code").ToString.Trim) & "'," & "Addl_Amt2='" & SqlText(Rs("Grp_Code").ToString.Trim) & "'" & "," & "AmtId=" & PrevId & " where AmtId=" & NewId, True, True, "")

            '********************* STK JV ***********************
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, "update STK_JV set [Customer]='" & SqlText(Rs("Code").ToString.Trim) & "'," & "Currency1='" & SqlText(Rs("Grp_Code").ToString.Trim) & "'," & "AmtId=" & PrevId & " where AmtId=" & NewId, True, True, "")

            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, "update Gl_Trnmain set [Party]='" & SqlText(Rs("Code").ToString.Trim) & "'," & "AmtId=" & PrevId & " where AmtId=" & NewId, True, True, "")

            Finally
            ' Runs even if an update throws, so the command and reader are always handed to
            ' CloseDbObjects; no connection was opened here, so DbCon is Nothing.
            Call DataHelpers.CloseDbObjects(Cm, Rs, DbCon)
            End Try
            ' The main form's current row is refreshed only after a merge; the form then closes on
            ' both branches.
            Global.App.Forms2.MainForm.ComingForm.RefreshRow()
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Whatever closes the form, the main form's BE panel is shown again, FUNC drops down and B1
    ''' gets focus.
    ''' </summary>
    Private Sub FrmAccMerge_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Global.App.Forms2.MainForm.Instance.BE.Visible = True
        Global.App.Forms2.MainForm.Instance.FUNC.ShowDropDown()
        Global.App.Forms2.MainForm.Instance.B1.Select()
    End Sub

    Private Sub FrmAccMerge_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then
            Call btn_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or e.Alt And e.KeyCode = Keys.F4 Then
            e.Handled = True
            Call btn_exit_Click(sender, e)
        End If
    End Sub

    Private Sub FrmAccMerge_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The form is hidden while ArrangeChildForm places it.
        Me.Hide()
        DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
        Global.App.Forms2.MainForm.Instance.CompNm.Text = TitleLabel.Text
        FromAccountBox.DbSourcePath = DataHelpers.BasePath
        ToAccountBox.DbSourcePath = DataHelpers.BasePath
        ' Column widths scale with ScaleFactor, e.g. 140 at a factor of 1.25 gives 175; the two
        ' width-1 columns stay 1 pixel wide at any scale.
        FromAccountBox.DbFieldWidth = {CInt(140 * DataHelpers.ScaleFactor), CInt(60 * DataHelpers.ScaleFactor), CInt(60 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 1, 1, CInt(15 * DataHelpers.ScaleFactor)}
        ToAccountBox.DbFieldWidth = {CInt(140 * DataHelpers.ScaleFactor), CInt(60 * DataHelpers.ScaleFactor), CInt(60 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 1, 1, CInt(15 * DataHelpers.ScaleFactor)}
        FromAccountBox.Focus() 'Account  
    End Sub

End Class
End Namespace
