' Builds the form through InitializeComponent, keeps two Boolean flags and three read-only object
' fields, and on disposal releases the component container before handing off to the base form.
Namespace Reports
Partial Public Class DbEntryForm
    Inherits System.Windows.Forms.Form
    Private ReadOnly _firstToken As Object = 1
    Private ReadOnly _secondToken As Object = 2
    Private ReadOnly _syncLockThree As Object = 3
    Public IsAlternateLayout As Boolean = False
    Public Sub New()
        Me.InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call, when disposing is True, and
        ' never during finalization.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private _filterActive As Boolean = False

End Class
End Namespace
