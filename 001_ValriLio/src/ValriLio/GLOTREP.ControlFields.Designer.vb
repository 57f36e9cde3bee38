Namespace ValriLio
Partial Class GLOTREP
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtGoods As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents RdGSelected As System.Windows.Forms.RadioButton
    Friend WithEvents RdGAll As System.Windows.Forms.RadioButton
    Friend WithEvents BtnProceed As System.Windows.Forms.Button
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RdLIN As System.Windows.Forms.RadioButton
    Friend WithEvents RdLBalance As System.Windows.Forms.RadioButton
    Friend WithEvents RdLOut As System.Windows.Forms.RadioButton
    Friend WithEvents RdLAll As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents LblTODate As System.Windows.Forms.Label
    Friend WithEvents RdPeriod As System.Windows.Forms.RadioButton
    Friend WithEvents RdAnnaul As System.Windows.Forms.RadioButton
    Friend WithEvents CboQrt As System.Windows.Forms.ComboBox
    Friend WithEvents CboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents RdQtr As System.Windows.Forms.RadioButton
    Friend WithEvents RdMonthly As System.Windows.Forms.RadioButton
    Friend WithEvents Label291 As System.Windows.Forms.Label
    Friend WithEvents DtTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RdPSelected As System.Windows.Forms.RadioButton
    Friend WithEvents RdPAll As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents DgLotDet As System.Windows.Forms.DataGridView
    Friend WithEvents PnlOption As System.Windows.Forms.Panel
    Friend WithEvents PnlGrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtGSearch As System.Windows.Forms.TextBox
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents BtnGrid As System.Windows.Forms.Button
    Friend WithEvents ChkLotwise As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPageBreak As System.Windows.Forms.CheckBox
    Friend WithEvents DgLGdName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLDesc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLINVDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgLINVNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLParty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLINQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLOUTQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLClr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLBal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLT1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLT2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLT3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLN1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLGSrno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLSrno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChkOp As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCons As System.Windows.Forms.CheckBox
    Friend WithEvents ChkProd As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSale As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPurc As System.Windows.Forms.CheckBox
End Class
End Namespace
