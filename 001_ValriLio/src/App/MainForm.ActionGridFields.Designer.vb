Namespace App
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents HeaderLabel As Label
    Friend WithEvents SubtitleLabel As Label
    Friend WithEvents OptionRadioOne As RadioButton
    Friend WithEvents OptionRadioTwo As RadioButton
    Friend WithEvents FirstActionButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ContentPanel As Panel
    Friend WithEvents SecondActionButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents FirstEntryTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents FirstDetailLabel As Label
    Friend WithEvents ThirdActionButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents FourthActionButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents SecondDetailLabel As Label
    Friend WithEvents FifthActionButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ItemGrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents SixthActionButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ConfirmButton As Button
    Friend WithEvents SeventhActionButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents SearchTextBox As TextBox
    Friend WithEvents ThirdDetailLabel As Label
    Friend WithEvents ResultGrid As DataGridView
    Friend WithEvents ResultPanel As Panel
    Friend WithEvents EighthActionButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents SecondEntryTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents FourthDetailLabel As Label
    Friend WithEvents NinthActionButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TenthActionButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents FifthDetailLabel As Label
    Friend WithEvents ThirdEntryTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EleventhActionButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents SixthDetailLabel As Label
    Friend WithEvents SeventhDetailLabel As Label
    Friend WithEvents TwelfthActionButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CheckColumn As DataGridViewCheckBoxColumn
    Friend WithEvents FirstTextColumn As DataGridViewTextBoxColumn
    Friend WithEvents SecondTextColumn As DataGridViewTextBoxColumn
    Friend WithEvents ThirdTextColumn As DataGridViewTextBoxColumn
    Friend WithEvents FourthTextColumn As DataGridViewTextBoxColumn
    Friend WithEvents FifthTextColumn As DataGridViewTextBoxColumn
    Friend WithEvents SixthTextColumn As DataGridViewTextBoxColumn
    Friend WithEvents SeventhTextColumn As DataGridViewTextBoxColumn
    Friend WithEvents EighthTextColumn As DataGridViewTextBoxColumn
    Friend WithEvents FourthEntryTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EighthDetailLabel As Label
    Friend WithEvents FifthEntryTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents NinthDetailLabel As Label
    Friend WithEvents SixthEntryTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TenthDetailLabel As Label
    Friend WithEvents FilterCombo As ComboBox
End Class
End Namespace
