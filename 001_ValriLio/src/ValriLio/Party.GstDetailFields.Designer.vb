Namespace ValriLio
Partial Class Party
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtCustID As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CboGRegType As System.Windows.Forms.ComboBox
    Friend WithEvents LblGRegType As System.Windows.Forms.Label
    Friend WithEvents CboBType As System.Windows.Forms.ComboBox
    Friend WithEvents TxtOPBAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblOPBAL As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboCountry As System.Windows.Forms.ComboBox
    Friend WithEvents TxtAgentNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblAGENT As System.Windows.Forms.Label
    Friend WithEvents ChkViewCS As System.Windows.Forms.CheckBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TxtCOMMRT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtIFSC As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblIFS As System.Windows.Forms.Label
    Friend WithEvents btnGSTNValidation As System.Windows.Forms.Button
    Friend WithEvents TxtDueDay As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblDueDay As System.Windows.Forms.Label
    Friend WithEvents LblTransDet As System.Windows.Forms.Label
    Friend WithEvents txtPCode As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblPCode As System.Windows.Forms.Label
    Friend WithEvents cboExType As System.Windows.Forms.ComboBox
    Friend WithEvents LblExType As System.Windows.Forms.Label
    Friend WithEvents txtDiscount As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents lblDiscount As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TxtCVLimit As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblGSTINVerify As System.Windows.Forms.Label
    Friend WithEvents btnVerifyGSTIN As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DtGST As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents btnSetGroupCode As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtGSTIN As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtShortNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtTranDet As System.Windows.Forms.ComboBox
    Friend WithEvents btnULed1 As System.Windows.Forms.Button
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TxtPGroup As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnGroup As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DtDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents PnlDBCr As System.Windows.Forms.Panel
    Friend WithEvents BtnSetDbCr As System.Windows.Forms.Button
    Friend WithEvents BtnDbCrBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnSetDBCrOK As System.Windows.Forms.Button
    Friend WithEvents TxtSetCr As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TxtSetDB As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents btnVerifyGroup As System.Windows.Forms.Button
    Friend WithEvents pnlDetail As System.Windows.Forms.Panel
    Friend WithEvents BtnDetBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pnlESPL2 As Panel
    Friend WithEvents Label21 As Label
    Friend WithEvents txtDOSPartyID As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents pnlESPL1 As System.Windows.Forms.Panel
    Friend WithEvents txtGSrno As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtASrno As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblGSrNo As Label
End Class
End Namespace
