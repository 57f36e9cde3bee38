Namespace App
    Partial Class MainForm4
        Inherits System.Windows.Forms.Form

        Friend WithEvents txtWRange As TextBox
        Friend WithEvents txtWAoNo As TextBox
        Friend WithEvents txtWAType As TextBox
        Friend WithEvents lblLabel49 As Label
        Friend WithEvents lblLabel50 As Label
        Friend WithEvents lblLabel51 As Label
        Friend WithEvents lblLabel52 As Label
        Friend WithEvents lblLabel53 As Label
        Friend WithEvents lblLabel54 As Label
        Friend WithEvents lblLabel55 As Label
        Friend WithEvents tabPage6 As TabPage
        Friend WithEvents dgBankDet As DataGridView
        Friend WithEvents tabPage3 As TabPage
        Friend WithEvents cmbCountry As ComboBox
        Friend WithEvents txtPincode As TextBox
        Friend WithEvents txtTown As TextBox
        Friend WithEvents txtArea As TextBox
        Friend WithEvents txtStreet As TextBox
        Friend WithEvents txtFlatNo As TextBox
        Friend WithEvents lblState As Label
        Friend WithEvents lblTown As Label
        Friend WithEvents lblArea As Label
        Friend WithEvents lblStreet As Label
        Friend WithEvents lblFlat As Label
        Friend WithEvents cmbState As ComboBox
        Friend WithEvents lblPincode As Label
        Friend WithEvents lblCountry As Label
        Friend WithEvents btnItrv As Button
        Friend WithEvents btnItrForm As Button
        Friend WithEvents lblRSd As Label
        Friend WithEvents lblProfiled As Label
        Friend WithEvents btnProfileData As Button
        Friend WithEvents chkOptProfile As CheckBox
        Friend WithEvents btnButton1 As Button
        Friend WithEvents lblFileLocation As Label
        Friend WithEvents lblLastUpdated As Label
        Friend WithEvents btnOrderPdf As Button
        Friend WithEvents chkOptOrderIntM As CheckBox
        Friend WithEvents lblOrderPdt As Label
        Friend WithEvents chkOpt26AsText As CheckBox
        Friend WithEvents lbl26AsDatad As Label
        Friend WithEvents btn26AsData As Button
        Friend WithEvents btnTisData As Button
        Friend WithEvents lblAisDatad As Label
        Friend WithEvents chkOptTisText As CheckBox
        Friend WithEvents lblTisDatad As Label
        Friend WithEvents chkOptAisText As CheckBox
        Friend WithEvents btnAisData As Button
        Friend WithEvents btnBackStatus As Button
        Friend WithEvents btnBackProfile As Button
        Friend WithEvents lblLabel2 As Label
        Friend WithEvents btnProceedAy As Button
        Friend WithEvents cboAssYear As ComboBox
        Friend WithEvents txtAadhar As TextBox
        Friend WithEvents btnButton2 As Button
        Friend WithEvents lblLabel74 As Label
        Friend WithEvents txtAisTisPass As TextBox
    End Class
End Namespace
