Namespace ValriLio
Partial Class GNewInvoice
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents DtSupply As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TxtLRNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TxtWeight As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TxtFair As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtTaxonChrg As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TxtAddChrg As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TxtTotTax As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents PnlGoods As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As System.Windows.Forms.TextBox
    Friend WithEvents DgGoods As System.Windows.Forms.DataGridView
    Friend WithEvents DgHGName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHGstRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHGUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHGType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHGTypeStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHGSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents BtnPNew As System.Windows.Forms.Button
    Friend WithEvents BtnPMod As System.Windows.Forms.Button
    Friend WithEvents PnlGoodGrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents DgGoodsDet As System.Windows.Forms.DataGridView
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents TxtDiscR As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents TxtDISCV As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtDISCA As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblDISCV As System.Windows.Forms.Label
    Friend WithEvents LblDISCP As System.Windows.Forms.Label
    Friend WithEvents TxtDiscAmtI As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtAmtAftInvDisc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TxtdIGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtdCGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtdSGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtAmtWithTax As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TxtTIGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtTCGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtTSGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtcIGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtcCGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtcSGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtAdChrRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnGRem As System.Windows.Forms.Button
    Friend WithEvents BtnGBack1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnPrintInv As System.Windows.Forms.Button
End Class
End Namespace
