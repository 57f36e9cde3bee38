Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub


    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnRectify As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents rdMaster As System.Windows.Forms.RadioButton
    Friend WithEvents rdBalance As System.Windows.Forms.RadioButton
    Friend WithEvents rdAll As System.Windows.Forms.RadioButton
    Friend WithEvents rdInventory As System.Windows.Forms.RadioButton
    Friend WithEvents rdLedger As System.Windows.Forms.RadioButton
    Friend WithEvents rdVerifyDataSet As System.Windows.Forms.RadioButton
    Friend WithEvents rdInvoiceClearance As System.Windows.Forms.RadioButton
    Friend WithEvents progressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblOpt As System.Windows.Forms.Label
    Friend WithEvents countLabel As System.Windows.Forms.Label
    Friend WithEvents ledgerOptionsPanel As System.Windows.Forms.Panel
    Friend WithEvents captionLabel As System.Windows.Forms.Label
    Friend WithEvents balanceCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents chkLClosBal As System.Windows.Forms.CheckBox
    Friend WithEvents chkLInvRndOff As System.Windows.Forms.CheckBox
    Friend WithEvents advanceCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents chkLExpend As System.Windows.Forms.CheckBox
    Friend WithEvents chkLTDS As System.Windows.Forms.CheckBox
    Friend WithEvents chkLInvClrnce As System.Windows.Forms.CheckBox
    Friend WithEvents chkLCNote As System.Windows.Forms.CheckBox
    Friend WithEvents chkLDNote As System.Windows.Forms.CheckBox
    Friend WithEvents chkLSale As System.Windows.Forms.CheckBox
    Friend WithEvents chkLPurc As System.Windows.Forms.CheckBox
    Friend WithEvents chkLJour As System.Windows.Forms.CheckBox
    Friend WithEvents cashCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents bankCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents chkLOpBal As System.Windows.Forms.CheckBox
End Class
End Namespace
