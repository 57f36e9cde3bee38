Namespace ValriLio
Partial Class ImpFormat
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtIHSN As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkIrem As System.Windows.Forms.CheckBox
    Friend WithEvents TxtIrem As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ChkIGS As System.Windows.Forms.CheckBox
    Friend WithEvents TxtIGS As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkIDiscRt As System.Windows.Forms.CheckBox
    Friend WithEvents TxtIDiscRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkIDisc As System.Windows.Forms.CheckBox
    Friend WithEvents TxtIDisc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkIAmt As System.Windows.Forms.CheckBox
    Friend WithEvents TxtIAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkICessRt As System.Windows.Forms.CheckBox
    Friend WithEvents TxtICessRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkICess As System.Windows.Forms.CheckBox
    Friend WithEvents TxtICess As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkIGoods As System.Windows.Forms.CheckBox
    Friend WithEvents TxtIGoods As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkIPState As System.Windows.Forms.CheckBox
    Friend WithEvents TxtIPState As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkIPGstno As System.Windows.Forms.CheckBox
    Friend WithEvents TxtIPGstno As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkIRevChrg As System.Windows.Forms.CheckBox
    Friend WithEvents TxtIRevChrg As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkIQty As System.Windows.Forms.CheckBox
    Friend WithEvents TxtIQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkIParty As System.Windows.Forms.CheckBox
    Friend WithEvents TxtIParty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkIGdRate As System.Windows.Forms.CheckBox
    Friend WithEvents TxtIGdRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkIUnit As System.Windows.Forms.CheckBox
    Friend WithEvents TxtIUnit As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkIGSTRt As System.Windows.Forms.CheckBox
    Friend WithEvents TxtIGSTRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkIPTYpe As System.Windows.Forms.CheckBox
    Friend WithEvents TxtIPTYpe As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BtnInvDate As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkIInvType As System.Windows.Forms.CheckBox
    Friend WithEvents TxtIInvType As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkINo As System.Windows.Forms.CheckBox
    Friend WithEvents TxtINo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkIDate As System.Windows.Forms.CheckBox
    Friend WithEvents TxtIDate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnIPartyRegType As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnInvType As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlGoods As Panel
    Friend WithEvents ChkGType As CheckBox
    Friend WithEvents TxtGType As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkgRem As CheckBox
    Friend WithEvents TxtgRem As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkgDet As CheckBox
    Friend WithEvents TxtgDet As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkGSALERT As CheckBox
End Class
End Namespace
