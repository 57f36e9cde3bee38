Namespace DataEntry
Partial Class OptionsForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents quantityDeductCheckBox As CheckBox
    Friend WithEvents quantityFormulaCheckBox As CheckBox
    Friend WithEvents tourAccountComboBox As ComboBox
    Friend WithEvents tourCheckBox As CheckBox
    Friend WithEvents addressOptionComboBox As ComboBox
    Friend WithEvents titleChangeButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents titleChangePanel As Panel
    Friend WithEvents businessLineTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents supplierTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents customerTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents transporterTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents titleBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents labelTotal2CheckBox As CheckBox
    Friend WithEvents labelTotal1CheckBox As CheckBox
    Friend WithEvents labelPadAddressCheckBox As CheckBox
    Friend WithEvents goodsFirstColumnCheckBox As CheckBox
    Friend WithEvents goodsFirstColumnComboBox As ComboBox
    Friend WithEvents quantityDetailCheckBox As CheckBox
    Friend WithEvents labelNumber1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents labelText3TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents labelText2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents labelText1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents copySetupButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents copyOldPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents copyExitButton As Button
    Friend WithEvents copyOkButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents companyComboBox As ComboBox
    Friend WithEvents labelPrintQtyColumnCheckBox As CheckBox
    Friend WithEvents labelPrintQtyCheckBox As CheckBox
    Friend WithEvents labelDescription1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents multiPageCheckBox As CheckBox
    Friend WithEvents printGoodsDescGoodsNameChangeCheckBox As CheckBox
    Friend WithEvents jewelleryCheckBox As CheckBox
    Friend WithEvents jewelleryOtherChargeTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents invoiceBorderCheckBox As CheckBox
End Class
End Namespace
