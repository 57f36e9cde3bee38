Namespace App
Partial Class ComponentForm
    Inherits System.Windows.Forms.Form


    Friend WithEvents TopPanel As Panel
    Friend WithEvents BottomPanel As Panel
    Friend WithEvents TitleLabel As Label
    Friend WithEvents FilterComboBox As ComboBox
    Friend WithEvents SaveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ItemsGrid As DataGridView
    Friend WithEvents NameColumn As DataGridViewTextBoxColumn
    Friend WithEvents QuantityColumn As DataGridViewTextBoxColumn
    Friend WithEvents PriceColumn As DataGridViewTextBoxColumn
    Friend WithEvents StatusLabel As Label
    Friend WithEvents CancelButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ApplyButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LeftPanel As Panel
    Friend WithEvents TextBox1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents NoteLabel As Label
    Friend WithEvents TextBox2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents HintLabel As Label
    Friend WithEvents TextBox3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ErrorLabel As Label
    Friend WithEvents RightPanel As Panel
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents TextBox4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents TextBox5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents TextBox6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents TextBox7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents TextBox8 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents TextBox9 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents TextBox10 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents TextBox11 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CheckBox9 As CheckBox
    Friend WithEvents TextBox12 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CheckBox10 As CheckBox
    Friend WithEvents TextBox13 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CheckBox11 As CheckBox
    Friend WithEvents TextBox14 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CheckBox12 As CheckBox
    Friend WithEvents TextBox15 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel As Label
    Friend WithEvents FooterPanel As Panel
    Friend WithEvents CheckBox13 As CheckBox
    Friend WithEvents TextBox16 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CheckBox14 As CheckBox
    Friend WithEvents TextBox17 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CheckBox15 As CheckBox
    Friend WithEvents TextBox18 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CheckBox16 As CheckBox
    Friend WithEvents TextBox19 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CheckBox17 As CheckBox
    Friend WithEvents TextBox20 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CheckBox18 As CheckBox
    Friend WithEvents TextBox21 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents FooterLabel As Label

End Class
End Namespace
