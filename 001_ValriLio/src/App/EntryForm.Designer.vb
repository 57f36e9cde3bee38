Namespace App
Partial Class EntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ChkSTax As System.Windows.Forms.CheckBox
    Friend WithEvents ChkEWealth As System.Windows.Forms.CheckBox
    Friend WithEvents ChkEAudit As System.Windows.Forms.CheckBox
    Friend WithEvents ChkETds As System.Windows.Forms.CheckBox
    Friend WithEvents ChkEVat As System.Windows.Forms.CheckBox
    Friend WithEvents ChkETax As System.Windows.Forms.CheckBox
    Friend WithEvents oPaymentType As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents pnlEntrMain As System.Windows.Forms.Panel
    Friend WithEvents btnPayDetail As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtDepBranch As System.Windows.Forms.ComboBox
    Friend WithEvents btnSlipPrint As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtBankSlipNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents xlblAmount As System.Windows.Forms.Label
    Friend WithEvents xlblChqNo As System.Windows.Forms.Label
    Friend WithEvents xlblDate As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents pnlRunkey As System.Windows.Forms.Panel
    Friend WithEvents rchkeXbrl As System.Windows.Forms.CheckBox
    Friend WithEvents rChkECma As System.Windows.Forms.CheckBox
    Friend WithEvents rChkEROC As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents rChkSTax As System.Windows.Forms.CheckBox
    Friend WithEvents rChkEAudit As System.Windows.Forms.CheckBox
    Friend WithEvents rChkETds As System.Windows.Forms.CheckBox
    Friend WithEvents rChkEVat As System.Windows.Forms.CheckBox
    Friend WithEvents rChkETax As System.Windows.Forms.CheckBox
    Friend WithEvents btnGenRunkey As System.Windows.Forms.Button
    Friend WithEvents pX As System.Windows.Forms.PictureBox
    Friend WithEvents pT As System.Windows.Forms.PictureBox
    Friend WithEvents pE As System.Windows.Forms.PictureBox
    Friend WithEvents pA As System.Windows.Forms.PictureBox
    Friend WithEvents pS As System.Windows.Forms.PictureBox
    Friend WithEvents pR As System.Windows.Forms.PictureBox
    Friend WithEvents pC As System.Windows.Forms.PictureBox
    Friend WithEvents pV As System.Windows.Forms.PictureBox
    Friend WithEvents btnGoforRun As System.Windows.Forms.Button
    Friend WithEvents xlblName As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtSrNo As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtvSrNo As System.Windows.Forms.Label
    Friend WithEvents lblPCity As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblPArea As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtPayRemark As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents chkVCLR As System.Windows.Forms.CheckBox
    Friend WithEvents chkOCLR As System.Windows.Forms.CheckBox
End Class
End Namespace
