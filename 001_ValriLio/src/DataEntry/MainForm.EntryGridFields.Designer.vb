Namespace DataEntry
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ErrorLabel As System.Windows.Forms.Label
    Friend WithEvents ItemComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ActiveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SecondaryComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents HelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents SaveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ResultGrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents CancelButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents DetailPanel As System.Windows.Forms.Panel
    Friend WithEvents NotesHelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents PrimaryTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents ApplyButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents SecondaryTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SearchButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents StartDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents StartDateLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateLabel As System.Windows.Forms.Label
    Friend WithEvents RemarksTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ResetButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CodeTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents QuantityLabel As System.Windows.Forms.Label
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents UnitTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EndDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents SummaryPanel As System.Windows.Forms.Panel
    Friend WithEvents PrintButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ExportButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CloseButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents EntriesGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DescriptionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuantityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoteColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RefColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
