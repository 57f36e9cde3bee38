Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtSGSTAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtIGSTAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtIGSTRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSGSTRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtCGSTRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtGTOTAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents PnlGoodGrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents LblNAME As System.Windows.Forms.Label
    Friend WithEvents TxtSPartyNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents CboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LbleOpName As System.Windows.Forms.Label
    Friend WithEvents TxteOpName As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents PnlExclTax As System.Windows.Forms.Panel
    Friend WithEvents PnlTaxes As System.Windows.Forms.Panel
    Friend WithEvents ChkShipAddr As System.Windows.Forms.CheckBox
    Friend WithEvents CboSState As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LblPGstNo As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtGSTRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LblExpNo As System.Windows.Forms.Label
    Friend WithEvents TxtExpNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DtExp As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents LblExpDate As System.Windows.Forms.Label
    Friend WithEvents LblExpFormat As System.Windows.Forms.Label
    Friend WithEvents CboExpFormat As System.Windows.Forms.ComboBox
    Friend WithEvents CboGoodsYN As System.Windows.Forms.ComboBox
    Friend WithEvents LblCH_BILL As System.Windows.Forms.Label
    Friend WithEvents PnlInvDet As System.Windows.Forms.Panel
    Friend WithEvents LblGSTRate1 As System.Windows.Forms.Label
    Friend WithEvents TxtGSTRate1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblGstPrc1 As System.Windows.Forms.Label
    Friend WithEvents PnlDbCrNote As System.Windows.Forms.Panel
    Friend WithEvents TxtInvHelp As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblGInvType As System.Windows.Forms.Label
    Friend WithEvents ChkEditTrdAgt As System.Windows.Forms.CheckBox
    Friend WithEvents RdSaleInv As System.Windows.Forms.RadioButton
    Friend WithEvents RdPurcInv As System.Windows.Forms.RadioButton
    Friend WithEvents lblTCess As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents LblTIGST As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents LblTCGST As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents LblTSGST As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents LblTaxable As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents LblTDisc As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents LblTGross As Label
End Class
End Namespace
