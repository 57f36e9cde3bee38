Namespace ValriLio
Partial Class GSubGoods
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label11 As Label
    Friend WithEvents TxtCHin As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label12 As Label
    Friend WithEvents TxtCHout As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label15 As Label
    Friend WithEvents txtOtherIn As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label16 As Label
    Friend WithEvents txtOtherOut As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnGarmOP As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnGarmS As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnGarmP As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlGarm As Panel
    Friend WithEvents btnBackGarm As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtQ10 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ9 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ8 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblGQ10 As Label
    Friend WithEvents LblGQ9 As Label
    Friend WithEvents LblGQ8 As Label
    Friend WithEvents LblGQ7 As Label
    Friend WithEvents LblGQ6 As Label
    Friend WithEvents LblGQ5 As Label
    Friend WithEvents LblGQ4 As Label
    Friend WithEvents LblGQ3 As Label
    Friend WithEvents LblGQ2 As Label
    Friend WithEvents LblGQ1 As Label
    Friend WithEvents LblSTitle As Label
    Friend WithEvents btnGarmCL As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Panel5 As Panel
    Friend WithEvents RdAll As RadioButton
    Friend WithEvents RdServ As RadioButton
    Friend WithEvents RdGoods As RadioButton
    Friend WithEvents Panel6 As Panel
    Friend WithEvents RdQVAll As RadioButton
    Friend WithEvents RdValue As RadioButton
    Friend WithEvents RdQty As RadioButton
    Friend WithEvents Label27 As Label
    Friend WithEvents CboGSTRate As ComboBox
    Friend WithEvents ChkCSl As CheckBox
    Friend WithEvents ChkCPs As CheckBox
    Friend WithEvents ChkCOp As CheckBox
    Friend WithEvents ChkCCl As CheckBox
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Label17 As Label
    Friend WithEvents RdGAll As RadioButton
    Friend WithEvents RdGSel As RadioButton
    Friend WithEvents TxtGroup As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblTotCBal As Label
    Friend WithEvents Label29 As Label
End Class
End Namespace
