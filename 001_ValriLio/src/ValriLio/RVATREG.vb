Namespace ValriLio
''' <summary>
''' VAT purchase / sales register (MDISAcc's VAT REGISTER PURCHASE / SALES).
''' </summary>
Public Class RVATREG
    Inherits System.Windows.Forms.Form

    Public Flag As Integer

    Public Sub R_VAT()
    End Sub
End Class
End Namespace
