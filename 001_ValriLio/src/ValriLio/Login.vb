Namespace ValriLio
Partial Public Class Login
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label94 As Label
    Friend WithEvents Label95 As Label
    Friend WithEvents btnCross As Label
    Friend WithEvents Label96 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents lblDownloadUpdt As Label
    Friend WithEvents lblAuBank As Label
    Friend WithEvents PictureBox4 As PictureBox

    ''' <summary>
    ''' Errors from either release are swallowed, so closing never fails because of them.
    ''' </summary>
    Private Sub FrmLOGIN_FormClosing(sender As Object, e As FormClosingEventArgs)
        Try
            Tool.structM.DisposeConnection(Tool.structM)
        Catch ex As Exception

        End Try
        ' A separate Try block means a failure releasing structM still lets structCQ be released.
        Try
            Tool.structCQ.DisposeConnection(Tool.structCQ)
        Catch ex As Exception

        End Try

    End Sub

End Class
End Namespace
