Namespace App.Forms
Partial Public Class MainForm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents fields bind every Handles clause that names them to whatever control the field
    ''' currently holds. Assigning a new instance moves those handlers to it, and setting a field to
    ''' Nothing detaches them. Renaming a field breaks each Handles clause that refers to it.
    ''' </summary>
    Friend WithEvents Label110 As Label
    Friend WithEvents TextBox1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TextBox2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Button1 As Button
    Friend WithEvents TextBox3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents Panel3 As Panel
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents updateButton As Button
    Friend WithEvents updatePanel As Panel
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents ComboBox4 As ComboBox
    Friend WithEvents tdsCheckBox As CheckBox
    Friend WithEvents Panel5 As Panel
    Friend WithEvents monTdsTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents otherSectionBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpBox2 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents otdsCheckBox As CheckBox
    Friend WithEvents TextBox5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CheckBox4 As CheckBox
    ''' <summary>
    ''' The order of these column fields does not set the grid's column order. Display order comes
    ''' from the grid's Columns collection and each column's DisplayIndex.
    ''' </summary>
    Friend WithEvents CheckBoxColumn12 As DataGridViewCheckBoxColumn
    Friend WithEvents column1 As DataGridViewTextBoxColumn
    Friend WithEvents column2 As DataGridViewTextBoxColumn
    Friend WithEvents TextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents TextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents column5 As DataGridViewTextBoxColumn
End Class
End Namespace
