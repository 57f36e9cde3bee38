' Holds the entry form's state fields, all starting at zero, False or a fixed initial value,
' together with its construction and disposal. The constructor builds the controls through
' InitializeComponent, and Dispose releases the components container before the base form cleans
' up.
Imports App.Forms

Namespace DataEntry
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

    'Il componente richiede la seguente dichiarazione

    Dim _commandText As String = DateSeparators.AppStrings.A()
    Public AutoStart As Boolean = True
    Dim ReferenceNumber As Integer = 0
    Dim SavedRowIndex As Integer = 0
    Dim SavedColumnIndex As Integer = 0
    Dim IsEditingRecord As Boolean = False
    Dim _baseSelectSql As String = DateSeparators.AppStrings.A()
    Dim _documentNumber As Integer = 0
    Dim _isLocked As Boolean = False
    Dim _documentKind As Integer = CInt(BalanceTools.Choice79)
    Dim _documentStatus As Integer = CInt(BalanceTools.Choice10)
    Dim CurrentSequence As Integer = 0
    Dim _currentRowIndex As Integer = 0
    Dim _columnIndex As Integer = 0
    Dim DocumentNumber As Integer = 0
    Dim CurrentCount As Integer = 0
    Public IsDirty As Boolean = False
    Dim _elapsedSeconds As Double = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit dispose with a non-null container,
        ' not during finalization.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' Runs on every path so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
