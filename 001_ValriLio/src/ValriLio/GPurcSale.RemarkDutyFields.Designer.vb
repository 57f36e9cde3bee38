Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnDbNote As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnCrNote As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnInvoiceSqNo As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblITC As Label
    Friend WithEvents CboITC As ComboBox
    Friend WithEvents Label99 As Label
    Friend WithEvents CboDReason As ComboBox
    Friend WithEvents btnAddParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label100 As Label
    Friend WithEvents LblPerQ As Label
    Friend WithEvents TxtPerQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSize3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSize2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSize1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label102 As Label
    Friend WithEvents Label101 As Label
    Friend WithEvents LblSize As Label
    Friend WithEvents TxtGroup As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblGroup As Label
    Friend WithEvents PnlViewRem As Panel
    Friend WithEvents BtnViewRem As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtGRemarkE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label103 As Label
    Friend WithEvents BtnRemBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CboGRndOffVal As ComboBox
    Friend WithEvents Label104 As Label
    Friend WithEvents lblTot As Label
    Friend WithEvents Label106 As Label
    Friend WithEvents Label105 As Label
    Friend WithEvents CboFPState As ComboBox
    Friend WithEvents Label107 As Label
    Friend WithEvents TxtACommRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label108 As Label
    Friend WithEvents TxtAComm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblDueCnt As Label
    Friend WithEvents Label110 As Label
    Friend WithEvents cboDue As ComboBox
    Friend WithEvents Label109 As Label
    Friend WithEvents btnEditParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnEditGoods As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlGValue As Panel
    Friend WithEvents pnlDuty As Panel
    Friend WithEvents LblTotDuty As Label
    Friend WithEvents TxtTotDuty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CboALTaxRndType5 As ComboBox
    Friend WithEvents CboALTaxRndType4 As ComboBox
    Friend WithEvents CboALTaxRndType3 As ComboBox
    Friend WithEvents CboALTaxRndType2 As ComboBox
    Friend WithEvents CboALTaxRndType1 As ComboBox
    Friend WithEvents Label111 As Label
    Friend WithEvents Label113 As Label
    Friend WithEvents Label112 As Label
    Friend WithEvents txtAddLess As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtROff As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label115 As Label
    Friend WithEvents Label114 As Label
End Class
End Namespace
