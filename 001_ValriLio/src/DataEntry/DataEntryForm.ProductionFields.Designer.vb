Imports mySWTOOL.melraRel

Namespace DataEntry
Partial Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ProdPanel As Panel
    Friend WithEvents Label13 As Label
    Friend WithEvents FormulaUnitLabel As Label
    Friend WithEvents GoodsNameColumn As DataGridViewTextBoxColumn
    Friend WithEvents UnitColumn As DataGridViewTextBoxColumn
    Friend WithEvents QtyColumn As DataGridViewTextBoxColumn
    Friend WithEvents RateColumn As DataGridViewTextBoxColumn
    Friend WithEvents TotalAmountColumn As DataGridViewTextBoxColumn
    Friend WithEvents GoodsColumn As DataGridViewTextBoxColumn
    Friend WithEvents GoodsSrNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents BillLabel As Label
    Friend WithEvents BillTextBox As myTextbox1.MyTextbox
    Friend WithEvents DatePicker As Mydate1.MyDate
    Friend WithEvents DateLabel As Label
    Friend WithEvents GridPanel As PanelGridList
    Friend WithEvents PrintButton As Button
    Friend WithEvents QueryButton As Button
    Friend WithEvents SearchTextBox As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents NewButton As Button
    Friend WithEvents ModifyButton As Button
    Friend WithEvents RemoveButton As Button
    Friend WithEvents ExitMainButton As Button
    Friend WithEvents MainGrid As DataGridView
    Friend WithEvents ProdExitButton As MyButton.StylishButton
    Friend WithEvents TotalProdQtyTextBox As myTextbox1.MyTextbox
    Friend WithEvents Label15 As Label
    Friend WithEvents EntryPanel As Panel
    Friend WithEvents ProdButtonPanel As Panel
    Friend WithEvents ConsButtonPanel As Panel
    Friend WithEvents AddConsGoodsButton As MyButton.StylishButton
    Friend WithEvents AddProdGoodsButton As MyButton.StylishButton
    Friend WithEvents NewEntryPanel As Panel
    Friend WithEvents NewGoodsGridPanel As Panel
    Friend WithEvents Label16 As Label
    Friend WithEvents NewTotalProdQtyTextBox As myTextbox1.MyTextbox
    Friend WithEvents NewTotalConsQtyTextBox As myTextbox1.MyTextbox
    Friend WithEvents NewGrid As DataGridView
    Friend WithEvents NewTotalConsValueTextBox As myTextbox1.MyTextbox
    Friend WithEvents NewEntryNewButton As MyButton.StylishButton
    Friend WithEvents NewEntryModifyButton As MyButton.StylishButton
    Friend WithEvents NewEntryRemoveButton As MyButton.StylishButton
    Friend WithEvents Label17 As Label
    Friend WithEvents NewGoodsEntryPanel As Panel
    Friend WithEvents NewFormulaCheckBox As CheckBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents NewUnitLabel As Label
    Friend WithEvents NewAddButton As MyButton.StylishButton
    Friend WithEvents NewQtyTextBox As myTextbox1.MyTextbox
End Class
End Namespace
