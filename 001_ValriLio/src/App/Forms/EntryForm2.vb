' A Windows Forms form that holds its working state as instance fields: counters, flags, query
' text, selection values and an eight-slot amount array. It also provides the standard designer
' construction and disposal.
Namespace App.Forms
Partial Public Class EntryForm2
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的

    Private _baseSql As String = Localization.StringTable.A()
    Private _firstCounter As Integer = 0
    Private _lastRowCount As Integer = 0
    Private _firstFlag As Boolean = False
    Public FocusStep As Integer = 0
    ''' <summary>
    ''' These constants are typed As Object, so each holds a boxed Integer, and any arithmetic or
    ''' comparison with them goes through Object conversion.
    ''' </summary>
    Public ReadOnly FirstStep As Object = 1
    Public ReadOnly SecondStep As Object = 2
    Public StepChoice As Integer = CInt(BalanceTools.Choice33)
    Private _recordKey As String = Localization.StringTable.CachedText1277()
    Public ReadOnly DefaultStatus As Object = 1
    Public ReadOnly AltStatus As Object = 2
    Public ReadOnly EmptyValue As Object = 3
    Private _baseQuery As String = Localization.StringTable.A()
    Private _currentRecordId As Integer = 0
    Private _hasChanges As Boolean = False
    Private PeriodId As Integer = CInt(BalanceTools.Choice80)
    Private _columnWidthB As Integer = CInt(BalanceTools.Choice09)
    Private _discountCode As Integer = 0
    Private _rowCounter As Integer = 0
    Private _clearanceCode As Integer = 0
    Private _eighthCounter As Integer = 0
    Private _baseQuery2 As String = Localization.StringTable.A()
    Private _currentRecordId2 As Integer = 0
    Private _columnWidthC As Integer = 1
    Private _isEditMode As Boolean = False
    Private _menuState As Integer = 0
    Private _eleventhCounter As Integer = 0
    Public _appendMode As Boolean = False
    ''' <summary>
    ''' A VB array bound of 7 gives eight elements, indexed 0 through 7.
    ''' </summary>
    Private _amounts(7) As Double

    ''' <summary>
    ''' InitializeComponent must run first so the form's controls exist before anything touches
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit dispose, and only if it was created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base call always runs, even when the container is Nothing.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
