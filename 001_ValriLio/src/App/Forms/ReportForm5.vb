' Declares the designer-managed half of a Windows Forms report screen and a few private fields.
' Its controls cover choosing a ledger account or schedule, balance filters, a period (annual,
' quarterly, monthly or a date range), print and address options, and a party grid with tick
' boxes. The constructor builds the controls through InitializeComponent. Dispose releases the
' component container when the form is disposed.
Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ReportForm5
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is only disposed on an explicit Dispose call (disposing True), not from
        ' the finalizer. The Nothing check covers a form whose container was never created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base call runs on every path, so the Form still releases its handle and child
        ' controls even when there is no container to dispose.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers in the rest of the partial class attach to these controls with
    ''' Handles clauses. Friend exposes them to other code in the same assembly.
    ''' </summary>
    Friend WithEvents LblTitle As Label
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlLedgAcc As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents CboSchedule As ComboBox
    Friend WithEvents LblCash As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents RdHaveCrBal As RadioButton
    Friend WithEvents RdHaveDBal As RadioButton
    Friend WithEvents RdHavingClBal As RadioButton
    Friend WithEvents ChkSepAcc As CheckBox
    Friend WithEvents BtnProceed As Button
    Friend WithEvents ChkRemark As CheckBox
    Friend WithEvents RdAllAcc As RadioButton
    Friend WithEvents ChkIndexPG As CheckBox
    Friend WithEvents TxtPart As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblStYrday As Label
    Friend WithEvents TxtRefNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label1 As Label
    Friend WithEvents TxtAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label2 As Label
    Friend WithEvents CboLedgAcc As ComboBox
    Friend WithEvents LblLedgAcc As Label
    Friend WithEvents ChkBankCash As CheckBox
    Friend WithEvents ChkPurSal As CheckBox
    Friend WithEvents TxtAccSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents LblTODate As Label
    Friend WithEvents RdPeriod As RadioButton
    Friend WithEvents RdAnnaul As RadioButton
    Friend WithEvents CboQrt As ComboBox
    Friend WithEvents CboMonth As ComboBox
    Friend WithEvents RdQtr As RadioButton
    Friend WithEvents RdMonthly As RadioButton
    Friend WithEvents DtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DtTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label291 As Label
    Friend WithEvents chkClubGroup As CheckBox
    Friend WithEvents PnlParty As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents ChkSelAll As CheckBox
    Friend WithEvents Label58 As Label
    Friend WithEvents CmbPCate As ComboBox
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As TextBox
    Friend WithEvents Label50 As Label
    Friend WithEvents DgParty As DataGridView
    ''' <summary>
    ''' The check box column gives each row of the party grid a tick that marks that party as
    ''' selected.
    ''' </summary>
    Friend WithEvents DgPTick As DataGridViewCheckBoxColumn
    Friend WithEvents DgPName As DataGridViewTextBoxColumn
    Friend WithEvents DgPType As DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As DataGridViewTextBoxColumn
    Friend WithEvents DgPGSTNO As DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As DataGridViewTextBoxColumn
    Friend WithEvents DgPArea As DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As DataGridViewTextBoxColumn
    Friend WithEvents Label6 As Label
    Friend WithEvents TxtParty As TextBox
    Friend WithEvents BtnPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblLedgCnt As Label
    Friend WithEvents ChkPcode As CheckBox
    Friend WithEvents ChkPrintPAddr As CheckBox
    Friend WithEvents ChkPrintCAddr As CheckBox
    Friend WithEvents ChkPGSTN As CheckBox
    Friend WithEvents ChkCGSTN As CheckBox
    Friend WithEvents ChkPPan As CheckBox
    Friend WithEvents ChkCPAN As CheckBox
    Friend WithEvents btnConfirmationLetter As Button

    ''' <summary>
    ''' Each key is ReadOnly, so it is set once when the form is constructed and holds a boxed
    ''' Integer rather than a typed one.
    ''' </summary>
    Private ReadOnly _optionKeyOne As Object = 1
    Private ReadOnly _optionKeyTwo As Object = 2
    Private ReadOnly _optionKeyThree As Object = 3
    Private ReadOnly _optionKeyFour As Object = 4

    ''' <summary>
    ''' This field is Nothing until something assigns it, so any code that reads it must allow for
    ''' that.
    ''' </summary>
    Private _partyList As ArrayList
    ''' <summary>
    ''' Each new form starts with this flag False.
    ''' </summary>
    Private _isLoaded As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run before any control field is touched; until then the WithEvents
    ''' fields are Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
