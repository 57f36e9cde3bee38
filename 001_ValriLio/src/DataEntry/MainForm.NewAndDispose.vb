' Declares the main form's constructor, its disposal and the instance fields that carry its busy,
' paging, editing, party and challan state between calls.
Namespace DataEntry
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Disable Warning IDE1006 ' 命名样式
    ''' <summary>
    ''' Public rather than private, so code outside the form can read or set this flag directly.
    ''' </summary>
    Public IsBusy As Boolean = False
#Enable Warning IDE1006 ' 命名样式
#Disable Warning IDE1006 ' 命名样式
    Public IsActive As Boolean = True
#Enable Warning IDE1006 ' 命名样式
    Private _baseQuery As String = DateSeparators.AppStrings.A()
    Private _pageIndex As Integer = 0
    Private _lastRowIndex As Integer = 0
    Private _isDirty As Boolean = False
    Private _currentPartyName As String = DateSeparators.AppStrings.A()
    Private _partyId As Integer = 0
    Private _isEditing As Boolean = False
    ''' <summary>
    ''' These two start from constants converted with CInt, which rounds fractional values and
    ''' overflows outside Integer range.
    ''' </summary>
    Private _goodsId As Integer = CInt(App.Forms.BalanceTools.Choice91)
    Private _endLimit As Integer = CInt(App.Forms.BalanceTools.Choice10)
    Private _editedGoodsIndex As Integer = 0
    Private _editRowIndex As Integer = 0
    Private _editColumnIndex As Integer = 0
    Private _isHidden As Boolean = False
    Private _isAddingNew As Boolean = False
    Private _challanYear As Integer = 0
    Private _challanMonth As Integer = 0
    Private _challanNumber As Integer = 0
    Private _isAlerted As Boolean = False
    Private _groupChallanNote As String = DateSeparators.AppStrings.A()
    Private _counter As Integer = 0


    Public Sub New()
        ' This runs first so designer-created controls and _components exist before anything else
        ' touches them.
        Me.InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose; a finalizer pass, with disposing
        ' False, skips them.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' Always reached, so the base form frees its own resources in both cases.
        MyBase.Dispose(disposing)
    End Sub
End Class




End Namespace
