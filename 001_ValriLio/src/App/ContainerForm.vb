' Disposes the form's component container on explicit disposal, then hands the rest of cleanup to
' the base Form.
Namespace App
Partial Public Class ContainerForm
    Inherits System.Windows.Forms.Form

    Private _components As System.ComponentModel.IContainer

    <DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' A finalizer call passes False, and the container may be Nothing.
        If disposing AndAlso (Not _components Is Nothing) Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
