Namespace Reports
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

End Class
End Namespace
