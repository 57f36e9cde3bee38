Option Explicit On

Imports mySWTOOL.melraRel
Imports System

Imports myGTOOL
Namespace App
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents _pnlPayType As System.Windows.Forms.Panel
    Friend WithEvents _txtDSCQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _txtLANCount As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _cmbServiceType As System.Windows.Forms.ComboBox
    Friend WithEvents _cmbPayRcvdBy As System.Windows.Forms.ComboBox
    Friend WithEvents _chkDSC As System.Windows.Forms.CheckBox
    Friend WithEvents _lchkeInvest As System.Windows.Forms.CheckBox
    Friend WithEvents _lchkEasyVAT As System.Windows.Forms.CheckBox
    Friend WithEvents _ichkeXbrl As System.Windows.Forms.CheckBox
    Friend WithEvents _iChkECma As System.Windows.Forms.CheckBox
    Friend WithEvents _iChkEROC As System.Windows.Forms.CheckBox
    Friend WithEvents _iChkeInv As System.Windows.Forms.CheckBox
    Friend WithEvents _iChkSTax As System.Windows.Forms.CheckBox
    Friend WithEvents _iChkEWealth As System.Windows.Forms.CheckBox
    Friend WithEvents _iChkEAudit As System.Windows.Forms.CheckBox
    Friend WithEvents _iChkETds As System.Windows.Forms.CheckBox
    Friend WithEvents _iChkEVat As System.Windows.Forms.CheckBox
    Friend WithEvents _iChkETax As System.Windows.Forms.CheckBox
    Friend WithEvents _chkeXbrl As System.Windows.Forms.CheckBox
    Friend WithEvents _btnPayBack As System.Windows.Forms.Button

End Class
End Namespace
