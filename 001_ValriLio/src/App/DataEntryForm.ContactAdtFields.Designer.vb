Namespace App
Partial Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label20 As Label
    Friend WithEvents txtRespName2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label45 As Label
    Friend WithEvents txtTel1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTel2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label46 As Label
    Friend WithEvents btnDelItem As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label41 As Label
    Friend WithEvents txtBankA As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnDelEmail As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Panel28 As Panel
    Friend WithEvents btnAddEmail As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label108 As Label
    Friend WithEvents pnldgv2 As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents Label115 As Label
    Friend WithEvents txtRema As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnDelItrm As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label111 As Label
    Friend WithEvents btnAddItem As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents consumerADTDetails As TextBox
    Friend WithEvents btnAddADT As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgdADTDetails As DataGridView
    Friend WithEvents pnlSearchAuto As Panel
    Friend WithEvents Label28 As Label
    Friend WithEvents btnSearchByJson As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label48 As Label
    Friend WithEvents Label107 As Label
    Friend WithEvents txtConsB As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtFind As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CmbARStatus As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label56 As Label
    Friend WithEvents Label253 As Label
    Friend WithEvents txtConsC As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label57 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents txtConsD As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents hlpConsE As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents txtConsF As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents rdbOpt1 As RadioButton
    Friend WithEvents rdbOpt2 As RadioButton
    Friend WithEvents Label59 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents txtConsG As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtConsH As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label62 As Label
    Friend WithEvents txtConsI As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtConsJ As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtConsK As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
