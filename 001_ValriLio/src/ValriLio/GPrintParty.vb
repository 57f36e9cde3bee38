Namespace ValriLio
''' <summary>
''' Party master list (MDISAcc's PARTY MASTER REPORT).
''' </summary>
Public Class GPrintParty
    Inherits System.Windows.Forms.Form

    Public Function PrintPartyList() As Boolean
        Return True
    End Function
End Class
End Namespace
