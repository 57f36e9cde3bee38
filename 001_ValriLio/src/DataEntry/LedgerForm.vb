' Holds the state of a ledger entry form: the constructor builds its controls through
' InitializeComponent, Dispose releases the component container before the base form, and the
' fields keep the current document, record, grid position, amount, mode and company settings.
Namespace DataEntry
Partial Public Class LedgerForm
    Inherits System.Windows.Forms.Form

    'Windowsフォーム デザイナーで必要です。
    Private _components As System.ComponentModel.IContainer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is Nothing when no components were added, so it is checked first, and it
        ' is released only when disposing is True.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        ' The base form is disposed in both cases, after the container.
        MyBase.Dispose(disposing)
    End Sub

    Private _currentDocNo As String = DateSeparators.AppStrings.A()
    Private _currentRecordId As Integer = 0
    Private _currentRowIndex As Integer = 0
    Private _currentColumnIndex As Integer = 0
    Private _isBusy As Boolean = False

    Public Code As Char = "B"c

    Public OffsetX As Integer = 0, OffsetY As Integer = 0, OffsetZ As Integer = 0

    Public Amount As Double = 0

    Public Caption As String = DateSeparators.AppStrings.A()
    Public Reference As String = DateSeparators.AppStrings.A()

    Public LegacyValue As Integer = CInt(CreditMode)
    ''' <summary>
    ''' CreditMode and DebitMode hold the boxed values 1 and 2, and being ReadOnly they can be set
    ''' only here or in a constructor.
    ''' </summary>
    Public ReadOnly CreditMode As Object = 1
    Public ReadOnly DebitMode As Object = 2

    Public Mode As Integer = 0
    Private _companyCode As String = DateSeparators.AppStrings.A()
    Private _filePath As String = DateSeparators.AppStrings.A()
    Private _filterOrder As String = DateSeparators.AppStrings.A()
    Public Level As Integer = 0

    ''' <summary>
    ''' Starts as Nothing, so it must be assigned before any member uses it.
    ''' </summary>
    Private _dataHelper As Global.App.Forms.DataHelpers.DataAccessor = Nothing
    Private _flags As Integer = 0
End Class
End Namespace
