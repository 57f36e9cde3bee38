' Sets the form's starting state in field initializers, builds its controls in the constructor,
' and frees its component container when disposed.
Namespace Reports
Partial Public Class EditorForm
    Inherits Form

    Private _currentFilter As String = ColumnNames.ColumnMap.GetDefaultFilter()
    Private _pageIndex As Integer = 0
    Private _errorCount As Integer = 0
    Private _isAddMode As Boolean = False

    Public ReadOnly StartState As Object = 1
    ''' <summary>
    ''' CInt unboxes StartState, so Direction starts at 1 before New runs.
    ''' </summary>
    Public Direction As Integer = CInt(StartState)
    Public ReadOnly DefaultValue As Object = 2

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal az As Boolean)
        ' Components are freed only when az is True.
        If az AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(az)
    End Sub

End Class
End Namespace
