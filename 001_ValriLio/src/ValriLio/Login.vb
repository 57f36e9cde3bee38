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
    Private Sub FrmLOGIN_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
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

    ''' <summary>
    ''' Names of the year-activation marker files in LanFilePath (x1FlName: 2019-20 and 2020-21,
    ''' x1FlName21 to x1FlName24: the later years). The vendor issues these markers; their names are not
    ''' in the repository, so none is ever found here and each year's renewal check stays in force.
    ''' </summary>
    Private ReadOnly x1FlName As String = ""
    Private ReadOnly x1FlName21 As String = ""
    Private ReadOnly x1FlName22 As String = ""
    Private ReadOnly x1FlName23 As String = ""
    Private ReadOnly x1FlName24 As String = ""

    ''' <summary>
    ''' Stand-in for the check of the registration file uploaded to the vendor's server for this
    ''' serial number. That server cannot be had here, and a licence-server stand-in always refuses.
    ''' </summary>
    Public Function CheckUpldFile(ByVal xSrNo As String) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' The activation file comes from the vendor only: this program makes no activation key or
    ''' marker, so the request is refused.
    ''' </summary>
    Private Sub CreateActFile(ByVal xSrNo As String)
        MsgBox("Activation for " & xSrNo & " is given by the vendor only.", MsgBoxStyle.Information)
    End Sub

    Private Sub btnBankBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBankBack.Click
        pnlBank.Visible = False
    End Sub


    Private Sub lblDownloadUpdt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDownloadUpdt.Click
        OnlineExeUpdt()
    End Sub
End Class
End Namespace
