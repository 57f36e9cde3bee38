Namespace App
Partial Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents PrimaryButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents InputTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents SubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents GridPanel2 As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents SearchButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ItemsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents AddButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents EditButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents SelectColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuantityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PriceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OwnerColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CreatedColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ModifiedColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoteColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReferenceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TypeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ActionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SummaryLabel As System.Windows.Forms.Label
    Friend WithEvents ConfirmButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CancelButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PrintButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DueLabel As System.Windows.Forms.Label
    Friend WithEvents FilterCombo As System.Windows.Forms.ComboBox
    Friend WithEvents FilterLabel As System.Windows.Forms.Label
    Friend WithEvents SortCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ExportButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ExportLabel As System.Windows.Forms.Label
    Friend WithEvents NotesLabel As System.Windows.Forms.Label
    Friend WithEvents NotesTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EmailTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PhoneTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents AddressTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents AddressLabel As System.Windows.Forms.Label
    Friend WithEvents PhoneLabel As System.Windows.Forms.Label
    Friend WithEvents EmailLabel As System.Windows.Forms.Label
    Friend WithEvents HelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
End Class
End Namespace
