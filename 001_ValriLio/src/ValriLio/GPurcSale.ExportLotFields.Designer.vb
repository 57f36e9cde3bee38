Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtGText4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblGText3 As System.Windows.Forms.Label
    Friend WithEvents TxtGText3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblGText2 As System.Windows.Forms.Label
    Friend WithEvents TxtGText2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblGText1 As System.Windows.Forms.Label
    Friend WithEvents TxtGText1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents BtnGOtherDet As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlQtyDed As System.Windows.Forms.Panel
    Friend WithEvents LblQDedVl As System.Windows.Forms.Label
    Friend WithEvents LblQDedRt As System.Windows.Forms.Label
    Friend WithEvents LblQTY1 As System.Windows.Forms.Label
    Friend WithEvents BtnQDedBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtQty1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtDedVal1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtDedRt1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnQDet As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnVerify As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnGDVerify As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTourPNo As System.Windows.Forms.Label
    Friend WithEvents PnlExport As System.Windows.Forms.Panel
    Friend WithEvents TxtShipRefNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents BtnBackExp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtPortLoad As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents TxtPieces As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents TxtShipTerms As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents TxtHawbNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents TxtMawbNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents TxtShipMode As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents TxtWeight As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents TxtPortDest As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtSConsNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents btnVerifyGSTIN As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblGSTINVerify As System.Windows.Forms.Label
    Friend WithEvents txtSalQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblSalQty As System.Windows.Forms.Label
    Friend WithEvents BtnLotDet As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlQDet As System.Windows.Forms.Panel
    Friend WithEvents BtnQdetBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblLotTitle As System.Windows.Forms.Label
    Friend WithEvents PnlLotGrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents TxtTotLQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnLMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents BtnLNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtLSearch As System.Windows.Forms.TextBox
    Friend WithEvents BtnQRem As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgLotDet As System.Windows.Forms.DataGridView
    Friend WithEvents PnlLEntry As System.Windows.Forms.Panel
    Friend WithEvents LblLotRem As System.Windows.Forms.Label
End Class
End Namespace
