Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label32 As Label
    Friend WithEvents DtDue As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtNDays As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnPrintInv As Button
    Friend WithEvents TxtAgentNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label33 As Label
    Friend WithEvents TxtAmtAftDisc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtTradAcNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label37 As Label
    Friend WithEvents CboInvType As ComboBox
    Friend WithEvents TxtOthInvc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label54 As Label
    Friend WithEvents TxtAmtTax1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label66 As Label
    Friend WithEvents TxtIntrTaxAmt1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label55 As Label
    Friend WithEvents TxtIntrTaxRt1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnCopy As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtCGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label76 As Label
    Friend WithEvents TxtIGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label77 As Label
    Friend WithEvents Label78 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents TxtRCESS As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnShipDet As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlShipDet As Panel
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents TxtSADD1 As ComboBox
    Friend WithEvents TxtSAREA As ComboBox
    Friend WithEvents cboScity As ComboBox
    Friend WithEvents LblPIN As Label
    Friend WithEvents TxtSPIN As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblADD1 As Label
    Friend WithEvents txtSbuildno As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSADD2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblAREA As Label
    Friend WithEvents LblCITY As Label
    Friend WithEvents BtnShipBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblBTYPE As Label
    Friend WithEvents CboBTYPE As ComboBox
    Friend WithEvents Label26 As Label
    Friend WithEvents TxtDiscAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label64 As Label
    Friend WithEvents CboTAXES1 As ComboBox
    Friend WithEvents TxtRNDOFF As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label8 As Label
    Friend WithEvents TxtGSearch As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents TxtCessAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtCessRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents TxtCGSTAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
