Namespace ValriLio
Partial Class GSTR2B
    Inherits System.Windows.Forms.Form

    Friend WithEvents Btn2AIMPGSEZ As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Btn2AIMPG As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Btn2AISDA As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Btn2AISD As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlGrid2A As Panel
    Friend WithEvents CmbAmend2A As ComboBox
    Friend WithEvents CmbITC2A As ComboBox
    Friend WithEvents CmbCategory2A As ComboBox
    Friend WithEvents CmbRevCharge2A As ComboBox
    Friend WithEvents CmbPos2A As ComboBox
    Friend WithEvents cmbCDType2A As ComboBox
    Friend WithEvents CmbGSTRate2A As ComboBox
    Friend WithEvents TxtPartyHelp2A As TextBox
    Friend WithEvents Lblamend2A As Label
    Friend WithEvents LblITC2A As Label
    Friend WithEvents lblPartyHelp2A As Label
    Friend WithEvents lblCategory2A As Label
    Friend WithEvents LblPos2A As Label
    Friend WithEvents LblRevcharge2A As Label
    Friend WithEvents LblGSTRate2A As Label
    Friend WithEvents LblCDType2A As Label
    Friend WithEvents Txt2ANetVal As Label
    Friend WithEvents Txt2ACESS As Label
    Friend WithEvents Txt2ASGST As Label
    Friend WithEvents Txt2ACGST As Label
    Friend WithEvents Txt2AIGST As Label
    Friend WithEvents Lbl2ACount As Label
    Friend WithEvents Btn2APrint As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label15 As Label
    Friend WithEvents Txt2ASearch As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Dg2A As DataGridView
    Friend WithEvents CmbG1Period As ComboBox
    Friend WithEvents LblG1Period As Label
    Friend WithEvents btnMatchwith2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CmbMatchentry As ComboBox
    Friend WithEvents LblMatchentry As Label
    Friend WithEvents CmbCreditfilter As ComboBox
    Friend WithEvents LblCreditfilter As Label
    Friend WithEvents PnlCreditTaken As Panel
    Friend WithEvents BtnCreditClose As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents BtnCreditSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CmbCreditTaken As ComboBox
    Friend WithEvents LblCreditTaken As Label
    Friend WithEvents btnITCCompare As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtRemark As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents btn2bHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnAllGSTR2b As mySWTOOL.melraRel.MyButton.StylishButton
End Class
End Namespace
