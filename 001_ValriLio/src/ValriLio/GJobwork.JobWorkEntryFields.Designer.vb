Namespace ValriLio
Partial Class GJobwork
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label15 As Label
    Friend WithEvents TxtOWDetail As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label3 As Label
    Friend WithEvents LblUnit As Label
    Friend WithEvents BtnFillGoods As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkSame As CheckBox
    Friend WithEvents RdASelParty As RadioButton
    Friend WithEvents RdAAllParty As RadioButton
    Friend WithEvents TxtAParty As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents TxtTotQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label9 As Label
    Friend WithEvents BtnAddParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnAddGoods As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label10 As Label
    Friend WithEvents TxtCh3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtCh2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblCh2 As Label
    Friend WithEvents LblCh3 As Label
    Friend WithEvents LblGSTRate As Label
    Friend WithEvents LblGSTRate1 As Label
    Friend WithEvents DgMARK As DataGridViewCheckBoxColumn
    Friend WithEvents DgDATE As DataGridViewTextBoxColumn
    Friend WithEvents DDgDATE As DataGridViewTextBoxColumn
    Friend WithEvents DgBILL As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYNM As DataGridViewTextBoxColumn
    Friend WithEvents DgPGSTNo As DataGridViewTextBoxColumn
    Friend WithEvents DgTQTY As DataGridViewTextBoxColumn
    Friend WithEvents DgAMOUNT As DataGridViewTextBoxColumn
    Friend WithEvents DgREMARK As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYCT As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYAREA As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTY As DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As DataGridViewTextBoxColumn
    Friend WithEvents LblBTYPE As Label
    Friend WithEvents CboBTYPE As ComboBox
    Friend WithEvents CboGdType As ComboBox
    Friend WithEvents Label25 As Label
    Friend WithEvents LblJAction As Label
    Friend WithEvents CboAction As ComboBox
    Friend WithEvents ChkSEZ As CheckBox
    Friend WithEvents CboFYr As ComboBox
    Friend WithEvents Label153 As Label
    Friend WithEvents TxtMedBatch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents BtnJWdet As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlJWDet As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnJWExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label16 As Label
    Friend WithEvents PnlJwEnt As Panel
    Friend WithEvents TxtJWParty As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents TxtJWRemark As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CboJWStatus As ComboBox
    Friend WithEvents Label18 As Label
    Friend WithEvents BtnJWF1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label17 As Label
    Friend WithEvents TxtJWTotal As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnJWBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DtJwDateRcvd As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label11 As Label
End Class
End Namespace
