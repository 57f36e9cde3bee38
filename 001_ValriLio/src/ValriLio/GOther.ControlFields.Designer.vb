Namespace ValriLio
Partial Class GOther
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As Label
    Friend WithEvents PnlGoodsEnt As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblPGstNo As Label
    Friend WithEvents LblUnit As Label
    Friend WithEvents LblPARTY As Label
    Friend WithEvents DtDATE As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtPartyNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtREMARK1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblDATE As Label
    Friend WithEvents LblREMARK As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents TxtRATE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQTY As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents RdRate As RadioButton
    Friend WithEvents LblQTY As Label
    Friend WithEvents RdValue As RadioButton
    Friend WithEvents TxtGTOTAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtGoodsNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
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
    Friend WithEvents cboType As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents DgType As DataGridViewTextBoxColumn
    Friend WithEvents DgDate As DataGridViewTextBoxColumn
    Friend WithEvents DDgDate As DataGridViewTextBoxColumn
    Friend WithEvents DgPNAME As DataGridViewTextBoxColumn
    Friend WithEvents DgGNAME As DataGridViewTextBoxColumn
    Friend WithEvents DgQTY As DataGridViewTextBoxColumn
    Friend WithEvents DgRATE As DataGridViewTextBoxColumn
    Friend WithEvents DgTOTAMT As DataGridViewTextBoxColumn
    Friend WithEvents DgRemarks As DataGridViewTextBoxColumn
    Friend WithEvents DgGGOODS As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTY As DataGridViewTextBoxColumn
    Friend WithEvents DgGSRNO As DataGridViewTextBoxColumn
    Friend WithEvents Label1 As Label
    Friend WithEvents TxtTotQtyO As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label4 As Label
    Friend WithEvents TxtTOTGVALO As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PnlGarm As Panel
    Friend WithEvents TxtQ10 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ9 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ8 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
