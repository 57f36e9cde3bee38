Namespace App.Forms
Partial Public Class MainForm3
    Inherits Form

    ''' <summary>
    ''' These fields are declared WithEvents, so any method with a Handles clause for one of them is
    ''' bound through the field itself. Assigning a different control to the field moves those
    ''' handlers to the new control. A field left as Nothing has no handlers attached. Friend scope
    ''' means any code in the same assembly can make that reassignment.
    ''' </summary>
    Friend WithEvents btnCOpBalc As Button
    Friend WithEvents lblCNetBalc As Label
    Friend WithEvents lblCPaid As Label
    Friend WithEvents lblCRec As Label
    Friend WithEvents lblCOpBalc As Label
    Friend WithEvents label52 As Label
    Friend WithEvents btnBPaid1 As Button
    Friend WithEvents btnBRecV As Button
    Friend WithEvents btnBOpBalc As Button
    Friend WithEvents lblBNetBalc As Label
    Friend WithEvents label53 As Label
    Friend WithEvents lblBPaid As Label
    Friend WithEvents lblBRec As Label
    Friend WithEvents label55 As Label
    Friend WithEvents lblBOpBalc As Label
    Friend WithEvents label56 As Label
    Friend WithEvents pnlBankCashSumm As Panel
    Friend WithEvents pnlBCDet As Panel
    Friend WithEvents btnBCExit As Button
    Friend WithEvents btnGSTCalc As Button
    Friend WithEvents lblBCTitle As Label
    Friend WithEvents btnBCDet As Button
    Friend WithEvents dgBCName As DataGridViewTextBoxColumn
    Friend WithEvents dgBCOpbal As DataGridViewTextBoxColumn
    Friend WithEvents dgBCAmtRec As DataGridViewTextBoxColumn
    Friend WithEvents dgBCNetBal As DataGridViewTextBoxColumn
    Friend WithEvents dgBCSRNO As DataGridViewTextBoxColumn
    Friend WithEvents pnlQuickEntry As Panel
    Friend WithEvents label59 As Label
    Friend WithEvents label60 As Label
    Friend WithEvents label61 As Label
    Friend WithEvents label62 As Label
    Friend WithEvents label64 As Label
    Friend WithEvents label65 As Label
    Friend WithEvents label68 As Label
    Friend WithEvents label69 As Label
    Friend WithEvents label71 As Label
    Friend WithEvents label73 As Label
    Friend WithEvents label75 As Label
    Friend WithEvents label76 As Label
    Friend WithEvents label77 As Label
    Friend WithEvents label78 As Label
    Friend WithEvents label57 As Label
    Friend WithEvents pnlBCSummary As Panel
    Friend WithEvents dgGSDet As DataGridView
    Friend WithEvents dgGSDescr As DataGridViewTextBoxColumn
    Friend WithEvents dgGSgstin As DataGridViewTextBoxColumn
    Friend WithEvents dgGSInvNo As DataGridViewTextBoxColumn
    Friend WithEvents dgGSTaxable As DataGridViewTextBoxColumn
    Friend WithEvents dgGSIGST As DataGridViewTextBoxColumn
End Class
End Namespace
