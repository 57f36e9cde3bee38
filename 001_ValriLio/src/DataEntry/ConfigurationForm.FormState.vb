' Holds the form's load, dirty and record-position state, builds its designer controls on
' construction, and releases its component container on disposal.
Imports System.Windows.Forms
Imports mySWTOOL

Namespace DataEntry
Partial Public Class ConfigurationForm
    Inherits Form

    Public IsLoaded As Boolean = False
    Public IsDirty As Boolean = False

    Private _selectedGarmentCode As String = DateSeparators.AppStrings.A()
    Private _currentIndex As Integer = 0
    Private _lastIndex As Integer = 0
    Private _isAddingRecord As Boolean = False
    ''' <summary>
    ''' Upper bound 10 gives eleven flags, indexed 0 through 10, all False initially.
    ''' </summary>
    Private _columnVisibilityFlags(10) As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal, not finalization; the base call
        ' always follows.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
