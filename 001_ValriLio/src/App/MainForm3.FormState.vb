' Holds the form's state as fields that are set when an instance is created, and releases the
' form's component container on disposal before the base Form disposal runs.
Namespace App
Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的

    Public CountArray(8) As Integer
    Public IsLocked As Boolean = False
    ''' <summary>
    ''' The Integer value is copied once from DataHelpers.CurrentPage when the form is created, so
    ''' later changes there don't reach this field.
    ''' </summary>
    Public CurrentPage As Integer = Global.App.Forms.DataHelpers.CurrentPage
    Public AssessmentYear As String = Global.Localization.StringTable.GetEmptyString()
    Public Attempts As Integer = 0
    Public ClubbedCount As Integer = 0
    Public Marker As Integer = 0
    Public FourthCount As Integer = 0
    Public IsActive As Boolean = False
    Public Mode As Integer = 1
    Dim _rowIndex As Integer = 0
    Dim _selectedId As Integer = 0
    Dim _queueSize As Integer = 0
    Dim _currentQuery As String = Global.Localization.StringTable.GetEmptyString()
    Dim _isBusy As Boolean = False
    Dim _lastErrorMessage As String = Global.Localization.StringTable.GetEmptyString()

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True, meaning an explicit Dispose call
        ' rather than a finalizer pass.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
