Namespace ValriLio
Partial Class IMPORT
    Inherits System.Windows.Forms.Form

End Class
End Namespace
