' Designer half of a Windows Forms data-entry form: it declares the labels, buttons, search boxes,
' a party grid and two parallel sets of grid columns (Cr and Db), plus fields for OleDb access and
' mode, load-stage and row-tracking state. The constructor must call InitializeComponent first so
' every declared control exists before other code touches it. Dispose releases the component
' container only on an explicit dispose.
Imports System.Data.OleDb
Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataEntryForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are declared WithEvents so that event handlers with Handles clauses can attach to
    ''' them by name.
    ''' </summary>
    Friend WithEvents LblBalCF As Label
    Friend WithEvents LblTotDB As System.Windows.Forms.Label
    Friend WithEvents PnlButtons As Panel
    Friend WithEvents btnPrint As Button
    Friend WithEvents btnJV As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RdSTD As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As Label
    Friend WithEvents txtSearch1 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents TxtSearch As TextBox
    Friend WithEvents btnGroupLedger As Button
    ''' <summary>
    ''' The Cr and Db column fields mirror each other (date, amount, type, reference, remark, link),
    ''' one set per side.
    ''' </summary>
    Friend WithEvents DDgCrAcDt As DataGridViewTextBoxColumn
    Friend WithEvents DgCrAcAmt As DataGridViewTextBoxColumn
    Friend WithEvents DgCrNickNm As DataGridViewTextBoxColumn
    Friend WithEvents DgCrAcType As DataGridViewTextBoxColumn
    Friend WithEvents DgCrRefNo As DataGridViewTextBoxColumn
    Friend WithEvents DgCrRemark As DataGridViewTextBoxColumn
    Friend WithEvents DDgDbAcDt As DataGridViewTextBoxColumn
    Friend WithEvents DgDbAcAmt As DataGridViewTextBoxColumn
    Friend WithEvents DgDbAcType As DataGridViewTextBoxColumn
    Friend WithEvents DgDbRefNo As DataGridViewTextBoxColumn
    Friend WithEvents DgDbRemark As DataGridViewTextBoxColumn
    Friend WithEvents DgDbAcId As DataGridViewTextBoxColumn
    Friend WithEvents DgDbAcDt As DataGridViewTextBoxColumn
    Friend WithEvents DgDbLINK As DataGridViewTextBoxColumn
    Friend WithEvents DgCrLINK As DataGridViewTextBoxColumn
    Friend WithEvents pnlParty As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents Label58 As Label
    Friend WithEvents CmbPCate As ComboBox
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As TextBox
    Friend WithEvents Label50 As Label
    Friend WithEvents DgParty As DataGridView
    Friend WithEvents Label6 As Label
    Friend WithEvents BtnPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtSelAcc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblEntrySource As Label
    Friend WithEvents DgPName As DataGridViewTextBoxColumn
    Friend WithEvents colPType As DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As DataGridViewTextBoxColumn
    Friend WithEvents colPClBal As DataGridViewTextBoxColumn
    Friend WithEvents DgPGSTNO As DataGridViewTextBoxColumn
    Friend WithEvents colPArea As DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As DataGridViewTextBoxColumn
    Friend WithEvents colPSrNo As DataGridViewTextBoxColumn
    Friend WithEvents lblFYr As Label
    Friend WithEvents cboFYr As ComboBox
    Friend WithEvents lblGroupLedger As Label
    Friend WithEvents chkGroupLedger As CheckBox
    Friend WithEvents lblDataRectification As Label

    ''' <summary>
    ''' Typed as Object, so any member call on cn is resolved at run time rather than checked at
    ''' compile time.
    ''' </summary>
    Dim cn As Object = Nothing
    ''' <summary>
    ''' The command, the reader and the connection below are form-level, so they are shared by every
    ''' method of this class and outlive a single call.
    ''' </summary>
    Dim cmd As OleDbCommand
    Dim _reader As OleDbDataReader
    Public Mode As Integer = CInt(Debit)
    ''' <summary>
    ''' These are Object-typed and hold boxed integers (1 and 2), so comparing them with the Integer
    ''' Mode needs a conversion.
    ''' </summary>
    Public ReadOnly Debit As Object = 1
    Public ReadOnly ViewMode As Object = 2
    Private _loadStage As Integer = 1
    Private Const CredentType As Integer = 1
    Private Const _modeEdit As Integer = 2
    Public _isLoaded As Boolean = False
    ''' <summary>
    ''' Row indices start at 0, which is also a valid grid row index.
    ''' </summary>
    Public LastRow As Integer = 0
    Public LastInsertRow As Integer = 0
    Private InsertedRowIndex As Integer = 0
    Dim _connection As OleDbConnection
    Dim _isBusy As Boolean = False

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False (finalizer path), managed components are left alone; _components
        ' stays Nothing if the designer adds no components.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base Form is always given the chance to release its own resources, whichever branch
        ' ran above.
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
