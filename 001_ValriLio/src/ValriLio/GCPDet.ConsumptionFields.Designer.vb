Namespace ValriLio
Partial Class GCPDet
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As Label
    Friend WithEvents PnlConsEnt As Panel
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
    Friend WithEvents PnlConsGrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtTotQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnGNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnGMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnGRem As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgConsDet As System.Windows.Forms.DataGridView
    Friend WithEvents TxtTOTGVAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label1 As Label
    Friend WithEvents PnlProdGrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DgProdGrid As System.Windows.Forms.DataGridView
    Friend WithEvents BtnPNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnPMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnPRem As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlProdEnt As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LblPUnit As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtPQTY As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BtnPGSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtPGoodsNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents ChkAutoP As CheckBox
    Friend WithEvents PnlPAuto As Panel
    Friend WithEvents Label9 As Label
    Friend WithEvents TxtPFMGoodsNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtPFMQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PnlProd As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LblPFMUnit As System.Windows.Forms.Label
    Friend WithEvents DgGNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgRATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTOTAMT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGGOODS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LblBILL As System.Windows.Forms.Label
    Friend WithEvents TxtBILL As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
