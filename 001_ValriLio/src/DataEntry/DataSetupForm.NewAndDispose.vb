' Holds the form's per-instance state (query and title strings, row and column position, loading,
' lock and dirty flags, two string arrays with head and tail indexes) and defines how the form is
' built and disposed.
Namespace DataEntry
Partial Public Class DataSetupForm
    Inherits System.Windows.Forms.Form

    Dim _baseQuery As String = Localization.StringTable.GetString()
    Dim _currentRowIndex As Integer = 0
    Dim _currentColumnIndex As Integer = 0
    Dim _isLoading As Boolean = False
    Dim _originalTitle As String = Localization.StringTable.GetString()
    Dim _displayTitle As String = Localization.StringTable.GetString()
    Dim _isLocked As Boolean = False
    Dim _isDirty As Boolean = False
    Public Counter As Integer = 0
    Dim _itemIndex As Integer = 1
    ''' <summary>
    ''' Bounds 0 To 10 give eleven slots, in this array and the next.
    ''' </summary>
    Dim _detailValues(0 To 10) As String
    Dim _buffer(0 To 10) As String
    Dim _bufferHead As Integer = 0
    Dim _bufferTail As Integer = 0
    Dim _pendingSeparator As Char = "P"c
    Public PageNumber As Integer = 0
    ''' <summary>
    ''' The constructor only builds the designer's controls through InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' _components is released only on an explicit dispose and only when it exists; the base
        ' Dispose below runs in every case.
        If disposing AndAlso (Not _components Is Nothing) Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
