Namespace ValriLio
Partial Class GOpOrder
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlEntry As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TxtRATE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQTY As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents RdRate As System.Windows.Forms.RadioButton
    Friend WithEvents LblQTY As System.Windows.Forms.Label
    Friend WithEvents RdValue As System.Windows.Forms.RadioButton
    Friend WithEvents TxtGTOTAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtOrdNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DtORDDATE As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents BtnAddParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblDATE As System.Windows.Forms.Label
    Friend WithEvents LblPARTY As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblBILL As System.Windows.Forms.Label
    Friend WithEvents LblPGstNo As System.Windows.Forms.Label
    Friend WithEvents Pnlgrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents BtnQry As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LblTRec As System.Windows.Forms.Label
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents btnEditGd As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnAddGoods As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtGoodsNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtPartyNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnGoodsHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlParty As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents btnAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnFilter As System.Windows.Forms.Button
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents CmbPCate As System.Windows.Forms.ComboBox
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents BtnPNew As System.Windows.Forms.Button
    Friend WithEvents BtnPMod As System.Windows.Forms.Button
    Friend WithEvents DgPartyH As System.Windows.Forms.DataGridView
    Friend WithEvents DgPName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPGstNoH As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
