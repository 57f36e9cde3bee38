' Holds the form's public and private state fields with their starting values, builds its controls
' in the constructor, and frees the component container when the form is disposed.
Namespace Reports
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public IsActive As Boolean = False
    ''' <summary>
    ''' Starts at -1, unlike the other integer fields, which start at 0.
    ''' </summary>
    Public ActiveStep As Integer = -1
    Public Mode As Integer = 0
    Public ItemCount As Integer = 0
    Public AutoOpenNew As Boolean = False
    ''' <summary>
    ''' Every string field here gets its starting value from Localization.StringTable.A() each time
    ''' a form instance is created.
    ''' </summary>
    Private PrimaryText As String = Localization.StringTable.A()
    Private SecondaryText As String = Localization.StringTable.A()
    Private _baseQuery As String = Localization.StringTable.A()
    Private HeaderText As String = Localization.StringTable.A()
    Private FooterText As String = Localization.StringTable.A()
    Private StatusText As String = Localization.StringTable.A()
    Private IsLocked As Boolean = False
    Private _isEditing As Boolean = False
    Private IsBusy As Boolean = False
    Private NoteText As String = Localization.StringTable.A()
    Private PathText As String = Localization.StringTable.A()
    Private FilterText As String = Localization.StringTable.A()

    Private IsVisible As Boolean = False
    Private IsChecked As Boolean = False
    Private IsSelected As Boolean = False
    Private Offset As Integer = 0
    Private Limit As Integer = 0
    Private Total As Integer = 0
    Private _selectedColumn As Integer = 0
    Private PageIndex As Integer = 0
    Private Depth As Integer = 0
    Private StepSize As Integer = 0
    Private Level As Integer = 0

    Public Reference As String = Localization.StringTable.A()
    Public EwbStatus As String = Localization.StringTable.A()
    Public Description As String = Localization.StringTable.A()
    Public Comment As String = Localization.StringTable.A()
    Public FilterDateRange As String = Localization.StringTable.A()
    Public IsDirectSearch As Boolean = False
    Public IsPinned As Boolean = False
    Private IsInitialized As Boolean = False
    Private Mode2 As Integer = 0

    ''' <summary>
    ''' By the time InitializeComponent runs, the field initializers above have already set every
    ''' field.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the component container
        ' throws.
        Try
            ' Components are released only on an explicit Dispose (disposing True), and the call
            ' is skipped when _components is Nothing.
            If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
