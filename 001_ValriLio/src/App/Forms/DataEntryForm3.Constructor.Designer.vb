Namespace App.Forms
Partial Class DataEntryForm3
    Inherits System.Windows.Forms.Form

    'Anforderung des Windows Form-Designers
    Private _isClosing As Boolean = False
    Public ClosePending As Boolean = False
    Public IsReadOnly As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal ct As Boolean)
        If ct AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(ct)
    End Sub

End Class
End Namespace
