Namespace ValriLio
''' <summary>
''' The income-tax online tool's download buttons: each starts oletax.exe (ETOLModule.CallOLEtaxModule)
''' for the chosen assessment year with its option — ITR-V, the ITR form, the profile.
''' </summary>
Partial Public Class FrmReturnDet
    Inherits System.Windows.Forms.Form

    Private Sub FrmReturnDet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The open year, as FrmTISAIS shows it: AssYear 2024 is "2024-25".
        cboAssYear.Text = AssYear & "-" & Val(Mid(AssYear, 3, 2)) + 1
    End Sub

    Private Sub BtnExt_Click(sender As Object, e As EventArgs) Handles BtnExt.Click
        Me.Close()
    End Sub

    Private Sub FrmReturnDet_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    ''' <summary>Opens the assessment year chosen ("2024-25" is AssYear 2024) with the date of each item collected for it.</summary>
    Private Sub btnProceedAY_Click(sender As Object, e As EventArgs) Handles btnProceedAY.Click
        If Val(Mid(cboAssYear.Text, 1, 4)) = 0 Then cboAssYear.Focus() : Exit Sub
        AssYear = Val(Mid(cboAssYear.Text, 1, 4))
        If AssId = 0 Then AssId = CompanyID
        cboAssYear.Enabled = False : btnProceedAY.Visible = False
        pnlOLTool.Visible = True : pnlOLTool.BringToFront()
        ShowOLDates()
    End Sub

    ''' <summary>
    ''' The date of each item in oletax.exe's log of this assessee and year (OnLineITPara), with its View
    ''' button; an item never collected keeps both hidden.
    ''' </summary>
    Private Sub ShowOLDates()
        CollectOFArrData(LanFilePath & "\ITDATA\" & AssId & "\" & AssYear & "\itLog_" & AssYear & "_" & AssId & ".csv")
        For Each xItem As Object() In {New Object() {ORETSMPATH, lblRSd, btnRetStatus}, New Object() {ORETHSPATH, lblRHd, btnRetHistory}, New Object() {OITRVPATH, lblItrVd, btnITRV},
                                       New Object() {OITRFPATH, lblITRFd, btnITRForm}, New Object() {OPROFLPATH, lblProfiled, btnProfileData}, New Object() {O26ZIPPATH, lbl26ASDatad, btn26ASData},
                                       New Object() {OAISJSONPATH, lblAISDatad, btnAISData}, New Object() {OTISJSONPATH, lblTISDatad, btnTISData}, New Object() {OORDERPDFPATH, lblOrderPdt, btnOrderPdf}}
            Dim xFound As Boolean = oFPathArr(xItem(0)) <> ""
            CType(xItem(1), Label).Text = oFDateArr(xItem(0))
            CType(xItem(1), Label).Visible = xFound : CType(xItem(2), Button).Visible = xFound
        Next
    End Sub

    ''' <summary>Collects the ticked items through oletax.exe, then shows their dates.</summary>
    Private Sub btnDirectDataCollection_Click(sender As Object, e As EventArgs) Handles btnDirectDataCollection.Click
        Dim xOpt As New List(Of String)
        For Each xItem As Object() In {New Object() {chkOptRS, "RETURNSTATUS"}, New Object() {chkOptRH, "RETURNSTATUS"}, New Object() {chkOptITRV, "ITRV"}, New Object() {chkOptFORM, "ITRFORM"},
                                       New Object() {chkOptProfile, "ASSPROFILE"}, New Object() {chkOpt26AsText, "FORM26AS"}, New Object() {chkOptAISText, "AISDATA"},
                                       New Object() {chkOptTISText, "TISDATA"}, New Object() {chkOptOrderIntM, "ORDERINTIM"}}
            If CType(xItem(0), CheckBox).Checked And Not xOpt.Contains(xItem(1)) Then xOpt.Add(xItem(1))
        Next
        If CallOLEtaxModule(String.Join(",", xOpt), True) Then ShowOLDates()
    End Sub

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
