Namespace ValriLio
Partial Class GCPDet
    Inherits System.Windows.Forms.Form

    Friend WithEvents DtDATE As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents LblDATE As System.Windows.Forms.Label
    Friend WithEvents Pnlgrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents BtnQry As System.Windows.Forms.Button
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents BtnPExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtTotPQTY As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PnlEntry As System.Windows.Forms.Panel
    Friend WithEvents pnlBtnProd As System.Windows.Forms.Panel
    Friend WithEvents pnlbtnCons As System.Windows.Forms.Panel
    Friend WithEvents btnAddGoodsC As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnAddGoodsP As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlNEntry As System.Windows.Forms.Panel
    Friend WithEvents PnlNGdGrid As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TxtNTotProdQ As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtNTotConsQ As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DgNGrid As System.Windows.Forms.DataGridView
    Friend WithEvents TxtNTotConsV As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnNNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnNMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnNRem As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PnlNGdEntry As System.Windows.Forms.Panel
    Friend WithEvents ChkNFormula As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LblNUnit As System.Windows.Forms.Label
    Friend WithEvents BtnNAdd As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtNQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RdProd As System.Windows.Forms.RadioButton
    Friend WithEvents RdCons As System.Windows.Forms.RadioButton
    Friend WithEvents RdNRate As System.Windows.Forms.RadioButton
    Friend WithEvents RdNVal As System.Windows.Forms.RadioButton
    Friend WithEvents TxtNRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtNFMGoods As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtNGoods As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents DtNDoc As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtNDocNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnNSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents PnlGarm As System.Windows.Forms.Panel
    Friend WithEvents TxtQ10 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ9 As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
