Namespace DataEntry
Partial Class CheckedInputForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents label4 As System.Windows.Forms.Label
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents btnMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnDel As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents dgForm As System.Windows.Forms.DataGridView
    Friend WithEvents pnlEnt As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtSearch As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents btnExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnView As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtTransDate2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkImp As System.Windows.Forms.CheckBox
    Friend WithEvents chkTransDate As System.Windows.Forms.CheckBox
    Friend WithEvents txtTransDate1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkValueDate As System.Windows.Forms.CheckBox
    Friend WithEvents txtValueDate2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkParty As System.Windows.Forms.CheckBox
    Friend WithEvents txtParty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkAmt As System.Windows.Forms.CheckBox
    Friend WithEvents txtAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkType As System.Windows.Forms.CheckBox
    Friend WithEvents txtType As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtValueDate1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblImp As System.Windows.Forms.Label
    Friend WithEvents txtImpEnd As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlDate As System.Windows.Forms.Panel
    Friend WithEvents txtDLn As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents txtDSt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label5 As System.Windows.Forms.Label
    Friend WithEvents label7 As System.Windows.Forms.Label
    Friend WithEvents txtMLn As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtMSt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents lblYear As System.Windows.Forms.Label
    Friend WithEvents txtYLn As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtYSt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnDtBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents chkDate As System.Windows.Forms.CheckBox
    Friend WithEvents label9 As System.Windows.Forms.Label
    Friend WithEvents btnDate1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnDate2 As mySWTOOL.melraRel.MyButton.StylishButton
End Class
End Namespace
