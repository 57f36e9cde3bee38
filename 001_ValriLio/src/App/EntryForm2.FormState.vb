' Declares the form-wide state fields of this partial form class, with its constructor and
' disposal logic. Field initializers run first, then the constructor builds the controls, and
' Dispose releases the component container before handing off to the base form.
Namespace App
Partial Public Class EntryForm2
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的

    Public IsLocked As Boolean = False
    ''' <summary>
    ''' Public fields such as this one, ExtraFilter and ViewMode can be set from outside the form,
    ''' while the Dim fields are private to the class.
    ''' </summary>
    Public ClosingSubForm As Boolean = False
    Public ExtraFilter As String = AppStrings.Messages.GetText()
    Dim LastSavedId As Integer = 0
    ''' <summary>
    ''' Every string field starts from its own AppStrings.Messages.GetText() call, evaluated once
    ''' per form instance before the constructor body runs.
    ''' </summary>
    Dim _baseQuery As String = AppStrings.Messages.GetText()
    Dim SelectedRow As Integer = 0
    Dim SelectedColumn As Integer = 0
    Dim IsEditMode As Boolean = False
    Dim _autoAdvance As Boolean = False
    Dim PreviousCount As Integer = 0
    Dim SavedCode As String = AppStrings.Messages.GetText()
    Dim _filePath As String = AppStrings.Messages.GetText()
    Dim HasInserted As Boolean = False
    Public ViewMode As Integer = CInt(Global.App.Forms.BalanceTools.Choice01)
    Dim _isFiltered As Boolean = False
    Dim FilterCode As String = AppStrings.Messages.GetText(), FilterName As String = AppStrings.Messages.GetText()
    Dim FilterRegion As String = AppStrings.Messages.GetText(), FilterGroup As String = AppStrings.Messages.GetText(), FilterStatus As String = AppStrings.Messages.GetText()
    Dim _fileName As String = AppStrings.Messages.GetText()
    Dim _errorText As String = AppStrings.Messages.GetText()
    Dim LastEnteredDate As String = AppStrings.Messages.GetText()
    ''' <summary>
    ''' _isAutoSave is the only Boolean field that starts True.
    ''' </summary>
    Dim _isAutoSave As Boolean = True
    Dim RowTotal As Integer = 0
    Dim _isEnabled As Boolean = False
    Dim _attemptLimit As Integer = 0
    Dim _currentValue As String = AppStrings.Messages.GetText(), _codeValue As String = AppStrings.Messages.GetText(), _displayName As String = AppStrings.Messages.GetText(), Remark As String = AppStrings.Messages.GetText()
    Dim _editPanelToggled As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, not when the call comes
        ' from finalization.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
