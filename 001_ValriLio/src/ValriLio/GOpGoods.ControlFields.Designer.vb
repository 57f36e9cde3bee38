Namespace ValriLio
Partial Class GOpGoods
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlGoodGrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnGPrnt As System.Windows.Forms.Button
    Friend WithEvents TxtGSearch As System.Windows.Forms.TextBox
    Friend WithEvents DgGoodsDet As System.Windows.Forms.DataGridView
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BtnGNew As System.Windows.Forms.Button
    Friend WithEvents BtnGMod As System.Windows.Forms.Button
    Friend WithEvents BtnGRem As System.Windows.Forms.Button
    Friend WithEvents PnlGoodEntry As mySWTOOL.melraRel.MyPnlEntry
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LblQTY As System.Windows.Forms.Label
    Friend WithEvents TxtQTY As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtRATE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnGSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnGBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents BtnGQry As System.Windows.Forms.Button
    Friend WithEvents DtGDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtGoods As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblNewMod As System.Windows.Forms.Label
    Friend WithEvents TxtGTOTAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DgGDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DDgGDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgRATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGTOTAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGGOODS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RdRate As System.Windows.Forms.RadioButton
    Friend WithEvents RdValue As System.Windows.Forms.RadioButton
    Friend WithEvents PnlGarm As System.Windows.Forms.Panel
    Friend WithEvents TxtQ10 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ9 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ8 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblGQ10 As Label
    Friend WithEvents LblGQ9 As Label
    Friend WithEvents LblGQ8 As Label
    Friend WithEvents LblGQ7 As Label
    Friend WithEvents LblGQ6 As Label
    Friend WithEvents LblGQ5 As Label
    Friend WithEvents LblGQ4 As Label
    Friend WithEvents LblGQ3 As Label
    Friend WithEvents LblGQ2 As Label
    Friend WithEvents LblGQ1 As Label
    Friend WithEvents PnlQDet As Panel
    Friend WithEvents BtnQdetBack As mySWTOOL.melraRel.MyButton.StylishButton
End Class
End Namespace
