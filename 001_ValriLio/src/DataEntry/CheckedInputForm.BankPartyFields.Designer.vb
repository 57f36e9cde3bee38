Namespace DataEntry
    Partial Class CheckedInputForm
        Inherits System.Windows.Forms.Form

        Friend WithEvents chkCRDB As CheckBox
        Friend WithEvents txtCRDB As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents chkChQNo As CheckBox
        Friend WithEvents txtChqNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents chkTransID As CheckBox
        Friend WithEvents txtTransID As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents chkRem As CheckBox
        Friend WithEvents txtRem As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents chkBalance As CheckBox
        Friend WithEvents txtBalance As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents dgFormNm As DataGridViewTextBoxColumn
        Friend WithEvents dgSrno As DataGridViewTextBoxColumn
        Friend WithEvents chkCrAmt As CheckBox
        Friend WithEvents txtCredit As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents pnlBank As Panel
        Friend WithEvents pnlCustSup As Panel
        Friend WithEvents chkPGType As CheckBox
        Friend WithEvents txtPGType As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents chkcsEmail As CheckBox
        Friend WithEvents txtcsEmail As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents chkcsPhone As CheckBox
        Friend WithEvents txtcsPhone As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents chkcsVendorid As CheckBox
        Friend WithEvents txtcsVendorid As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents chkcsCPer As CheckBox
        Friend WithEvents txtcsCPer As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents chkcsSTD As CheckBox
        Friend WithEvents txtcsSTD As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents label10 As Label
        Friend WithEvents chkcsState As CheckBox
        Friend WithEvents txtcsState As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents chkcsAdd2 As CheckBox
        Friend WithEvents txtcsAdd2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents chkcsMobno As CheckBox
        Friend WithEvents txtcsMobno As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents chkcsName As CheckBox
        Friend WithEvents txtcsName As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents chkcsAdd1 As CheckBox
        Friend WithEvents txtcsAdd1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents chkcsArea As CheckBox
        Friend WithEvents txtcsArea As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents chkcsCity As CheckBox
        Friend WithEvents txtcsCity As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents chkcsPIn As CheckBox
        Friend WithEvents txtcsPIN As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents chkcsPAN As CheckBox
        Friend WithEvents txtcsPAN As mySWTOOL.melraRel.myTextbox1.MyTextbox
    End Class
End Namespace
