Namespace App
Partial Class EntryForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkSTax As CheckBox
    Friend WithEvents chkEWealth As CheckBox
    Friend WithEvents chkEAudit As CheckBox
    Friend WithEvents chkETds As CheckBox
    Friend WithEvents chkEVat As CheckBox
    Friend WithEvents chkETax As CheckBox
    Friend WithEvents label24 As Label
    Friend WithEvents label9 As Label
    Friend WithEvents pnlRunkey As Panel
    Friend WithEvents lblOldUpdate As Label
    Friend WithEvents txtSrNo As Label
    Friend WithEvents chkVCLR As CheckBox
    Friend WithEvents chkOCLR As CheckBox
    Friend WithEvents label17 As Label
    Friend WithEvents txtvSrNo As Label
    Friend WithEvents label16 As Label
    Friend WithEvents pT As PictureBox
    Friend WithEvents pE As PictureBox
    Friend WithEvents pA As PictureBox
    Friend WithEvents xlblAmount As Label
    Friend WithEvents pS As PictureBox
    Friend WithEvents pR As PictureBox
    Friend WithEvents label14 As Label
    Friend WithEvents pC As PictureBox
    Friend WithEvents pV As PictureBox
    Friend WithEvents pX As PictureBox
    Friend WithEvents btnGenRunkey As Button
    Friend WithEvents rchkeXbrl As CheckBox
    Friend WithEvents rChkECma As CheckBox
    Friend WithEvents rChkEROC As CheckBox
    Friend WithEvents checkBox5 As CheckBox
    Friend WithEvents rChkSTax As CheckBox
    Friend WithEvents rChkEAudit As CheckBox
    Friend WithEvents rChkETds As CheckBox
    Friend WithEvents rChkEVat As CheckBox
    Friend WithEvents rChkETax As CheckBox
    Friend WithEvents pnlEntrMain As Panel
    Friend WithEvents chkNeedtoCheck As CheckBox
    Friend WithEvents label25 As Label
    Friend WithEvents cboCurrYear As ComboBox
    Friend WithEvents pnlInvoice As Panel
    Friend WithEvents txtGCat6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGCat5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGCat4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGCat3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGCat2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGCat1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtAVat As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtVat As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtSShe As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtSCess As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtStax As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label38 As Label
    Friend WithEvents label37 As Label
    Friend WithEvents txtTotTax As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
