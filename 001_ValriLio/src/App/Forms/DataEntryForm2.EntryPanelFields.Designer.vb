Namespace App.Forms
Partial Class DataEntryForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents StatusLabel As Label
    Friend WithEvents ItemGrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents SaveButton As Button
    Friend WithEvents CancelButton As Button
    Friend WithEvents NameTextBox As TextBox
    Friend WithEvents RecordGrid As DataGridView
    Friend WithEvents TotalLabel As Label
    Friend WithEvents AddButton As Button
    Friend WithEvents EditButton As Button
    Friend WithEvents DeleteButton As Button
    Friend WithEvents EntryPanel As mySWTOOL.melraRel.MyPnlEntry
    Friend WithEvents DateLabel As Label
    Friend WithEvents DateTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents AmountLabel As Label
    Friend WithEvents AmountTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PrintButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ExportButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CategoryCombo As ComboBox
    Friend WithEvents CategoryLabel As Label
    Friend WithEvents CodeLabel As Label
    Friend WithEvents CodeValueLabel As Label
    Friend WithEvents OwnerLabel As Label
    Friend WithEvents OwnerValueLabel As Label
    Friend WithEvents NoteLabel As Label
    Friend WithEvents NoteValueLabel As Label
    Friend WithEvents RemarkLabel As Label
    Friend WithEvents RemarkValueLabel As Label
    Friend WithEvents ReferenceLabel As Label
    Friend WithEvents ReferenceValueLabel As Label
    Friend WithEvents StartLabel As Label
    Friend WithEvents StartValueLabel As Label
    Friend WithEvents EndLabel As Label
    Friend WithEvents EndValueLabel As Label
    Friend WithEvents DurationLabel As Label
    Friend WithEvents DurationValueLabel As Label
    Friend WithEvents RefreshButton As Button
    Friend WithEvents OptionsPanel As Panel
    Friend WithEvents FilterPanel As Panel
    Friend WithEvents DailyOption As RadioButton
    Friend WithEvents WeeklyOption As RadioButton
    Friend WithEvents MonthlyOption As RadioButton
    Friend WithEvents SummaryPanel As Panel
    Friend WithEvents SummaryLabel As Label
    Friend WithEvents SummaryValueLabel As Label
    Friend WithEvents YearlyOption As RadioButton
    Friend WithEvents CustomOption As RadioButton
    Friend WithEvents AllOption As RadioButton
    Friend WithEvents FooterPanel As Panel
    Friend WithEvents CloseButton As Button
    Friend WithEvents EntryDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents HelpLabel As Label
    Friend WithEvents HelpValueLabel As Label
    Friend WithEvents SortCombo As ComboBox
End Class
End Namespace
