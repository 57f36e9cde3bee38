Namespace DataEntry
Partial Class EntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents FirstTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SaveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents FirstLabel As System.Windows.Forms.Label
    Friend WithEvents CancelButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PrintButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ClearButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents FirstHelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdLabel As System.Windows.Forms.Label
    Friend WithEvents SecondHelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents FourthLabel As System.Windows.Forms.Label
    Friend WithEvents SecondTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ThirdTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents FifthLabel As System.Windows.Forms.Label
    Friend WithEvents FourthTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents FirstComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SixthLabel As System.Windows.Forms.Label
    Friend WithEvents SeventhLabel As System.Windows.Forms.Label
    Friend WithEvents SearchButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents EighthLabel As System.Windows.Forms.Label
    Friend WithEvents NinthLabel As System.Windows.Forms.Label
    Friend WithEvents SecondComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ThirdComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents FourthComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TenthLabel As System.Windows.Forms.Label
    Friend WithEvents FifthTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EleventhLabel As System.Windows.Forms.Label
    Friend WithEvents SixthTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SeventhTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TwelfthLabel As System.Windows.Forms.Label
    Friend WithEvents ThirteenthLabel As System.Windows.Forms.Label
    Friend WithEvents FourteenthLabel As System.Windows.Forms.Label
    Friend WithEvents ExportButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents FirstCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SecondCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents EighthTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents NinthTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents FifteenthLabel As System.Windows.Forms.Label
    Friend WithEvents SixteenthLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdHelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents StartDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents ThirdCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents HelpButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents EndDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DueDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents SeventeenthLabel As System.Windows.Forms.Label
    Friend WithEvents TenthTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EighteenthLabel As System.Windows.Forms.Label
End Class
End Namespace
