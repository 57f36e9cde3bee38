Imports mySWTOOL.melraRel
Imports mySWTOOL.melraRel.myTextbox1

Namespace ValriLio
Partial Class EBILLEntry
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtRate As MyTextbox
    Friend WithEvents LblProVal As Label
    Friend WithEvents PnlType As Panel
    Friend WithEvents BtnGoodsHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblUnit As Label
    Friend WithEvents lblGscode As Label
    Friend WithEvents lblGsname As Label
    Friend WithEvents txtGscode As MyTextbox
    Friend WithEvents txtGsname As MyTextbox
    Friend WithEvents LblTGsVal As Label
    Friend WithEvents lblCESS As Label
    Friend WithEvents lblIGST As Label
    Friend WithEvents lblSGST As Label
    Friend WithEvents lblCGST As Label
    Friend WithEvents TxtCeAmt As MyTextbox
    Friend WithEvents TxtIAmt As MyTextbox
    Friend WithEvents TxtCGsVal As MyTextbox
    Friend WithEvents TxtSRate As MyTextbox
    Friend WithEvents TxtCAmt As MyTextbox
    Friend WithEvents TxtSAmt As MyTextbox
    Friend WithEvents TxtCeRate As MyTextbox
    Friend WithEvents TxtIRate As MyTextbox
    Friend WithEvents LblGST As Label
    Friend WithEvents TxtCRate As MyTextbox
    Friend WithEvents TxtGSTRate As MyTextbox
    Friend WithEvents btnDBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnDSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblNetVal As Label
    Friend WithEvents cmbQState As ComboBox
    Friend WithEvents Label22 As Label
    Friend WithEvents cmbQSupplyType As ComboBox
    Friend WithEvents Label25 As Label
    Friend WithEvents cmbQDocType As ComboBox
    Friend WithEvents Label27 As Label
    Friend WithEvents txtUnit As ComboBox
    Friend WithEvents LblCount As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents txtProdDesc As MyTextbox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents lblMInvType As Label
    Friend WithEvents txtMGSVal As MyTextbox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtMNetVal As MyTextbox
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents txtMCESS As MyTextbox
    Friend WithEvents Label30 As Label
    Friend WithEvents txtMSGST As MyTextbox
    Friend WithEvents Label31 As Label
    Friend WithEvents txtMCGST As MyTextbox
    Friend WithEvents Label32 As Label
    Friend WithEvents txtMIGST As MyTextbox
    Friend WithEvents Label33 As Label
    Friend WithEvents txtMTotalVal As MyTextbox
    Friend WithEvents Label34 As Label
    Friend WithEvents txtMDiscount As MyTextbox
    Friend WithEvents Label35 As Label
    Friend WithEvents btnEWBJson As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label36 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents dtEBillDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents pnlVehicleType As Panel
    Friend WithEvents rdVTypeOver As RadioButton
    Friend WithEvents rdVTypeRegular As RadioButton
    Friend WithEvents pnlCGrid As Panel
End Class
End Namespace
