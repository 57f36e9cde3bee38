Namespace ValriLio
Partial Class GPAYCLR
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblCLRAMT As System.Windows.Forms.Label
    Friend WithEvents TxtPCLRAMT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DgIDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgIAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgIREMARK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgISrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgISLINK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgIFLAG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TxtPAgDed As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtTotRem As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TxtFCustNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TxtFSupnm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnQry As System.Windows.Forms.Button
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents DgMARK As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgStatusStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCVoucherNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCSupNm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCCustNm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCRECAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTotDed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCInvAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCCLRAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCNetAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCDueAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCREMARK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCCDAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCRGAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCRDAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCBCAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCCCAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCPendAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCAgCommRt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCAgComm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPAGDED As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCRGLRNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCRGLRDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCRGTRNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCMode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBankNm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCHQNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCHQDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCINVFLG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPCLRAMT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPPendAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSTATUS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCSupId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCCustId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBCLINK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChkHalf As System.Windows.Forms.CheckBox
    Friend WithEvents ChkHalf2Copy As System.Windows.Forms.CheckBox
    Friend WithEvents DgGFullyClr As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgINVDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgInvNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgINVAMT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGoodsAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGCDAMT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGRGAMT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGRDAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGBCAmt As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
End Namespace
