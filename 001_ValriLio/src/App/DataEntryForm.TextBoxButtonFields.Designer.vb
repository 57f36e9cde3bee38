Namespace App
Partial Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox01 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label012 As System.Windows.Forms.Label
    Friend WithEvents TextBox02 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label022 As System.Windows.Forms.Label
    Friend WithEvents TextBox03 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label032 As System.Windows.Forms.Label
    Friend WithEvents Label042 As System.Windows.Forms.Label
    Friend WithEvents Label052 As System.Windows.Forms.Label
    Friend WithEvents TextBox04 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label062 As System.Windows.Forms.Label
    Friend WithEvents TextBox05 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label072 As System.Windows.Forms.Label
    Friend WithEvents TextBox06 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label082 As System.Windows.Forms.Label
    Friend WithEvents TextBox07 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label092 As System.Windows.Forms.Label
    Friend WithEvents TextBox08 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents TextBox09 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Button012 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Panel012 As System.Windows.Forms.Panel
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents Button022 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Button03 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Button04 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Button05 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents Panel02 As System.Windows.Forms.Panel
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents Button06 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents Label222 As System.Windows.Forms.Label
    Friend WithEvents Label232 As System.Windows.Forms.Label
    Friend WithEvents Label242 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
End Class
End Namespace
