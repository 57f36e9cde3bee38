' Holds the designer-side declarations of a report form: the controls it shows and the Double
' arrays that the rest of the class works with. Two sets of section checkboxes sit beside radio
' buttons for CSV or Excel output and for monthly, quarterly, annual or date-range periods. Field
' initializers run in declaration order before the constructor calls InitializeComponent, so
' CurrentStep and _settingsPath already hold values before any control exists. Dispose releases
' the designer container along with the form.
Imports System.ComponentModel
Imports Excel = Microsoft.Office.Interop.Excel
Namespace Reports
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these fields WithEvents means that assigning a control to one of them connects any
    ''' Handles clauses in this class to that control's events.
    ''' </summary>
    Friend WithEvents _exitButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _titleLabel As Label
    Friend WithEvents _viewPanel As Panel
    Friend WithEvents _fileLocButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _fileDateLabel As Label
    Friend WithEvents _firstLabel As Label
    Friend WithEvents _fileNameLabel As Label
    Friend WithEvents _viewFileButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _allCheckBox As CheckBox
    Friend WithEvents _exportCheckBox As CheckBox
    Friend WithEvents _b2bCheckBox As CheckBox
    Friend WithEvents _b2clCheckBox As CheckBox
    Friend WithEvents _b2csCheckBox As CheckBox
    Friend WithEvents _exemptCheckBox As CheckBox
    Friend WithEvents _hsnCheckBox As CheckBox
    Friend WithEvents _atCheckBox As CheckBox
    Friend WithEvents _docCheckBox As CheckBox
    Friend WithEvents _cdrCheckBox As CheckBox
    Friend WithEvents _cdurCheckBox As CheckBox
    Friend WithEvents _panel2 As Panel
    Friend WithEvents _csvRadioButton As RadioButton
    Friend WithEvents _excelRadioButton As RadioButton
    Friend WithEvents _importButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _secondLabel As Label
    Friend WithEvents _thirdLabel As Label
    Friend WithEvents _fourthLabel As Label
    Friend WithEvents _gstPanel1 As Panel
    Friend WithEvents _fifthLabel As Label
    Friend WithEvents _preInvoiceCheckBox As CheckBox
    Friend WithEvents _printButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _gstPanel2 As Panel
    Friend WithEvents _exportButton2 As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' This second checkbox set mirrors the first but has its own members such as _importCheckBox2
    ''' and _b2bUrCheckBox2, so the two sets are separate fields.
    ''' </summary>
    Friend WithEvents _importCheckBox2 As CheckBox
    Friend WithEvents _cdrCheckBox2 As CheckBox
    Friend WithEvents _cdurCheckBox2 As CheckBox
    Friend WithEvents _atCheckBox2 As CheckBox
    Friend WithEvents _exemptCheckBox2 As CheckBox
    Friend WithEvents _hsnCheckBox2 As CheckBox
    Friend WithEvents _allCheckBox2 As CheckBox
    Friend WithEvents _importSummaryCheckBox2 As CheckBox
    Friend WithEvents _b2bCheckBox2 As CheckBox
    Friend WithEvents _b2bUrCheckBox2 As CheckBox
    Friend WithEvents _panel3 As Panel
    Friend WithEvents _toDateLabel As Label
    ''' <summary>
    ''' The four period radio buttons sit with the month and quarter combo boxes, which supply the
    ''' detail for the monthly and quarterly choices.
    ''' </summary>
    Friend WithEvents _periodRadioButton As RadioButton
    Friend WithEvents _annualRadioButton As RadioButton
    Friend WithEvents _quarterComboBox As ComboBox
    Friend WithEvents _monthComboBox As ComboBox
    Friend WithEvents _quarterRadioButton As RadioButton
    Friend WithEvents _monthlyRadioButton As RadioButton
    Friend WithEvents _fromDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _toDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _clubChargeCheckBox As CheckBox
    Friend WithEvents _hsnRateWiseCheckBox As CheckBox
    Friend WithEvents _genJsonButton As mySWTOOL.melraRel.MyButton.StylishButton

    ''' <summary>
    ''' In Visual Basic, Dim a(6) declares an upper bound, so each of these arrays has seven slots,
    ''' indexed 0 through 6.
    ''' </summary>
    Dim _taxableAmounts(6), _igstAmounts(6), _cgstAmounts(6), _sgstAmounts(6) As Double
    Dim _cessAmounts(6), _exemptAmounts(6), _nilRatedAmounts(6), _nonGstAmounts(6) As Double
    Dim _invoiceCounts(6), _noteCounts(6), _taxRateAmounts(6), _reverseChargeAmounts(6) As Double
    Dim _entries As ArrayList = New ArrayList
    Dim _periodTotals(6), _periodTaxes(6), _periodCounts(6), _periodDiscounts(6) As Double
    Dim _periodIgst(6), _periodCgst(6), _periodSgst(6), _periodCess(6) As Double
    Dim _periodExempt(6), _periodNil(6), _periodNonGst(6), _periodInvoices(6) As Double
    Dim _periodNotes(6), _periodRates(6), _periodReverse(6), _periodAdjust(6) As Double
    Dim _periodCredit(6), _periodDebit(6) As Double
    ''' <summary>
    ''' The year arrays are declared with an upper bound of 4, giving five slots each (0 to 4),
    ''' unlike the seven slots of the period arrays.
    ''' </summary>
    Dim _yearTotals(4), _yearTaxes(4), _yearCounts(4), _yearDiscounts(4) As Double
    Dim _yearIgst(4), _yearCgst(4), _yearSgst(4), _yearCess(4) As Double
    Dim _yearExempt(4), _yearNil(4), _yearNonGst(4), _yearInvoices(4) As Double
    Dim _yearNotes(4), _yearRates(4), _yearReverse(4) As Double
    ''' <summary>
    ''' These constants have no As clause, so their type is not Integer, and CInt is needed to read
    ''' them as step numbers.
    ''' </summary>
    Public ReadOnly ChoiceOne = 1
    ''' <summary>
    ''' This initializer works only because ChoiceOne is declared above it. If the order were
    ''' reversed, ChoiceOne would still be Nothing here and CInt(Nothing) would set the step to 0
    ''' rather than 1.
    ''' </summary>
    Public CurrentStep As Integer = CInt(ChoiceOne)
    Public ReadOnly ChoiceTwo = 2
    Public ReadOnly ChoiceThree = 3
    Public ReadOnly ChoiceFour = 4
    Public ReadOnly ChoiceFive = 5
    Public ReadOnly ChoiceSix = 6
    Public ReadOnly ChoiceSeven = 7
    ''' <summary>
    ''' This value is read once, when the form instance is created and before the constructor body
    ''' runs.
    ''' </summary>
    Dim _settingsPath As String = ColumnNames.ColumnMap.GetString()
    Dim _monthBuffer(6), _quarterBuffer(6), _annualBuffer(6) As Double
    ''' <summary>
    ''' An upper bound of 3 gives this Integer array four slots.
    ''' </summary>
    Dim _countBuffer(3) As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' _components can be Nothing when the designer added no container, so it is disposed only
        ' when it exists and only on an explicit dispose. The base Dispose is still called in
        ' every case.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
