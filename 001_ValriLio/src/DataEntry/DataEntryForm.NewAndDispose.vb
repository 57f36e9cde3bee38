' Holds the form's per-instance state fields, builds the form in its constructor, and releases the
' component container when the form is disposed.
Imports System.ComponentModel
Imports mySWTOOL
Imports myGTOOL
Imports Microsoft.Office.Interop.Excel
Namespace DataEntry
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Public IsAltLayout As Boolean = False
    Dim _clickCount As Integer = 0
    Dim _itemId As Integer = 0
    Dim _frameCount As Integer = 0
    Dim _columnIndex As Integer = 0
    Dim _isEditing As Boolean = False
    Dim RecordId As Integer = 0
    Dim RowSequence As Integer = 0
    Dim _savedRowIndex As Integer = 0
    Dim _savedColumnIndex As Integer = 0
    Dim _isEditing2 As Boolean = False
    Dim _categoryId As Integer = 0
    Dim _dragStartY As Integer = 0
    Dim _dragEndX As Integer = 0
    Dim _classId As Integer = 0
    Dim _hasUnsavedChanges As Boolean = False

    Public Active As Boolean = False
    Public Paused As Boolean = False
    ''' <summary>
    ''' IsEditing is a different field from _isEditing and _isEditing2; Visual Basic ignores case,
    ''' but the leading underscore keeps the names distinct.
    ''' </summary>
    Dim IsEditing As Boolean = False
    Dim IsIncoming As Boolean = False
    Public Ratio As Double = 0

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "  Windows窗体设计器生成的代码  "

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        ' The container is released only on explicit disposal (disposing True), and only when one
        ' exists.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base call runs in every case, so the Form always gets to release its own resources.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
End Namespace
