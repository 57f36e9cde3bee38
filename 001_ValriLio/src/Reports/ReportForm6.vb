' Declares the controls and data-access fields of a Windows Forms options form in the Reports
' namespace, as a partial class. The fields make up panels of choices: report style and sort radio
' buttons, interest inputs, period pickers, tax checkboxes, a due-letter panel with its own agent,
' party and date inputs, and a party selection grid with a tick column. Every control is Friend
' WithEvents, so handlers can bind through Handles clauses and any code in the assembly can reach
' them. One OleDb command and reader pair is held at class level, so every method that uses them
' shares the same objects.
Imports System.Data.OleDb

Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ReportForm6
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means that assigning a new instance to any of these fields detaches Handles-bound
    ''' handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlEntry As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    ''' <summary>
    ''' rdInvDue, rdDetail, rdSummary, rdInvPay and rdSemiDet are plain RadioButtons, and WinForms
    ''' makes radio buttons exclusive only among those sharing one parent container, so moving one
    ''' to another panel changes which of them can be checked together.
    ''' </summary>
    Friend WithEvents rdInvDue As System.Windows.Forms.RadioButton
    Friend WithEvents rdDetail As System.Windows.Forms.RadioButton
    Friend WithEvents rdSummary As System.Windows.Forms.RadioButton
    Friend WithEvents btnProceed As System.Windows.Forms.Button
    Friend WithEvents rdInvPay As System.Windows.Forms.RadioButton
    Friend WithEvents lblParty As System.Windows.Forms.Label
    Friend WithEvents lblAgent As System.Windows.Forms.Label
    Friend WithEvents lblTradAcc As System.Windows.Forms.Label
    Friend WithEvents lblField4 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtIntDay and txtIntrRate use the MyTextbox type rather than a standard TextBox, so any
    ''' reading or checking of their input goes through that type.
    ''' </summary>
    Friend WithEvents txtIntDay As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblField1 As System.Windows.Forms.Label
    Friend WithEvents txtIntrRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblField2 As System.Windows.Forms.Label
    Friend WithEvents pnlSecond As System.Windows.Forms.Panel
    Friend WithEvents lblField6 As System.Windows.Forms.Label
    Friend WithEvents rdSortParty As System.Windows.Forms.RadioButton
    Friend WithEvents rdSortDate As System.Windows.Forms.RadioButton
    Friend WithEvents txtTradAcNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAgentNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents lblField3 As System.Windows.Forms.Label
    Friend WithEvents rdSemiDet As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' cboRepType, cboQtr and cboMonth report SelectedIndex -1 while nothing is chosen, so code
    ''' that reads them has to handle an empty selection.
    ''' </summary>
    Friend WithEvents cboRepType As System.Windows.Forms.ComboBox
    Friend WithEvents chkPagebreak As System.Windows.Forms.CheckBox
    Friend WithEvents chkAgentCitywise As System.Windows.Forms.CheckBox
    Friend WithEvents pnlThird As System.Windows.Forms.Panel
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    ''' <summary>
    ''' rdPeriod, rdAnnual, rdQtr and rdMonthly sit beside cboQtr, cboMonth and the MyDate pickers
    ''' dtFrom and dtTo, which give the inputs for each of those choices.
    ''' </summary>
    Friend WithEvents rdPeriod As System.Windows.Forms.RadioButton
    Friend WithEvents rdAnnual As System.Windows.Forms.RadioButton
    Friend WithEvents cboQtr As System.Windows.Forms.ComboBox
    Friend WithEvents cboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents rdQtr As System.Windows.Forms.RadioButton
    Friend WithEvents rdMonthly As System.Windows.Forms.RadioButton
    Friend WithEvents dtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dtTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents lblField291 As System.Windows.Forms.Label
    Friend WithEvents lblField5 As System.Windows.Forms.Label
    Friend WithEvents pnlTds As System.Windows.Forms.Panel
    Friend WithEvents chkRevChrg As System.Windows.Forms.CheckBox
    Friend WithEvents chkTcs As System.Windows.Forms.CheckBox
    Friend WithEvents chkTds As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' pnlDueLetter is a PanelGridList like pnlEntry and pnlParty, and it holds its own date
    ''' pickers, agent help box and party textbox, separate from the ones on the main panels.
    ''' </summary>
    Friend WithEvents pnlDueLetter As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents rdSingleP As System.Windows.Forms.RadioButton
    Friend WithEvents lblField7 As System.Windows.Forms.Label
    Friend WithEvents lblField14 As System.Windows.Forms.Label
    Friend WithEvents txtDAgent As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents dtDTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dtDFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents btnPrintDue As System.Windows.Forms.Button
    Friend WithEvents ChkAgent As System.Windows.Forms.CheckBox
    Friend WithEvents rdAllP As System.Windows.Forms.RadioButton
    Friend WithEvents chkTdsTcs As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrevDue As System.Windows.Forms.CheckBox
    Friend WithEvents pnlWoTax As System.Windows.Forms.Panel
    Friend WithEvents rdWoTax As System.Windows.Forms.RadioButton
    Friend WithEvents rdWTax As System.Windows.Forms.RadioButton
    Friend WithEvents chkPrevDueLtr As System.Windows.Forms.CheckBox
    Friend WithEvents chkBankDet As System.Windows.Forms.CheckBox
    Friend WithEvents pnlParty As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents btnAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnFilter As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents chkSelAll As System.Windows.Forms.CheckBox
    Friend WithEvents lblField58 As System.Windows.Forms.Label
    Friend WithEvents cmbPCate As System.Windows.Forms.ComboBox
    Friend WithEvents btnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtMSearch As System.Windows.Forms.TextBox
    Friend WithEvents lblField50 As System.Windows.Forms.Label
    ''' <summary>
    ''' dgParty has nine declared columns, dgpTick through dgpSrNo, and a cell in the dgpTick
    ''' checkbox column can hold Nothing for a row that was never ticked, so reading it needs a
    ''' null-tolerant conversion.
    ''' </summary>
    Friend WithEvents dgParty As System.Windows.Forms.DataGridView
    Friend WithEvents dgpTick As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgpName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgpType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgpTypeStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgpGstNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgpClBal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgpArea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgpCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgpSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblField8 As System.Windows.Forms.Label
    Friend WithEvents pnlFourth As System.Windows.Forms.Panel
    Friend WithEvents rdPsSel As System.Windows.Forms.RadioButton
    Friend WithEvents txtPartyNm As System.Windows.Forms.TextBox
    Friend WithEvents btnPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents rdPsAll As System.Windows.Forms.RadioButton
    Friend WithEvents txtDParty As System.Windows.Forms.TextBox
    Friend WithEvents btnDPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents chkPrintServQ As System.Windows.Forms.CheckBox
    Friend WithEvents pnlMsme As System.Windows.Forms.Panel
    Friend WithEvents rdMsme As System.Windows.Forms.RadioButton
    Friend WithEvents rdAllMsme As System.Windows.Forms.RadioButton
    Friend WithEvents lblMsmeReason As System.Windows.Forms.Label
    Friend WithEvents dtMsmeReason As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents lblDuePeriod As System.Windows.Forms.Label
    Friend WithEvents lblDuePeriod1 As System.Windows.Forms.Label
    Friend WithEvents dtDToDue As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dtDFromDue As mySWTOOL.melraRel.Mydate1.MyDate

    ''' <summary>
    ''' While an OleDbDataReader is open it keeps its connection busy, so the shared reader must be
    ''' closed before the shared command, or another command, runs again on that connection.
    ''' </summary>
    Private _dbCommand As OleDbCommand
    Private _dbReader As OleDbDataReader
    ''' <summary>
    ''' Because ModeAdd is ReadOnly, it can be set only in its declaration or in a constructor. It
    ''' has no initializer here, so it starts as Nothing, and since it is typed Object, using its
    ''' value needs a cast or late binding.
    ''' </summary>
    Public ReadOnly ModeAdd As Object
End Class
End Namespace
