Namespace ValriLio
Partial Class GAdvance
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As Label
    Friend WithEvents PnlEntry As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents LblPGstNo As Label
    Friend WithEvents lblPplace As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents LblBTYPE As Label
    Friend WithEvents TxtCGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CboBTYPE As ComboBox
    Friend WithEvents TxtSGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label76 As Label
    Friend WithEvents TxtIGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label77 As Label
    Friend WithEvents Label78 As Label
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblBILL As Label
    Friend WithEvents LblAMOUNT As Label
    Friend WithEvents TxtTOTAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtDocNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DtDATE As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents LblDATE As Label
    Friend WithEvents LblPARTY As Label
    Friend WithEvents TxtAMOUNT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblDISCV As Label
    Friend WithEvents TxtPartyNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblREMARK As Label
    Friend WithEvents TxtRCESS As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtREMARK1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Pnlgrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnPrnt As Button
    Friend WithEvents BtnQry As Button
    Friend WithEvents TxtSearch As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents BtnNew As Button
    Friend WithEvents BtnMod As Button
    Friend WithEvents BtnRem As Button
    Friend WithEvents DGrdLst As DataGridView
    Friend WithEvents BtnClr As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblGSTRate As Label
    Friend WithEvents TxtGSTRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblGstPrc1 As Label
    Friend WithEvents lblTCess As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents LblTIGST As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents LblTCGST As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents LblTSGST As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents LblTaxable As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents LblTAdvVal As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents TxtGoodsNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblQTY As Label
    Friend WithEvents TxtQTY As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblRATE As Label
    Friend WithEvents TxtRATE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PnlGS As Panel
End Class
End Namespace
