' Declares the form's designer-generated fields and its working state: the controls the screen is
' built from, an OleDb command and reader kept as fields, filter and query text pieces, display
' colors, and integer constants that name process steps and view modes. Every control is declared
' WithEvents, so any method of the class can attach to its events with a Handles clause instead of
' calling AddHandler. The state fields are ordinary instance fields with language defaults
' (Nothing, False, 0, Color.Empty) until code assigns them, and each open instance of the form has
' its own copy shared by all its methods.
Namespace App
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ReportForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds an IContainer. Components added to a container are disposed when the container is
    ''' disposed, so anything registered here lives as long as the container does.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each WithEvents field wires and unwires Handles-clause handlers when it is assigned.
    ''' Replacing a control here at runtime moves those handlers to the new instance and detaches
    ''' them from the old one.
    ''' </summary>
    Friend WithEvents _mainPanel As Panel
    ''' <summary>
    ''' Many buttons use this StylishButton type and others use myGTOOL.Tools.MyButton or plain
    ''' Button. A handler or helper written for one button type does not accept the others unless
    ''' the types share a base, so check the declared type before reusing code across buttons.
    ''' </summary>
    Friend WithEvents _importSezButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _importButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _importIsdaButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _importIsdButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _cdnraButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _cdnrButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _b2baButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _b2bButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _itcNotAvailButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _itcAvailButton As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' The progress bar and the label below it are separate controls. Code that reports progress
    ''' has to update both, and on a worker thread it must marshal to the UI thread with Invoke, as
    ''' WinForms requires.
    ''' </summary>
    Friend WithEvents _progressBar As ProgressBar
    Friend WithEvents _processLabel As Label
    Friend WithEvents _gridPanel As Panel
    Friend WithEvents _countLabel As Label
    Friend WithEvents _netValueLabel As Label
    Friend WithEvents _sgstLabel As Label
    Friend WithEvents _igstLabel As Label
    Friend WithEvents _cgstLabel As Label
    Friend WithEvents _cessLabel As Label
    ''' <summary>
    ''' Numbered labels such as this one carry no meaning in their names. Their role is set by the
    ''' text and position assigned to them, not by anything declared here.
    ''' </summary>
    Friend WithEvents _label136 As Label
    Friend WithEvents _label132 As Label
    Friend WithEvents _label138 As Label
    Friend WithEvents _label140 As Label
    Friend WithEvents _label142 As Label
    Friend WithEvents _label23 As Label
    Friend WithEvents _searchTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _searchLabel As Label
    Friend WithEvents _printButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _quarterMonthLabel As Label
    Friend WithEvents _monthComboBox As ComboBox
    Friend WithEvents _monthPanel As Panel
    Friend WithEvents _proceedButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _summaryPanel As Panel
    Friend WithEvents _summaryLabel As Label
    ''' <summary>
    ''' The form holds four DataGridViews: this one, _dataGrid, _helpGrid and _grid2A. Each has its
    ''' own columns and data source, so code that reads cells must use the grid that actually holds
    ''' the rows it expects.
    ''' </summary>
    Friend WithEvents _summaryGrid As DataGridView
    Friend WithEvents _headerLabel As Label
    Friend WithEvents _label1 As Label
    Friend WithEvents _closeButton As Button
    Friend WithEvents _backButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _dataGrid As DataGridView
    ''' <summary>
    ''' The help panel's controls are declared together, but whether they are shown depends on the
    ''' panel's Visible state. Hiding the panel hides every child control it contains.
    ''' </summary>
    Friend WithEvents _helpPanel As Panel
    Friend WithEvents _helpSelectButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _helpStateComboBox As ComboBox
    Friend WithEvents _stateLabel As Label
    Friend WithEvents _typeComboBox As ComboBox
    Friend WithEvents _helpCloseButton As Button
    Friend WithEvents _helpSearchTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _helpCountLabel As Label
    Friend WithEvents _accLabel As Label
    Friend WithEvents _label32 As Label
    Friend WithEvents _titleLabel As Label
    Friend WithEvents _helpGrid As DataGridView
    Friend WithEvents _helpDeleteButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _helpAddMoreButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _helpModifyMoreButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _partyHelpTextBox As TextBox
    Friend WithEvents _partyHelpLabel As Label
    Friend WithEvents _posComboBox As ComboBox
    Friend WithEvents _cdTypeComboBox As ComboBox
    Friend WithEvents _cdTypeLabel As Label
    Friend WithEvents _gstRateComboBox As ComboBox
    Friend WithEvents _gstRateLabel As Label
    Friend WithEvents _posLabel As Label
    Friend WithEvents _revChargeComboBox As ComboBox
    Friend WithEvents _revChargeLabel As Label
    Friend WithEvents _categoryComboBox As ComboBox
    Friend WithEvents _categoryLabel As Label
    Friend WithEvents _itcComboBox As ComboBox
    Friend WithEvents _itcLabel As Label
    Friend WithEvents _amendComboBox As ComboBox
    Friend WithEvents _amendLabel As Label
    Friend WithEvents _matchDataButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _exportButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _importGstr2bButton As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' WinForms makes RadioButtons mutually exclusive only among siblings in the same parent
    ''' container. The three-radio groups that follow therefore act as independent choices only if
    ''' each group sits in its own panel.
    ''' </summary>
    Friend WithEvents _exportPanel As Panel
    Friend WithEvents _flagPanel As Panel
    Friend WithEvents _matchedBothRadio As RadioButton
    Friend WithEvents _matchedRadio As RadioButton
    Friend WithEvents _pendingRadio As RadioButton
    Friend WithEvents _label6 As Label
    Friend WithEvents _exportCloseButton As Button
    Friend WithEvents _exportProceedButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _periodPanel As Panel
    Friend WithEvents _periodBothRadio As RadioButton
    Friend WithEvents _periodPrevMonthRadio As RadioButton
    Friend WithEvents _periodCurMonthRadio As RadioButton
    Friend WithEvents _formTypePanel As Panel
    Friend WithEvents _formTypeBothRadio As RadioButton
    Friend WithEvents _formTypeGstr2bRadio As RadioButton
    Friend WithEvents _formTypeGstr2aRadio As RadioButton
    Friend WithEvents _label5 As Label
    Friend WithEvents _typePanel As Panel
    Friend WithEvents _cdType2ALabel As Label
    Friend WithEvents _label16 As Label
    Friend WithEvents _label17 As Label
    Friend WithEvents _label18 As Label
    Friend WithEvents _label19 As Label
    Friend WithEvents _label20 As Label
    Friend WithEvents _label21 As Label
    Friend WithEvents _label22 As Label
    Friend WithEvents _grid2A As DataGridView
    ''' <summary>
    ''' This is one of several period or month combo boxes, along with _monthComboBox,
    ''' _gstr2APeriodComboBox, _accPeriodComboBox, _gstr2BMonthComboBox and _claimMonthComboBox.
    ''' SelectedIndex is -1 and SelectedItem is Nothing until an item is chosen, so readers must
    ''' handle the no-selection case.
    ''' </summary>
    Friend WithEvents _g1PeriodComboBox As ComboBox
    Friend WithEvents _g1PeriodLabel As Label
    Friend WithEvents _matchWith2Button As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _matchEntryComboBox As ComboBox
    Friend WithEvents _matchEntryLabel As Label
    Friend WithEvents _creditFilterComboBox As ComboBox
    Friend WithEvents _creditFilterLabel As Label
    Friend WithEvents _creditTakenPanel As Panel
    Friend WithEvents _creditCloseButton As Button
    Friend WithEvents _label7 As Label
    Friend WithEvents _creditSaveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _creditTakenComboBox As ComboBox
    Friend WithEvents _creditTakenLabel As Label
    Friend WithEvents _remarkTextBox As TextBox
    Friend WithEvents _label8 As Label
    Friend WithEvents _help2BButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _allGstr2bButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _singleXlsOptionPanel As Panel
    Friend WithEvents _debitNoteButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _purchaseLabel As Label
    Friend WithEvents _debitNoteLabel As Label
    Friend WithEvents _creditNoteLabel As Label
    Friend WithEvents _purchaseButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _label39 As Label
    Friend WithEvents _viewGstr2AButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _viewGstr2ADbnButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _webPurchaseLabel As Label
    Friend WithEvents _webDebitLabel As Label
    Friend WithEvents _webCreditLabel As Label
    Friend WithEvents _viewGstr2ACdnButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _gstr2ALabel As Label
    Friend WithEvents _creditNoteButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _account2APanel As Panel
    Friend WithEvents _period2ALabel As Label
    Friend WithEvents _gstr2APeriodComboBox As ComboBox
    Friend WithEvents _accPeriodLabel As Label
    Friend WithEvents _accPeriodComboBox As ComboBox
    Friend WithEvents _period2BLabel As Label
    Friend WithEvents _gstr2BMonthComboBox As ComboBox
    Friend WithEvents _dataMismatch2AButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _invoice2BButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _csvButton As myGTOOL.Tools.MyButton
    Friend WithEvents _csv2AButton As myGTOOL.Tools.MyButton
    Friend WithEvents _imsComboBox As ComboBox
    Friend WithEvents _label12 As Label
    Friend WithEvents _removeAllDataButton As myGTOOL.Tools.MyButton
    Friend WithEvents _label11 As Label
    Friend WithEvents _label9 As Label
    Friend WithEvents _claimMonthComboBox As ComboBox
    Friend WithEvents _claimMonthLabel As Label
    Friend WithEvents _monthlyPanel As Panel
    Friend WithEvents _panel1 As Panel
    Friend WithEvents _directDataRadio As RadioButton
    Friend WithEvents _bulkDownloadBackButton As Button
    Friend WithEvents _excelSheetRadio As RadioButton
    Friend WithEvents _xlsOptionPanel As Panel
    Friend WithEvents _fileLocationLabel As Label
    Friend WithEvents _captchaRefreshButton As Button
    Friend WithEvents _downloadStatusCheckBox As CheckBox
    Friend WithEvents _buttonPanel As Panel
    ''' <summary>
    ''' These buttons are declared out of numeric order, for example 3, 2, 1 and then 12 down to 4.
    ''' Nothing here ties a button to a month or an index, so code must not infer one from
    ''' declaration order.
    ''' </summary>
    Friend WithEvents _i3Button As Button
    Friend WithEvents _i2Button As Button
    Friend WithEvents _i1Button As Button
    Friend WithEvents _i12Button As Button
    Friend WithEvents _i11Button As Button
    Friend WithEvents _i10Button As Button
    Friend WithEvents _i9Button As Button
    Friend WithEvents _i8Button As Button
    Friend WithEvents _i7Button As Button
    Friend WithEvents _i6Button As Button
    Friend WithEvents _i5Button As Button
    Friend WithEvents _i4Button As Button
    Friend WithEvents _b2b3Button As Button
    Friend WithEvents _b2b2Button As Button
    Friend WithEvents _b2b1Button As Button
    Friend WithEvents _b2b12Button As Button
    Friend WithEvents _b2b11Button As Button
    Friend WithEvents _b2b10Button As Button
    Friend WithEvents _b2b9Button As Button
    Friend WithEvents _b2b8Button As Button
    Friend WithEvents _b2b7Button As Button
    Friend WithEvents _b2b5Button As Button
    Friend WithEvents _b2b6Button As Button
    Friend WithEvents _b2b4Button As Button
    Friend WithEvents _btnWProceed As myGTOOL.Tools.MyButton
    ''' <summary>
    ''' Twelve month checkboxes plus _checkAllMonths are declared. CheckBox.Checked is independent
    ''' per box, so keeping "all" consistent with the twelve has to be done by event handlers, not
    ''' by the controls themselves.
    ''' </summary>
    Friend WithEvents _checkMonth12 As CheckBox
    Friend WithEvents _checkMonth11 As CheckBox
    Friend WithEvents _checkMonth10 As CheckBox
    Friend WithEvents _checkMonth9 As CheckBox
    Friend WithEvents _checkMonth8 As CheckBox
    Friend WithEvents _checkMonth1 As CheckBox
    Friend WithEvents _checkMonth2 As CheckBox
    Friend WithEvents _checkMonth7 As CheckBox
    Friend WithEvents _checkMonth3 As CheckBox
    Friend WithEvents _checkMonth6 As CheckBox
    Friend WithEvents _checkMonth5 As CheckBox
    Friend WithEvents _checkMonth4 As CheckBox
    Friend WithEvents _checkAllMonths As CheckBox

    ''' <summary>
    ''' The command and reader are kept as fields so they can outlive one method call. An
    ''' OleDbDataReader keeps its connection busy, so it must be closed before the same connection
    ''' runs another command.
    ''' </summary>
    Dim _command As OleDb.OleDbCommand
    Dim _reader As OleDb.OleDbDataReader
    ''' <summary>
    ''' OptionOne/OptionTwo and ModeOne/ModeTwo share the values 1 and 2. A value stored in EditMode
    ''' cannot show which pair it came from, so comparisons should use the constants meant for that
    ''' field.
    ''' </summary>
    Public Const OptionOne As Integer = 1
    Public Const OptionTwo As Integer = 2
    ''' <summary>
    ''' Public and settable by any caller. It is 0 until assigned, which matches neither OptionOne
    ''' nor OptionTwo, so code branching on it should cover the unset case.
    ''' </summary>
    Public EditMode As Integer
    ''' <summary>
    ''' The filter and clause strings below start as Nothing. In VB, concatenating Nothing with
    ''' &amp; yields the other operand, so an unassigned clause adds no text to a built query
    ''' instead of raising an error.
    ''' </summary>
    Dim _columnFilter As String
    Dim _periodText As String
    Dim _statusCode As Integer

    Dim _filterText As String
    Dim _customerName As String
    Dim _gstin As String
    ''' <summary>
    ''' Color is a structure, so both color fields start as Color.Empty, which paints as transparent
    ''' black until a real color is assigned.
    ''' </summary>
    Dim _headerColor As Color
    Dim _accentColor As Color
    Dim _joinClause As String
    Dim _currentFilter As String
    ''' <summary>
    ''' Starts False. Like _isDirty, _gridLoaded and _isLoaded below, it keeps this value until some
    ''' method sets it, so the first pass through any check reads False.
    ''' </summary>
    Dim _forceReload As Boolean
    Dim _dateFilter As String
    Dim _amountFilter As String
    Dim _filterTerm3 As String
    Dim _typeFilter As String
    Dim _categoryFilter As String
    Dim _regionFilter As String
    Dim _companyName As String
    Dim _filterTerm8 As String
    Dim _codeFilter As String
    Dim _filterTerm10 As String
    Dim _isDirty As Boolean
    ''' <summary>
    ''' Starts at 0, so any page calculation that begins before an assignment treats the first page
    ''' as index 0.
    ''' </summary>
    Dim _pageIndex As Integer
    ''' <summary>
    ''' Public and writable from outside the form, so a caller can set it before showing the form.
    ''' It is Nothing until then, and path-joining code must allow for that.
    ''' </summary>
    Public DefaultPath As String
    Public Const ModeOne As Integer = 1
    Public Const ModeTwo As Integer = 2
    ''' <summary>
    ''' Takes ModeOne or ModeTwo by convention but is a plain Integer with no validation. Any value,
    ''' including the default 0, can be stored.
    ''' </summary>
    Public FormMode As Integer
    Dim _gridLoaded As Boolean
    Dim _baseQuery As String
    Dim _groupClause As String
    Dim _fileSuffix As String
    ''' <summary>
    ''' Typed as Windows.Forms.Button and Nothing until assigned. Reading its properties before a
    ''' button is stored raises NullReferenceException.
    ''' </summary>
    Dim _selectedButton As Windows.Forms.Button
    Dim _downloadPath As String
    ''' <summary>
    ''' Starts at 0, which is also the value of ProcessStep0 and ViewMode0. A zero here is therefore
    ''' indistinguishable from "not yet selected" if it is compared against those constants.
    ''' </summary>
    Dim _selectedCode As Integer
    Dim _firstFilter As String
    Dim _cookieValue As String
    ''' <summary>
    ''' ProcessStep0 through ProcessStep21 are consecutive integers equal to their suffix, so a step
    ''' can be compared, stored or advanced by adding 1. For example, ProcessStep4 + 1 equals
    ''' ProcessStep5.
    ''' </summary>
    Public Const ProcessStep0 As Integer = 0
    Public Const ProcessStep1 As Integer = 1
    Public Const ProcessStep2 As Integer = 2
    Public Const ProcessStep3 As Integer = 3
    Public Const ProcessStep4 As Integer = 4
    Public Const ProcessStep5 As Integer = 5
    Public Const ProcessStep6 As Integer = 6
    Public Const ProcessStep7 As Integer = 7
    Public Const ProcessStep8 As Integer = 8
    Public Const ProcessStep9 As Integer = 9
    Public Const ProcessStep10 As Integer = 10
    Public Const ProcessStep11 As Integer = 11
    Public Const ProcessStep12 As Integer = 12
    Public Const ProcessStep13 As Integer = 13
    Public Const ProcessStep14 As Integer = 14
    Public Const ProcessStep15 As Integer = 15
    Public Const ProcessStep16 As Integer = 16
    Public Const ProcessStep17 As Integer = 17
    Public Const ProcessStep18 As Integer = 18
    Public Const ProcessStep19 As Integer = 19
    Public Const ProcessStep20 As Integer = 20
    Public Const ProcessStep21 As Integer = 21
    ''' <summary>
    ''' Equal to ProcessStep21, both being 21. A Select Case listing both would match the first
    ''' branch only, and code cannot tell which name set a stored value.
    ''' </summary>
    Public Const ProcessStep21Alias As Integer = 21
    ''' <summary>
    ''' ViewMode0 through ViewMode6 span 0 to 6, which gives seven modes. A loop For i = ViewMode0
    ''' To ViewModeLast visits all seven.
    ''' </summary>
    Public Const ViewMode0 As Integer = 0
    Public Const ViewMode1 As Integer = 1
    Public Const ViewMode2 As Integer = 2
    Public Const ViewMode3 As Integer = 3
    Public Const ViewMode4 As Integer = 4
    Public Const ViewMode5 As Integer = 5
    Public Const ViewMode6 As Integer = 6
    ''' <summary>
    ''' Equal to ViewMode6. It marks the upper bound of the view-mode range, not a separate mode, so
    ''' adding a mode requires raising this value too.
    ''' </summary>
    Public Const ViewModeLast As Integer = 6
    ''' <summary>
    ''' The array is Nothing until it is allocated with ReDim or assigned. Indexing it or reading
    ''' its Length before then raises NullReferenceException.
    ''' </summary>
    Dim _categoryTexts() As String
    Dim _isLoaded As Boolean
    ''' <summary>
    ''' Starts as Nothing. Code that compares against it with = treats Nothing as equal to an empty
    ''' string in VB, but methods such as .Length would throw.
    ''' </summary>
    Dim _lastMessage As String
End Class
End Namespace
