' Declares part of a partial Windows Forms window: the constructor builds the designer's controls,
' the Dispose override frees the designer container before the base form cleans up, and the fields
' hold per-instance state, each String one set by LicenseManager.FieldNames.GetValue() at
' construction.
Imports MessagingToolkit.Barcode
Imports MessagingToolkit.QRCode.Codec
Imports System.Data.OleDb
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices.Marshal
Imports System.ComponentModel

Namespace App.Forms
Partial Public Class MainForm2
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' 此调用是设计器所必需的。
        InitializeComponent()
        ' 在 InitializeComponent 之后添加任何初始化。
    End Sub

    'Windows 窗体设计器所必需的

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The null check covers a form whose components container was never created, and the
        ' container is released only on an explicit Dispose, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public IsUpdating As Boolean

    Private TableName As String = LicenseManager.FieldNames.GetValue()
    Private RowIndex As Integer
    Public CurrentValue As Integer

    ''' <summary>
    ''' These are Integers 1, 2 and 3 boxed as Object, fixed after construction by ReadOnly.
    ''' </summary>
    Public ReadOnly DefaultOwnerKey As Object = CInt(1), SecondOwnerKey As Object = CInt(2), ThirdOwnerKey As Object = CInt(3)

    ''' <summary>
    ''' Each string gets its own GetValue() call, and these initializers run before
    ''' InitializeComponent in New.
    ''' </summary>
    Private _cachedText As String = LicenseManager.FieldNames.GetValue(), SnapshotFieldOne As String = LicenseManager.FieldNames.GetValue(), SnapshotFieldTwo As String = LicenseManager.FieldNames.GetValue(), SnapshotFieldThree As String = LicenseManager.FieldNames.GetValue()
    Private _cachedCount As Integer

    Private _cachedRegKey As String = LicenseManager.FieldNames.GetValue(), _cachedActKey As String = LicenseManager.FieldNames.GetValue(), _cachedPan As String = LicenseManager.FieldNames.GetValue(), _cachedGstin As String = LicenseManager.FieldNames.GetValue()
End Class
End Namespace
