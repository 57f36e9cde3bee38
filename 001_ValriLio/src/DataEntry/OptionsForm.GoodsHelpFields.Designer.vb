Namespace DataEntry
Partial Class OptionsForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents goodsGstRateWTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsHsnWTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsItemCodeWTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsNameWTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsDetailTTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsTypeTTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsCessRateTTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsGstRateTTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsHsnTTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsItemCodeTTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsNameTTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsTypeTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsTypeCheckBox As CheckBox
    Friend WithEvents goodsDetailTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsCessRateTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsGstRateTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsHsnTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsItemCodeTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsNameTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsGstRateCheckBox As CheckBox
    Friend WithEvents goodsDetailCheckBox As CheckBox
    Friend WithEvents goodsCessRateCheckBox As CheckBox
    Friend WithEvents goodsNameCheckBox As CheckBox
    Friend WithEvents goodsHsnCheckBox As CheckBox
    Friend WithEvents goodsItemCodeCheckBox As CheckBox
    Friend WithEvents goodsHelpColumnCheckBox As CheckBox
    Friend WithEvents invoiceGridCheckBox As CheckBox
    Friend WithEvents duplicateSupplyCheckBox As CheckBox
    Friend WithEvents duplicateCustomerCheckBox As CheckBox
    Friend WithEvents agentCommissionCheckBox As CheckBox
    Friend WithEvents agentCommissionAccountTextBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents groupNameNewLineCheckBox As CheckBox
    Friend WithEvents auditFlagCheckBox As CheckBox
    Friend WithEvents companyFontLabel As Label
    Friend WithEvents changeFontButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents companyFontCheckBox As CheckBox
    Friend WithEvents invoiceFontDialog As FontDialog
    Friend WithEvents agencyCheckBox As CheckBox
    Friend WithEvents garmentCheckBox As CheckBox
    Friend WithEvents jobWorkCheckBox As CheckBox
    Friend WithEvents garmentSetupButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents garmentPanel As Panel
    Friend WithEvents quantityTextBox10 As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
