Namespace App.Forms
Partial Class OptionsForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkCsVendorId As CheckBox
    Friend WithEvents chkCsCPer As CheckBox
    Friend WithEvents chkCsStd As CheckBox
    Friend WithEvents label56 As Label
    Friend WithEvents chkCsAdd1 As CheckBox
    Friend WithEvents chkCsAdd2 As CheckBox
    Friend WithEvents chkCsCity As CheckBox
    Friend WithEvents chkCsPin As CheckBox
    Friend WithEvents chkCsState As CheckBox
    Friend WithEvents chkCsArea As CheckBox
    Friend WithEvents chkCsMobile As CheckBox
    Friend WithEvents chkCsPan As CheckBox
    Friend WithEvents chkCsGstNo As CheckBox
    Friend WithEvents chkCsStateCode As CheckBox
    Friend WithEvents lblInvoice As Label
    Friend WithEvents pnlInvoice As Panel
    Friend WithEvents cmbItmName As ComboBox
    Friend WithEvents cmbItmHsn As ComboBox
    Friend WithEvents cmbItmCessVal As ComboBox
    Friend WithEvents cmbItmSgRt As ComboBox
    Friend WithEvents cmbItmCgRt As ComboBox
    Friend WithEvents cmbItmIgRt As ComboBox
    Friend WithEvents cmbItmGstRt As ComboBox
    Friend WithEvents cmbItmRate As ComboBox
    Friend WithEvents cmbItmQty As ComboBox
    Friend WithEvents cmbItmUnit As ComboBox
    Friend WithEvents cmbItmAmt As ComboBox
    Friend WithEvents cmbItmDisc As ComboBox
    Friend WithEvents cmbItmTaxable As ComboBox
    Friend WithEvents cmbIPartyCt As ComboBox
    Friend WithEvents cmbIPartyAdd As ComboBox
    Friend WithEvents cmbIPartyState As ComboBox
    Friend WithEvents chkIRemark As CheckBox
    Friend WithEvents cmbRemark As ComboBox
    Friend WithEvents chkIIGstRt As CheckBox
    Friend WithEvents chkICGstRt As CheckBox
    Friend WithEvents chkISGstRt As CheckBox
    Friend WithEvents cmbIPartyNm As ComboBox
    Friend WithEvents cmbInvType As ComboBox
    Friend WithEvents cmbInvNo As ComboBox
    Friend WithEvents cmbInvDate As ComboBox
    Friend WithEvents cmbIPartyPh As ComboBox
    Friend WithEvents cmbIPartyPin As ComboBox
    Friend WithEvents cmbPos As ComboBox
    Friend WithEvents chkIPos As CheckBox
    Friend WithEvents cmbIPartyGstn As ComboBox
    Friend WithEvents chkIInvType As CheckBox
    Friend WithEvents chkIPartyNm As CheckBox
    Friend WithEvents lblInvoiceOpt As Label
    Friend WithEvents chkIGs As CheckBox
    Friend WithEvents chkIDiscRt As CheckBox
    Friend WithEvents chkIDisc As CheckBox
    Friend WithEvents chkIRate As CheckBox
    Friend WithEvents chkIUnit As CheckBox
    Friend WithEvents chkICess As CheckBox
    Friend WithEvents chkIGoods As CheckBox
    Friend WithEvents chkIPState As CheckBox
    Friend WithEvents chkIPGstNo As CheckBox
    Friend WithEvents chkIRevChrg As CheckBox
    Friend WithEvents chkIQty As CheckBox
End Class
End Namespace
