' Holds the state fields of ReportForm2 with their starting values, its constructor and its
' Dispose override. Visual Basic runs every field initializer before the constructor body, so all
' of these values, including the settings lookup for _editMode, are in place before
' InitializeComponent builds the controls. Dispose releases the component container first and then
' hands off to the base Form.
Imports System.ComponentModel
Imports System.Management
Imports System.Windows.Forms.ListView
Imports Microsoft.Office.Interop
Imports MyGTOOL
Imports MySWTOOL
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class ReportForm2
    Inherits Form

    '為 Windows Form 設計工具的必要項
    Public CompareValue As Object = 11
    Public Confirmed As Boolean = False  '是否本地註冊
    ''' <summary>
    ''' Read once per form instance: the stored setting under SystemOpenKey is compared with
    ''' StringTable.GetString1018(), giving 9 on a match and 1 otherwise. IIf evaluates both
    ''' branches and returns Object, which is converted to Integer here; with two constants that
    ''' costs nothing.
    ''' </summary>
    Dim _editMode As Integer = IIf(DataHelpers.SettingsStore(DataHelpers.SystemOpenKey) = StringTable.GetString1018(), 9, 1)

    Public IsCompact As Boolean = False
    Public IsDirty As Boolean = False
    Public IsReady As Boolean = False
    Public IsSaved As Boolean = False
    Public RetryCount As Integer = 0
    '是否打開
    Public IsPaused As Boolean = False
    Public Mode As Integer = 0
    ''' <summary>
    ''' Starts at -1, which lies outside any zero-based index range.
    ''' </summary>
    Public SelectedIndex As Integer = -1
    Public ScrollPosition As Integer = 0
    Public _isNewRecord As Boolean = True
    Public IsAlternate As Boolean = False
    Public FilterLevel As Integer = 0
    '客戶端視頻
    Public IsMuted As Boolean = False
    ''' <summary>
    ''' Each of these string fields is set by its own call to StringTable.GetDefault() while the
    ''' form is constructed, so they all begin with whatever that call returns rather than Nothing.
    ''' </summary>
    Public SearchText As String = StringTable.GetDefault()
    Public CaptionSuffix As String = StringTable.GetDefault()
    Public FooterText As String = StringTable.GetDefault()
    Public FooterText2 As String = StringTable.GetDefault()
    Public PrefixText As String = StringTable.GetDefault()
    Public SuffixText As String = StringTable.GetDefault()
    Dim _nameCache As String = StringTable.GetDefault()
    Dim Subcategory As String = StringTable.GetDefault()
    Dim _isFirstLoad As Boolean = False
    Dim Quantity As Double = 0
    Dim _groupKey As String = StringTable.GetDefault()
    Dim _activeTab As Integer = 0
    Public _filterText As String = StringTable.GetDefault()
    Public FilterText As String = StringTable.GetDefault()
    Public PartyGstin As String = StringTable.GetDefault()
    Dim _columnsBuilt As Boolean = False
    Dim _gridInitialized As Boolean = False
    Public ItemTitle As String = StringTable.GetDefault()
    Public ItemSubtitle As String = StringTable.GetDefault()
    Public ExportPath As String = StringTable.GetDefault()
    Public ButtonCaption As String = StringTable.GetDefault()
    Public ButtonTooltip As String = StringTable.GetDefault()
    Public DialogCaption As String = StringTable.GetDefault()
    Public DialogMessage As String = StringTable.GetDefault()
    Public EwbNumber As String = StringTable.GetDefault()
    Public IrnNumber As String = StringTable.GetDefault()
    Public AckNumber As String = StringTable.GetDefault()
    Dim _lastSearch As String = StringTable.GetDefault()
    Dim _lastFilter As String = StringTable.GetDefault()
    Dim _categoryIndex As Integer = 0
    Dim _currentSubKey As Integer = 0
    Public IsEnabled As Boolean = False
    Public ResultLimit As Integer = 0
    Public ConsignorGstin As String = StringTable.GetDefault()
    Public ConsigneeGstin As String = StringTable.GetDefault()
    Public BackupPath As String = StringTable.GetDefault()
    Public IsAutoTax As Boolean = False
    ''' <summary>
    ''' PageNumber is the only counter here that starts at 1; the other integer counters start at 0.
    ''' </summary>
    Public PageNumber As Integer = 1
    Dim _isPrintMode As Boolean = False
    Dim _printTitle As String = StringTable.GetDefault()
    Dim _printFooter As String = StringTable.GetDefault()
    Dim _printCopies As Integer = 0
    Dim _maxRetries As Integer = 0
    Public ServerAddress As String = StringTable.GetDefault()
    Dim _gridColorIndex As Integer = 0
    ''' <summary>
    ''' Starting colours: LightGreen for the goods grid and White as the base colour.
    ''' </summary>
    Dim _goodsGridColor As Color = Color.LightGreen
    Dim _baseColor As Color = Color.White
    Dim _isAutoSave As Boolean = True
    Dim _currentStep As Integer = 13
    Dim _gridRows As Integer = 9
    Dim Unit As String = StringTable.GetDefault()
    Dim UseUnitFilter As Boolean = False
    Dim IsDetailMode As Boolean = False
    Dim _isDirty As Boolean = False
    Dim _isBusyLoading As Boolean = False
    Dim _isHidden As Boolean = False
    Dim _isDirtyForm As Boolean = False
    Dim _errorCount As Integer = 0
    Dim _isBusy As Boolean = False
    Dim _lastError As String = StringTable.GetDefault()
    Dim _lastMessage As String = StringTable.GetDefault()
    Dim _grossTotal As Double = 0
    Dim _scaleY As Double = 0
    Dim _cgstTotal As Double = 0
    Dim _offsetY As Double = 0
    Dim _igstTotal As Double = 0
    Dim _cessTotal As Double = 0
    Dim _leftViewMode As String = StringTable.GetDefault()
    Dim _lastMessage2 As String = StringTable.GetDefault()

    ''' <summary>
    ''' The field initializers above, including the settings read for _editMode, have already run
    ''' when InitializeComponent is called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' AndAlso short-circuits, so a form whose container was never created skips the call.
            ' A call with disposing False also skips it.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base Form is still disposed if releasing the container
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class

End Namespace
