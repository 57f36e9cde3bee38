Namespace Reports
Partial Class SearchForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents HelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents FirstRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SecondRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents PrimaryButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents ThirdRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents FourthRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents FifthRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SixthRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents DetailPanel As System.Windows.Forms.Panel
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents SeventhRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents EighthRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents FirstComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SecondComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents NinthRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TenthRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents StartDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents EndDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents FirstInfoLabel As System.Windows.Forms.Label
    Friend WithEvents SecondInfoLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdInfoLabel As System.Windows.Forms.Label
    Friend WithEvents EleventhRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TwelfthRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents FilterPanel As System.Windows.Forms.Panel
    Friend WithEvents ResultPanel As System.Windows.Forms.Panel
    Friend WithEvents ResultGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ToolbarPanel As System.Windows.Forms.Panel
    Friend WithEvents GridPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents ResetButton As System.Windows.Forms.Button
    Friend WithEvents EnableCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents VisibleCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ArchiveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ReportCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PrintCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ExportCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents LockCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ActiveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoteColumn As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
End Namespace
