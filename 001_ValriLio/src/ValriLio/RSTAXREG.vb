Namespace ValriLio
''' <summary>
''' Service-tax register (MDISAcc's SERVICE TAX REGISTER).
''' </summary>
Public Class RSTAXREG
    Inherits System.Windows.Forms.Form

    Public Flag As Integer

    Public Sub R_VAT()
    End Sub
End Class
End Namespace
