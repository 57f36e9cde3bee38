Namespace ValriLio
Partial Class MDISAcc
    Inherits System.Windows.Forms.Form

End Class
End Namespace
