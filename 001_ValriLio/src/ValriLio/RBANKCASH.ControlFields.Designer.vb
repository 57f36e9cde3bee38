Imports mySWTOOL

Namespace ValriLio
Partial Class RBANKCASH
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblTitle As Label
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents MyPnlDGrdLst1 As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnProceed As Button
    Friend WithEvents LblBANK As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents RdBankReCon As RadioButton
    Friend WithEvents RdDaySum As RadioButton
    Friend WithEvents RdPSlip As RadioButton
    Friend WithEvents RdCheque As RadioButton
    Friend WithEvents RdBankStat As RadioButton
    Friend WithEvents RdDailyBBook As RadioButton
    Friend WithEvents ChkRemarks As CheckBox
    Friend WithEvents ChkRunBal As CheckBox
    Friend WithEvents txtBank As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents rdC2B As RadioButton
    Friend WithEvents rdB2C As RadioButton
    Friend WithEvents Panel3 As Panel
    Friend WithEvents LblTODate As Label
    Friend WithEvents RdPeriod As RadioButton
    Friend WithEvents RdAnnaul As RadioButton
    Friend WithEvents CboQrt As ComboBox
    Friend WithEvents CboMonth As ComboBox
    Friend WithEvents RdQtr As RadioButton
    Friend WithEvents RdMonthly As RadioButton
    Friend WithEvents DtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DtTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label291 As Label
    Friend WithEvents TxtParty As TextBox
    Friend WithEvents BtnPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlParty As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents ChkSelAll As CheckBox
    Friend WithEvents Label58 As Label
    Friend WithEvents CmbPCate As ComboBox
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As TextBox
    Friend WithEvents Label50 As Label
    Friend WithEvents DgParty As DataGridView
    Friend WithEvents DgPTick As DataGridViewCheckBoxColumn
    Friend WithEvents DgPName As DataGridViewTextBoxColumn
    Friend WithEvents DgPType As DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As DataGridViewTextBoxColumn
    Friend WithEvents DgPGSTNO As DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As DataGridViewTextBoxColumn
    Friend WithEvents DgPArea As DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As DataGridViewTextBoxColumn
    Friend WithEvents Label6 As Label
    Friend WithEvents RdSingleP As RadioButton
    Friend WithEvents RdAllP As RadioButton
    Friend WithEvents Label1 As Label
End Class
End Namespace
