Namespace App
Partial Class EntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents DgNSrno As DataGridViewTextBoxColumn
    Friend WithEvents _btnRemark As Button
    Friend WithEvents PnlViewRem As Panel
    Friend WithEvents Label121 As Label
    Friend WithEvents TxtGRemarkE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnRemBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label103 As Label
    Friend WithEvents _btnULedger As Button
    Friend WithEvents _btnULoad As Button
    Friend WithEvents _btnULED As Button
    Friend WithEvents _btnUL As Button
    Friend WithEvents Label81 As Label
    Friend WithEvents _txtACCSrNo As Label
    Friend WithEvents Label82 As Label
    Friend WithEvents _txtGSTSrNo As Label
    Friend WithEvents _lblUpdateGrid As Label
    Friend WithEvents _btnULed1 As Button
    Friend WithEvents _btnUL1 As Button
    Friend WithEvents _pnlClearance As Panel
    Friend WithEvents TxtBank1 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents ChkInterBank As CheckBox
    Friend WithEvents _btnAutoClearance As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _btnExpDet As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _chkExpDet As CheckBox
    Friend WithEvents Label83 As Label
    Friend WithEvents LblFxDed As Label
    Friend WithEvents CmbFxDed As ComboBox
    Friend WithEvents _btnPartyAdrBack As Button
    Friend WithEvents _btnPartyAddress As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _btnAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _btnfilter As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CboParty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label84 As Label
    Friend WithEvents BtnAParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtAParty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnPendingInv As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgPName As DataGridViewTextBoxColumn
    Friend WithEvents DgPType As DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As DataGridViewTextBoxColumn
    Friend WithEvents DgPGSTNO As DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As DataGridViewTextBoxColumn
    Friend WithEvents DgPArea As DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As DataGridViewTextBoxColumn
End Class
End Namespace
