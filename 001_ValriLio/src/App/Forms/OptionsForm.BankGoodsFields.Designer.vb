Namespace App.Forms
Partial Class OptionsForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkIParty As CheckBox
    Friend WithEvents chkIGdRate As CheckBox
    Friend WithEvents chkIGstRt As CheckBox
    Friend WithEvents chkIPType As CheckBox
    Friend WithEvents label32 As Label
    Friend WithEvents chkINo As CheckBox
    Friend WithEvents chkIDate As CheckBox
    Friend WithEvents cmbItmCessRt As ComboBox
    Friend WithEvents pnlBank As Panel
    Friend WithEvents cmbTransDate As ComboBox
    Friend WithEvents cmbAmt1 As ComboBox
    Friend WithEvents cmbValueDate As ComboBox
    Friend WithEvents cmbBalance As ComboBox
    Friend WithEvents cmbSrNo As ComboBox
    Friend WithEvents cmbAmt As ComboBox
    Friend WithEvents cmbParty As ComboBox
    Friend WithEvents cmbRem As ComboBox
    Friend WithEvents cmbChqNo As ComboBox
    Friend WithEvents cmbType As ComboBox
    Friend WithEvents cmbTransId As ComboBox
    Friend WithEvents chkAmt1 As CheckBox
    Friend WithEvents chkBalance As CheckBox
    Friend WithEvents chkChqNo As CheckBox
    Friend WithEvents chkTransDate As CheckBox
    Friend WithEvents chkRem As CheckBox
    Friend WithEvents chkType As CheckBox
    Friend WithEvents chkAmt As CheckBox
    Friend WithEvents chkParty As CheckBox
    Friend WithEvents chkValueDate As CheckBox
    Friend WithEvents chkTransId As CheckBox
    Friend WithEvents chkSrNo As CheckBox
    Friend WithEvents label33 As Label
    Friend WithEvents cmbCrDb As ComboBox
    Friend WithEvents chkCrDb As CheckBox
    Friend WithEvents pnlGoods As Panel
    Friend WithEvents cmbGoodsGroup As ComboBox
    Friend WithEvents cmbGoodsOpStock As ComboBox
    Friend WithEvents cmbGName As ComboBox
    Friend WithEvents cmbGSaleRt As ComboBox
    Friend WithEvents cmbGHsn As ComboBox
    Friend WithEvents cmbGoodsDet As ComboBox
    Friend WithEvents cmbGSrno As ComboBox
    Friend WithEvents cmbGoodsUnit As ComboBox
    Friend WithEvents cmbGoodsRem As ComboBox
    Friend WithEvents cmbGMrp As ComboBox
    Friend WithEvents cmbGoodsGstRate As ComboBox
    Friend WithEvents cmbGType As ComboBox
    Friend WithEvents cmbGPurcRt As ComboBox
    Friend WithEvents chkGSrno As CheckBox
    Friend WithEvents chkGoodsGroup As CheckBox
    Friend WithEvents chkGType As CheckBox
    Friend WithEvents chkGoodsRem As CheckBox
    Friend WithEvents chkGoodsDet As CheckBox
    Friend WithEvents chkGSalert As CheckBox
    Friend WithEvents chkGMrp As CheckBox
    Friend WithEvents chkGName As CheckBox
    Friend WithEvents chkGPurcRt As CheckBox
End Class
End Namespace
