Namespace ValriLio
Partial Class BBook
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnOldInvClear As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnAddParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlBRemark As System.Windows.Forms.Panel
    Friend WithEvents btnrmarkback As System.Windows.Forms.Button
    Friend WithEvents txtBillRemark As System.Windows.Forms.TextBox
    Friend WithEvents btnBillRemark As System.Windows.Forms.Button
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents CboState As System.Windows.Forms.ComboBox
    Friend WithEvents btnEditParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtGSrno As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtASrno As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblGSrNo As System.Windows.Forms.Label
    Friend WithEvents lblASrNo As System.Windows.Forms.Label
    Friend WithEvents txtxGSrNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtxASrNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblGST As System.Windows.Forms.Label
    Friend WithEvents lblACC As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents TxtOAddVal As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents CboCleared As System.Windows.Forms.ComboBox
    Friend WithEvents RdASelParty As System.Windows.Forms.RadioButton
    Friend WithEvents RdAAllParty As System.Windows.Forms.RadioButton
    Friend WithEvents CboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCMonth As System.Windows.Forms.ComboBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents btnGSTInvClrInside As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnAgencyVoucherClearance As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblInterIntra As System.Windows.Forms.Label
    Friend WithEvents CboBTYPE As System.Windows.Forms.ComboBox
    Friend WithEvents LblExType As System.Windows.Forms.Label
    Friend WithEvents CboEXType As System.Windows.Forms.ComboBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents TxtTotAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents TxtTotAmtClr As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PnlMNew As System.Windows.Forms.Panel
    Friend WithEvents BtnMEMod As System.Windows.Forms.Button
    Friend WithEvents BtnMENew As System.Windows.Forms.Button
    Friend WithEvents BtnMERem As System.Windows.Forms.Button
    Friend WithEvents BtnMEBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents LblTotal As System.Windows.Forms.Label
    Friend WithEvents BtnMESave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgNew As System.Windows.Forms.DataGridView
    Friend WithEvents PnlParty As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents DgParty As System.Windows.Forms.DataGridView
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents BtnPNew As System.Windows.Forms.Button
    Friend WithEvents BtnPMod As System.Windows.Forms.Button
    Friend WithEvents btnMultiEntry As mySWTOOL.melraRel.MyButton.StylishButton
End Class
End Namespace
