Namespace Reports
Partial Class DataEntryForm3
    Inherits System.Windows.Forms.Form
    Friend WithEvents SubmitButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents HeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents FirstChoice As System.Windows.Forms.RadioButton
    Friend WithEvents SecondChoice As System.Windows.Forms.RadioButton
    Friend WithEvents SecondChoiceLabel As System.Windows.Forms.Label
    Friend WithEvents DetailLabel As System.Windows.Forms.Label
    Friend WithEvents DetailPanel As System.Windows.Forms.Panel
    Friend WithEvents ThirdChoice As System.Windows.Forms.RadioButton
    Friend WithEvents FourthChoice As System.Windows.Forms.RadioButton
    Friend WithEvents HelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpLabel As System.Windows.Forms.Label
    Friend WithEvents HelpPanel As System.Windows.Forms.Panel
    Friend WithEvents FifthChoice As System.Windows.Forms.RadioButton
    Friend WithEvents SixthChoice As System.Windows.Forms.RadioButton
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents ConfirmLabel As System.Windows.Forms.Label
    Friend WithEvents StartDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents EndDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents StartDateLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateLabel As System.Windows.Forms.Label
    Friend WithEvents DatePanel As System.Windows.Forms.Panel
    Friend WithEvents SeventhChoice As System.Windows.Forms.RadioButton
    Friend WithEvents EighthChoice As System.Windows.Forms.RadioButton
    Friend WithEvents EighthLabel As System.Windows.Forms.Label
    Friend WithEvents GridPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents GridLabel As System.Windows.Forms.Label
    Friend WithEvents ClearButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ResultsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ResultsLabel As System.Windows.Forms.Label
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SearchHelp As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents SearchPanel As System.Windows.Forms.Panel
    Friend WithEvents NinthChoice As System.Windows.Forms.RadioButton
    Friend WithEvents TenthChoice As System.Windows.Forms.RadioButton
    Friend WithEvents TenthLabel As System.Windows.Forms.Label
    Friend WithEvents EleventhLabel As System.Windows.Forms.Label
    Friend WithEvents TwelfthLabel As System.Windows.Forms.Label
    Friend WithEvents ThirteenthLabel As System.Windows.Forms.Label
    Friend WithEvents FourteenthLabel As System.Windows.Forms.Label
    Friend WithEvents FifteenthLabel As System.Windows.Forms.Label
    Friend WithEvents SixteenthLabel As System.Windows.Forms.Label
    Friend WithEvents SeventeenthLabel As System.Windows.Forms.Label
    Friend WithEvents EighteenthLabel As System.Windows.Forms.Label
    Friend WithEvents NineteenthLabel As System.Windows.Forms.Label
    Friend WithEvents TwentiethLabel As System.Windows.Forms.Label
    Friend WithEvents TwentyFirstLabel As System.Windows.Forms.Label
    Friend WithEvents TwentySecondLabel As System.Windows.Forms.Label
    Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuantityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
