Namespace ValriLio
Partial Class GSTKREG
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlGoods As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RdGIOReg As System.Windows.Forms.RadioButton
    Friend WithEvents BtnProceed As System.Windows.Forms.Button
    Friend WithEvents RdStkSumm As System.Windows.Forms.RadioButton
    Friend WithEvents LblPARTY As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents RdClStock As System.Windows.Forms.RadioButton
    Friend WithEvents RdGoodStockDet As System.Windows.Forms.RadioButton
    Friend WithEvents RdStkSummBrk As System.Windows.Forms.RadioButton
    Friend WithEvents PnlPurcPrice As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RdLowest As System.Windows.Forms.RadioButton
    Friend WithEvents RdAverage As System.Windows.Forms.RadioButton
    Friend WithEvents RdMaster As System.Windows.Forms.RadioButton
    Friend WithEvents RdLatest As System.Windows.Forms.RadioButton
    Friend WithEvents RdHighest As System.Windows.Forms.RadioButton
    Friend WithEvents rdOutReg As System.Windows.Forms.RadioButton
    Friend WithEvents rdInReg As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PnlInout As System.Windows.Forms.Panel
    Friend WithEvents ChkCNote As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDNote As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCons As System.Windows.Forms.CheckBox
    Friend WithEvents ChkProd As System.Windows.Forms.CheckBox
    Friend WithEvents ChkJOut As System.Windows.Forms.CheckBox
    Friend WithEvents ChkJIn As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDChal As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSal As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPurc As System.Windows.Forms.CheckBox
    Friend WithEvents ChkOthOUT As System.Windows.Forms.CheckBox
    Friend WithEvents ChkOthIN As System.Windows.Forms.CheckBox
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
    Friend WithEvents ChkGroup As System.Windows.Forms.CheckBox
    Friend WithEvents chkOP As System.Windows.Forms.CheckBox
    Friend WithEvents PnlGdSr As System.Windows.Forms.Panel
    Friend WithEvents RdAll As System.Windows.Forms.RadioButton
    Friend WithEvents RdSr As System.Windows.Forms.RadioButton
    Friend WithEvents RdGd As System.Windows.Forms.RadioButton
    Friend WithEvents PnlGroup As System.Windows.Forms.Panel
End Class
End Namespace
