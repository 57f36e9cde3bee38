Namespace ValriLio
Partial Class GNewInvoice
    Inherits System.Windows.Forms.Form

    Friend WithEvents PnlEntry As Panel
    Friend WithEvents cboRndType As ComboBox
    Friend WithEvents LblRNDOFF As Label
    Friend WithEvents TxtRNDOFF As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtAmtAftDisc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtIGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtAMOUNT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtCGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents cboPplace As ComboBox
    Friend WithEvents LblGSTRate1 As Label
    Friend WithEvents TxtGSTRate1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CboGoodsYN As ComboBox
    Friend WithEvents LblCH_BILL As Label
    Friend WithEvents LblPGstNo As Label
    Friend WithEvents LblBTYPE As Label
    Friend WithEvents CboBTYPE As ComboBox
    Friend WithEvents TxtREMARK1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label76 As Label
    Friend WithEvents LblREMARK As Label
    Friend WithEvents Label77 As Label
    Friend WithEvents Label78 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents LblBILL As Label
    Friend WithEvents LblAMOUNT As Label
    Friend WithEvents TxtBILL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DtDATE As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents LblDATE As Label
    Friend WithEvents LblPARTY As Label
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtSupNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DtSupDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents LblSupGSTNo As Label
    Friend WithEvents LblSupState As Label
    Friend WithEvents BtnGDet As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Pnlgrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnPrnt As Button
    Friend WithEvents BtnQry As Button
    Friend WithEvents CboFPState As ComboBox
    Friend WithEvents lblFPState As Label
    Friend WithEvents LblTotInv As Label
    Friend WithEvents DGrdLst As DataGridView
    Friend WithEvents TxtSearch As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents CboFBType As ComboBox
    Friend WithEvents Label14 As Label
    Friend WithEvents CboMonth As ComboBox
    Friend WithEvents LblTAddCharg As Label
    Friend WithEvents LblTGross As Label
    Friend WithEvents LblTTax As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents BtnNew As Button
    Friend WithEvents BtnMod As Button
    Friend WithEvents BtnRem As Button
End Class
End Namespace
