' Sets up the form's session fields, builds its controls in the constructor, and on explicit
' disposal releases the component container before the base form cleans up.
Namespace App
Partial Public Class MainForm2
    Inherits Form

    Dim _currentGstin As String = 0
    Dim _currentReturnType As String = Global.Localization.StringTable.A()
    Dim _currentPeriod As String = Global.Localization.StringTable.A()
    Dim _currentMonth As Integer = 0
    Public DefaultWidth As Integer = Global.App.Forms.DataHelpers.RunCounter
    Public DefaultHeight As Integer = Global.App.Forms.DataHelpers.aglr
    Dim _pendingCount As Integer = 0
    Public _selectedIndex As Integer = 0
    Dim _sessionTag As String = Global.Localization.StringTable.A()

    ''' <summary>
    ''' Controls exist only after InitializeComponent returns, so any setup that touches them must
    ''' come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block runs the base Form cleanup even if releasing the components throws.
        Try
            If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
