Namespace App.Forms
Partial Class DataEntryForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents InputBox1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel1 As System.Windows.Forms.Label
    Friend WithEvents InputBox2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel2 As System.Windows.Forms.Label
    Friend WithEvents InputBox3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel3 As System.Windows.Forms.Label
    Friend WithEvents InputBox4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel4 As System.Windows.Forms.Label
    Friend WithEvents InputBox5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents InputBox6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel5 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel6 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel7 As System.Windows.Forms.Label
    Friend WithEvents ActionButton1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ContentPanel1 As System.Windows.Forms.Panel
    Friend WithEvents ContentPanel2 As System.Windows.Forms.Panel
    Friend WithEvents InputBox7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel8 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel9 As System.Windows.Forms.Label
    Friend WithEvents InputBox8 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel10 As System.Windows.Forms.Label
    Friend WithEvents InputBox9 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel11 As System.Windows.Forms.Label
    Friend WithEvents InputBox102 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel12 As System.Windows.Forms.Label
    Friend WithEvents InputBox112 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel13 As System.Windows.Forms.Label
    Friend WithEvents InputBox122 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel14 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel15 As System.Windows.Forms.Label
    Friend WithEvents ActionButton2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ContentPanel3 As System.Windows.Forms.Panel
    Friend WithEvents OptionRadio1 As System.Windows.Forms.RadioButton
    Friend WithEvents OptionRadio2 As System.Windows.Forms.RadioButton
    Friend WithEvents ActionButton3 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ActionButton4 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CaptionLabel16 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel17 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel18 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel19 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel20 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel21 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel22 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel23 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel24 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel25 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel26 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel27 As System.Windows.Forms.Label
    Friend WithEvents InputBox19 As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
