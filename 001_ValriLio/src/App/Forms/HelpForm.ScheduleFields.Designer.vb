Namespace App.Forms
Partial Class HelpForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents txtTCrSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents txtTDbSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label35 As Label
    Friend WithEvents txtPFCrSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label36 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents txtPFDbSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label53 As Label
    Friend WithEvents MyHelpBox1 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label38 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents MyHelpBox2 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents MyHelpBox3 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label40 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents MyHelpBox4 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label43 As Label
    Friend WithEvents MyHelpBox5 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label44 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents MyHelpBox6 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label46 As Label
    Friend WithEvents MyHelpBox7 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label47 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents MyHelpBox8 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label49 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents MyHelpBox9 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents MyHelpBox10 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label51 As Label
    Friend WithEvents MyHelpBox11 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
End Class
End Namespace
