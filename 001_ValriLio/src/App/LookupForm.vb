Namespace App
''' <summary>
''' Form hosting one help box; its settings live in the designer partial.
''' </summary>
Public Class LookupForm

  Public Sub New()

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub

End Class
End Namespace
