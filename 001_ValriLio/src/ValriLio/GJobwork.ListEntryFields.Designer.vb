Namespace ValriLio
Partial Class GJobwork
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents Pnlgrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents BtnQry As System.Windows.Forms.Button
    Friend WithEvents BtnChallan As System.Windows.Forms.Button
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents PnlEntry As System.Windows.Forms.Panel
    Friend WithEvents TxtTOTGVAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents cboPplace As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblPGstNo As System.Windows.Forms.Label
    Friend WithEvents TxtREMARK1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblREMARK As System.Windows.Forms.Label
    Friend WithEvents LblBILL As System.Windows.Forms.Label
    Friend WithEvents TxtBILL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DtDATE As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents LblDATE As System.Windows.Forms.Label
    Friend WithEvents LblPARTY As System.Windows.Forms.Label
    Friend WithEvents TxtPartyNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents PnlGoodGrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DgGoodsDet As System.Windows.Forms.DataGridView
    Friend WithEvents TxtGSearch As System.Windows.Forms.TextBox
    Friend WithEvents TxtNPack As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TxtVehicleNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TxtTransMod As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents BtnGRem As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents RdRate As System.Windows.Forms.RadioButton
    Friend WithEvents RdValue As System.Windows.Forms.RadioButton
    Friend WithEvents TxtGTOTAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents BtnGSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblQTY As System.Windows.Forms.Label
    Friend WithEvents TxtQTY As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtRATE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnGNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnGMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlGoodsEnt As System.Windows.Forms.Panel
    Friend WithEvents LblTRec As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PnlOWDet As System.Windows.Forms.Panel
    Friend WithEvents PnlIWDet As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtIDOCNO As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DtIDATE As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label13 As System.Windows.Forms.Label
End Class
End Namespace
