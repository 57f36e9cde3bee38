Namespace ValriLio
Partial Class JVBook
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label8 As Label
    Friend WithEvents cboJVEntry As ComboBox
    Friend WithEvents btnSelectMultiRecord As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlMultiJV As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents Label9 As Label
    Friend WithEvents BtnSelect As Button
    Friend WithEvents DgMulti As DataGridView
    Friend WithEvents TxtGSearch As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents ChkAll As CheckBox
    Friend WithEvents CboPType As ComboBox
    Friend WithEvents LblTYPE As Label
    Friend WithEvents chkViewSel As CheckBox
    Friend WithEvents DgMARK As DataGridViewCheckBoxColumn
    Friend WithEvents DgPARTYNM As DataGridViewTextBoxColumn
    Friend WithEvents DgCLBAL As DataGridViewTextBoxColumn
    Friend WithEvents DgaccAmt As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYPTY As DataGridViewTextBoxColumn
    Friend WithEvents DgPType As DataGridViewTextBoxColumn
    Friend WithEvents DgaccSrno As DataGridViewTextBoxColumn
    Friend WithEvents btnMQry As Button
    Friend WithEvents BtnDebitHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtDebit As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnCreditHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtCredit As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PnlParty As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents btnAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnfilter As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CmbHPCate As ComboBox
    Friend WithEvents DgParty As DataGridView
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As TextBox
    Friend WithEvents Label80 As Label
    Friend WithEvents BtnPNew As Button
    Friend WithEvents BtnPMod As Button
    Friend WithEvents LblHTitle As Label
    Friend WithEvents DDgDATE As DataGridViewTextBoxColumn
    Friend WithEvents DgDate As DataGridViewTextBoxColumn
    Friend WithEvents DgDJVNO As DataGridViewTextBoxColumn
    Friend WithEvents DgDPARTYNM As DataGridViewTextBoxColumn
    Friend WithEvents DgAMOUNT As DataGridViewTextBoxColumn
    Friend WithEvents DgCPARTYNM As DataGridViewTextBoxColumn
    Friend WithEvents dbO2M As DataGridViewTextBoxColumn
    Friend WithEvents DgM_D_C As DataGridViewTextBoxColumn
    Friend WithEvents DgREMARK As DataGridViewTextBoxColumn
    Friend WithEvents DgACCTYPESTR As DataGridViewTextBoxColumn
    Friend WithEvents DgCRACCTYPESTR As DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As DataGridViewTextBoxColumn
    Friend WithEvents DgTRTYPE As DataGridViewTextBoxColumn
    Friend WithEvents DgSIDE As DataGridViewTextBoxColumn
    Friend WithEvents DgLINK As DataGridViewTextBoxColumn
    Friend WithEvents DgJVNO As DataGridViewTextBoxColumn
    Friend WithEvents DgADATE As DataGridViewTextBoxColumn
    Friend WithEvents DgACC As DataGridViewTextBoxColumn
    Friend WithEvents DgACCTYPE As DataGridViewTextBoxColumn
    Friend WithEvents DgCRACC As DataGridViewTextBoxColumn
    Friend WithEvents DgCRACCTYPE As DataGridViewTextBoxColumn
    Friend WithEvents DgBCSRNO As DataGridViewTextBoxColumn
End Class
End Namespace
