Namespace ValriLio
Partial Class GExpenditure
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlEntry As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblPGstNo As System.Windows.Forms.Label
    Friend WithEvents lblPplace As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TxtCGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSGST As mySWTOOL.melraRel.myTextbox1.MyTextbox

    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents TxtIGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblBILL As System.Windows.Forms.Label
    Friend WithEvents LblAMOUNT As System.Windows.Forms.Label
    Friend WithEvents TxtTOTAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtDocNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DtDATE As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents LblDATE As System.Windows.Forms.Label
    Friend WithEvents LblPARTY As System.Windows.Forms.Label
    Friend WithEvents TxtAMOUNT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblDISCV As System.Windows.Forms.Label
    Friend WithEvents TxtPartyNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblREMARK As System.Windows.Forms.Label
    Friend WithEvents TxtRCESS As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtREMARK1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Pnlgrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents BtnQry As System.Windows.Forms.Button
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents LblExpendAc As System.Windows.Forms.Label
    Friend WithEvents TxtExpendAc As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblBTYPE As System.Windows.Forms.Label
    Friend WithEvents CboBTYPE As System.Windows.Forms.ComboBox
    Friend WithEvents LblGSTRate As System.Windows.Forms.Label
    Friend WithEvents TxtGSTRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblGstPrc1 As System.Windows.Forms.Label
    Friend WithEvents lblTCess As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents LblTIGST As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents LblTCGST As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents LblTSGST As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents LblTaxable As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LblTExpVal As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents btnPrintReceipt As System.Windows.Forms.Button
    Friend WithEvents PnlCash As System.Windows.Forms.Panel
    Friend WithEvents TxtCGSTNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents TxtCParty As mySWTOOL.melraRel.myTextbox1.MyTextbox


End Class
End Namespace
