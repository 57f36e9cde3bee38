Namespace ValriLio
Partial Class PurcSale
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtLSTP As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtLSTA As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblGBTYPE As System.Windows.Forms.Label
    Friend WithEvents TxtGBTYPE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblCHDATE As System.Windows.Forms.Label
    Friend WithEvents LblCHNO As System.Windows.Forms.Label
    Friend WithEvents TxtCHNO As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblINTEREST As System.Windows.Forms.Label
    Friend WithEvents TxtINTEREST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblDISCOUNT As System.Windows.Forms.Label
    Friend WithEvents TxtDISCOUNT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtDISCA As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblDISCP As System.Windows.Forms.Label
    Friend WithEvents TxtDISCP As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblDISCV As System.Windows.Forms.Label
    Friend WithEvents TxtDISCV As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblBTYPE As System.Windows.Forms.Label
    Friend WithEvents LblEXPP As System.Windows.Forms.Label
    Friend WithEvents TxtEXPP As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblSFORM As System.Windows.Forms.Label
    Friend WithEvents LblDFORM As System.Windows.Forms.Label
    Friend WithEvents LblNFORM As System.Windows.Forms.Label
    Friend WithEvents TxtNFORM As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblAFORM As System.Windows.Forms.Label
    Friend WithEvents TxtAFORM As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblTRADACC As System.Windows.Forms.Label
    Friend WithEvents LblUNDER As System.Windows.Forms.Label
    Friend WithEvents LblRMARK1 As System.Windows.Forms.Label
    Friend WithEvents TxtRMARK1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtRMARK2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlEntry As System.Windows.Forms.Panel
    Friend WithEvents CboCH_BILL As System.Windows.Forms.ComboBox
    Friend WithEvents DtDATE As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents CboBTYPE As System.Windows.Forms.ComboBox
    Friend WithEvents CboTAXES As System.Windows.Forms.ComboBox
    Friend WithEvents CboUNDER As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PnlLessChrg As System.Windows.Forms.Panel
    Friend WithEvents PnlAddChrg As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtLessChrg As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtAddChrg As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnOrdDet As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnBAgainstF As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlGoodGrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnGPrnt As System.Windows.Forms.Button
    Friend WithEvents TxtGSearch As System.Windows.Forms.TextBox
    Friend WithEvents DgGoodsDet As System.Windows.Forms.DataGridView
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BtnGNew As System.Windows.Forms.Button
    Friend WithEvents BtnGMod As System.Windows.Forms.Button
    Friend WithEvents BtnGRem As System.Windows.Forms.Button
End Class
End Namespace
