Namespace ValriLio
Partial Class GSTR2B
    Inherits System.Windows.Forms.Form

    Friend WithEvents pnlMonthly As Panel
    Friend WithEvents chkMnth12 As CheckBox
    Friend WithEvents chkMnth11 As CheckBox
    Friend WithEvents chkMnth10 As CheckBox
    Friend WithEvents chkMnth9 As CheckBox
    Friend WithEvents chkMnth8 As CheckBox
    Friend WithEvents chkMnth1 As CheckBox
    Friend WithEvents chkMnth2 As CheckBox
    Friend WithEvents chkMnth7 As CheckBox
    Friend WithEvents chkMnth3 As CheckBox
    Friend WithEvents chkMnth6 As CheckBox
    Friend WithEvents chkMnth5 As CheckBox
    Friend WithEvents chkMnth4 As CheckBox
    Friend WithEvents chkAllMnth As CheckBox
    Friend WithEvents btnWProceed As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents chkDwldStatus As CheckBox
    Friend WithEvents btn2B9 As Button
    Friend WithEvents btn2B8 As Button
    Friend WithEvents btn2B7 As Button
    Friend WithEvents btn2B5 As Button
    Friend WithEvents btn2B6 As Button
    Friend WithEvents btn2B4 As Button
    Friend WithEvents btn2B3 As Button
    Friend WithEvents btn2B2 As Button
    Friend WithEvents btn2B1 As Button
    Friend WithEvents btn2B12 As Button
    Friend WithEvents btn2B11 As Button
    Friend WithEvents btn2B10 As Button
    Friend WithEvents btncaptchaRefresh As Button
    Friend WithEvents btnBulkDwnldBack As Button
    Friend WithEvents lblfileLocation As Label
    Friend WithEvents btnI3 As Button
    Friend WithEvents btnI2 As Button
    Friend WithEvents btnI1 As Button
    Friend WithEvents btnI12 As Button
    Friend WithEvents btnI11 As Button
    Friend WithEvents btnI10 As Button
    Friend WithEvents btnI9 As Button
    Friend WithEvents btnI8 As Button
    Friend WithEvents btnI7 As Button
    Friend WithEvents btnI6 As Button
    Friend WithEvents btnI5 As Button
    Friend WithEvents btnI4 As Button
    Friend WithEvents pnlSingleXlsOption As Panel
    Friend WithEvents btnDebitNote As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblPurchase As Label
    Friend WithEvents LblDebitNote As Label
    Friend WithEvents LblCreditNote As Label
    Friend WithEvents btnPurchase As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label39 As Label
    Friend WithEvents btnViewGSTR2A As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnViewGSTR2ADBN As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblWebPurchase As Label
    Friend WithEvents LblWebDebit As Label
    Friend WithEvents LblWebCredit As Label
    Friend WithEvents btnViewGSTR2ACDN As mySWTOOL.melraRel.MyButton.StylishButton

    Friend WithEvents lblGSTR2a As Label
End Class
End Namespace
