' Keeps the form's public settings fields, runs InitializeControls on construction, and on
' disposal releases _components before the base Form cleans up.
Imports App.Forms.DataHelpers
Imports System.Data.OleDb

Namespace App
Partial Public Class MainForm4
    Inherits Form

    Public ViewMode As Integer = 1
    Public Capacity As Integer = DefaultCapacity
    Public OutputFolder As String = AppStrings.Messages.GetValue()
    Private _hintText As String = AppStrings.Messages.GetValue()

    Public Sub New()
        InitializeControls()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' _components is released only on an explicit Dispose, not on the finalizer path, and only
        ' when it was created.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
