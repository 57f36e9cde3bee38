Namespace ValriLio
Partial Class RGLEDGER
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlLedgAcc As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents CboSchedule As System.Windows.Forms.ComboBox
    Friend WithEvents LblCash As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RdHaveCrBal As System.Windows.Forms.RadioButton
    Friend WithEvents RdHaveDBal As System.Windows.Forms.RadioButton
    Friend WithEvents RdHavingClBal As System.Windows.Forms.RadioButton
    Friend WithEvents ChkSepAcc As System.Windows.Forms.CheckBox
    Friend WithEvents BtnProceed As System.Windows.Forms.Button
    Friend WithEvents ChkRemark As System.Windows.Forms.CheckBox
    Friend WithEvents RdAllAcc As System.Windows.Forms.RadioButton
    Friend WithEvents ChkIndexPG As System.Windows.Forms.CheckBox
    Friend WithEvents TxtPart As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblStYrday As System.Windows.Forms.Label
    Friend WithEvents TxtRefNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CboLedgAcc As System.Windows.Forms.ComboBox
    Friend WithEvents LblLedgAcc As System.Windows.Forms.Label
    Friend WithEvents ChkBankCash As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPurSal As System.Windows.Forms.CheckBox
    Friend WithEvents TxtAccSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblTODate As System.Windows.Forms.Label
    Friend WithEvents RdPeriod As System.Windows.Forms.RadioButton
    Friend WithEvents RdAnnaul As System.Windows.Forms.RadioButton
    Friend WithEvents CboQrt As System.Windows.Forms.ComboBox
    Friend WithEvents CboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents RdQtr As System.Windows.Forms.RadioButton
    Friend WithEvents RdMonthly As System.Windows.Forms.RadioButton
    Friend WithEvents DtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DtTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label291 As System.Windows.Forms.Label
    Friend WithEvents chkClubGroup As System.Windows.Forms.CheckBox
    Friend WithEvents PnlParty As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents ChkSelAll As System.Windows.Forms.CheckBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents CmbPCate As System.Windows.Forms.ComboBox
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents DgParty As System.Windows.Forms.DataGridView
    Friend WithEvents DgPTick As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgPName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPGSTNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPArea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
