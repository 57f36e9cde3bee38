Namespace App.Forms
Partial Class OptionsForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnTrfEg As Button
    Friend WithEvents btnTrfEo As Button
    Friend WithEvents btnTrfClient As Button
    Friend WithEvents btnTrfAddr As Button
    Friend WithEvents btnTrfMember As Button
    Friend WithEvents label54 As Label
    Friend WithEvents lblPDinfo01 As Label
    Friend WithEvents lblPDeaLan As Label
    Friend WithEvents lblPDinfo02 As Label
    Friend WithEvents label89 As Label
    Friend WithEvents lblPDeaActDt As Label
    Friend WithEvents label91 As Label
    Friend WithEvents lblPDinfo03 As Label
    Friend WithEvents lblPDinfo04 As Label
    Friend WithEvents lblPDinfo05 As Label
    Friend WithEvents lblPDegLan As Label
    Friend WithEvents lblPDegActDt As Label
    Friend WithEvents lblPDegActStatus As Label
    Friend WithEvents lblPDegType As Label
    Friend WithEvents label59 As Label
    Friend WithEvents label60 As Label
    Friend WithEvents label61 As Label
    Friend WithEvents label62 As Label
    Friend WithEvents lblPDinfo06 As Label
    Friend WithEvents lblPDinfo07 As Label
    Friend WithEvents lblPDinfo08 As Label
    Friend WithEvents label55 As Label
    Friend WithEvents lblPDinfo09 As Label
    Friend WithEvents lblPDeoLan As Label
    Friend WithEvents lblPDinfo10 As Label
    Friend WithEvents lblPDeoActStatus As Label
    Friend WithEvents lblPDinfo11 As Label
    Friend WithEvents lblPDinfo12 As Label
    Friend WithEvents lblPDinfo13 As Label
    Friend WithEvents lblPDeoTStatus As Label
    Friend WithEvents lblPDinfo14 As Label
    Friend WithEvents lblPDinfo15 As Label
    Friend WithEvents lblPDeoEStatus As Label
    Friend WithEvents lblPDinfo16 As Label
    Friend WithEvents lblPDinfo17 As Label
    Friend WithEvents lblPDinfo18 As Label
    Friend WithEvents label43 As Label
    Friend WithEvents lblPDclientDt As Label
    Friend WithEvents lblPDclientId As Label
    Friend WithEvents lblPDdealer As Label
    Friend WithEvents lblPDinfo19 As Label
    Friend WithEvents label40 As Label
    Friend WithEvents label2 As Label
    Friend WithEvents label3 As Label
    Friend WithEvents label4 As Label
    Friend WithEvents label5 As Label
    Friend WithEvents label6 As Label
    Friend WithEvents label7 As Label
    Friend WithEvents label9 As Label
    Friend WithEvents label10 As Label
    Friend WithEvents label11 As Label
    Friend WithEvents lblPDprofession As Label
    Friend WithEvents lblPDdesignation As Label
    Friend WithEvents lblPDcompanyName As Label
    Friend WithEvents lblPDpinCode As Label
    Friend WithEvents lblPDstate As Label
End Class
End Namespace
