' Declares the controls and state fields of a Windows Forms form. Labels show a name, GSTIN and
' jurisdictions. Grids list proprietor names, business places, places of supply, contacts and
' tracked return statuses. Combo boxes pick a return type, financial year and period. No methods
' appear here. The Public integer constants 0 to 7 sit beside Public flags, URLs, paths and lists
' that any holder of the form can set. Private fields hold credentials, the GSTIN to check, error
' details and per-return values.
Imports mySWTOOL
Imports myGTOOL.cDBConn

Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GSTINVerify
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers in other parts of this partial class attach to these controls
    ''' through Handles clauses. Each control field stays Nothing until it is assigned.
    ''' </summary>
    Friend WithEvents lblStateJuri As Label
    Friend WithEvents lblCenterJuri As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents lblName As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents lblGSTIN As Label
    Friend WithEvents dgPropName As DataGridView
    ''' <summary>
    ''' A column held in its own field can be referenced by name rather than by its index, so
    ''' reordering the columns does not change lookups made through this field.
    ''' </summary>
    Friend WithEvents cdgPropName As DataGridViewTextBoxColumn
    Friend WithEvents pnlBussiness As Panel
    Friend WithEvents btnOutState As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblOthBusiness As Label
    Friend WithEvents dgBussiness As DataGridView
    Friend WithEvents btnWithState As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlPOS As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents dgPOS As DataGridView
    Friend WithEvents pnlContact As Panel
    Friend WithEvents btnAuthSignFill As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblContact As Label
    Friend WithEvents dgContact As DataGridView
    Friend WithEvents cdgName As DataGridViewTextBoxColumn
    Friend WithEvents cdgMobile As DataGridViewTextBoxColumn
    Friend WithEvents cdgEmail As DataGridViewTextBoxColumn
    Friend WithEvents btnGSTPractFill As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents lblAssGSTIN As Label
    Friend WithEvents lblAssName As Label
    Friend WithEvents pnlGSTStatus As Panel
    Friend WithEvents cmbQPeriod As ComboBox
    Friend WithEvents cmbQFinYear As ComboBox
    Friend WithEvents cmbQRetType As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents btnStatusUpdate As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label6 As Label
    Friend WithEvents dgtrackStatus As DataGridView
    Friend WithEvents cdgMonthId As DataGridViewTextBoxColumn
    Friend WithEvents cdgARN As DataGridViewTextBoxColumn
    Friend WithEvents cdgReturnType As DataGridViewTextBoxColumn
    Friend WithEvents cdgFinYear As DataGridViewTextBoxColumn
    Friend WithEvents cdgTaxPeriod As DataGridViewTextBoxColumn
    Friend WithEvents cdgDtoFile As DataGridViewTextBoxColumn
    Friend WithEvents cdgStatus As DataGridViewTextBoxColumn
    Friend WithEvents cdgMdoFile As DataGridViewTextBoxColumn

    ''' <summary>
    ''' These Public fields are plain variables with no validation, so any code holding the form can
    ''' read or overwrite them at any time.
    ''' </summary>
    Public IsArrRetFlag As Boolean
    Public CallFromFlag As Integer
    Public CallAssEntry As Boolean
    ''' <summary>
    ''' Const members belong to the type, so callers write GSTINVerify.GSTPROFILE without an
    ''' instance. Const values are copied into referencing code at compile time, so renumbering them
    ''' needs those callers rebuilt.
    ''' </summary>
    Public Const GSTINVERIFY As Integer = 0
    Public Const GSTPROFILE As Integer = 1
    Public Const GSTCHALLAN As Integer = 2
    Public Const GSTSTATUS As Integer = 3
    Public Const GSTLEDGERBAL As Integer = 4
    Public Const GSTCASHLEDGER As Integer = 5
    Public Const GSTCREDITLEDGER As Integer = 6
    Public Const GSTLIBILITYLEDGER As Integer = 7
    Public OptionFlag As Integer
    ''' <summary>
    ''' Private strings start as Nothing, not an empty string, so any check on them must allow for
    ''' Nothing.
    ''' </summary>
    Private CurUsername As String
    Private CurPassword As String
    Private CheckGSTIN As String
    Public UserArr As ArrayList
    Public cArrIndex As Integer
    Public BaseUrl As String
    Public EXEPATH As String
    Public DOWNLOADPATH As String
    Private ErrMsg As String
    Private ErrList As IList
    ''' <summary>
    ''' ArrayList stores elements as Object, so each item read back needs a cast to its real type.
    ''' </summary>
    Public RetArr As ArrayList
    Public xAssTypeFlag As Integer
    Public xAssRetPeriod As String
    Public xAssId As Integer
    Private xTabId As Integer
    Private xRetFlag As String
    Private xStatus As String
    Private xARN As String
    Private xPeriod As String
    Private xMonth As String
    Private xDate As String
    ''' <summary>
    ''' Boolean fields start as False until assigned.
    ''' </summary>
    Private ChangePassFlag As Boolean
    Private RetTypeStr As String
    Private FinYearStr As String
    Private TaxPeriodStr As String
End Class
End Namespace
