Namespace ValriLio
''' <summary>
''' Goods detail report (MDISAcc's GOODS DETAIL).
''' </summary>
Public Class GGOODSREP
    Inherits System.Windows.Forms.Form

    Public Sub Rep_GoodsDetail()
    End Sub
End Class
End Namespace
