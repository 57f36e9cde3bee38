Namespace App.Forms
Partial Public Class EntryForm2
    Inherits Form

    Friend WithEvents HeaderLabel As Label
    Friend WithEvents SubmitButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents RecordsPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents SaveButton As Button
    Friend WithEvents CancelButton As Button
    Friend WithEvents SearchTextBox As TextBox
    Friend WithEvents RecordsGrid As DataGridView
    Friend WithEvents SearchLabel As Label
    Friend WithEvents EditButton As Button
    Friend WithEvents DeleteButton As Button
    Friend WithEvents RefreshButton As Button
    Friend WithEvents PrintButton As Button
    Friend WithEvents TotalLabel As Label
    Friend WithEvents StatusLabel As Label
    Friend WithEvents DateLabel As Label
    Friend WithEvents NameTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents NameLabel As Label
    Friend WithEvents AddressLabel As Label
    Friend WithEvents AddressTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PhoneLabel As Label
    Friend WithEvents PhoneTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EmailTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EmailLabel As Label
    Friend WithEvents CodeTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CodeLabel As Label
    Friend WithEvents AmountTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents AmountLabel As Label
    Friend WithEvents QuantityLabel As Label
    Friend WithEvents QuantityTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PriceLabel As Label
    Friend WithEvents TaxLabel As Label
    Friend WithEvents TaxTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents NotesLabel As Label
    Friend WithEvents FooterLabel As Label
    Friend WithEvents ReferenceLabel As Label
    Friend WithEvents ReferenceTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ReferenceHintLabel As Label
    Friend WithEvents NotesTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ContactLabel As Label
    Friend WithEvents ContactTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents RegionLabel As Label
    Friend WithEvents RegionTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ZoneLabel As Label
    Friend WithEvents ZoneTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents GroupLabel As Label
    Friend WithEvents GroupTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents OwnerLabel As Label
    Friend WithEvents OwnerTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BranchLabel As Label
    Friend WithEvents BranchTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents VersionLabel As Label
End Class
End Namespace
