Imports Localization

Namespace App
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets Handles clauses on these controls attach automatically, and assigning a new
    ''' instance to one of these fields moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents TextColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents EditingButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Panel12 As Panel
    Friend WithEvents DatePicker5 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DatePicker2 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label116 As Label
    Friend WithEvents MaskedBox1 As MaskedTextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents TextBox111 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label44 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents TextColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents Label64 As Label
    Friend WithEvents Panel24 As Panel
    Friend WithEvents HideReportButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Button13 As Button
    Friend WithEvents DatePicker3 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DatePicker4 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Button23 As Button
    Friend WithEvents CheckBoxColumn1 As DataGridViewCheckBoxColumn
    Friend WithEvents TextColumn16 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn17 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn18 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn19 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn20 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn21 As DataGridViewTextBoxColumn
    Friend WithEvents CheckBoxColumn2 As DataGridViewCheckBoxColumn
    Friend WithEvents TextColumn22 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn23 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn24 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn25 As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Gives every state field a fixed starting value before any control exists, so a form that is
    ''' built but never shown still has defined filter, mode and selection state.
    ''' </summary>
    Public Sub New()
        _skipFocus = False
        _openReportOnClose = False
        ExtraFilter = StringTable.A()
        CloseRequested = False
        IsNavigating = False
        _hasDefaultSelection = True
        _categoryFilter = StringTable.A()
        _queryClauseTwo = StringTable.A()
        _currentFilter = StringTable.A()
        _currentOrder = StringTable.A()
        _currentFilter2 = StringTable.A()
        _prefixCode = StringTable.A()
        _dateFilter = StringTable.A()
        _optionalClauseOne = StringTable.A()
        _extraCode = StringTable.A()
        _columnsReordered = False
        _savedGridWidth = 0
        HideDetails = False
        HighlightEmptySecond = False
        HighlightEmptyThird = False
        _discountByAmount = False
        HighlightEmptyFourth = False
        _lastFocusedBox = GetString877()
        _isDirty = False
        _extraText = StringTable.A()
        _focusOnLoad = False
        _pendingReopen = False
        IsFilterActive = True
        RowsPending = 0
        SelectedRecordId = 0
        SelectedAmount = 0
        _isReady = False
        _viewMode = 1
        _baseSql = StringTable.A()
        RecordId = 0
        _comboIndex = 0
        _helpTagC = 0
        HelpIndex = 0
        AltIndex = 0
        _lastRowIndex = 0
        ColumnIndex = 0
        _editingExisting = False
        IsDirty = False
        _amountValue = 0
        IncludeMatches = False
        IsEditMode = False
        AdminRole = 1
        CurrentMode = CInt(AdminRole)
        ModeSummary = 2
        CategoryExpense = 3
        CategoryTransfer = 4
        _currentUser = 1
        _partialValue = 2
        _firstTypeValue = 3
        DateFilterMode = 0
        ' The three status codes are 1, 2 and 3, and they must stay distinct for the statuses to
        ' be told apart.
        ActiveStatusValue = 1
        ClosedStatusValue = 2
        _otherStatusValue = 3
        _documentCode = StringTable.CachedText1270()
        BaseQuery = StringTable.A()
        NextSequence = 0
        IsBrowsing = False
        ' CInt rounds a fractional value to the nearest even integer and throws OverflowException
        ' if the value is outside the Integer range.
        _cycle = CInt(App.Forms.BalanceTools.Choice80)
        _endMonth = CInt(App.Forms.BalanceTools.Choice09)
        _recordCount = 0
        SelectedRow = 0
        SelectedColumn = 0
        _baseFilter = StringTable.A()
        CurrentId2 = 0
        ParentId = 1
        IsEditing = False
        _savedRowIndex = 0
        _savedColumnIndex = 0
        ' The R suffix makes this a Double literal, so no conversion from Integer takes place.
        MaxValue = 0R
        LockLevel = 0
        _savedDateText = StringTable.A()
        _collapsedTop = 0
        _isAddingNew = False
        _hasLogged = False
        _originalValue = 0
        _isApproved = False
        _focusOnMatch = False
        ' No connection is opened while the form is constructed; this field stays Nothing until
        ' something assigns it.
        _connectionHolder = Nothing
        _attemptCount = 0
        _extraIndex = 0
        _isBusy = False
        _editValue = 0
        _extraFlag = False
        ' The upper bound is 3, so this holds four amounts, at indices 0 to 3, all starting at 0.
        _resultAmounts = New [Double](3) {}
        IsEntryPanelOpen = False
        _amountA = 0
        _amountB = 0
        FilterQueryText = StringTable.A()
        SelectedRowIndex = 0
        IsEditMode2 = False
        ' This runs last, so any handler fired while the controls are being created and configured
        ' already sees the values set above.
        Me.InitializeComponent()
    End Sub
End Class
End Namespace
