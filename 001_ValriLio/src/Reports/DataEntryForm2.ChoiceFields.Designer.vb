Namespace Reports
Partial Class DataEntryForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents HelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents FirstChoice As System.Windows.Forms.RadioButton
    Friend WithEvents SecondChoice As System.Windows.Forms.RadioButton
    Friend WithEvents ActionButton As System.Windows.Forms.Button
    Friend WithEvents StylishActionButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents ThirdChoice As System.Windows.Forms.RadioButton
    Friend WithEvents FourthChoice As System.Windows.Forms.RadioButton
    Friend WithEvents FifthChoice As System.Windows.Forms.RadioButton
    Friend WithEvents SixthChoice As System.Windows.Forms.RadioButton
    Friend WithEvents SecondPanel As System.Windows.Forms.Panel
    Friend WithEvents SubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents SeventhChoice As System.Windows.Forms.RadioButton
    Friend WithEvents EighthChoice As System.Windows.Forms.RadioButton
    Friend WithEvents FirstComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SecondComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents NinthChoice As System.Windows.Forms.RadioButton
    Friend WithEvents TenthChoice As System.Windows.Forms.RadioButton
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents StartDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents EndDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents StartDateLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents EleventhChoice As System.Windows.Forms.RadioButton
    Friend WithEvents TwelfthChoice As System.Windows.Forms.RadioButton
    Friend WithEvents ThirdPanel As System.Windows.Forms.Panel
    Friend WithEvents FourthPanel As System.Windows.Forms.Panel
    Friend WithEvents ResultGrid As System.Windows.Forms.DataGridView
    Friend WithEvents FifthPanel As System.Windows.Forms.Panel
    Friend WithEvents GridListPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents ResultLabel As System.Windows.Forms.Label
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    Friend WithEvents ExportButton As System.Windows.Forms.Button
    Friend WithEvents FirstCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SecondCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents FirstColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SecondColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ThirdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FourthColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FifthColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SixthColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SeventhColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EighthColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NinthColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
