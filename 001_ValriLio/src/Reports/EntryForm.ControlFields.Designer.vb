Namespace Reports
Partial Class EntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ActionButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ResultsPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents TitleLabel As Label
    Friend WithEvents OptionOneRadio As RadioButton
    Friend WithEvents OptionTwoRadio As RadioButton
    Friend WithEvents HelpTextBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents FilterComboBox As ComboBox
    Friend WithEvents FilterLabel As Label
    Friend WithEvents OptionThreeRadio As RadioButton
    Friend WithEvents OptionFourRadio As RadioButton
    Friend WithEvents LeftPanel As Panel
    Friend WithEvents CenterPanel As Panel
    Friend WithEvents RightPanel As Panel
    Friend WithEvents ModeOneRadio As RadioButton
    Friend WithEvents ModeTwoRadio As RadioButton
    Friend WithEvents SortComboBox As ComboBox
    Friend WithEvents SortLabel As Label
    Friend WithEvents SecondaryHelpTextBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TertiaryHelpTextBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents NotesLabel As Label
    Friend WithEvents RegionComboBox As ComboBox
    Friend WithEvents DataGrid As DataGridView
    Friend WithEvents CategoryComboBox As ComboBox
    Friend WithEvents CategoryLabel As Label
    Friend WithEvents FirstTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SecondTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ThirdTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents FourthTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents FifthTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SixthTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SeventhTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EighthTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ValueLabelOne As Label
    Friend WithEvents ValueLabelTwo As Label
    Friend WithEvents ValueLabelThree As Label
    Friend WithEvents ValueLabelFour As Label
    Friend WithEvents ValueLabelFive As Label
    Friend WithEvents ValueLabelSix As Label
    Friend WithEvents ValueLabelSeven As Label
    Friend WithEvents ValueLabelEight As Label
    Friend WithEvents SearchTextBox As TextBox
    Friend WithEvents SearchLabel As Label
    Friend WithEvents NinthTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TotalLabel As Label
    Friend WithEvents TenthTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents UnitLabel As Label
    Friend WithEvents PriceLabel As Label
    Friend WithEvents QuantityLabel As Label
    Friend WithEvents StatusComboBox As ComboBox
    Friend WithEvents SubmitButton As Button
    Friend WithEvents CancelButton As Button
End Class
End Namespace
