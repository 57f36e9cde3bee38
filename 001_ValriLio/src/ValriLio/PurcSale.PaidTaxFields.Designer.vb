Namespace ValriLio
Partial Class PurcSale
    Inherits System.Windows.Forms.Form

    Friend WithEvents RdInvoiceAmt As System.Windows.Forms.RadioButton
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TxtIAMOUNT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DtIDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtIRemark As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DgIPaid As System.Windows.Forms.DataGridView
    Friend WithEvents PnlClrDetEntry As System.Windows.Forms.Panel
    Friend WithEvents BtnClrNew As System.Windows.Forms.Button
    Friend WithEvents BtnClrMod As System.Windows.Forms.Button
    Friend WithEvents BtnClrRem As System.Windows.Forms.Button
    Friend WithEvents BtnBackClrDetGrid As System.Windows.Forms.Button
    Friend WithEvents PnlClrDetGrid As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents DtDue As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtNDays As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnPrintInv As System.Windows.Forms.Button
    Friend WithEvents ChkGoods As System.Windows.Forms.CheckBox
    Friend WithEvents BtnAddDet As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnLessDet As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtGoodsNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtAgentNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TxtAmtTax As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TxtAmtAftDisc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TxtSHEA As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSHEP As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TxtTradAcNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtPartyNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblNewMod As System.Windows.Forms.Label
    Friend WithEvents LblGNewMod As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents CboInvType As System.Windows.Forms.ComboBox
    Friend WithEvents TxtOthInvc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TxtIntrTaxAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PnlLstTax As System.Windows.Forms.Panel
    Friend WithEvents PnlServTax As System.Windows.Forms.Panel
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtSTA As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtSTP As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents txtSEA As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtSEP As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents cboRndType As System.Windows.Forms.ComboBox
    Friend WithEvents btnRefreshEVSrNo As System.Windows.Forms.Button
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents ChkBillType As System.Windows.Forms.CheckBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents CboTAXES1 As System.Windows.Forms.ComboBox
End Class
End Namespace
