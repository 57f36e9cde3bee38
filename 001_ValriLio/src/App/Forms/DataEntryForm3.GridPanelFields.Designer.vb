Namespace App.Forms
Partial Class DataEntryForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents FirstLabel As Label
    Friend WithEvents SecondLabel As Label
    Friend WithEvents ThirdLabel As Label
    Friend WithEvents PrimaryTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents FourthLabel As Label
    Friend WithEvents SecondaryTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TertiaryTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents FifthLabel As Label
    Friend WithEvents QuaternaryTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SixthLabel As Label
    Friend WithEvents SeventhLabel As Label
    Friend WithEvents PrimaryComboBox As ComboBox
    Friend WithEvents SecondaryComboBox As ComboBox
    Friend WithEvents EighthLabel As Label
    Friend WithEvents DateValue As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents NinthLabel As Label
    Friend WithEvents PrimaryPanel As Panel
    Friend WithEvents SecondaryPanel As Panel
    Friend WithEvents TenthLabel As Label
    Friend WithEvents QuinaryTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PrimaryButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents SecondaryButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents EleventhLabel As Label
    Friend WithEvents SenaryTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TertiaryPanel As Panel
    Friend WithEvents PrimaryRadioButton As RadioButton
    Friend WithEvents SecondaryRadioButton As RadioButton
    Friend WithEvents TwelfthLabel As Label
    Friend WithEvents TertiaryComboBox As ComboBox
    Friend WithEvents QuaternaryPanel As Panel
    Friend WithEvents TertiaryButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents QuaternaryButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents QuinaryButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents SenaryButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PrimaryGrid As DataGridView
    Friend WithEvents SeptenaryButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ThirteenthLabel As Label
    Friend WithEvents QuinaryPanel As Panel
    Friend WithEvents PrimaryColumn As DataGridViewTextBoxColumn
    Friend WithEvents SecondaryColumn As DataGridViewTextBoxColumn
    Friend WithEvents TertiaryColumn As DataGridViewTextBoxColumn
    Friend WithEvents QuaternaryColumn As DataGridViewTextBoxColumn
    Friend WithEvents QuinaryColumn As DataGridViewTextBoxColumn
    Friend WithEvents QuaternaryComboBox As ComboBox
    Friend WithEvents SenaryPanel As Panel
    Friend WithEvents SecondaryGrid As DataGridView
    Friend WithEvents SenaryColumn As DataGridViewTextBoxColumn
    Friend WithEvents SeptenaryColumn As DataGridViewTextBoxColumn
    Friend WithEvents OctonaryButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents NinthButton As mySWTOOL.melraRel.MyButton.StylishButton
End Class
End Namespace
