Namespace App
Partial Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents SecondaryButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TertiaryButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents QuaternaryButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents OptionRadio As System.Windows.Forms.RadioButton
    Friend WithEvents AltOptionRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SelectionCombo2 As System.Windows.Forms.ComboBox
    Friend WithEvents HelpBox2 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents EntryTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel2 As System.Windows.Forms.Label
    Friend WithEvents NameTextbox2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents AmountTextbox2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents AmountLabel2 As System.Windows.Forms.Label
    Friend WithEvents NoteTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EnabledCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents EnabledLabel As System.Windows.Forms.Label
    Friend WithEvents CategoryCombo2 As System.Windows.Forms.ComboBox
    Friend WithEvents CategoryLabel2 As System.Windows.Forms.Label
    Friend WithEvents CodeTextbox2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ConfirmButton2 As System.Windows.Forms.Button
    Friend WithEvents ActiveCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents CancelButton2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents StatusLabel2 As System.Windows.Forms.Label
    Friend WithEvents FooterPanel2 As System.Windows.Forms.Panel
    Friend WithEvents ReferenceTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ReferenceLabel2 As System.Windows.Forms.Label
    Friend WithEvents ApplyButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ErrorLabel As System.Windows.Forms.Label
    Friend WithEvents ErrorHintLabel As System.Windows.Forms.Label
    Friend WithEvents ErrorTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents FilterTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SortTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents GridListPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents GridLabel As System.Windows.Forms.Label
    Friend WithEvents GridTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents AddButton3 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents RemoveButton2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ItemsGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents ItemsTextColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
