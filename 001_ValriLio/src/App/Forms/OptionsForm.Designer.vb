Namespace App.Forms
Partial Class OptionsForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private _extraList1(0 To 9) As Object
    Private _extraList2(0 To 20) As Object
    Private _extraList3(0 To 7) As Object
    Private _extraList4(0 To 7) As Object
End Class
End Namespace
