Namespace App
Partial Class DataEntryForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblPDeaRenewFrom As Label
    Friend WithEvents lblPDegRenewFrom As Label
    Friend WithEvents lblPDeoCRenewFrom As Label
    Friend WithEvents lblPDeoARenewFrom As Label
    Friend WithEvents lblPDeoTRenewFrom As Label
    Friend WithEvents lblPDeoERenewFrom As Label
    Friend WithEvents lblPDeaSrNumber As Label
    Friend WithEvents lblPDeaLan As Label
    Friend WithEvents lblPDeaActStatus As Label
    Friend WithEvents lblPDeaActDt As Label
    Friend WithEvents lblPDegSrNumber As Label
    Friend WithEvents lblPDegLan As Label
    Friend WithEvents lblPDegActDt As Label
    Friend WithEvents lblPDegActStatus As Label
    Friend WithEvents lblPDegType As Label
    Friend WithEvents lblPDeoSrNumber As Label
    Friend WithEvents lblPDeoLan As Label
    Friend WithEvents lblPDeoActDt As Label
    Friend WithEvents lblPDeoActStatus As Label
    Friend WithEvents lblPDeoType As Label
    Friend WithEvents lblPDeoCStatus As Label
    Friend WithEvents lblPDeoAStatus As Label
    Friend WithEvents lblPDeoTStatus As Label
    Friend WithEvents lblPDeoEStatus As Label
    Friend WithEvents lblPDclientDt As Label
    Friend WithEvents lblPDclientId As Label
End Class
End Namespace
