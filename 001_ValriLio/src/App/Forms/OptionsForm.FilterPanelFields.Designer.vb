Namespace App.Forms
Partial Class OptionsForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents PanelOne As System.Windows.Forms.Panel
    Friend WithEvents PanelTwo As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxOne As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTwo As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThree As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFour As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFive As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSix As System.Windows.Forms.CheckBox
    Friend WithEvents LabelOne As System.Windows.Forms.Label
    Friend WithEvents CheckBoxSeven As System.Windows.Forms.CheckBox
    Friend WithEvents LabelTwo As System.Windows.Forms.Label
    Friend WithEvents TextBoxOne As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PanelThree As System.Windows.Forms.Panel
    Friend WithEvents LabelThree As System.Windows.Forms.Label
    Friend WithEvents TextBoxTwo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TextBoxThree As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LabelFour As System.Windows.Forms.Label
    Friend WithEvents LabelFive As System.Windows.Forms.Label
    Friend WithEvents LabelSix As System.Windows.Forms.Label
    Friend WithEvents TextBoxFour As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TextBoxFive As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TextBoxSix As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LabelSeven As System.Windows.Forms.Label
    Friend WithEvents LabelEight As System.Windows.Forms.Label
    Friend WithEvents LabelNine As System.Windows.Forms.Label
    Friend WithEvents TextBoxSeven As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PanelFour As System.Windows.Forms.Panel
    Friend WithEvents ButtonOne As System.Windows.Forms.Button
    Friend WithEvents ButtonTwo As System.Windows.Forms.Button
    Friend WithEvents ButtonThree As System.Windows.Forms.Button
    Friend WithEvents LabelTen As System.Windows.Forms.Label
    Friend WithEvents DateOne As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TextBoxEight As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ComboBoxOne As System.Windows.Forms.ComboBox
    Friend WithEvents LabelEleven As System.Windows.Forms.Label
    Friend WithEvents TextBoxNine As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LabelTwelve As System.Windows.Forms.Label
    Friend WithEvents LabelThirteen As System.Windows.Forms.Label
    Friend WithEvents LabelFourteen As System.Windows.Forms.Label
    Friend WithEvents LabelFifteen As System.Windows.Forms.Label
    Friend WithEvents TextBoxTen As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LabelSixteen As System.Windows.Forms.Label
    Friend WithEvents TextBoxEleven As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TextBoxTwelve As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TextBoxThirteen As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LabelSeventeen As System.Windows.Forms.Label
    Friend WithEvents LabelEighteen As System.Windows.Forms.Label
    Friend WithEvents LabelNineteen As System.Windows.Forms.Label
    Friend WithEvents LabelTwenty As System.Windows.Forms.Label
    Friend WithEvents TextBoxFourteen As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TextBoxFifteen As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LabelTwentyOne As System.Windows.Forms.Label
    Friend WithEvents PanelFive As System.Windows.Forms.Panel
    Friend WithEvents MaskedTextBoxOne As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TextBoxSixteen As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TextBoxSeventeen As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LabelTwentyTwo As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBoxTwo As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TextBoxEighteen As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LabelTwentyThree As System.Windows.Forms.Label
    Friend WithEvents LabelTwentyFour As System.Windows.Forms.Label
End Class
End Namespace
