Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    Friend WithEvents DgCLRAMT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDISCOUNT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPendAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgINTEREST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgIBill As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgIDate1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLOGFLG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTOURFLG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGARMFLG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCOURIER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTOCHARGES As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTOCHARGESTX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCLINK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DDgDELDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDELDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgESTINTR As DataGridViewTextBoxColumn
    Friend WithEvents DgErr As DataGridViewTextBoxColumn
    Friend WithEvents ChkFree As CheckBox
    Friend WithEvents txtFinalBillNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblDocNo As Label
    Friend WithEvents txtODiscAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label63 As Label
    Friend WithEvents BtnGoodsHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnGFilterAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnGFilter As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnAParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtAInvParty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents rdSelectPartyInvoice As RadioButton
    Friend WithEvents rdAllPartyInvoice As RadioButton
    Friend WithEvents CboTCSSect As ComboBox
    Friend WithEvents TxtTCSAc As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents lblTCSAc As Label
    Friend WithEvents txtTCS As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblTCSAmt As Label
    Friend WithEvents lblTCS As Label
    Friend WithEvents txtTCSRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtGoodsNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label185 As Label
    Friend WithEvents txtRemarkN As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkDBManual As CheckBox
    Friend WithEvents lblTDSRound As Label
    Friend WithEvents cboRoundTDS As ComboBox
    Friend WithEvents lblTransporter As Label
    Friend WithEvents txtTransporter As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btneInvoice As Button
    Friend WithEvents chkTDSApl As CheckBox
    Friend WithEvents PnlGDComm As Panel
    Friend WithEvents BtnGdCommExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label191 As Label
    Friend WithEvents PnlGDCommEnt As Panel
    Friend WithEvents TxtGdCommAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label189 As Label
    Friend WithEvents BtnGdCommSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label194 As Label
    Friend WithEvents Label195 As Label
End Class
End Namespace
