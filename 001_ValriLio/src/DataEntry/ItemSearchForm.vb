' Declares the controls and per-instance state of a Windows Forms dialog as one part of a partial
' class. The control fields are panels, a combo box, labels, text boxes and buttons from an
' external control library, standard buttons, one grid and a large block of check boxes. All of
' them are declared WithEvents, so handlers bound with Handles clauses follow whatever control
' each field holds. A second group of private fields keeps flag, mode, index, id and counter
' values that start at fixed defaults. Construction calls InitializeComponent, and Dispose
' releases the component container before handing off to the base Form.
Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ItemSearchForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Control fields are Friend, so other code in the same assembly can reach them. Because they
    ''' are WithEvents, assigning a new control to a field detaches Handles-bound handlers from the
    ''' old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents PNLENTRY As System.Windows.Forms.Panel
    Friend WithEvents cboUsrType As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtUsrNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlIGrid As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TxtSearch As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Dg1 As System.Windows.Forms.DataGridView
    Friend WithEvents btnnew As System.Windows.Forms.Button
    Friend WithEvents btnIexit As System.Windows.Forms.Button
    Friend WithEvents btnIchang As System.Windows.Forms.Button
    Friend WithEvents btnIremov As System.Windows.Forms.Button
    Friend WithEvents btnISave As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPwd As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtPass As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PnlPswd As System.Windows.Forms.Panel
    Friend WithEvents BtnProceed As System.Windows.Forms.Button
    Friend WithEvents BtnPassBack As System.Windows.Forms.Button
    ''' <summary>
    ''' Each check box from here on is an independent two-state control. Nothing in these
    ''' declarations groups them, so any dependency between them has to come from handler code.
    ''' </summary>
    Friend WithEvents ChkEmailInv As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPrintInv As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDelComp As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModComp As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAddComp As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModOpBal As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAddParty As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDelParty As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModParty As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRemBBook As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModBBook As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAddBBook As System.Windows.Forms.CheckBox
    Friend WithEvents ChkViewInv As System.Windows.Forms.CheckBox
    Friend WithEvents ChkViewBBook As System.Windows.Forms.CheckBox
    Friend WithEvents ChkViewJV As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRemJV As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModJV As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAddJV As System.Windows.Forms.CheckBox
    Friend WithEvents ChkViewCBook As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRemCBook As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModCBook As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAddCBook As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRBank As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRDAc As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRJV As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRCash As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRGenLed As System.Windows.Forms.CheckBox
    Friend WithEvents ChkROutReg As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRSReg As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRPReg As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRVATP As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRStkTrd As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRSTReg As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRVATS As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ChkViewSetup As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ChkRTrd As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRPnl As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRTrial As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRBS As System.Windows.Forms.CheckBox
    Friend WithEvents ChkImpSlp As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ChkViewBChq As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRemBchq As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModBchq As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAddBchq As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ChkViewCPaid As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRemCPaid As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModCPaid As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAddCPaid As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRemInv As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModInv As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAddInv As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRemPurc As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModPurc As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAddPurc As System.Windows.Forms.CheckBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ChkViewPurc As System.Windows.Forms.CheckBox
    Friend WithEvents pnlOption As System.Windows.Forms.Panel
    Friend WithEvents ChkdashOpt As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' _stateFlag starts False, and the integer fields below start at 0 unless a constant is given.
    ''' A fresh instance therefore has index, id and counter all at 0 until other code assigns them.
    ''' </summary>
    Private _stateFlag As Boolean = False
    ''' <summary>
    ''' This initializer runs for every new instance. VB evaluates it after the base Form
    ''' constructor and before the body of New, so the value is already set when InitializeComponent
    ''' is called.
    ''' </summary>
    Private _sessionCode As String = Localization.StringTable.A()
    Private _selectedIndex As Integer = 0
    Private _nameColumnIndex As Integer = 0
    Private _currentId As Integer = 0
    ''' <summary>
    ''' Modes are plain integers, 1 and 2. An integer stored in _activeMode other than these two
    ''' matches neither constant.
    ''' </summary>
    Private Const _modeNew As Integer = 1
    Private Const _modeEdit As Integer = 2
    ''' <summary>
    ''' A fresh instance starts in mode 1, the _modeNew value.
    ''' </summary>
    Private _activeMode As Integer = _modeNew
    Private _counter As Integer = 0
    Private _canEdit As Boolean = False

    Public Sub New()
        ' Any code added to New belongs after this call, because the WithEvents control fields
        ' stay Nothing until something assigns them.
        Me.InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True when the call comes through Dispose() and False when it comes from the
        ' finalizer. Other managed objects, such as the container, should only be released in the
        ' first case.
        If disposing Then
            ' components is Nothing if no container was ever created, so this check avoids a
            ' NullReferenceException.
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        ' This runs on both paths, so the base Form releases its own resources whatever the
        ' disposing flag is.
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
