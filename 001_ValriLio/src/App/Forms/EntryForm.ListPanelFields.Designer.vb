Namespace App.Forms
Partial Class EntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ActiveRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuantityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PriceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents FirstCombo As System.Windows.Forms.ComboBox
    Friend WithEvents PromptLabel As System.Windows.Forms.Label
    Friend WithEvents SecondCombo As System.Windows.Forms.ComboBox
    Friend WithEvents SaveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ListPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents SearchButton As System.Windows.Forms.Button
    Friend WithEvents ItemsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SearchBox As System.Windows.Forms.TextBox
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents EnableCheck As System.Windows.Forms.CheckBox
    Friend WithEvents TypeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents ActiveCheck As System.Windows.Forms.CheckBox
    Friend WithEvents SelectColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RemarksColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents ConfirmButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents InputBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ResetButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents FilterBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents FilterPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents PrintButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ExportButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CategoryCombo As System.Windows.Forms.ComboBox
    Friend WithEvents RecordsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents EditButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents NotesBox As System.Windows.Forms.TextBox
End Class
End Namespace
