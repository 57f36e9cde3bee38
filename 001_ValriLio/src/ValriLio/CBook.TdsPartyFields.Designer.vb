Namespace ValriLio
Partial Class CBook
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label68 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents TxtOTAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtOTds As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtONet As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents pnlDSCQ As Panel
    Friend WithEvents chkIsTDS As CheckBox
    Friend WithEvents CboSSect As ComboBox
    Friend WithEvents BtnBClr As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label70 As Label
    Friend WithEvents TxtTdsRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnOldInvClear As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnAddParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CboState As ComboBox
    Friend WithEvents Label71 As Label
    Friend WithEvents btnEditParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtxGSrNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtxASrNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblGST As Label
    Friend WithEvents lblACC As Label
    Friend WithEvents txtGSrno As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtASrno As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblGSrNo As Label
    Friend WithEvents lblASrNo As Label
    Friend WithEvents RdASelParty As RadioButton
    Friend WithEvents CboMonth As ComboBox
    Friend WithEvents RdAAllParty As RadioButton
    Friend WithEvents Label74 As Label
    Friend WithEvents btnAgencyVoucherClearance As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnGSTInvClrInside As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblInterIntra As Label
    Friend WithEvents CboBTYPE As ComboBox
    Friend WithEvents LblExType As Label
    Friend WithEvents CboEXType As ComboBox
    Friend WithEvents Label36 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents btnBillRemark As Button
    Friend WithEvents pnlBRemark As Panel
    Friend WithEvents btnrmarkback As Button
    Friend WithEvents txtBillRemark As TextBox
    Friend WithEvents Label46 As Label
    Friend WithEvents lblRemarkOutside As Label
    Friend WithEvents CboFEXType As ComboBox
    Friend WithEvents CboPType As ComboBox
    Friend WithEvents LblTYPE As Label
    Friend WithEvents CboFBTYPE As ComboBox
    Friend WithEvents Label78 As Label
    Friend WithEvents TxtTotAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTotCnt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblCnt As Label
    Friend WithEvents Label76 As Label
    Friend WithEvents btnULed1 As Button
    Friend WithEvents btnUL1 As Button
    Friend WithEvents lblUpdateGrid As Label
    Friend WithEvents btnULED As Button
    Friend WithEvents btnUL As Button
End Class
End Namespace
