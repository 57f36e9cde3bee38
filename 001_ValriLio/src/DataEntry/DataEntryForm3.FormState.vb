' Declares the form's state fields (mode, grid position, pending rows, change flags) with their
' starting values, plus the constructor that builds its designer controls and the disposal that
' releases them.
Namespace DataEntry
Partial Public Class DataEntryForm3
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private _baseQuery As String = DateSeparators.AppStrings.A()

    ''' <summary>
    ''' Mode codes are read-only instance fields; CurrentMode is compared against them and starts at
    ''' AddModeValue, so a new form begins in mode 1.
    ''' </summary>
    Public ReadOnly AddModeValue = 1, EditState = 2, AdjustmentMode = 3
    Public CurrentMode As Integer = AddModeValue
    Private GridRowIndex As Integer = 0
    Private GridColumnIndex As Integer = 0
    Private HasParent As Boolean = False

    Private BaseQuery As String = DateSeparators.AppStrings.A()
    Private PendingKey As Integer = 0
    Private HasChanges As Boolean = False
    Private _currentLineId As Integer = 0
    Private SelectedRow As Integer = 0

    Private SelectedColumn As Integer = 0
    Private _isAdding As Boolean = False
    Private _pendingRows As New ArrayList
    Private _isEnabled As Boolean = False

    Private NoteText As String = DateSeparators.AppStrings.A()
    Private RowLimit As Integer = 0
    Private _defaultValue As Double = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal da As Boolean)
        ' Components are released only when disposing is true, which is an explicit Dispose rather
        ' than finalization; MyBase.Dispose runs either way.
        If da AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(da)
    End Sub

End Class
End Namespace
