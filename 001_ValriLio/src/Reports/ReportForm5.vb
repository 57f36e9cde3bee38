' Holds the control and data fields of a report-settings form, with options for detail or summary
' output, a grouping, a reporting period, and one, all or a ticked set of parties. Every control
' is a WithEvents field, so handlers in other parts of this partial class can attach to it with
' Handles clauses. The OleDb command and reader, FilterMode and _isReady are instance state shared
' by all parts of the class. Construction runs InitializeComponent, and Dispose releases the
' designer container before the base form cleans up.
#Region "Imports"

Imports System.Data.OleDb

#End Region

Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ReportForm5
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents btnExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents pnlEntryGrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents lblFilterHeader As System.Windows.Forms.Label
    Friend WithEvents txtAgentName As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents lblAgent As System.Windows.Forms.Label
    Friend WithEvents btnProceed As System.Windows.Forms.Button
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    ''' <summary>
    ''' WinForms makes radio buttons that share one parent container mutually exclusive, so the
    ''' parent each button is placed in decides which choices exclude each other.
    ''' </summary>
    Friend WithEvents rdDetail As System.Windows.Forms.RadioButton
    Friend WithEvents rdSummary As System.Windows.Forms.RadioButton
    Friend WithEvents chkAgentCityWise As System.Windows.Forms.CheckBox
    Friend WithEvents chkPageBreak As System.Windows.Forms.CheckBox
    Friend WithEvents lblReportType As System.Windows.Forms.Label
    Friend WithEvents chkPrintGstNo As System.Windows.Forms.CheckBox
    Friend WithEvents pnlGroupBy As System.Windows.Forms.Panel
    Friend WithEvents optCity As System.Windows.Forms.RadioButton
    Friend WithEvents optDate As System.Windows.Forms.RadioButton
    Friend WithEvents optParty As System.Windows.Forms.RadioButton
    Friend WithEvents optAgent As System.Windows.Forms.RadioButton
    Friend WithEvents lblParty As System.Windows.Forms.Label
    Friend WithEvents pnlPeriodType As System.Windows.Forms.Panel
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents rdPeriod As System.Windows.Forms.RadioButton
    Friend WithEvents rdAnnual As System.Windows.Forms.RadioButton
    Friend WithEvents cboQuarter As System.Windows.Forms.ComboBox
    Friend WithEvents cboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents rdQuarter As System.Windows.Forms.RadioButton
    Friend WithEvents rdMonthly As System.Windows.Forms.RadioButton
    Friend WithEvents dtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dtTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents lblFilterNote As System.Windows.Forms.Label
    Friend WithEvents pnlPartyHost As System.Windows.Forms.Panel
    Friend WithEvents rdSingleParty As System.Windows.Forms.RadioButton
    Friend WithEvents txtPartyName As System.Windows.Forms.TextBox
    Friend WithEvents btnPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents rdAllParties As System.Windows.Forms.RadioButton
    Friend WithEvents pnlParty As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents btnSelectAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnFilter As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents lblPartyCategory As System.Windows.Forms.Label
    Friend WithEvents cmbPartyCategory As System.Windows.Forms.ComboBox
    Friend WithEvents btnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents memberSearchBox As System.Windows.Forms.TextBox
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    ''' <summary>
    ''' colTick is a check-box column, so each party row carries its own ticked state next to the
    ''' text columns that follow.
    ''' </summary>
    Friend WithEvents dgParty As System.Windows.Forms.DataGridView
    Friend WithEvents colTick As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTypeText As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGstNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents closingBalanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents areaColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents infoLabel As System.Windows.Forms.Label

#Region "Variables"
    ''' <summary>
    ''' These are held at class level rather than per method, so whichever member opens the reader
    ''' must close it; Dispose below releases only _components, not these fields.
    ''' </summary>
    Private _command As OleDbCommand
    Private _dbReader As OleDbDataReader

    ''' <summary>
    ''' Set once per instance from CInt of App.Forms.BalanceTools.Choice35 before the constructor
    ''' body runs; being Public, a caller can overwrite it after construction.
    ''' </summary>
    Public FilterMode As Integer = CInt(App.Forms.BalanceTools.Choice35)
    ''' <summary>
    ''' Starts False on every new form.
    ''' </summary>
    Dim _isReady As Boolean = False
#End Region

    ''' <summary>
    ''' InitializeComponent must run first, because every control field above has no initializer and
    ''' stays Nothing until it is assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, and managed objects such as
        ' _components are released only then; the Nothing check covers a form with no container.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' Base disposal runs last on both paths, so the form's handle and child controls are
        ' released after the component container.
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
