Namespace ValriLio
Partial Class GAGCOMM
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As Label
    Friend WithEvents pnlEnt As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtAgentNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblAGENT As Label
    Friend WithEvents BtnProceed As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents RdDetail As RadioButton
    Friend WithEvents RdSummary As RadioButton
    Friend WithEvents ChkAgentCitywise As CheckBox
    Friend WithEvents ChkPagebreak As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ChkPrnGSTNo As CheckBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents OptCity As RadioButton
    Friend WithEvents OptDate As RadioButton
    Friend WithEvents OptParty As RadioButton
    Friend WithEvents OptAgent As RadioButton
    Friend WithEvents LblPARTY As Label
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
    Friend WithEvents Panel4 As Panel
    Friend WithEvents RdSingleP As RadioButton
    Friend WithEvents TxtPartyNm As TextBox
    Friend WithEvents BtnPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents RdAllP As RadioButton
    Friend WithEvents PnlParty As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents btnAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnfilter As mySWTOOL.melraRel.MyButton.StylishButton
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
End Class
End Namespace
