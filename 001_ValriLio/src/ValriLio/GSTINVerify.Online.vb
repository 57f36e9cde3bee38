Namespace ValriLio
Partial Public Class GSTINVerify
    Inherits System.Windows.Forms.Form

    ''' <summary>Seconds counted by CapchaTimer since the captcha was shown.</summary>
    Dim second As Integer
End Class
End Namespace
