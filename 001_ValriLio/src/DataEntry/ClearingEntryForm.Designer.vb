Namespace DataEntry
Partial Class ClearingEntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents EntryTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents PrimaryButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents SecondEntryTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SecondaryButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents SecondCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdEntryTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EntryHelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents DatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DateHelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents DateCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents DetailsPanel As System.Windows.Forms.Panel
    Friend WithEvents DetailsLabel As System.Windows.Forms.Label
    Friend WithEvents DetailsCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend WithEvents ItemsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ItemsLabel As System.Windows.Forms.Label
    Friend WithEvents AddButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents GridPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents DetailGrid As System.Windows.Forms.DataGridView
    Friend WithEvents RefreshButton As System.Windows.Forms.Button
    Friend WithEvents DetailPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents ExportButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SearchGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SearchLabel As System.Windows.Forms.Label
    Friend WithEvents SearchCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents StatusCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents FooterCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents NoteCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents NoteTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents NoteHintLabel As System.Windows.Forms.Label
    Friend WithEvents AmountTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents QuantityTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents QuantityLabel As System.Windows.Forms.Label
    Friend WithEvents PriceTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PriceLabel As System.Windows.Forms.Label
    Friend WithEvents TotalTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox

End Class
End Namespace
