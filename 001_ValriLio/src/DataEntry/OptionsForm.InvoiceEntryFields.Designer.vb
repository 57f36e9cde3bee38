Namespace DataEntry
Partial Class OptionsForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents chequeSameCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents goodsImageCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents goodsGroupRequiredCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents halfPageLinesTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents jobLabel2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents jobLabel1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents jobLabel2CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents jobLabel1CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents tagLineTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsRoundOffValueComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents itemCodeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents chequeNumberBlankCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents printReceiptLineCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents tdsTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents agentCommissionTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents invoiceEntryButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents invoiceEntryPanel As System.Windows.Forms.Panel
    Friend WithEvents tcTextTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents otcTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents qtcTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents otherCourierCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents quoteCourierCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents printGoodsDescGoodsNameCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents printGoodsDescCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents clubChallanNoCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents printGroupGoodsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents cashPurchaseAccountComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents utFlagCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents interCodeTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents vendorIdTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents companyRateTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents valueRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents rateRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents jobExpenseComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents stDiscountTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ptDiscountTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
