' Holds the editor form's shared state: flags, selection, text fields and two report printers, all
' set when the form is built. The constructor builds the controls, and Dispose releases the
' component container before the base form cleans up.
Imports System.Security.Authentication.ExtendedProtection
Imports Newtonsoft.Json
Imports OpenQA.Selenium.Support.UI
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports Microsoft.Office.Interop
Namespace App.Forms
Partial Public Class EditorForm
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的

    Private _zoom As Integer = 100

    Public IsModified As Boolean = False
    ''' <summary>
    ''' Starts at -1, which lies outside any zero-based index.
    ''' </summary>
    Public SelectedIndex As Integer = -1
    ''' <summary>
    ''' Each string field gets its start value from the same GetDefault call.
    ''' </summary>
    Public Title As String = LicenseManager.FieldNames.GetDefault()
    Public Footer As String = LicenseManager.FieldNames.GetDefault()
    Public IsVisible As Boolean = False
    Public Header As String = LicenseManager.FieldNames.GetDefault()
    Public Notes As String = LicenseManager.FieldNames.GetDefault()
    Public ResultText As String = LicenseManager.FieldNames.GetDefault()
    Public OwnerForm As Form = Nothing
    Public IsClosed As Boolean = False
    Private _findText As String = LicenseManager.FieldNames.GetDefault()
    Private _pageCount As Integer = 0
    Private _currentPage As Integer = 0
    ''' <summary>
    ''' The two ReportPrinter instances are separate objects, created with each form.
    ''' </summary>
    Private _printer As New ReportPrinter
    Private _previewJob As New ReportPrinter
    ''' <summary>
    ''' 允许
    ''' </summary>
    Public IsEnabled As Boolean = True
    Private Summary As String = LicenseManager.FieldNames.GetDefault()

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The check skips disposal when the container is Nothing or when the call did not come
        ' from Dispose().
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' Runs in every case, so the base form is always cleaned up.
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
