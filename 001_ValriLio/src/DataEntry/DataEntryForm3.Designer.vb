Namespace DataEntry
Partial Class DataEntryForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents GridColumnOne As DataGridViewTextBoxColumn
    Friend WithEvents GridColumnTwo As DataGridViewTextBoxColumn
    Friend WithEvents GridColumnThree As DataGridViewTextBoxColumn
    Friend WithEvents GridColumnFour As DataGridViewTextBoxColumn
    Friend WithEvents GridColumnFive As DataGridViewTextBoxColumn
    Friend WithEvents GridColumnSix As DataGridViewTextBoxColumn
    Friend WithEvents GridColumnSeven As DataGridViewTextBoxColumn
    Friend WithEvents GridColumnEight As DataGridViewTextBoxColumn
    Friend WithEvents GridColumnNine As DataGridViewTextBoxColumn
    Friend WithEvents GridColumnTen As DataGridViewTextBoxColumn
    Friend WithEvents PanelOne As Panel
    Friend WithEvents LabelOne As Label
    Friend WithEvents DateField As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents ButtonOne As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PanelTwo As Panel
    Friend WithEvents ButtonTwo As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TextboxOne As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LabelTwo As Label
    Friend WithEvents TextboxTwo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LabelThree As Label
    Friend WithEvents TextboxThree As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LabelFour As Label
    Friend WithEvents LabelFive As Label
    Friend WithEvents ButtonThree As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TextboxFour As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LabelSix As Label
    Friend WithEvents PanelThree As Panel
    Friend WithEvents TextboxFive As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ButtonFour As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LabelSeven As Label
    Friend WithEvents LabelEight As Label
    Friend WithEvents ComboOne As ComboBox
    Friend WithEvents ButtonFive As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PanelFour As Panel
    Friend WithEvents LabelNine As Label
    Friend WithEvents TextboxSix As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TextboxSeven As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LabelTen As Label
    Friend WithEvents TextboxEight As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ComboTwo As ComboBox
    Friend WithEvents LabelEleven As Label
    Friend WithEvents LabelTwelve As Label
    Friend WithEvents ButtonSix As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LabelThirteen As Label
    Friend WithEvents LabelFourteen As Label
    Friend WithEvents ComboThree As ComboBox
    Friend WithEvents ComboFour As ComboBox
    Friend WithEvents ComboFive As ComboBox
    Friend WithEvents LabelFifteen As Label
    Friend WithEvents TextboxNine As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LabelSixteen As Label
    Friend WithEvents TextboxTen As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TextboxEleven As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
