Namespace App
Partial Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents [Date] As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton22 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents FirstTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents ActionButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Textbox11 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Textbox12 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Textbox13 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Textbox14 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Textbox15 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Textbox16 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Textbox17 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Textbox18 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Textbox19 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Textbox20 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Textbox21 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Textbox22 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Textbox23 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Textbox24 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Textbox25 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Textbox26 As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
