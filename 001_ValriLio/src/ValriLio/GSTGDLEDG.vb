Namespace ValriLio
''' <summary>
''' GST goods ledger (MDISAcc's GST GOODS LEDGER).
''' </summary>
Public Class GSTGDLEDG
    Inherits System.Windows.Forms.Form

    Public Sub Rep_GLedger()
    End Sub
End Class
End Namespace
