' Holds the form's state fields plus its construction and disposal; the constructor builds the
' controls, and Dispose frees the component container before the base form.
Namespace DataEntry
Partial Public Class BillEntryForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Dim _baseQuery As String = DateSeparators.AppStrings.GetText()
    Dim _currentId As Integer = 0
    Dim _columnIndex As Integer = 0
    Dim _currentRow As Integer = 0
    Dim _columnIndex2 As Integer = 0
    Dim _isBrowseMode As Boolean = False

#Region "1. DEFINE FORMS"

    Public SearchText As String = DateSeparators.AppStrings.GetText()
    Public FirstIndex As Integer = 0
    Public CategoryId As Integer = 0
    Public PageSize As Integer = 0
    Public GroupId As Integer = 0
    Dim _lastHelpValue As Integer = 0
    Public ReadOnly EmptyValue As Object = 1
    ''' <summary>
    ''' Level starts at 1, unboxed with CInt from EmptyValue, which is already set because field
    ''' initializers run in declaration order.
    ''' </summary>
    Public Level As Integer = CInt(EmptyValue)

    Public ReadOnly LockValue As Object = 2
    Public ReadOnly CancelValue As Object = 3

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are freed only on an explicit dispose, and only if the container exists.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
