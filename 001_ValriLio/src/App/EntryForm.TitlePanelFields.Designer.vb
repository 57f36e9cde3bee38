Namespace App
Partial Class EntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Friend scope exposes every control to all code in the assembly. Renaming or retyping one can
    ''' break callers outside this form, not just the form's own code.
    ''' </summary>
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents FirstComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SecondComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents FirstButton As System.Windows.Forms.Button
    ''' <summary>
    ''' This type comes from the mySWTOOL library rather than System.Windows.Forms. Its text and
    ''' input behavior depends on that library, so swapping it for a standard TextBox can change how
    ''' entry works.
    ''' </summary>
    Friend WithEvents FirstTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents FirstPanel As System.Windows.Forms.Panel
    Friend WithEvents FirstRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SecondRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ThirdRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdLabel As System.Windows.Forms.Label
    Friend WithEvents SecondTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SecondPanel As System.Windows.Forms.Panel
    Friend WithEvents FourthRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents FifthRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SixthRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents FourthLabel As System.Windows.Forms.Label
    Friend WithEvents FifthLabel As System.Windows.Forms.Label
    Friend WithEvents SixthLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SeventhLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents FirstCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SecondButton As System.Windows.Forms.Button
    Friend WithEvents ThirdPanel As System.Windows.Forms.Panel
    Friend WithEvents EighthLabel As System.Windows.Forms.Label
    Friend WithEvents FourthTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents NinthLabel As System.Windows.Forms.Label
    Friend WithEvents FifthTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TenthLabel As System.Windows.Forms.Label
    Friend WithEvents SixthTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ThirdButton As System.Windows.Forms.Button
    Friend WithEvents SeventhTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SecondHelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents EighthTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents NinthTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EleventhLabel As System.Windows.Forms.Label
    Friend WithEvents TenthTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents StylishButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents FourthButton As System.Windows.Forms.Button
    Friend WithEvents FifthButton As System.Windows.Forms.Button
    Friend WithEvents SecondCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SixthButton As System.Windows.Forms.Button
    Friend WithEvents SeventhButton As System.Windows.Forms.Button
    Friend WithEvents EighthButton As System.Windows.Forms.Button
    Friend WithEvents NinthButton As System.Windows.Forms.Button
    Friend WithEvents TenthButton As System.Windows.Forms.Button
    Friend WithEvents TwelfthLabel As System.Windows.Forms.Label
    Friend WithEvents ThirteenthLabel As System.Windows.Forms.Label
    Friend WithEvents FourteenthLabel As System.Windows.Forms.Label

End Class
End Namespace
