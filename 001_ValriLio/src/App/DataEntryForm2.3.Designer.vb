Namespace App
Partial Class DataEntryForm2
    Inherits System.Windows.Forms.Form

End Class
End Namespace
