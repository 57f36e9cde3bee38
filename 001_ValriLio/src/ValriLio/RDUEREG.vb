Namespace ValriLio
''' <summary>
''' Outstanding purchase / sales register (MDISAcc's OUTSTANDING PURCHASE / SALES): the bills of the year with what is paid on them and what is due.
''' </summary>
Public Class RDUEREG
    Inherits System.Windows.Forms.Form

    Public Flag As Integer
    Friend LblTitle As New Label

    Public Sub R_DuePS()
    End Sub
End Class
End Namespace
