Namespace ValriLio
Partial Public Class RINTCAL
    Inherits System.Windows.Forms.Form

    ' True while the manual outstanding entry adds a row, False while it modifies one.
    Private AddFlag As Boolean

End Class
End Namespace
