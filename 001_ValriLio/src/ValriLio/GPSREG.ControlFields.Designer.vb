Namespace ValriLio
Partial Class GPSREG
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlEnt As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RdInvDue As System.Windows.Forms.RadioButton
    Friend WithEvents RdDetail As System.Windows.Forms.RadioButton
    Friend WithEvents RdSummary As System.Windows.Forms.RadioButton
    Friend WithEvents BtnProceed As System.Windows.Forms.Button
    Friend WithEvents RdInvPay As System.Windows.Forms.RadioButton
    Friend WithEvents LblPARTY As System.Windows.Forms.Label
    Friend WithEvents LblAGENT As System.Windows.Forms.Label
    Friend WithEvents LblTRADACC As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtIntDay As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtIntrRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents RdSortParty As System.Windows.Forms.RadioButton
    Friend WithEvents RdSortDate As System.Windows.Forms.RadioButton
    Friend WithEvents TxtTradAcNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtAgentNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RdSemiDet As System.Windows.Forms.RadioButton
    Friend WithEvents CboRepType As System.Windows.Forms.ComboBox
    Friend WithEvents ChkPagebreak As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAgentCitywise As System.Windows.Forms.CheckBox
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
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pnlTDS As System.Windows.Forms.Panel
    Friend WithEvents chkRevChrg As System.Windows.Forms.CheckBox
    Friend WithEvents chkTCS As System.Windows.Forms.CheckBox
    Friend WithEvents chkTDS As System.Windows.Forms.CheckBox
    Friend WithEvents PnlDueLetter As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents RdSingleP As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtDAgent As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents DtDTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DtDFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents BtnPrintDue As System.Windows.Forms.Button
    Friend WithEvents ChkAgent As System.Windows.Forms.CheckBox
    Friend WithEvents RdAllP As System.Windows.Forms.RadioButton
    Friend WithEvents chkTDSTCS As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPrevDue As System.Windows.Forms.CheckBox
    Friend WithEvents PnlWOTax As System.Windows.Forms.Panel
    Friend WithEvents rdWOTax As System.Windows.Forms.RadioButton
    Friend WithEvents RdWTax As System.Windows.Forms.RadioButton
End Class
End Namespace
