Namespace DataEntry
Partial Class EntryForm2
    Inherits System.Windows.Forms.Form

    Private _components As System.ComponentModel.IContainer

    Public IsReady As Boolean = False

    Public FocusDropDown As Boolean = False

    Private _itemName As String = Localization.StringTable.A()
    Public CurrentId As Integer = 0
    Private _currentRowIndex As Integer = 0
    Private _currentColumnIndex As Integer = 0
    Private _hasSelection As Boolean = False
    Private _attachmentPath As String = Localization.StringTable.dql()

    Public ReadOnly DefaultModeCode As Object = 8

    Public IsStandalone As Boolean = False

    Public CurrentValue As Integer = 0

    Private _dataLoaded As Boolean = True

    Private _cursor As App.Forms.DataHelpers.DataAccessor = Nothing

    Private _gstCode As String = Localization.StringTable.A()
    Private _hsnCode As String = Localization.StringTable.A()
    Private _lastPath As String = Localization.StringTable.A()
    Private _lastRowCount As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
