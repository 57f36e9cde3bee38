Namespace ValriLio
''' <summary>
''' The income-tax online tool's download buttons: each starts oletax.exe (ETOLModule.CallOLEtaxModule)
''' for the chosen assessment year with its option — ITR-V, the ITR form, the profile.
''' </summary>
Partial Public Class FrmReturnDet
    Inherits System.Windows.Forms.Form

    Private Sub btnITRV_Click(sender As Object, e As EventArgs) Handles btnITRV.Click
        If CallOLEtaxModule("ITRV", True) Then GetITRVFile("ITR-V")
    End Sub

    Private Sub btnITRForm_Click(sender As Object, e As EventArgs) Handles btnITRForm.Click
        CallOLEtaxModule("ITRFORM", True)
    End Sub

    Private Sub btnProfileData_Click(sender As Object, e As EventArgs) Handles btnProfileData.Click
        If CallOLEtaxModule("ASSPROFILE", True) Then
            txtAssPAN.Text = GSTOLModule.AssPAN : txtAssStatus.Text = GSTOLModule.AssStatus
            pnlProfileData.Visible = True : pnlProfileData.BringToFront()
        End If
    End Sub
End Class
End Namespace
