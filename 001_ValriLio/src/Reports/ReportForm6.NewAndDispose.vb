' Holds the form's mode values and state flags, builds its controls on construction and frees its
' component container on disposal.
Imports System.ComponentModel
Imports System.Management
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports OpenQA.Selenium
Imports System.Timers
Imports MessagingToolkit.Barcode


Namespace Reports
Partial Public Class ReportForm6
    Inherits System.Windows.Forms.Form

    Public IsLinked As Boolean = False
    ''' <summary>
    ''' Field initializers run before the constructor body, so Mode is read from Choice33 before
    ''' InitializeComponent builds the controls.
    ''' </summary>
    Public Mode As Integer = CInt(App.Forms.BalanceTools.Choice33)
    Public CurrentMode As Integer = 0
    Public ReadOnly ExpectedMode As Object = 1
    Public ReadOnly ModeAppend As Object = 2
    Public ReadOnly ModeEdit As Object = 3
    Public ReadOnly BlankValue As Object = 4
    Public IsFiltered As Boolean = False
    Public IsReady As Boolean = False
    Private _isInitialized As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call, not from the finalizer
        ' path.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
