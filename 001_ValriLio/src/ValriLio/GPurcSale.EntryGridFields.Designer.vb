Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Pnlgrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents BtnQry As System.Windows.Forms.Button
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents LblDATE As System.Windows.Forms.Label
    Friend WithEvents LblBILL As System.Windows.Forms.Label
    Friend WithEvents TxtBILL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblPARTY As System.Windows.Forms.Label
    Friend WithEvents LblAMOUNT As System.Windows.Forms.Label
    Friend WithEvents TxtAMOUNT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblREMARK As System.Windows.Forms.Label
    Friend WithEvents TxtREMARK1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblORDDT As System.Windows.Forms.Label
    Friend WithEvents LblORDNO As System.Windows.Forms.Label
    Friend WithEvents TxtORDNO As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblAGENT As System.Windows.Forms.Label
    Friend WithEvents LblRNDOFF As System.Windows.Forms.Label
    Friend WithEvents LblCHDATE As System.Windows.Forms.Label
    Friend WithEvents LblCHNO As System.Windows.Forms.Label
    Friend WithEvents TxtCHNO As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtDISCA As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblDISCP As System.Windows.Forms.Label
    Friend WithEvents LblDISCV As System.Windows.Forms.Label
    Friend WithEvents TxtDISCV As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblTRADACC As System.Windows.Forms.Label
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlEntry As System.Windows.Forms.Panel
    Friend WithEvents DtDATE As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents BtnOrdDet As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgGoodsDet As System.Windows.Forms.DataGridView
    Friend WithEvents BtnGNew As System.Windows.Forms.Button
    Friend WithEvents BtnGMod As System.Windows.Forms.Button
    Friend WithEvents BtnGRem As System.Windows.Forms.Button
    Friend WithEvents PnlGoodEntry As mySWTOOL.melraRel.MyPnlEntry
    Friend WithEvents LblQTY As System.Windows.Forms.Label
    Friend WithEvents TxtQTY As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtRATE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblGDISC As System.Windows.Forms.Label
    Friend WithEvents TxtGDISC As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnGSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnGBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TxtGAMOUNT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PnlOrder1 As System.Windows.Forms.Panel
    Friend WithEvents DtCHDATE As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DtORDDT As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents LblNDueDays As Windows.Forms.Label
    Friend WithEvents LblDueOn As Windows.Forms.Label
    Friend WithEvents BtnBackOrder As mySWTOOL.melraRel.MyButton.StylishButton
End Class
End Namespace
