' Declares the form's constructor and its shared state: public flags, counters and text fields
' that other code can read and set, plus private working fields. VB runs these field initializers
' before the constructor body, so every value is set before InitializeComponent runs.
Namespace DataEntry
Partial Public Class MainForm2
    Public Sub New()
        Me.InitializeComponent()
    End Sub

    Public IsLoaded As Boolean = False
    ''' <summary>
    ''' Starts at -1, outside any zero-based index range, so it never matches a real position until
    ''' assigned.
    ''' </summary>
    Public SelectedIndex As Integer = -1
    Public IsCancelled As Boolean = False
    Public ErrorCount As Integer = 0
    Dim _gstinValue As String = Localization.StringTable.GetEmptyText()
    Dim _savedField2 As String = Localization.StringTable.GetEmptyText()
    Dim _savedField1 As String = Localization.StringTable.GetEmptyText()
    Public CurrentIndex As Integer = 0
    Public ResultText As String = Localization.StringTable.GetEmptyText()
    ''' <summary>
    ''' Holds the application's startup folder path, not a name.
    ''' </summary>
    Public LegalName As String = Application.StartupPath
    ''' <summary>
    ''' Initializers run top to bottom, so LegalName must stay declared above this line.
    ''' </summary>
    Public Gstin As String = LegalName + Localization.StringTable.CachedString26320()
    Dim _captchaText As String = Localization.StringTable.GetEmptyText()
    Public ContactList As New ArrayList()
    Public PageNumber As Integer = 1
    Public ReturnPeriod As String = Localization.StringTable.GetText3650()
    Public ReturnYear As Integer = 0
    Private _attempts As Integer = 0
    Private _currentGstin As String = Localization.StringTable.GetEmptyText()
    Private _currentPartyName As String = Localization.StringTable.GetEmptyText()
    Private _detailThree As String = Localization.StringTable.GetEmptyText()
    Private _detailFour As String = Localization.StringTable.GetEmptyText()
    Private _captchaImagePath As String = Localization.StringTable.GetEmptyText()
    ''' <summary>
    ''' Fixed at construction: today's date without the time part, as formatted by
    ''' DateHelper.FormatDate.
    ''' </summary>
    Private _accountId As String = CStr(Global.App.Forms.DateHelper.FormatDate(DateTime.Now.Date, True))
    Private _isBusy As Boolean = False
    Private _cachedKey As String = Localization.StringTable.GetEmptyText()
    Private _lastResponse As String = Localization.StringTable.GetEmptyText()
    Private _profileJson As String = Localization.StringTable.GetEmptyText()

End Class
End Namespace
