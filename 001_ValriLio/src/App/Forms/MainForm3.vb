' A Windows Forms form whose constructor builds its controls and whose disposal frees the designer
' component container before the base form.
Namespace App.Forms
Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的

    Private _gridColumnWidth As Integer = 0

    Public Sub New()

        ' 此调用是设计器所必需的。
        InitializeComponent()

    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are freed only on explicit disposal and only when the container exists, so
        ' finalizer-driven calls skip managed cleanup.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
