Namespace App
Partial Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Caption1 As Label
    Friend WithEvents Entry1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Caption2 As Label
    Friend WithEvents Caption3 As Label
    Friend WithEvents HelpBox1 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Caption4 As Label
    Friend WithEvents ActionButton1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ActionButton2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Option1 As CheckBox
    Friend WithEvents Caption5 As Label
    Friend WithEvents Backdrop1 As Panel
    Friend WithEvents Entry2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Caption6 As Label
    Friend WithEvents Entry3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Entry4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Caption7 As Label
    Friend WithEvents Entry5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Caption8 As Label
    Friend WithEvents Caption9 As Label
    Friend WithEvents Caption10 As Label
    Friend WithEvents Caption11 As Label
    Friend WithEvents Caption12 As Label
    Friend WithEvents Caption13 As Label
    Friend WithEvents Caption14 As Label
    Friend WithEvents Caption15 As Label
    Friend WithEvents Caption16 As Label
    Friend WithEvents Caption17 As Label
    Friend WithEvents Caption18 As Label
    Friend WithEvents Entry6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Entry7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Entry8 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Entry9 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Entry10 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Entry11 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Entry12 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Entry13 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Entry14 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Entry15 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Caption19 As Label
    Friend WithEvents Backdrop2 As Panel
    Friend WithEvents Caption20 As Label
    Friend WithEvents Caption21 As Label
    Friend WithEvents Caption22 As Label
    Friend WithEvents Caption23 As Label
    Friend WithEvents Caption24 As Label
    Friend WithEvents Caption25 As Label
    Friend WithEvents Caption26 As Label
    Friend WithEvents Caption27 As Label
    Friend WithEvents Caption28 As Label
    Friend WithEvents Caption29 As Label
End Class
End Namespace
