Namespace App
Partial Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox67 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TextBox68 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents TextBox69 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Pteinputanswer As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents TextBox70 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Matchinginputanswer As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents TextBox71 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents MultipleChoiceinputanswer As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents TextBox74 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents HelpBox5 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents TextBox75 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents StylishButton7 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TrueFalseinputanswer As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents TextBox72 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents StylishButton8 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents Chapterinput As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Subjectinput As System.Windows.Forms.ComboBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Contentinput As System.Windows.Forms.ComboBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents EnglishQuestionStyle As System.Windows.Forms.CheckBox
    Friend WithEvents VietSampleQuestion As System.Windows.Forms.Label
    Friend WithEvents TextBox73 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EnglishSampleQuestion As System.Windows.Forms.Label
    Friend WithEvents StylishButton9 As mySWTOOL.melraRel.MyButton.StylishButton

End Class
End Namespace
