Namespace App.Forms
Partial Class DataEntryForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox01 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label01 As Label
    Friend WithEvents Label02 As Label
    Friend WithEvents TextBox02 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label03 As Label
    Friend WithEvents Label04 As Label
    Friend WithEvents Button01 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PictureBox01 As PictureBox
    Friend WithEvents CheckBox01 As CheckBox
    Friend WithEvents Panel01 As Panel
    Friend WithEvents Panel02 As Panel
    Friend WithEvents TextBox03 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TextBox04 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TextBox05 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label05 As Label
    Friend WithEvents Label06 As Label
    Friend WithEvents Label07 As Label
    Friend WithEvents RadioButton01 As RadioButton
    Friend WithEvents RadioButton02 As RadioButton
    Friend WithEvents Button02 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Button03 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Button04 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Button05 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Panel03 As Panel
    Friend WithEvents Button06 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Button07 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Button08 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ComboBox01 As ComboBox
    Friend WithEvents Label08 As Label
    Friend WithEvents Label09 As Label
    Friend WithEvents ComboBox02 As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents ComboBox03 As ComboBox
    Friend WithEvents ComboBox04 As ComboBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Button09 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Panel04 As Panel
    Friend WithEvents Label15 As Label
    Friend WithEvents TextBox06 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TextBox07 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label17 As Label
    Friend WithEvents TextBox08 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label18 As Label
    Friend WithEvents TextBox09 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label19 As Label
    Friend WithEvents TextBox10 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label20 As Label
End Class
End Namespace
