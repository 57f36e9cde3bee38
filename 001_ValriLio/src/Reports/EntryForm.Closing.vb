' When this form closes, whether through Escape or any other way, the main form gets its label
' shown again, its combo box drop-down reopened and its text box selected.
Namespace Reports
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents dgDisc As System.Windows.Forms.DataGridViewTextBoxColumn

    Private Sub RestoreDropDownOnClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Global.App.Forms2.MainForm.GetMainFrm.Label9.Visible = True
        Global.App.Forms2.MainForm.GetMainFrm.ComboBox9.ShowDropDown()
        Global.App.Forms2.MainForm.GetMainFrm.TextBox5.Select()
    End Sub

    Private Sub HandleEscapeKey(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Marking Escape as handled stops it from being processed further before the form
            ' closes.
            e.Handled = True
            CloseForm(sender, e)
        End If
    End Sub

    Private Sub CloseForm(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

End Class
End Namespace
