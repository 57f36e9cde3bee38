Namespace DataEntry
Partial Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents exitButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents titleLabel As Label
    Friend WithEvents consEntryPanel As Panel
    Friend WithEvents rateLabel As Label
    Friend WithEvents unitLabel As Label
    Friend WithEvents label19 As Label
    Friend WithEvents rateTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents quantityTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents rateRadioButton As RadioButton
    Friend WithEvents quantityLabel As Label
    Friend WithEvents valueRadioButton As RadioButton
    Friend WithEvents goodsSaveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents goodsTotalTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsNameHelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents consGridPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents label7 As Label
    Friend WithEvents totalQtyTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label2 As Label
    Friend WithEvents goodsNewButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents goodsModifyButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents goodsRemoveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents consDetailGrid As DataGridView
    Friend WithEvents totalGoodsValueTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label1 As Label
    Friend WithEvents prodGridPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents label4 As Label
    Friend WithEvents prodGrid As DataGridView
    Friend WithEvents prodNewButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents prodModifyButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents prodRemoveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents prodEntryPanel As Panel
    Friend WithEvents label8 As Label
    Friend WithEvents prodUnitLabel As Label
    Friend WithEvents label10 As Label
    Friend WithEvents prodQtyTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label11 As Label
    Friend WithEvents prodSaveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents prodGoodsNameHelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents autoProdCheckBox As CheckBox
    Friend WithEvents autoProdPanel As Panel
    Friend WithEvents label9 As Label
    Friend WithEvents formulaGoodsNameHelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents formulaQtyTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label12 As Label
End Class
End Namespace
