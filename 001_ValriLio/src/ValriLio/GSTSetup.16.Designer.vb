Namespace ValriLio
Partial Class GSTSetup
    Inherits System.Windows.Forms.Form

End Class
End Namespace
