Namespace App.Forms
Partial Public Class HelpForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    'Pendeklarasian Variable Publik
    Public CurrentIndex As Integer = 0
    Public CurrentCount As Integer = 0

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        ' Release components only on explicit disposal, since from the finalizer they may already
        ' be collected; the container can also be Nothing.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' Always runs, so the base form cleans up in both cases.
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
