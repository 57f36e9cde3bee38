' Declares the designer-generated half of a Windows Forms window: fields for a data grid, ten
' text-box grid columns, buttons, text boxes, labels, radio buttons, panels, combo boxes, a
' progress bar and several controls from the mySWTOOL library, followed by the form's working
' state. Every control field is WithEvents, so a Handles clause that names one stays attached to
' whatever control the field holds, even after the field is reassigned. Nothing shown sets the
' state fields, so they begin at the language defaults of False, zero or Nothing, and any code
' that reads them must assign them first.
Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class DataEntryForm2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents captionLabel As Label
    Friend WithEvents PnlGrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents BtnQry As Button
    Friend WithEvents TxtSearch As TextBox
    Friend WithEvents DGrdLst As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents BtnNew As Button
    Friend WithEvents BtnMod As Button
    Friend WithEvents BtnExit As Button
    Friend WithEvents LblOPBAL As Label
    Friend WithEvents openingBalanceTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblREMARK As Label
    Friend WithEvents TxtREMARK As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents balanceTypeComboBox As ComboBox
    Friend WithEvents LblAccName As Label
    Friend WithEvents totalClosingBalanceLabel As Label
    Friend WithEvents LblTotTitle As Label
    Friend WithEvents LblTotOpBal As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents totalDebitBalanceLabel As Label
    Friend WithEvents fifthLabel As Label
    Friend WithEvents totalCreditBalanceLabel As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents LblTotOpCRBal As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents LblTotOpDBBal As Label
    Friend WithEvents sixthLabel As Label
    Friend WithEvents totalClosingCreditBalanceLabel As Label
    Friend WithEvents ninthLabel As Label
    Friend WithEvents LblTotClDBBal As Label
    Friend WithEvents eleventhLabel As Label
    Friend WithEvents excelButton As Button
    Friend WithEvents PnlOp As Panel
    Friend WithEvents openingAllRadio As RadioButton
    Friend WithEvents openingCreditRadio As RadioButton
    Friend WithEvents openingDebitRadio As RadioButton
    Friend WithEvents closingPanel As Panel
    Friend WithEvents tenthLabel As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents closingAllRadio As RadioButton
    Friend WithEvents closingCreditRadio As RadioButton
    Friend WithEvents closingDebitRadio As RadioButton
    Friend WithEvents pnlTot As Panel
    Friend WithEvents refreshSerialButton As Button
    Friend WithEvents dateSelector As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents twelfthLabel As Windows.Forms.Label
    Friend WithEvents partyTypeComboBox As Windows.Forms.ComboBox
    Friend WithEvents TxtSetCr As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label43 As Windows.Forms.Label
    Friend WithEvents Label13 As Windows.Forms.Label
    Friend WithEvents rdDBCrClBal As Windows.Forms.RadioButton
    Friend WithEvents ProgressBar1 As Windows.Forms.ProgressBar
    Friend WithEvents btnETax As Windows.Forms.Button
    Friend WithEvents btnGST As Windows.Forms.Button
    Friend WithEvents cboA As Windows.Forms.ComboBox
    Friend WithEvents CboE As Windows.Forms.ComboBox
    Friend WithEvents lblCnt As Windows.Forms.Label
    Friend WithEvents cboEP As Windows.Forms.ComboBox
    Friend WithEvents cboAP As Windows.Forms.ComboBox
    ''' <summary>
    ''' These ten columns are declared only as fields here; declaring them does not place them in
    ''' any grid, so their order and visibility come from wherever they are added.
    ''' </summary>
    Friend WithEvents DgPARTYNM As DataGridViewTextBoxColumn
    Friend WithEvents DGCLDC As DataGridViewTextBoxColumn
    Friend WithEvents GSRNO As DataGridViewTextBoxColumn
    Friend WithEvents DgCRNAME As DataGridViewTextBoxColumn
    Friend WithEvents DgOpDb As DataGridViewTextBoxColumn
    Friend WithEvents DgOpCr As DataGridViewTextBoxColumn
    Friend WithEvents creditLimitColumn As DataGridViewTextBoxColumn
    Friend WithEvents tempDebitBalanceColumn As DataGridViewTextBoxColumn
    Friend WithEvents DgTMPCRBAL As DataGridViewTextBoxColumn
    Friend WithEvents typeColumn As DataGridViewTextBoxColumn
    Friend WithEvents cityComboBox As Windows.Forms.ComboBox
    Friend WithEvents areaComboBox As Windows.Forms.ComboBox
    Friend WithEvents btnCityOk As Windows.Forms.Button
    Friend WithEvents btnAreaOK As Windows.Forms.Button
    Friend WithEvents btnRefreshList As Windows.Forms.Button

    ''' <summary>
    ''' Being Public, this flag can be read or changed by any code that holds the form; like every
    ''' Boolean field it starts as False.
    ''' </summary>
    Public _isDataLoaded As Boolean
    ''' <summary>
    ''' Fields declared with Dim at class level are Private. String fields such as this start as
    ''' Nothing, and VB's = operator treats Nothing as equal to an empty string, so a check against
    ''' "" passes before any assignment.
    ''' </summary>
    Dim idcolname As String
    ''' <summary>
    ''' As an Integer field this starts at 0 until something assigns it.
    ''' </summary>
    Dim _recordId As Integer
    Private _rowCount As Integer
    Private _savedColumnIndex As Integer
    Dim _isEditing As Boolean
    ''' <summary>
    ''' Holds a row reference that is Nothing until assigned, so reading any of its members before
    ''' then throws a NullReferenceException.
    ''' </summary>
    Dim newrowindex As DataGridViewRow
    ''' <summary>
    ''' These three Public fields are open to any caller holding the form and start at 0, False and
    ''' Nothing respectively.
    ''' </summary>
    Public eidfrombill As Integer
    Public okingbilling As Boolean
    Public resultText As String
    Dim PLCR As String
    ''' <summary>
    ''' This string and the other string fields that follow share the Nothing default described for
    ''' idcolname, so each reads as empty until it is set.
    ''' </summary>
    Dim _columnFilter1 As String
    Dim AACCDR As String
    Dim ACCDR As String
    Dim PCCDR As String
    Dim _columnFilter5 As String
    Dim _columnFilter6 As String
    Dim _columnFilter7 As String
    Dim _accountCode As String
    Dim _columnFilter9 As String
    Dim _categoryFilter As String
    Dim _columnFilter11 As String
    Dim _columnFilter12 As String
End Class
End Namespace
