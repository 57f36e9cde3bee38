Namespace DataEntry
Partial Class ConfigurationForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents HeaderLabel As Label
    Friend WithEvents GridPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents SaveButton As Button
    Friend WithEvents CancelButton As Button
    Friend WithEvents NameTextBox As TextBox
    Friend WithEvents ResultsGrid As DataGridView
    Friend WithEvents NameLabel As Label
    Friend WithEvents SearchButton As Button
    Friend WithEvents ResetButton As Button
    Friend WithEvents ApplyButton As Button
    Friend WithEvents CloseButton As Button
    Friend WithEvents EntryPanel As mySWTOOL.melraRel.MyPnlEntry
    Friend WithEvents DescriptionLabel As Label
    Friend WithEvents TitleTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TitleLabel As Label
    Friend WithEvents PathTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PathLabel As Label
    Friend WithEvents SizeTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SizeLabel As Label
    Friend WithEvents DateTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DateLabel As Label
    Friend WithEvents OwnerTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents OwnerLabel As Label
    Friend WithEvents TagTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TagLabel As Label
    Friend WithEvents NotesTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents NotesLabel As Label
    Friend WithEvents ValueTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ValueLabel As Label
    Friend WithEvents UnitTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents UnitLabel As Label
    Friend WithEvents CodeTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ReferenceTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ExtraTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ExtraLabel As Label
    Friend WithEvents PrefixLabel As Label
    Friend WithEvents SuffixLabel As Label
    Friend WithEvents StatusLabel As Label
    Friend WithEvents StatusTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CountLabel As Label
    Friend WithEvents ExportButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ImportButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ImportLabel As Label
    Friend WithEvents ClearButton As Button
    Friend WithEvents EnabledCheckBox As CheckBox
    Friend WithEvents RefreshButton As Button
    Friend WithEvents ContentPanel As Panel
    Friend WithEvents BackButton As Button
    Friend WithEvents NextButton As Button
    Friend WithEvents ModeRadioButton As RadioButton
    Friend WithEvents AltModeRadioButton As RadioButton
End Class
End Namespace
