Namespace ValriLio
Partial Class GDelChal
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents Pnlgrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents BtnQry As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RdASelParty As System.Windows.Forms.RadioButton
    Friend WithEvents RdAAllParty As System.Windows.Forms.RadioButton
    Friend WithEvents TxtAParty As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblTRec As System.Windows.Forms.Label
    Friend WithEvents BtnChallan As System.Windows.Forms.Button
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents PnlEntry As System.Windows.Forms.Panel
    Friend WithEvents PnlGoodsEnt As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblUnit As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TxtRATE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQTY As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents RdRate As System.Windows.Forms.RadioButton
    Friend WithEvents LblQTY As System.Windows.Forms.Label
    Friend WithEvents RdValue As System.Windows.Forms.RadioButton
    Friend WithEvents BtnGSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtGTOTAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtGoodsNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtREMARK1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblREMARK As Label
    Friend WithEvents PnlGoodGrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents Label7 As Label
    Friend WithEvents TxtTotQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label2 As Label
    Friend WithEvents BtnGNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnGMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnGRem As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label8 As Label
    Friend WithEvents DgGoodsDet As DataGridView
    Friend WithEvents TxtGSearch As TextBox
    Friend WithEvents TxtTOTGVAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtNPack As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label82 As Label
    Friend WithEvents cboPplace As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents TxtVehicleNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblPGstNo As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents TxtTransMod As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
