Namespace Reports
Partial Class EntryForm
    Inherits System.Windows.Forms.Form

    'Windows Form Designer에 필요합니다.
    Private _components As System.ComponentModel.IContainer

    Public AdvancedMode As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal ba As Boolean)
        If ba AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(ba)
    End Sub

End Class
End Namespace
