Imports mySWTOOL.melraRel.myTextbox1
Imports mySWTOOL.melraRel.Mydate1
Imports mySWTOOL.melraRel.MyHelpTextBox
Imports mySWTOOL.melraRel.MyButton

Namespace DataEntry
Partial Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents SubtitleLabel As Label
    Friend WithEvents NameTextBox As MyTextbox
    Friend WithEvents IdColumn As DataGridViewTextBoxColumn
    Friend WithEvents DateColumn As DataGridViewTextBoxColumn
    Friend WithEvents NameColumn As DataGridViewTextBoxColumn
    Friend WithEvents QuantityColumn As DataGridViewTextBoxColumn
    Friend WithEvents PriceColumn As DataGridViewTextBoxColumn
    Friend WithEvents TotalColumn As DataGridViewTextBoxColumn
    Friend WithEvents NoteColumn As DataGridViewTextBoxColumn
    Friend WithEvents CodeColumn As DataGridViewTextBoxColumn
    Friend WithEvents CodeTextBox As MyTextbox
    Friend WithEvents StartDatePicker As MyDate
    Friend WithEvents EndTextBox As MyTextbox
    Friend WithEvents DetailLabel As Label
    Friend WithEvents FooterLabel As Label
    Friend WithEvents RemarkTextBox As MyTextbox
    Friend WithEvents HelpBox As MyHelpBox
    Friend WithEvents SaveButton As StylishButton
    Friend WithEvents CancelButton As StylishButton
    Friend WithEvents NoteHelpBox As MyHelpBox
    Friend WithEvents NoteLabel As Label
    Friend WithEvents ExportButton As StylishButton
    Friend WithEvents ContentPanel As Panel
    Friend WithEvents StatusLabel As Label
    Friend WithEvents ErrorLabel As Label
    Friend WithEvents SecondTextBox As MyTextbox
    Friend WithEvents ThirdTextBox As MyTextbox
    Friend WithEvents FooterPanel As Panel
    Friend WithEvents EnableCheckBox As CheckBox
    Friend WithEvents RowColumn As DataGridViewTextBoxColumn
    Friend WithEvents ReferenceColumn As DataGridViewTextBoxColumn
    Friend WithEvents AmountColumn As DataGridViewTextBoxColumn
    Friend WithEvents TaxColumn As DataGridViewTextBoxColumn
    Friend WithEvents DiscountColumn As DataGridViewTextBoxColumn
    Friend WithEvents SubtotalColumn As DataGridViewTextBoxColumn
    Friend WithEvents ItemColumn As DataGridViewTextBoxColumn
    Friend WithEvents CommentColumn As DataGridViewTextBoxColumn
    Friend WithEvents ReviewColumn As DataGridViewTextBoxColumn
    Friend WithEvents OwnerColumn As DataGridViewTextBoxColumn
    Friend WithEvents CategoryColumn As DataGridViewTextBoxColumn
    Friend WithEvents LocationColumn As DataGridViewTextBoxColumn
    Friend WithEvents RatingColumn As DataGridViewTextBoxColumn
    Friend WithEvents ScoreColumn As DataGridViewTextBoxColumn
    Friend WithEvents WeightColumn As DataGridViewTextBoxColumn
    Friend WithEvents BatchColumn As DataGridViewTextBoxColumn
    Friend WithEvents LotColumn As DataGridViewTextBoxColumn
    Friend WithEvents SerialColumn As DataGridViewTextBoxColumn
End Class
End Namespace
