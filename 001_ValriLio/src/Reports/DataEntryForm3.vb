' Part of a Windows form whose constructor builds its designer controls and whose Dispose releases
' the component container before base cleanup.
Namespace Reports
Partial Public Class DataEntryForm3
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的

    Dim _isFilterApplied As Boolean = False
    Dim _keyPressCount As Integer = 0
    Dim _closeAttempts As Integer = 0

    Public Sub New()

        ' 此调用是设计器所必需的。
        InitializeComponent()

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        ' The container is released only on explicit disposal, not during finalization, and only
        ' if it was created.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
