Namespace ValriLio
Partial Public Class MsgForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The notice as PrintOpt's PENTRY report in plbs.filestr: its text alone, as the stand-in holds
    ''' no payment.
    ''' </summary>
    Public Function PrintPDetail() As Boolean
        plbs.filestr = "<html><body><p>" & System.Net.WebUtility.HtmlEncode(LblMessage.Text) & "</p></body></html>"
        Return True
    End Function
End Class
End Namespace
