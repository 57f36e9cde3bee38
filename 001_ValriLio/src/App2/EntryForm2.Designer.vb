Namespace App2
Partial Class EntryForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents xlblChqNo As Label
    Friend WithEvents xlblDate As Label
    Friend WithEvents label13 As Label
    Friend WithEvents label12 As Label
    Friend WithEvents label11 As Label
    Friend WithEvents oPaymentType As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtDSCQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtLANCount As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents cmbServiceType As ComboBox
    Friend WithEvents label8 As Label
    Friend WithEvents cmbPayRcvdBy As ComboBox
    Friend WithEvents chkSupport As CheckBox
    Friend WithEvents schkeInvest As CheckBox
    Friend WithEvents schkEasyVAT As CheckBox
    Friend WithEvents schkEasyOffice As CheckBox
    Friend WithEvents lchkeInvest As CheckBox
    Friend WithEvents lchkEasyVAT As CheckBox
    Friend WithEvents lchkEasyOffice As CheckBox
    Friend WithEvents ichkeXbrl As CheckBox
    Friend WithEvents iChkECma As CheckBox
    Friend WithEvents iChkEROC As CheckBox
    Friend WithEvents iChkeInv As CheckBox
    Friend WithEvents iChkSTax As CheckBox
    Friend WithEvents iChkEWealth As CheckBox
    Friend WithEvents iChkEAudit As CheckBox
    Friend WithEvents iChkETds As CheckBox
    Friend WithEvents iChkEVat As CheckBox
    Friend WithEvents iChkETax As CheckBox
    Friend WithEvents chkeXbrl As CheckBox
    Friend WithEvents btnPayBack As Button
    Friend WithEvents chkOther As CheckBox
    Friend WithEvents chkUpdt As CheckBox
    Friend WithEvents chkInst As CheckBox
    Friend WithEvents chkServ As CheckBox
    Friend WithEvents chkLan As CheckBox
    Friend WithEvents chkECma As CheckBox
    Friend WithEvents chkEROC As CheckBox
    Friend WithEvents chkeInv As CheckBox
    Friend WithEvents chkSTax As CheckBox
End Class
End Namespace
