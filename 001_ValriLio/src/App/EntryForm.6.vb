Namespace App
Partial Public Class EntryForm
    Inherits Form

End Class
End Namespace
