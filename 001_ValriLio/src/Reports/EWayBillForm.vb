' Declares the controls and starting state of a Windows Forms window whose layout is split into
' panels: a main grid with query and action buttons, an entry panel, a second item grid panel and
' a help panel with its own grid. The constructor builds the controls through InitializeComponent,
' and Dispose later releases the component container. The string fields all take their starting
' value from ColumnNames.ColumnMap.GetText(), while the flags, counters and indexes start at
' False, 0 or -1.
Imports System.Data.OleDb
Imports System.Management
Imports System.Math
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq


Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EWayBillForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents, so handler methods that name it in a Handles clause
    ''' bind to whatever instance is assigned to the field; assigning a new instance moves those
    ''' handlers to it. Friend lets other code in the same assembly reach them.
    ''' </summary>
    Friend WithEvents _closeButton As Button
    Friend WithEvents _minimizeButton As Button
    Friend WithEvents _headerLabel As Label
    Friend WithEvents _gridPanel As Panel
    ''' <summary>
    ''' The StylishButton, MyTextbox and MyDate controls come from the mySWTOOL.melraRel library,
    ''' and the rest are standard Windows Forms controls.
    ''' </summary>
    Friend WithEvents _cewbJsonButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _queryStateComboBox As ComboBox
    Friend WithEvents _captionLabel22 As Label
    Friend WithEvents _captionLabel27 As Label
    Friend WithEvents _queryButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _printButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _removeButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _newButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _modifyButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _invoiceCountLabel As Label
    Friend WithEvents _captionLabel23 As Label
    Friend WithEvents _removeAllButton As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' Main list grid, hosted in the grid panel along with the search box and the counter label.
    ''' </summary>
    Friend WithEvents _mainGrid As DataGridView
    Friend WithEvents _searchTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _lockButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _searchLabel As Label
    Friend WithEvents _mainEntryPanel As Panel
    Friend WithEvents _captionLabel39 As Label
    Friend WithEvents _placeTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _captionLabel19 As Label
    Friend WithEvents _vehicleNoTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _captionLabel16 As Label
    Friend WithEvents _transDocNoTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _captionLabel17 As Label
    Friend WithEvents _transDocDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _captionLabel15 As Label
    Friend WithEvents _transTypeComboBox As ComboBox
    Friend WithEvents _captionLabel38 As Label
    Friend WithEvents _captionLabel6 As Label
    Friend WithEvents _eBillDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _eBillNoTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _placeStateComboBox As ComboBox
    Friend WithEvents _captionLabel20 As Label
    ''' <summary>
    ''' The entry panel and the item grid panel have their own back, save, new and remove buttons,
    ''' separate from the main form's buttons.
    ''' </summary>
    Friend WithEvents _cewbEntryPanel As Panel
    Friend WithEvents _detailBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _detailSaveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _cewbGridPanel As Panel
    Friend WithEvents _itemGrid As DataGridView
    Friend WithEvents _mainBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _cewbSearchTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _cewbSearchLabel As Label
    Friend WithEvents _saveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _detailNewButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _detailRemoveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _placeStateLabel As Label
    Friend WithEvents _ewayBillEntryTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _captionLabel1 As Label
    Friend WithEvents _helpButton As Button
    Friend WithEvents _buttonPanel As Panel
    Friend WithEvents _queryTransTypeComboBox As ComboBox
    ''' <summary>
    ''' The help panel has its own grid, state and type combo boxes, search box and count label.
    ''' </summary>
    Friend WithEvents _helpPanel As Panel
    Friend WithEvents _helpSelectButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _helpStateComboBox As ComboBox
    Friend WithEvents _stateLabel As Label
    Friend WithEvents _helpTypeComboBox As ComboBox
    Friend WithEvents _helpModifyMoreButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _helpCloseButton As Button
    Friend WithEvents _helpAddMoreButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _helpSearchTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _helpCountLabel As Label
    Friend WithEvents _accLabel As Label
    Friend WithEvents _captionLabel26 As Label
    Friend WithEvents _captionLabel25 As Label
    Friend WithEvents _titleLabel As Label
    Friend WithEvents _helpGrid As DataGridView
    Friend WithEvents _ewbSelectButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _onlineCewbButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _cewbXlsExportButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _tickAllCheckBox As CheckBox
    Friend WithEvents _captionLabel42 As Label
    Friend WithEvents _queryEBillTypeComboBox As ComboBox
    Friend WithEvents _cewbOnlinePrintButton As mySWTOOL.melraRel.MyButton.StylishButton

    ''' <summary>
    ''' Public, so code outside this class can read or set the editing flag and the selected row.
    ''' </summary>
    Public _isEditing As Boolean = False
    ''' <summary>
    ''' Starts at -1, which lies outside the valid DataGridView row indexes (0 and up), so no row
    ''' counts as selected at first.
    ''' </summary>
    Public _selectedRowIndex As Integer = -1
    ''' <summary>
    ''' Field initializers like this run each time an instance is constructed, after the base Form
    ''' constructor and before InitializeComponent, so no control exists yet when GetText() is
    ''' called.
    ''' </summary>
    Dim _entryCaption As String = ColumnNames.ColumnMap.GetText()
    Dim _errorMessage As String = ColumnNames.ColumnMap.GetText()
    Dim _baseTable As String = ColumnNames.ColumnMap.GetText()
    Dim _infoMessage As String = ColumnNames.ColumnMap.GetText()
    ''' <summary>
    ''' All Boolean flags start False, so a new form begins unsaved, not in a second editing mode,
    ''' with no columns or grid built and no filter or pending save.
    ''' </summary>
    Dim _isSaved As Boolean = False
    Dim _isEditing2 As Boolean = False
    Dim _dataFolder As String = ColumnNames.ColumnMap.GetText()
    Dim _archiveFolder As String = ColumnNames.ColumnMap.GetText()
    Dim _columnsInitialized As Boolean = False
    Dim _isGridBuilt As Boolean = False
    ''' <summary>
    ''' Paging and record counters for the main grid and the help grid both start at zero.
    ''' </summary>
    Dim _pageIndex As Integer = 0
    Dim _recordCount As Integer = 0
    Dim _previousRowCount As Integer = 0
    Dim _helpPageIndex As Integer = 0
    Dim _currentRecordId As Integer = 0
    Dim _currentId As Integer = 0
    Dim _firstFilterValue As String = ColumnNames.ColumnMap.GetText()
    Dim _searchKey As String = ColumnNames.ColumnMap.GetText()
    Dim _filterKey As String = ColumnNames.ColumnMap.GetText()
    Dim _isFilterActive As Boolean = False
    ''' <summary>
    ''' Public default state and type values, so outside code can set them before the form is used.
    ''' </summary>
    Public _defaultState As String = ColumnNames.ColumnMap.GetText()
    Public _defaultType As String = ColumnNames.ColumnMap.GetText()
    ''' <summary>
    ''' ModeOne and ModeTwo are the two named values for ViewMode. ViewMode starts at 1, the same as
    ''' ModeOne, unless other code changes it.
    ''' </summary>
    Public Const ModeOne As Integer = 1
    Public Const ModeTwo As Integer = 2
    Public ViewMode As Integer = 1
    Dim _lastMode As Integer = 0
    Dim _lastColumnIndex As Integer = 0
    ''' <summary>
    ''' These pending values start empty or zero, with the count at 0.
    ''' </summary>
    Dim _isPendingSave As Boolean = False
    Dim _columnsBuilt As Boolean = False
    Dim _pendingBillNo As String = ColumnNames.ColumnMap.GetText()
    Dim _pendingTransDoc As String = ColumnNames.ColumnMap.GetText()
    Dim _pendingCount As Integer = 0
    Dim _categoryFilter As String = ColumnNames.ColumnMap.GetText()
    Dim _pendingType As String = ColumnNames.ColumnMap.GetText()

    ''' <summary>
    ''' The designer-generated InitializeComponent creates and lays out every control declared
    ''' above, so the fields hold Nothing until this call completes.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form releases its own resources even if disposing
        ' the component container throws.
        Try
            ' When disposing is False, managed objects are left alone. The Nothing check avoids a
            ' NullReferenceException when no container was created.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
End Namespace
