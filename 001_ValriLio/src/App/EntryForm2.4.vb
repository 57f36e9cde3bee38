Namespace App
Partial Class EntryForm2
    Inherits System.Windows.Forms.Form

End Class
End Namespace
