' Declares the controls, state fields and lifetime handling of a Windows Forms report-options
' form: mostly radio buttons, check boxes, date pickers, help text boxes and the panels that hold
' them. Dispose releases the designer component container before handing off to the base form.
' Instance fields keep a load flag, a compact flag, a numeric Mode seeded from a set of boxed
' integer codes, a shared OleDb command and reader, and a connection string read when the form is
' created. The constructor runs InitializeControls once all field initializers have finished.
Imports System.Drawing.Printing
Imports MessagingToolkit

Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on the explicit Dispose path (disposing True), never from
        ' the finalizer; the Nothing check covers a form whose designer never created a container.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base call runs on both paths, so the form's handle and child controls are released
        ' even when there is no container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind event handlers to these fields; assigning a different
    ''' control to a field moves the handlers to the new instance.
    ''' </summary>
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents pnlEnt As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblTODate As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons are mutually exclusive only among siblings in the same parent container, so
    ''' each period, summary/detail and "all versus selected" choice depends on which panel holds
    ''' its buttons.
    ''' </summary>
    Friend WithEvents RdPeriod As System.Windows.Forms.RadioButton
    Friend WithEvents RdAnnaul As System.Windows.Forms.RadioButton
    Friend WithEvents CboQrt As System.Windows.Forms.ComboBox
    Friend WithEvents CboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents RdQtr As System.Windows.Forms.RadioButton
    Friend WithEvents RdMonthly As System.Windows.Forms.RadioButton
    Friend WithEvents Label291 As System.Windows.Forms.Label
    Friend WithEvents DtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DtTo As mySWTOOL.melraRel.Mydate1.MyDate
    ''' <summary>
    ''' Check boxes toggle independently of one another, unlike the radio buttons around them.
    ''' </summary>
    Friend WithEvents ChkPagebreak As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtSuppNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents BtnProceed As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RdDetail As System.Windows.Forms.RadioButton
    Friend WithEvents RdSummary As System.Windows.Forms.RadioButton
    Friend WithEvents TxtCustNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents OptDateSup As System.Windows.Forms.RadioButton
    Friend WithEvents OptCustNm As System.Windows.Forms.RadioButton
    Friend WithEvents OptSupp As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents RdASelCust As System.Windows.Forms.RadioButton
    Friend WithEvents RdAAllCust As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents RdASelSup As System.Windows.Forms.RadioButton
    Friend WithEvents RdAAllSupp As System.Windows.Forms.RadioButton
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents ChkPlace As System.Windows.Forms.CheckBox
    Friend WithEvents ChkGSTIN As System.Windows.Forms.CheckBox
    Friend WithEvents OptDateCust As System.Windows.Forms.RadioButton
    Friend WithEvents ChkInvDate As System.Windows.Forms.CheckBox
    Friend WithEvents ChkInvNo As System.Windows.Forms.CheckBox
    Friend WithEvents ChkVRemark As System.Windows.Forms.CheckBox
    Friend WithEvents LblRepDate As System.Windows.Forms.Label
    Friend WithEvents DtRep As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents PnlCustSlip As System.Windows.Forms.Panel
    Friend WithEvents ChkTotTax As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTraNm As System.Windows.Forms.CheckBox
    Friend WithEvents ChkLRDate As System.Windows.Forms.CheckBox
    Friend WithEvents ChkGoodsAmt As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSDate As System.Windows.Forms.CheckBox
    Friend WithEvents ChkLRNo As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTotCharge As System.Windows.Forms.CheckBox
    Friend WithEvents PnlCustDue As System.Windows.Forms.Panel
    Friend WithEvents ChkDuedaysInv As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTermdays As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDuedate As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDuedaysRep As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPartyAddr As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCompAddrHdr As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents RdASelTran As System.Windows.Forms.RadioButton
    Friend WithEvents RdAAllTran As System.Windows.Forms.RadioButton
    Friend WithEvents txtTransNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents PnlTrans As System.Windows.Forms.Panel
    Friend WithEvents OptDateTransNm As System.Windows.Forms.RadioButton
    Friend WithEvents OptTransNm As System.Windows.Forms.RadioButton
    Friend WithEvents ChkGroupWise As System.Windows.Forms.CheckBox
    Friend WithEvents PnlAgComOpt As System.Windows.Forms.Panel
    Friend WithEvents RdAgCompaid As System.Windows.Forms.RadioButton
    Friend WithEvents RdAgComUnpaid As System.Windows.Forms.RadioButton
    Friend WithEvents RdAgComAll As System.Windows.Forms.RadioButton
    Friend WithEvents RdASelCustGrp As System.Windows.Forms.RadioButton
    Friend WithEvents ChkInvAmt As System.Windows.Forms.CheckBox
    Friend WithEvents RdASelSupGrp As System.Windows.Forms.RadioButton
    Friend WithEvents TxtSuppGrp As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtCustGrp As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents pnlInterest As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtIntDay As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtIntrRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pnlDue As System.Windows.Forms.Panel
    Friend WithEvents RdStillOstnd As System.Windows.Forms.RadioButton
    Friend WithEvents RdOstandOvrDue As System.Windows.Forms.RadioButton
    Friend WithEvents RdOutStanding As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Public and defaulting to False, so other code can read or set it to tell whether the form
    ''' has finished loading.
    ''' </summary>
    Public _isLoaded As Boolean = False
    Public IsCompact As Boolean = False
    ''' <summary>
    ''' CodeOne must be declared above Mode, because field initializers run in declaration order; if
    ''' Mode came first, CodeOne would still be Nothing and CInt(Nothing) would give Mode 0 instead
    ''' of 1.
    ''' </summary>
    Public ReadOnly CodeOne As Object = 1
    Public Mode As Integer = CInt(CodeOne)
    ''' <summary>
    ''' The codes are typed As Object, so using one where an Integer is needed takes a conversion
    ''' such as CInt. ReadOnly stops reassignment after construction but does not make them shared
    ''' constants; each form instance holds its own copies.
    ''' </summary>
    Public ReadOnly CodeTwo As Object = 2
    Public ReadOnly CodeThree As Object = 3
    Public ReadOnly CodeFour As Object = 4
    Public ReadOnly CodeFive As Object = 5
    Public ReadOnly CodeSix As Object = 6
    Public ReadOnly CodeSeven As Object = 7
    ''' <summary>
    ''' A field declared with Dim at class level is Private, so only this class can use this command
    ''' and reader. Holding them at form level lets one method open the reader and another read it.
    ''' </summary>
    Dim _dbCommand As OleDb.OleDbCommand
    Dim _dbReader As OleDb.OleDbDataReader
    ''' <summary>
    ''' The connection string is read once per form instance during field initialization, before the
    ''' constructor body runs; if GetConnectionString throws, the form is never created.
    ''' </summary>
    Private _connectionString As String = Localization.StringTable.GetConnectionString()

    ''' <summary>
    ''' The implicit base Form constructor and all field initializers run before this body, so Mode
    ''' is already 1 and _connectionString is already set when InitializeControls runs.
    ''' </summary>
    Public Sub New()
        InitializeControls()
    End Sub

End Class
End Namespace
