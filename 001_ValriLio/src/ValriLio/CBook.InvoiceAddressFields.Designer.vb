Namespace ValriLio
Partial Class CBook
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtGoodsNm4 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTaxAmt3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtGoodsNm3 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTaxAmt2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtGoodsNm2 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTaxAmt1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtGoodsNm1 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkInvPrepare As System.Windows.Forms.CheckBox
    Friend WithEvents btnGenInvoice As System.Windows.Forms.Button
    Friend WithEvents pnlTaxType As System.Windows.Forms.Panel
    Friend WithEvents rdNoMark As System.Windows.Forms.RadioButton
    Friend WithEvents rdWithoutTax As System.Windows.Forms.RadioButton
    Friend WithEvents rdWithVAT As System.Windows.Forms.RadioButton
    Friend WithEvents rdWithTax As System.Windows.Forms.RadioButton
    Friend WithEvents btnRefreshColor As System.Windows.Forms.Button
    Friend WithEvents cboRndType As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkBillVerify As System.Windows.Forms.CheckBox
    Friend WithEvents rdEVatUlight As System.Windows.Forms.RadioButton
    Friend WithEvents InvoiceDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents PnlAddDet As System.Windows.Forms.Panel
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents BtnUpdtAdd As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents TxtADD1 As System.Windows.Forms.ComboBox
    Friend WithEvents TxtAREA As System.Windows.Forms.ComboBox
    Friend WithEvents cbocity As System.Windows.Forms.ComboBox
    Friend WithEvents LblPIN As System.Windows.Forms.Label
    Friend WithEvents TxtPIN As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblADD1 As System.Windows.Forms.Label
    Friend WithEvents txtbuildno As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtADD2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblAREA As System.Windows.Forms.Label
    Friend WithEvents LblCITY As System.Windows.Forms.Label
    Friend WithEvents LblTELEX As System.Windows.Forms.Label
    Friend WithEvents TxtTELEX As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblPAGER As System.Windows.Forms.Label
    Friend WithEvents TxtPAGER As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblEMAIL As System.Windows.Forms.Label
    Friend WithEvents TxtEMAIL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblPHONE As System.Windows.Forms.Label
    Friend WithEvents TxtPHONE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtESrNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtxVSrNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents CboExec As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ChkAll As System.Windows.Forms.CheckBox
    Friend WithEvents LblDSC As System.Windows.Forms.Label
    Friend WithEvents TxtDSCQtyx As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnDscRcpt As System.Windows.Forms.Button
End Class
End Namespace
