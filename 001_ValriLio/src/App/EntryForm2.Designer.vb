Namespace App
Partial Class EntryForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents ItemList As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EntryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GridCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents FirstButton As System.Windows.Forms.Button
    Friend WithEvents SecondButton As System.Windows.Forms.Button
    Friend WithEvents ThirdButton As System.Windows.Forms.Button
    Friend WithEvents FourthButton As System.Windows.Forms.Button
    Friend WithEvents EntryPanel As mySWTOOL.melraRel.MyPnlEntry
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents AmountTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents NoteTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents ReferenceTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents ReferenceLabel As System.Windows.Forms.Label
    Friend WithEvents PrimaryStylishButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents SecondaryStylishButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ButtonsPanel As System.Windows.Forms.Panel
    Friend WithEvents TertiaryStylishButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents HelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents ApplyStylishButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DetailsPanel As System.Windows.Forms.Panel
    Friend WithEvents QuantityTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents UnitTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents OptionsPanel As System.Windows.Forms.Panel
    Friend WithEvents FirstRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SecondRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ThirdRadio As System.Windows.Forms.RadioButton
    Friend WithEvents StatusCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents FilterPanel As System.Windows.Forms.Panel
    Friend WithEvents FourthRadio As System.Windows.Forms.RadioButton
    Friend WithEvents FifthRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SixthRadio As System.Windows.Forms.RadioButton
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents TotalTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BalanceTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BalanceLabel As System.Windows.Forms.Label
    Friend WithEvents TaxLabel As System.Windows.Forms.Label
    Friend WithEvents DiscountLabel As System.Windows.Forms.Label
    Friend WithEvents ShippingLabel As System.Windows.Forms.Label
    Friend WithEvents SubtotalLabel As System.Windows.Forms.Label
    Friend WithEvents GrandTotalLabel As System.Windows.Forms.Label
    Friend WithEvents CommentLabel As System.Windows.Forms.Label
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
End Class
End Namespace
