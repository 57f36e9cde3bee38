Namespace ValriLio
Partial Class CBook
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pnlRunkey As System.Windows.Forms.Panel
    Friend WithEvents lblOldUpdate As System.Windows.Forms.Label
    Friend WithEvents txtSrNo As System.Windows.Forms.Label
    Friend WithEvents chkVCLR As System.Windows.Forms.CheckBox
    Friend WithEvents chkOCLR As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtvSrNo As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents pT As System.Windows.Forms.PictureBox
    Friend WithEvents pE As System.Windows.Forms.PictureBox
    Friend WithEvents pA As System.Windows.Forms.PictureBox
    Friend WithEvents xlblAmount As System.Windows.Forms.Label
    Friend WithEvents pS As System.Windows.Forms.PictureBox
End Class
End Namespace
