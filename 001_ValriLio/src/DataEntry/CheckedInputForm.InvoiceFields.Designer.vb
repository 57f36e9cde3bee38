Namespace DataEntry
Partial Class CheckedInputForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkcsGSTNo As System.Windows.Forms.CheckBox
    Friend WithEvents txtcsGSTNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkcsSrno As System.Windows.Forms.CheckBox
    Friend WithEvents txtcssrNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label12 As System.Windows.Forms.Label
    Friend WithEvents pnlInvoice As System.Windows.Forms.Panel
    Friend WithEvents chkIPartyCT As System.Windows.Forms.CheckBox
    Friend WithEvents txtIPartyCT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkIIGSTRt As System.Windows.Forms.CheckBox
    Friend WithEvents txtIIGSTRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkICGSTRt As System.Windows.Forms.CheckBox
    Friend WithEvents txtICGSTRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkISGSTRt As System.Windows.Forms.CheckBox
    Friend WithEvents txtISGSTRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkIApplRt As System.Windows.Forms.CheckBox
    Friend WithEvents txtIApplRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnIRevChrg As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents chkIHSN As System.Windows.Forms.CheckBox
    Friend WithEvents txtIHSN As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkIrem As System.Windows.Forms.CheckBox
    Friend WithEvents txtIrem As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label14 As System.Windows.Forms.Label
    Friend WithEvents chkIGS As System.Windows.Forms.CheckBox
    Friend WithEvents txtIGS As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkIDiscRt As System.Windows.Forms.CheckBox
    Friend WithEvents txtIDiscRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkIDisc As System.Windows.Forms.CheckBox
    Friend WithEvents txtIDisc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkIAmt As System.Windows.Forms.CheckBox
    Friend WithEvents txtIAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkICessRt As System.Windows.Forms.CheckBox
    Friend WithEvents txtICessRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkICess As System.Windows.Forms.CheckBox
    Friend WithEvents txtICess As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkIGoods As System.Windows.Forms.CheckBox
    Friend WithEvents txtIGoods As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkIPState As System.Windows.Forms.CheckBox
    Friend WithEvents txtIPState As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkIPGstno As System.Windows.Forms.CheckBox
    Friend WithEvents txtIPGstno As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkIRevChrg As System.Windows.Forms.CheckBox
    Friend WithEvents txtIRevChrg As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkIQty As System.Windows.Forms.CheckBox
    Friend WithEvents txtIQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkIParty As System.Windows.Forms.CheckBox
End Class
End Namespace
