' Lets the user pick an Excel workbook whose path fills TxtPath, and routes key presses on four
' option controls to one shared handler.
Imports mySWTOOL
Imports TELRALIX
Imports System.IO

Namespace ValriLio
Partial Public Class G2AIMPORT
    Inherits System.Windows.Forms.Form

#Region "Funciones Privadas"

    Private Sub ChkAll_KeyDown(sender As Object, e As KeyEventArgs) Handles Chkb2b.KeyDown, ChkRemOld.KeyDown, CboMonth.KeyDown, ChkExpndFlag.KeyDown
        ' Only e.KeyCode is passed, so modifier keys held with the press are not forwarded.
        Call Tool.ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub BtnBrw_Click(sender As Object, e As EventArgs) Handles BtnBrw.Click
        Try
            Dim dialog = New OpenFileDialog()
            dialog.Filter = "xlsx File (*.xlsx)|*.xlsx|All Files (*.*)|*.*"
            ' On Cancel, TxtPath keeps its previous value.
            If (dialog.ShowDialog() = DialogResult.Cancel) Then Return
            TxtPath.Text = dialog.FileName
            Chkb2b.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
#End Region

End Class
End Namespace
