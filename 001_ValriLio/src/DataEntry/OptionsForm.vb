' A form exposing a public HasChanges flag, which starts false, and freeing its component
' container when disposed.
Namespace DataEntry
    Partial Public Class OptionsForm
        Inherits Form

        Public HasChanges As Boolean = False

        Public Sub New()
            InitializeComponent()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            ' Components are released only on explicit disposal and only when the container
            ' exists.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
