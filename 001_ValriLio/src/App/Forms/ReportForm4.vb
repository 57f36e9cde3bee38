' Declares the designer-side half of a Windows Forms report dialog: the controls it holds, a set
' of boxed numeric mode, option and group values, two state flags, and its construction and
' disposal. The constructor runs InitializeComponent, which creates and lays out the controls
' declared here. Every field below is shared across both halves of the partial class. Dispose
' releases the components container before handing off to the base form.
Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods elsewhere in the class attach to these controls' events through
    ''' Handles clauses; each field stays Nothing until InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents LblTitle As Label
    Friend WithEvents btnExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents MyPnlDGrdLst1 As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents BtnProceed As Button
    Friend WithEvents LblBANK As Label
    Friend WithEvents panel1 As Panel
    Friend WithEvents rdBankReCon As RadioButton
    Friend WithEvents rdDaySum As RadioButton
    Friend WithEvents RdPSlip As RadioButton
    Friend WithEvents rdCheque As RadioButton
    Friend WithEvents RdBankStat As RadioButton
    Friend WithEvents rdDailyBBook As RadioButton
    Friend WithEvents chkRemarks As CheckBox
    Friend WithEvents chkRunBal As CheckBox
    Friend WithEvents txtBank As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents label3 As Label
    Friend WithEvents panel2 As Panel
    Friend WithEvents rdC2B As RadioButton
    Friend WithEvents rdB2C As RadioButton
    Friend WithEvents panel3 As Panel
    Friend WithEvents lblToDate As Label
    Friend WithEvents rdPeriod As RadioButton
    Friend WithEvents rdAnnual As RadioButton
    Friend WithEvents cboQuarter As ComboBox
    Friend WithEvents cboMonth As ComboBox
    Friend WithEvents rdQuarter As RadioButton
    Friend WithEvents rdMonthly As RadioButton
    Friend WithEvents dtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dtTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents label291 As System.Windows.Forms.Label
    Friend WithEvents txtParty As System.Windows.Forms.TextBox
    Friend WithEvents btnPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlParty As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents chkSelAll As System.Windows.Forms.CheckBox
    Friend WithEvents label58 As System.Windows.Forms.Label
    Friend WithEvents cmbPCate As System.Windows.Forms.ComboBox
    Friend WithEvents btnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtMSearch As System.Windows.Forms.TextBox
    Friend WithEvents label50 As System.Windows.Forms.Label
    Friend WithEvents dgParty As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Columns of dgParty; a ticked check in dgPTick is read row by row through the grid's cells,
    ''' not through these column fields.
    ''' </summary>
    Friend WithEvents dgPTick As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgPName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgPType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgPTypeStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgPGSTNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents closingBalanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents areaColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgPSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents label6 As Label
    Friend WithEvents rdSingleP As RadioButton
    Friend WithEvents allRadio As RadioButton
    Friend WithEvents label1 As Label
    Friend WithEvents OptionsPanel As Panel
    Friend WithEvents AllButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnFilter As mySWTOOL.melraRel.MyButton.StylishButton

    ''' <summary>
    ''' Field initializers run in declaration order, so ModeOne already holds 1 when CurrentMode
    ''' reads it, giving CurrentMode 1; placing CurrentMode first would make CInt(Nothing) yield 0.
    ''' </summary>
    Public ReadOnly ModeOne As Object = 1
    Public CurrentMode As Integer = CInt(ModeOne)
    ''' <summary>
    ''' Boxed 2, distinct from ModeOne's 1, so comparing CurrentMode against CInt(AllModeValue)
    ''' separates the two modes.
    ''' </summary>
    Public ReadOnly AllModeValue As Object = 2
    ''' <summary>
    ''' The heading starts as a string-table resource value and can be replaced per report.
    ''' </summary>
    Private _reportHeading As String = Localization.StringTable.CompRptVariableColor

    ''' <summary>
    ''' Ten boxed integers 1 to 10; since they are Object, comparisons against Integer values rely
    ''' on late-bound conversion.
    ''' </summary>
    Private ReadOnly OptionOne As Object = 1
    Private ReadOnly OptionTwo As Object = 2
    Private ReadOnly OptionThree As Object = 3
    Private ReadOnly OptionFour As Object = 4
    Private ReadOnly OptionFive As Object = 5
    Private ReadOnly OptionSix As Object = 6
    Private ReadOnly OptionSeven As Object = 7
    Private ReadOnly OptionEight As Object = 8
    Private ReadOnly OptionNine As Object = 9
    Private ReadOnly OptionTen As Object = 10

    ''' <summary>
    ''' Six boxed integers 1 to 6, kept apart from the option values even though the numbers
    ''' overlap.
    ''' </summary>
    Private ReadOnly GroupOne As Object = 1
    Private ReadOnly GroupTwo As Object = 2
    Private ReadOnly GroupThree As Object = 3
    Private ReadOnly GroupFour As Object = 4
    Private ReadOnly GroupFive As Object = 5
    Private ReadOnly GroupSix As Object = 6

    ''' <summary>
    ''' Initialized starts True and dirty starts False, so a new form begins in a clean state.
    ''' </summary>
    Private _isInitialized As Boolean = True
    Private _isDirty As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first, because every control field is Nothing until it
    ''' completes.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is only created when the designer adds a non-visual component, so it can be
        ' Nothing here; managed cleanup happens only when disposing is True.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always runs, even when components is Nothing, so the base form still releases its window
        ' handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
