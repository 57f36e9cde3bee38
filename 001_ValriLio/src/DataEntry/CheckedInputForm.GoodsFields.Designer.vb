Namespace DataEntry
Partial Class CheckedInputForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtIParty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkIGdRate As CheckBox
    Friend WithEvents txtIGdRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkIUnit As CheckBox
    Friend WithEvents txtIUnit As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkIGSTRt As CheckBox
    Friend WithEvents txtIGSTRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkIPTYpe As CheckBox
    Friend WithEvents txtIPTYpe As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label11 As Label
    Friend WithEvents btnInvDate As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents chkIInvType As CheckBox
    Friend WithEvents txtIInvType As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkINo As CheckBox
    Friend WithEvents txtINo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkIDate As CheckBox
    Friend WithEvents txtIDate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnGoodsType As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnInvType As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents invoiceColPanel As System.Windows.Forms.Panel
    Friend WithEvents chkGType As CheckBox
    Friend WithEvents txtGType As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkgRem As CheckBox
    Friend WithEvents txtgRem As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkgDet As CheckBox
    Friend WithEvents txtgDet As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkgSaleRt As CheckBox
    Friend WithEvents txtgSaleRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkGMRP As CheckBox
    Friend WithEvents txtgMRP As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkGName As CheckBox
    Friend WithEvents txtGName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkgPurcRt As CheckBox
    Friend WithEvents txtgPurcRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkgUnit As CheckBox
    Friend WithEvents txtgUnit As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkgICode As CheckBox
    Friend WithEvents txtgICode As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkgGSTRate As CheckBox
    Friend WithEvents txtgGSTRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkGhsn As CheckBox
    Friend WithEvents txtGhsn As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkGSrno As CheckBox
    Friend WithEvents txtGSrno As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label13 As Label
    Friend WithEvents mapColSetupPanel As System.Windows.Forms.Panel
End Class
End Namespace
