Namespace App
Partial Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents GetTextColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetPanel12 As System.Windows.Forms.Panel
    Friend WithEvents GetTextBox12 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents GetLabel1 As System.Windows.Forms.Label
    Friend WithEvents GetRadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GetRadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents GetHelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents GetButton12 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents GetComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GetComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents GetLabel26 As System.Windows.Forms.Label
    Friend WithEvents GetTextBox22 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents GetLabel32 As System.Windows.Forms.Label
    Friend WithEvents GetLabel42 As System.Windows.Forms.Label
    Friend WithEvents GetLabel52 As System.Windows.Forms.Label
    Friend WithEvents GetLabel62 As System.Windows.Forms.Label
    Friend WithEvents GetLabel73 As System.Windows.Forms.Label
    Friend WithEvents GetButton22 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents GetCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GetPanel22 As System.Windows.Forms.Panel
    Friend WithEvents GetCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents GetLabel83 As System.Windows.Forms.Label
    Friend WithEvents GetTextBox32 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents GetTextBox42 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents GetLabel93 As System.Windows.Forms.Label
    Friend WithEvents GetLabel103 As System.Windows.Forms.Label
    Friend WithEvents GetLabel113 As System.Windows.Forms.Label
    Friend WithEvents GetComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents GetLabel122 As System.Windows.Forms.Label
    Friend WithEvents GetComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents GetLabel135 As System.Windows.Forms.Label
    Friend WithEvents GetLabel145 As System.Windows.Forms.Label
    Friend WithEvents GetButton32 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents GetTextBox52 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents GetPanelGrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents GetButton42 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents GetGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GetCheckColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GetTextColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetTextColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetTextColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetTextColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetTextColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetTextColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetLabel155 As System.Windows.Forms.Label
    Friend WithEvents GetLabel165 As System.Windows.Forms.Label
    Friend WithEvents GetLabel174 As System.Windows.Forms.Label
    Friend WithEvents GetLabel184 As System.Windows.Forms.Label
    Friend WithEvents GetCheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents GetCheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents selectionCombo As System.Windows.Forms.ComboBox
End Class
End Namespace
