Namespace App
Partial Class EntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents HeaderLabel As Label
    Friend WithEvents SaveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents NameLabel As Label
    Friend WithEvents CodeLabel As Label
    Friend WithEvents TypeComboBox As ComboBox
    Friend WithEvents CategoryComboBox As ComboBox
    Friend WithEvents StatusComboBox As ComboBox
    Friend WithEvents DescriptionLabel As Label
    Friend WithEvents AmountTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DateLabel As Label
    Friend WithEvents ReferenceTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents NotesTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TotalLabel As Label
    Friend WithEvents TaxLabel As Label
    Friend WithEvents SubtotalLabel As Label
    Friend WithEvents DiscountTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents QuantityLabel As Label
    Friend WithEvents UnitPriceTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ItemLabel As Label
    Friend WithEvents ItemTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CustomerTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CustomerLabel As Label
    Friend WithEvents AddressTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PhoneLabel As Label
    Friend WithEvents EmailLabel As Label
    Friend WithEvents PhoneTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EmailNoteLabel As Label
    Friend WithEvents RegionComboBox As ComboBox
    Friend WithEvents ActiveCheckBox As CheckBox
    Friend WithEvents HintLabel As Label
    Friend WithEvents NoteLabel As Label
    Friend WithEvents ErrorLabel As Label
    Friend WithEvents WarningLabel As Label
    Friend WithEvents SearchTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ConfirmButton As Button
    Friend WithEvents CounterLabel As Label
    Friend WithEvents ReferenceLabel As Label
    Friend WithEvents CodeTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CancelButton As Button
    Friend WithEvents HelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents FirstNameTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LastNameTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents MiddleNameTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ZipLabel As Label
    Friend WithEvents CityLabel As Label
    Friend WithEvents StateLabel As Label
    Friend WithEvents CityTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ZipTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DetailsPanel As Panel
    Friend WithEvents ClearButton As Button
    Friend WithEvents CreatedLabel As Label
    Friend WithEvents ModifiedTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
