Namespace DataEntry
Partial Class DataEntryForm4
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents pnlGoodsEnt As System.Windows.Forms.Panel
    Friend WithEvents label5 As System.Windows.Forms.Label
    Friend WithEvents btnSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblPGstNo As System.Windows.Forms.Label
    Friend WithEvents lblUnit As System.Windows.Forms.Label
    Friend WithEvents lblPARTY As System.Windows.Forms.Label
    Friend WithEvents dtDATE As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents txtPartyNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents txtREMARK1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblDATE As System.Windows.Forms.Label
    Friend WithEvents lblREMARK As System.Windows.Forms.Label
    Friend WithEvents label19 As System.Windows.Forms.Label
    Friend WithEvents txtRATE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtQTY As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents rdRate As System.Windows.Forms.RadioButton
    Friend WithEvents lblQTY As System.Windows.Forms.Label
    Friend WithEvents rdValue As System.Windows.Forms.RadioButton
    Friend WithEvents txtGTOTAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGoodsNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents pnlGoodGrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents label7 As System.Windows.Forms.Label
    Friend WithEvents txtTotQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents btnGNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnGMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnGRem As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents label8 As System.Windows.Forms.Label
    Friend WithEvents dgGoodsDet As System.Windows.Forms.DataGridView
    Friend WithEvents txtGSearch As System.Windows.Forms.TextBox
    Friend WithEvents txtTOTGVAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents dgType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dDgDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgPNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgGNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgRATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgTOTAMT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgRemarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgGGOODS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgPARTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgGSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents txtTotQtyO As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label4 As System.Windows.Forms.Label
End Class
End Namespace
