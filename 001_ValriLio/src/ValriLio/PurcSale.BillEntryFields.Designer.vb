Namespace ValriLio
Partial Class PurcSale
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Pnlgrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents BtnQry As System.Windows.Forms.Button
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents LblCH_BILL As System.Windows.Forms.Label
    Friend WithEvents LblDATE As System.Windows.Forms.Label
    Friend WithEvents LblBILL As System.Windows.Forms.Label
    Friend WithEvents TxtBILL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblPARTY As System.Windows.Forms.Label
    Friend WithEvents LblAMOUNT As System.Windows.Forms.Label
    Friend WithEvents TxtAMOUNT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblREMARK As System.Windows.Forms.Label
    Friend WithEvents TxtREMARK As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtREMARK1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblDELTHRU As System.Windows.Forms.Label
    Friend WithEvents TxtDELTHRU As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblDELREF As System.Windows.Forms.Label
    Friend WithEvents TxtDELREF As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblORDDT As System.Windows.Forms.Label
    Friend WithEvents LblORDNO As System.Windows.Forms.Label
    Friend WithEvents TxtORDNO As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblAGENT As System.Windows.Forms.Label
    Friend WithEvents LblCLRAMT As System.Windows.Forms.Label
    Friend WithEvents TxtCLRAMT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblDELDATE As System.Windows.Forms.Label
    Friend WithEvents LblSTATUS As System.Windows.Forms.Label
    Friend WithEvents LblA As System.Windows.Forms.Label
    Friend WithEvents TxtA As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblB As System.Windows.Forms.Label
    Friend WithEvents TxtB As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblC As System.Windows.Forms.Label
    Friend WithEvents TxtC As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblD As System.Windows.Forms.Label
    Friend WithEvents TxtD As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblE As System.Windows.Forms.Label
    Friend WithEvents TxtE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblA1 As System.Windows.Forms.Label
    Friend WithEvents TxtA1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblB1 As System.Windows.Forms.Label
    Friend WithEvents TxtB1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblC1 As System.Windows.Forms.Label
    Friend WithEvents TxtC1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblD1 As System.Windows.Forms.Label
    Friend WithEvents TxtD1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblE1 As System.Windows.Forms.Label
    Friend WithEvents TxtE1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblRNDOFF As System.Windows.Forms.Label
    Friend WithEvents TxtRNDOFF As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblTAXES As System.Windows.Forms.Label
    Friend WithEvents LblEXCISEP As System.Windows.Forms.Label
    Friend WithEvents TxtEXCISEP As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtEXCISEA As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblLSTP As Label
End Class
End Namespace
