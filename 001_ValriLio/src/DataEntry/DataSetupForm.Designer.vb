Namespace DataEntry
Partial Class DataSetupForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents SaveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents AmountInput As System.Windows.Forms.MaskedTextBox
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents CustomerCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ProductCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ProductLabel As System.Windows.Forms.Label
    Friend WithEvents CustomerLabel As System.Windows.Forms.Label
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents QuantityCombo As System.Windows.Forms.ComboBox
    Friend WithEvents QuantityLabel As System.Windows.Forms.Label
    Friend WithEvents NotesLabel As System.Windows.Forms.Label
    Friend WithEvents RemarksLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents TaxLabel As System.Windows.Forms.Label
    Friend WithEvents UnitPriceBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DiscountBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TaxBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ShippingBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents InsuranceBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ShippingLabel As System.Windows.Forms.Label
    Friend WithEvents TotalBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents InsuranceLabel As System.Windows.Forms.Label
    Friend WithEvents GrandTotalBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BalanceBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents OrderDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents PaymentBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents OrderDateLabel As System.Windows.Forms.Label
    Friend WithEvents DueDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents ReferenceBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ReferenceLabel As System.Windows.Forms.Label
    Friend WithEvents NoteBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents PrintButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CancelButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents SearchBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SearchLabel As System.Windows.Forms.Label
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents ItemsPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents RemoveButton As System.Windows.Forms.Button
    Friend WithEvents FilterTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ItemsView As System.Windows.Forms.DataGridView
    Friend WithEvents GridLabel As System.Windows.Forms.Label
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents ResetButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents HelpButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ExitButton As System.Windows.Forms.Button
End Class
End Namespace
