Namespace ValriLio
''' <summary>
''' Monthly bank / cash statement (MDISAcc's MONTHLY BANK / CASH STATEMENT).
''' </summary>
Public Class FrmMon
    Inherits System.Windows.Forms.Form

    Public Const RBANK As Integer = 1, RCASH As Integer = 2
    Public Flag As Integer

    Public Sub Mnth_BRep()
    End Sub
End Class
End Namespace
