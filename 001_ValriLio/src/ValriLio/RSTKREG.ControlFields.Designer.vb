Namespace ValriLio
Partial Class RSTKREG
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblTitle As Label
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlGoods As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RdGIOReg As System.Windows.Forms.RadioButton
    Friend WithEvents BtnProceed As System.Windows.Forms.Button
    Friend WithEvents RdStkSumm As System.Windows.Forms.RadioButton
    Friend WithEvents CboPARTY As System.Windows.Forms.ComboBox
    Friend WithEvents LblPARTY As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DtTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents LblDATE As System.Windows.Forms.Label
    Friend WithEvents CboGoods As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents RdClDetail As System.Windows.Forms.RadioButton
    Friend WithEvents RdClSummary As System.Windows.Forms.RadioButton
    Friend WithEvents RdClStock As System.Windows.Forms.RadioButton
    Friend WithEvents RdLotWise As System.Windows.Forms.RadioButton
    Friend WithEvents RdGoodStockDet As System.Windows.Forms.RadioButton
    Friend WithEvents RdStkSummBrk As System.Windows.Forms.RadioButton
    Friend WithEvents PnlClDet As System.Windows.Forms.Panel
    Friend WithEvents PnlPurcPrice As System.Windows.Forms.Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents RdLowest As RadioButton
    Friend WithEvents RdAverage As RadioButton
    Friend WithEvents RdMaster As RadioButton
    Friend WithEvents RdLatest As RadioButton
    Friend WithEvents RdHighest As RadioButton
    Friend WithEvents TxtPartyNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtGoodsNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents rdOutReg As RadioButton
    Friend WithEvents rdInReg As RadioButton
    Friend WithEvents Label2 As Label
End Class
End Namespace
