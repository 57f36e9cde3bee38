Namespace DataEntry
Partial Class OptionsForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents grid2DecimalCheckBox As CheckBox

    Friend WithEvents inventoryAltBrowseButton As mySWTOOL.melraRel.MyButton.StylishButton

    Friend WithEvents authorisedSignPathTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox

    Friend WithEvents purchaseInvoiceGoodsDetailCheckBox As CheckBox

    Friend WithEvents salesInvoiceGoodsDetailCheckBox As CheckBox

    Friend WithEvents jewelleryChallanPostfixTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox

    Friend WithEvents jewelleryChallanPrefixTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox

    Friend WithEvents goodsTypePanel As Panel

    Friend WithEvents fwpRadioButton As RadioButton

    Friend WithEvents ftrRadioButton As RadioButton

    Friend WithEvents ffgRadioButton As RadioButton

    Friend WithEvents rwRadioButton As RadioButton

    Friend WithEvents salesGoodsSumFlagCheckBox As CheckBox

    Friend WithEvents separatorCheckBox As CheckBox

    Friend WithEvents invoiceMonthCheckBox As CheckBox

    Friend WithEvents micrCode2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox

    Friend WithEvents branchName2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox

    Friend WithEvents accountType2ComboBox As ComboBox

    Friend WithEvents bsrCode2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox

    Friend WithEvents bankName2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox

    Friend WithEvents accountNumber2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox

    Friend WithEvents ifsc2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox

    Friend WithEvents agentCopyCheckBox As CheckBox

    Friend WithEvents goodsCuttingDetailCheckBox As CheckBox

    Friend WithEvents salesPosAllowDiffCheckBox As CheckBox

    Friend WithEvents tcsAccountTextBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox

    Friend WithEvents tcsAccountLabel As Label

    Friend WithEvents tdsAccountTextBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox

    Friend WithEvents tdsAccountLabel As Label

    Friend WithEvents poPostalAddressTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox

    Friend WithEvents invoiceDefaultEditCheckBox As CheckBox

    Friend WithEvents invoiceGoodsCommCheckBox As CheckBox

    Friend WithEvents tcsTypeComboBox As ComboBox

    Friend WithEvents udyamRegNoCheckBox As CheckBox

    Friend WithEvents referOpeningBalancePartyCheckBox As CheckBox

    Friend WithEvents auditTrailCheckBox As CheckBox

    Friend WithEvents dateField As mySWTOOL.melraRel.Mydate1.MyDate

End Class
End Namespace
