' Sets the form's starting field values before its designer controls are built, and releases the
' designer component container when the form is disposed.
Namespace DataEntry
Partial Public Class CheckedInputForm
    Inherits Form

    'Windows 窗体设计器所必需的

    Public Sub New()
        ExcelFilePath = Localization.StringTable.A()

        FilterText = Localization.StringTable.SE()
        _isBusy = False
        ' New String(7) creates eight entries, indexes 0 through 7.
        _defaultValues = New String(7) {}
        _initialValues = New String(7) {}
        _activeSlot = 1
        _categoryIndex = 0
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True, and only if the container exists.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
