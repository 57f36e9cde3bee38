' A Windows Forms partial class; its constructor builds controls through InitializeComponent,
' Dispose releases the component container and then the base form, and fields hold an OLE DB
' command, a reader and column positions 1 to 3.
Imports System.Data.OleDb

Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ReportForm2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Private ReadOnly _debitIndex = 1
    Private ReadOnly _creditIndex = 2
    Private ReadOnly _thirdColumnKey = 3
    Dim _command As OleDbCommand
    Dim _reader As OleDbDataReader

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit dispose (disposing True) and only
        ' when a container exists.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
