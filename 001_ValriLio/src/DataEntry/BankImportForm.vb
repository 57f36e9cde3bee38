' Declares the controls and shared state of a Windows Forms window that works with bank
' transaction rows, and releases the form's component container when the form is disposed. Each
' control is held in a Friend WithEvents field, so handlers elsewhere in the partial class can
' bind to it with Handles clauses. The plain fields hold editing and import state that other
' members read and change. The constructor runs InitializeComponent first, so any setup that
' touches these fields has to come after that call, and Dispose frees the container before handing
' off to the base form.
Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BankImportForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, assigning a new control to one detaches its
    ''' Handles-bound handlers from the old control and attaches them to the new one. Setting a
    ''' field to Nothing leaves those events unhandled. Friend access lets any code in the same
    ''' assembly reach these controls directly.
    ''' </summary>
    Friend WithEvents _infoLabel As System.Windows.Forms.Label
    Friend WithEvents _bankGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _buttonPanel As System.Windows.Forms.Panel
    Friend WithEvents _totalCountLabel As System.Windows.Forms.Label
    Friend WithEvents _progressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents _selectAllCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _importButton As System.Windows.Forms.Button
    Friend WithEvents _exitButton As System.Windows.Forms.Button
    Friend WithEvents _transferButton As System.Windows.Forms.Button
    Friend WithEvents _openFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents _removeButton As System.Windows.Forms.Button
    Friend WithEvents _confirmButton As System.Windows.Forms.Button
    Friend WithEvents _entryPanel As System.Windows.Forms.Panel
    Friend WithEvents _saveButton As System.Windows.Forms.Button
    Friend WithEvents _partyLabel As System.Windows.Forms.Label
    Friend WithEvents _remarkLabel As System.Windows.Forms.Label
    Friend WithEvents _remarkTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _cancelButton As System.Windows.Forms.Button
    Friend WithEvents _queryButton As System.Windows.Forms.Button
    Friend WithEvents _gridPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents _printButton As System.Windows.Forms.Button
    Friend WithEvents _idbiImportButton As System.Windows.Forms.Button
    Friend WithEvents _bankPanel As System.Windows.Forms.Panel
    Friend WithEvents _bankHelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents _proceedButton As System.Windows.Forms.Button
    Friend WithEvents _bankLabel As System.Windows.Forms.Label
    Friend WithEvents _importCsvButton As System.Windows.Forms.Button
    Friend WithEvents _importFilePanel As System.Windows.Forms.Panel
    Friend WithEvents _fileBrowseButton As System.Windows.Forms.Button
    Friend WithEvents _fileNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _titleLabel As System.Windows.Forms.Label
    Friend WithEvents _formatComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _formatSetupButton As System.Windows.Forms.Button
    Friend WithEvents _secondLabel As System.Windows.Forms.Label
    Friend WithEvents _startImportButton As System.Windows.Forms.Button
    Friend WithEvents _formIdComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _closeButton As System.Windows.Forms.Button
    Friend WithEvents _importStartTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _importStartLabel As System.Windows.Forms.Label
    Friend WithEvents _pendingRecordsButton As System.Windows.Forms.Button
    Friend WithEvents _showAllButton As System.Windows.Forms.Button
    Friend WithEvents _hideButton As System.Windows.Forms.Button
    Friend WithEvents _unhideButton As System.Windows.Forms.Button
    Friend WithEvents _searchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _searchLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' The column fields are typed DataGridView column objects. Being WithEvents, they can raise
    ''' column events such as Disposed to handlers in the partial class.
    ''' </summary>
    Friend WithEvents _markColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents _rowNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _transIdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _dueDateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _bankDateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _chequeNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _descriptionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _crDbColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _amountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _nameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _remarkColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _balanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _partyIdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _partyTypeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _bankIdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _srNumberColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _hideFlagColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _srNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _partyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _partyHelpButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _partyGridPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents _partyHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents _allButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _filterButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _partyCategoryComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _partyGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _partyBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _partySearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _partySearchLabel As System.Windows.Forms.Label
    Friend WithEvents _showPendingTransferButton As System.Windows.Forms.Button
    Friend WithEvents _partyNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _historyPartyTypeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _partyTypeTextColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _partyGstNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _partyClosingBalanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _partyAreaColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _partyCityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _partySrNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _multiSaveButton As System.Windows.Forms.Button
    Friend WithEvents _collectAuButton As System.Windows.Forms.Button
    Friend WithEvents _auPanel As System.Windows.Forms.Panel
    Friend WithEvents _auStatusLabel As System.Windows.Forms.Label
    Friend WithEvents _auCountLabel As System.Windows.Forms.Label
    Friend WithEvents _toDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _fromDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _apiCallButton As System.Windows.Forms.Button
    Friend WithEvents _auExitButton As System.Windows.Forms.Button
    Friend WithEvents _skipIfSameCheckBox As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' These Public fields can be read and changed by any caller holding the form. RunNumber starts
    ''' at 0, IsAdding at True and IsDirty at False, so a new form begins in adding mode with no
    ''' unsaved changes.
    ''' </summary>
    Public RunNumber As Integer = 0
    Public IsAdding As Boolean = True
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' BankRow and BankRowId have no initializer, so both take the Integer default of 0. A 0 here
    ''' cannot be told apart from a real row or id of 0.
    ''' </summary>
    Public BankRow As Integer
    Public BankRowId As Integer
    ''' <summary>
    ''' Field initializers run before the constructor body. So _queryText, _screenName and
    ''' _tableName already hold the value from Localization.StringTable.A() when InitializeComponent
    ''' starts.
    ''' </summary>
    Dim _queryText As String = Localization.StringTable.A()
    ''' <summary>
    ''' With no initializer, _importContext is Nothing until some member assigns it. Any member that
    ''' dereferences it first must make sure that assignment has happened.
    ''' </summary>
    Dim _importContext As App.Forms.DataHelpers.DataAccessor
    ''' <summary>
    ''' AltValueIndex is Public and starts at 0. Outside code may change it at any time, so members
    ''' reading it cannot assume it still holds 0.
    ''' </summary>
    Public AltValueIndex As Integer = 0
    ''' <summary>
    ''' _currentItemId and _currentRecordId both start at 0. They are private, so only members of
    ''' this class can change them.
    ''' </summary>
    Dim _currentItemId As Integer = 0
    Dim _currentRecordId As Integer = 0
    Dim _screenName As String = Localization.StringTable.A()
    ''' <summary>
    ''' _retryCount starts at 0 for each new form instance. It is not shared between instances
    ''' because it is not Shared.
    ''' </summary>
    Dim _retryCount As Integer = 0
    Dim _tableName As String = Localization.StringTable.A()
    ''' <summary>
    ''' _isBusy starts False. Only members of this class can set it.
    ''' </summary>
    Dim _isBusy As Boolean = False

    ''' <summary>
    ''' The constructor runs InitializeComponent before anything else. Code added here that uses the
    ''' control fields must go after that call, or those fields are still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed cleanup runs only when disposing is True and the container exists. If
        ' Dispose(False) is called, or no container was ever created, the container is left alone.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base Dispose is called on every path, even when the container was skipped. This lets
        ' the Form release its own resources whatever the state of _components.
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
