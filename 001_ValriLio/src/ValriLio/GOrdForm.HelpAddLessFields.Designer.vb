Namespace ValriLio
Partial Class GOrdForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents DgHGType As DataGridViewTextBoxColumn
    Friend WithEvents DgHUType As DataGridViewTextBoxColumn
    Friend WithEvents DgHGSrNo As DataGridViewTextBoxColumn
    Friend WithEvents Label99 As Label
    Friend WithEvents BtnGoodsNew As Button
    Friend WithEvents BtnGoodsModify As Button
    Friend WithEvents PnlParty As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents btnAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnFilter As Button
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As TextBox
    Friend WithEvents Label50 As Label
    Friend WithEvents BtnPNew As Button
    Friend WithEvents BtnPMod As Button
    Friend WithEvents DgPartyH As DataGridView
    Friend WithEvents DgPName As DataGridViewTextBoxColumn
    Friend WithEvents DgPType As DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As DataGridViewTextBoxColumn
    Friend WithEvents DgPGstNoH As DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As DataGridViewTextBoxColumn
    Friend WithEvents DgPArea As DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As DataGridViewTextBoxColumn
    Friend WithEvents BtnGoodsHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtGoodsNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtPartyNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtAParty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnAParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnCPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlAddLs As Panel
    Friend WithEvents CboALTaxRndType5 As ComboBox
    Friend WithEvents CboALTaxRndType4 As ComboBox
    Friend WithEvents CboALTaxRndType3 As ComboBox
    Friend WithEvents CboALTaxRndType2 As ComboBox
    Friend WithEvents CboALTaxRndType1 As ComboBox
    Friend WithEvents Label111 As Label
    Friend WithEvents Label95 As Label
    Friend WithEvents chkGSTMax As CheckBox
    Friend WithEvents TxtALGSTRt5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALGSTRt4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALGSTRt3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALGSTRt2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALGSTRt1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label79 As Label
    Friend WithEvents TxtALigst5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALcgst5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALsgst5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALigst4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALcgst4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
