Namespace DataEntry
Partial Class OptionsForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents label2DateCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents medicineBatchCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents goodsNameClubCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents label2DecimalTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label1DecimalTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label1NumberCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents label2NumberCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents purchaseRateCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents goodsNotBlankCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents deliveryChallanTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents tdsTotalCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents clearInvoiceCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents companyOurTextBox As System.Windows.Forms.TextBox
    Friend WithEvents printItemCode2CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents printItemCode1CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents copyPreviousYearSetupButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents vehicleNumberTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents jobExpenseRateCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents updateRatePrintCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents partyTextBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents partyLabel As System.Windows.Forms.Label
    Friend WithEvents colorTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents modelTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents packagesTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents proformaTitleTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents quotationTitleTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents bankReconDateCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents remarksFocusCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents hp2CopyCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents tcForHpTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents tcForCashTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents productMarginCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents jewelleryWorkDetailCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents dcStockInCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents logisticText11TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents logisticText10TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents bindPartyStockGridCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents vehicleInfoTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents printHeaderOriginalCheckBox As System.Windows.Forms.CheckBox
End Class
End Namespace
