Namespace ValriLio
Partial Class ImpFormat
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PnlGrd As System.Windows.Forms.Panel
    Friend WithEvents BtnMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnDel As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgForm As System.Windows.Forms.DataGridView
    Friend WithEvents PnlEnt As System.Windows.Forms.Panel
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents TxtFormNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents BtnExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnView As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtSrNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkSrNo As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTransDate As System.Windows.Forms.CheckBox
    Friend WithEvents TxtTransDate1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkValueDate As System.Windows.Forms.CheckBox
    Friend WithEvents TxtValueDate2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkParty As System.Windows.Forms.CheckBox
    Friend WithEvents TxtParty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkAmt As System.Windows.Forms.CheckBox
    Friend WithEvents TxtAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkType As System.Windows.Forms.CheckBox
    Friend WithEvents TxtType As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtImpStart As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtImpEnd As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PnlDate As System.Windows.Forms.Panel
    Friend WithEvents TxtDLn As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtDSt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtMLn As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtMSt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtYLn As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtYSt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnDtBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkDate As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents BtnDate1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnDate2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkCRDB As System.Windows.Forms.CheckBox
    Friend WithEvents TxtCRDB As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkChQNo As System.Windows.Forms.CheckBox
    Friend WithEvents TxtChqNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkTransID As System.Windows.Forms.CheckBox
    Friend WithEvents TxtTransID As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkRem As System.Windows.Forms.CheckBox
    Friend WithEvents TxtRem As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkBalance As System.Windows.Forms.CheckBox
    Friend WithEvents txtBalance As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
