' Passes key presses to a shared key handler, and fills the file box from an open-file dialog
' before moving focus to the process button.
Imports App.Forms

Namespace App
Partial Public Class DbSearchForm
    Inherits Form

    Private Sub HandleKeyDown(y As Object, z As KeyEventArgs)
        DataHelpers.ProcessKey(y, z.KeyCode)
    End Sub

    Private Sub BrowseFile(y As Object, z As EventArgs)
        Try
            Dim aa As New OpenFileDialog
            aa.Filter = Localization.StringTable.StringEntry10834()
            ' Any result other than Cancel keeps the chosen path.
            If Not aa.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                CType(txtFile, TextBox).Text = aa.FileName
                btnProcess.Focus()
            End If
        Catch ex As Exception
            ' Failures show the Err object's description in a critical message box.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
End Namespace
