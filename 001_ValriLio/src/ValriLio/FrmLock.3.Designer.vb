Namespace ValriLio
Partial Class FrmLock
    Inherits System.Windows.Forms.Form

End Class
End Namespace
