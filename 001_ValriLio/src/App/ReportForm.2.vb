Namespace App
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form

End Class
End Namespace
