Imports mySWTOOL.melraRel

Namespace App
Partial Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents searchLabel As Label
    Friend WithEvents amountTextbox As myTextbox1.MyTextbox
    Friend WithEvents amountLabel As Label
    Friend WithEvents itemsPanel As PanelGridList
    Friend WithEvents saveButton As MyButton.StylishButton
    Friend WithEvents entryGrid As DataGridView
    Friend WithEvents itemColumn As DataGridViewTextBoxColumn
    Friend WithEvents discountColumn As DataGridViewTextBoxColumn
    Friend WithEvents taxColumn As DataGridViewTextBoxColumn
    Friend WithEvents unitColumn As DataGridViewTextBoxColumn
    Friend WithEvents remarkColumn As DataGridViewTextBoxColumn
    Friend WithEvents deleteButton As Button
    Friend WithEvents clearButton As Button
    Friend WithEvents codeTextbox As myTextbox1.MyTextbox
    Friend WithEvents codeLabel As Label
    Friend WithEvents listPanel As PanelGridList
    Friend WithEvents categoryCombo As ComboBox
    Friend WithEvents categoryLabel As Label
    Friend WithEvents exitButton As MyButton.StylishButton
    Friend WithEvents descriptionTextbox As TextBox
    Friend WithEvents descriptionLabel As Label
    Friend WithEvents refreshButton As Button
    Friend WithEvents resetButton As Button
    Friend WithEvents historyGrid As DataGridView
    Friend WithEvents quantityTextbox As myTextbox1.MyTextbox
    Friend WithEvents headerPanel As Panel
    Friend WithEvents startDate As Mydate1.MyDate
    Friend WithEvents endDate As Mydate1.MyDate
    Friend WithEvents startDateLabel As Label
    Friend WithEvents endDateLabel As Label
    Friend WithEvents footerPanel As Panel
    Friend WithEvents totalTextbox As myTextbox1.MyTextbox
    Friend WithEvents totalLabel As Label
    Friend WithEvents discountTextbox As myTextbox1.MyTextbox
    Friend WithEvents discountLabel As Label
    Friend WithEvents taxTextbox As myTextbox1.MyTextbox
End Class
End Namespace
