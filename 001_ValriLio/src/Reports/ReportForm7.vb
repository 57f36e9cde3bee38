' Declares the controls and state of a Windows Forms report form: radio buttons, combo boxes,
' check boxes, panels and two date pickers, along with a period value read once from BalanceTools
' and two account arrays. The constructor builds the controls, and Dispose releases the component
' container before the form itself.
Namespace Reports
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportForm7
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers with Handles clauses attach to these controls, and Friend access
    ''' lets other code in the assembly read them.
    ''' </summary>
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rdSALE As System.Windows.Forms.RadioButton
    Friend WithEvents rdPurchase As System.Windows.Forms.RadioButton
    Friend WithEvents RdCNote As System.Windows.Forms.RadioButton
    Friend WithEvents RdDNote As System.Windows.Forms.RadioButton
    Friend WithEvents RdAdvPaid As System.Windows.Forms.RadioButton
    Friend WithEvents RdAdvRec As System.Windows.Forms.RadioButton
    Friend WithEvents RdCExp As System.Windows.Forms.RadioButton
    Friend WithEvents RdExp As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblTODate As System.Windows.Forms.Label
    Friend WithEvents RdPeriod As System.Windows.Forms.RadioButton
    Friend WithEvents RdAnnaul As System.Windows.Forms.RadioButton
    Friend WithEvents CboQrt As ComboBox
    Friend WithEvents CboMonth As ComboBox
    Friend WithEvents RdQtr As RadioButton
    Friend WithEvents RdMonthly As RadioButton
    Friend WithEvents DtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DtTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label291 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents RdSemi As RadioButton
    Friend WithEvents RdDetail As RadioButton
    Friend WithEvents RdSummary As RadioButton
    Friend WithEvents PnlOthInOut As Panel
    Friend WithEvents ChkCash As CheckBox
    Friend WithEvents ChkBank As CheckBox
    Friend WithEvents RdIOPaid As RadioButton
    Friend WithEvents RdIOReceived As RadioButton
    Friend WithEvents RdOthInOut As RadioButton
    Friend WithEvents rdAll As RadioButton
    Friend WithEvents ChkUpdtLock As CheckBox

    ''' <summary>
    ''' CInt rounds halves to even, so 2.5 gives 2, and it throws if Choice33 cannot be converted to
    ''' Integer.
    ''' </summary>
    Public SelectedPeriod As Integer = CInt(App.Forms.BalanceTools.Choice33)
    ''' <summary>
    ''' Both arrays stay Nothing until assigned, so any reader must check for Nothing first.
    ''' </summary>
    Private _accountNames() As String
    Private _accountCodes() As String

    ''' <summary>
    ''' Field initializers such as SelectedPeriod run before InitializeComponent, so that value is
    ''' set before any control exists.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' _components can be Nothing, hence the check. When disposing is False the call comes from
        ' the finalizer, where managed objects must not be touched.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are still released.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
