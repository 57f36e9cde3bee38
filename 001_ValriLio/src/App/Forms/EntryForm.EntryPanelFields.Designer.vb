Namespace App.Forms
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each control field is Friend WithEvents. A method with a Handles clause on a field stays
    ''' attached to whatever control that field currently holds, so replacing the control keeps the
    ''' handler.
    ''' </summary>
    Friend WithEvents FormTitleLabel As Label
    Friend WithEvents EntryPanel As mySWTOOL.melraRel.MyPnlEntry
    Friend WithEvents DateLabel As Label
    Friend WithEvents AmountLabel As Label
    Friend WithEvents NameLabel As Label
    Friend WithEvents NameBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CodeLabel As Label
    Friend WithEvents NoteTextLabel As Label
    Friend WithEvents NoteBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TotalLabel As Label
    Friend WithEvents TotalBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents StartDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents StartLabel As Label
    Friend WithEvents SaveEntryButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CancelEntryButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PrintEntryButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents GridPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents AddButton As Button
    Friend WithEvents EditRowButton As Button
    Friend WithEvents SearchTextBox As TextBox
    Friend WithEvents EntryGrid As DataGridView
    Friend WithEvents GridLabel As Label
    Friend WithEvents DeleteButton As Button
    Friend WithEvents RefreshButton As Button
    Friend WithEvents ExportDataButton As Button
    Friend WithEvents ImportButton As Button
    Friend WithEvents FooterTextLabel As Label
    Friend WithEvents HeaderPanel As Panel
    Friend WithEvents CloseButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents StatusTextLabel As Label
    Friend WithEvents FooterPanel As Panel
    Friend WithEvents CountLabel As Label
    Friend WithEvents LimitLabel As Label
    Friend WithEvents LimitBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents FirstButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PrevButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ToolPanel As Panel
    Friend WithEvents NextButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LastButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ApplyButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DetailGrid As DataGridView
    Friend WithEvents DetailPanel As Panel
    Friend WithEvents OptionOne As RadioButton
    Friend WithEvents OptionTwo As RadioButton
    Friend WithEvents OkButton As Button
    Friend WithEvents ResetViewButton As Button
    Friend WithEvents OptionThree As RadioButton
End Class
End Namespace
