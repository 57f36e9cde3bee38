' Holds the form's editing state (current invoice, ledger, page, cell position, totals, base
' query) and releases its component container when the form is disposed.
Namespace DataEntry
Partial Public Class ClearingEntryForm
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的

    Public IsActive As Boolean = False
    Dim _currentInvoiceId As Integer = 0

    Dim _ledgerId As Integer = 0
    Dim _pageIndex As Integer = 0

    ''' <summary>
    ''' Field initializers run before the constructor body, so this query is fetched before
    ''' InitializeComponent runs.
    ''' </summary>
    Dim _baseQuery As String = DateSeparators.AppStrings.GetBaseQuery()
    Dim _isEditing As Boolean = False
    Dim _currentRowIndex As Integer = 0
    Dim _currentColumnIndex As Integer = 0
    Dim _totalAmount As Double = 0
    Dim _offsetX As Integer = 0
    Dim _batchId As Integer = 2
    ''' <summary>
    ''' With no As clause these fields are typed Object and hold boxed 1, 2 and 3.
    ''' </summary>
    Public ReadOnly LockTarget = 1
    Public ReadOnly PartialValue = 2
    Public ReadOnly ContextTag = 3

    Dim _deductionTotal As Integer = 0
    Dim _adjustmentTotal As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container can be Nothing, so it is disposed only when present and only on
        ' Dispose(True).
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' Runs on both paths, so the base form always cleans up.
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
