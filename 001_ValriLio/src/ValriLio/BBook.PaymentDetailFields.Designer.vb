Namespace ValriLio
Partial Class BBook
    Inherits System.Windows.Forms.Form

    Friend WithEvents SchkeInvest As System.Windows.Forms.CheckBox
    Friend WithEvents SchkEasyVAT As System.Windows.Forms.CheckBox
    Friend WithEvents SchkEasyOffice As System.Windows.Forms.CheckBox
    Friend WithEvents lchkeInvest As System.Windows.Forms.CheckBox
    Friend WithEvents lchkEasyVAT As System.Windows.Forms.CheckBox
    Friend WithEvents LchkEasyOffice As System.Windows.Forms.CheckBox
    Friend WithEvents ichkeXbrl As System.Windows.Forms.CheckBox
    Friend WithEvents iChkECma As System.Windows.Forms.CheckBox
    Friend WithEvents iChkEROC As System.Windows.Forms.CheckBox
    Friend WithEvents iChkeInv As System.Windows.Forms.CheckBox
    Friend WithEvents iChkSTax As System.Windows.Forms.CheckBox
    Friend WithEvents iChkEWealth As System.Windows.Forms.CheckBox
    Friend WithEvents iChkEAudit As System.Windows.Forms.CheckBox
    Friend WithEvents iChkETds As System.Windows.Forms.CheckBox
    Friend WithEvents iChkEVat As System.Windows.Forms.CheckBox
    Friend WithEvents iChkETax As System.Windows.Forms.CheckBox
    Friend WithEvents chkeXbrl As System.Windows.Forms.CheckBox
    Friend WithEvents btnPayBack As System.Windows.Forms.Button
    Friend WithEvents ChkOther As System.Windows.Forms.CheckBox
    Friend WithEvents ChkUpdt As System.Windows.Forms.CheckBox
    Friend WithEvents ChkInst As System.Windows.Forms.CheckBox
    Friend WithEvents ChkServ As System.Windows.Forms.CheckBox
    Friend WithEvents ChkLan As System.Windows.Forms.CheckBox
    Friend WithEvents ChkECma As System.Windows.Forms.CheckBox
    Friend WithEvents ChkEROC As System.Windows.Forms.CheckBox
    Friend WithEvents ChkeInv As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSTax As System.Windows.Forms.CheckBox
    Friend WithEvents ChkEWealth As System.Windows.Forms.CheckBox
    Friend WithEvents ChkEAudit As System.Windows.Forms.CheckBox
    Friend WithEvents ChkETds As System.Windows.Forms.CheckBox
    Friend WithEvents ChkEVat As System.Windows.Forms.CheckBox
    Friend WithEvents ChkETax As System.Windows.Forms.CheckBox
    Friend WithEvents oPaymentType As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents pnlEntrMain As System.Windows.Forms.Panel
    Friend WithEvents btnPayDetail As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtDepBranch As System.Windows.Forms.ComboBox
    Friend WithEvents btnSlipPrint As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtBankSlipNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
