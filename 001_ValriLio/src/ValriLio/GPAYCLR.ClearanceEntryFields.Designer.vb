Namespace ValriLio
Partial Class GPAYCLR
    Inherits System.Windows.Forms.Form

    Friend WithEvents PnlClrEntry As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtCRemark As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents BtnBackClrDetEnt As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtCVoucherNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnClrDetSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TxtGoodsAMT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtCSupnm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents DtCDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtCCustNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents PnlClrDetGrid As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LblCTotPaidAmt As System.Windows.Forms.Label
    Friend WithEvents BtnClrNew As System.Windows.Forms.Button
    Friend WithEvents BtnClrMod As System.Windows.Forms.Button
    Friend WithEvents BtnClrRem As System.Windows.Forms.Button
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlInvDetGrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents DgGoodsDet As System.Windows.Forms.DataGridView
    Friend WithEvents BtnGRem As System.Windows.Forms.Button
    Friend WithEvents PnlInv As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As System.Windows.Forms.TextBox
    Friend WithEvents DgInv As System.Windows.Forms.DataGridView
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents LblSupState As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LblSupGSTNo As System.Windows.Forms.Label
    Friend WithEvents LblCustState As System.Windows.Forms.Label
    Friend WithEvents LblPGstNo As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtCCCAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtCBCAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtCRDAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtCRGAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtCCDAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtCRecAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblBank As System.Windows.Forms.Label
    Friend WithEvents LblChqNo As System.Windows.Forms.Label
    Friend WithEvents DtChqDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ChkInvEntry As System.Windows.Forms.CheckBox
    Friend WithEvents TxtChqNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtBankNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label14 As Label
End Class
End Namespace
