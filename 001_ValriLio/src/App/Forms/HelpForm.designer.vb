Namespace App.Forms
Partial Class HelpForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents PrimaryButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TitleLabel As Label
    Friend WithEvents SecondaryButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents HelpBoxOne As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpBoxTwo As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpBoxThree As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpBoxFour As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpBoxFive As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpBoxSix As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpBoxSeven As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpBoxEight As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpBoxNine As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpBoxTen As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpBoxEleven As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpBoxTwelve As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpBoxThirteen As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpBoxFourteen As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpBoxFifteen As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpBoxSixteen As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpBoxSeventeen As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpBoxEighteen As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpBoxNineteen As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpBoxTwenty As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents DescriptionLabel As Label
    Friend WithEvents HelpBoxTwentyOne As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents StatusLabel As Label
    Friend WithEvents CaptionLabel As Label
    Friend WithEvents HelpBoxTwentyTwo As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HintLabel As Label
    Friend WithEvents HelpBoxTwentyThree As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents InfoLabelOne As Label
    Friend WithEvents InfoLabelTwo As Label
    Friend WithEvents HelpBoxTwentyFour As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents InfoLabelThree As Label
    Friend WithEvents HelpBoxTwentyFive As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents InfoLabelFour As Label
    Friend WithEvents InfoLabelFive As Label
    Friend WithEvents HelpBoxTwentySix As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents InfoLabelSix As Label
    Friend WithEvents HelpBoxTwentySeven As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents InfoLabelSeven As Label
    Friend WithEvents InfoLabelEight As Label
    Friend WithEvents HelpBoxTwentyEight As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents InfoLabelNine As Label
    Friend WithEvents HelpBoxTwentyNine As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents InfoLabelTen As Label
    Friend WithEvents InfoLabelEleven As Label
    Friend WithEvents HelpBoxThirty As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents InfoLabelTwelve As Label
    Friend WithEvents InfoLabelThirteen As Label
    Friend WithEvents InfoLabelFourteen As Label
    Friend WithEvents InfoLabelFifteen As Label
    Friend WithEvents InfoLabelSixteen As Label
    Friend WithEvents InfoLabelSeventeen As Label
    Friend WithEvents InfoLabelEighteen As Label
    Friend WithEvents InfoLabelNineteen As Label
    Friend WithEvents InfoLabelTwenty As Label
End Class
End Namespace
