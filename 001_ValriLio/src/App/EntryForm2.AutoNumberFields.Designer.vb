Namespace App
Partial Class EntryForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents label33 As Label
    Friend WithEvents btnBillRemark As Button
    Friend WithEvents pnlBRemark As Panel
    Friend WithEvents btnRmarkBack As Button
    Friend WithEvents txtBillRemark As TextBox
    Friend WithEvents label46 As Label
    Friend WithEvents lblRemarkOutside As Label
    Friend WithEvents cboFEXType As ComboBox
    Friend WithEvents cboPType As ComboBox
    Friend WithEvents lblTYPE As Label
    Friend WithEvents cboFBTYPE As ComboBox
    Friend WithEvents label78 As Label
    Friend WithEvents txtTotAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTotCnt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblCnt As Label
    Friend WithEvents label76 As Label
    Friend WithEvents btnULed1 As Button
    Friend WithEvents btnUL1 As Button
    Friend WithEvents lblUpdateGrid As Label
    Friend WithEvents btnULED As Button
    Friend WithEvents btnUL As Button
    Friend WithEvents label82 As Label
    Friend WithEvents txtGSTSrNo As Label
    Friend WithEvents label81 As Label
    Friend WithEvents txtACCSrNo As Label
    Friend WithEvents btnAutoNo As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlAutoNo As Panel
    Friend WithEvents label6 As Label
    Friend WithEvents btnAutoBack As Button
    Friend WithEvents dtAutoDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents label7 As Label
    Friend WithEvents btnAutoNoOK As Button
    Friend WithEvents label10 As Label
    Friend WithEvents txtStartNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label28 As Label
    Friend WithEvents label45 As Label
    Friend WithEvents txtPostFix As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPrefix As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnVerify As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblFxDed As Label
    Friend WithEvents cmbFxDed As ComboBox
    Friend WithEvents btnPartyAddress As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnPartyAdrBack As Button
    Friend WithEvents pnlParty As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents btnAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnFilter As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents cmbPcat As ComboBox
    Friend WithEvents dgParty As DataGridView
    Friend WithEvents btnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
End Class
End Namespace
