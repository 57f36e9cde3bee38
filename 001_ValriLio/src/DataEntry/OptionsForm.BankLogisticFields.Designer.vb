Namespace DataEntry
Partial Class OptionsForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents viewAllGoodsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents partyGoodsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents labelDateTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents bankOtherDetailsButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents bankOtherDetailsPanel As System.Windows.Forms.Panel
    Friend WithEvents micrCodeTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents bankBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents branchNameTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents accountTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents bsrCodeTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents invoiceBottomTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents logisticPanel As System.Windows.Forms.Panel
    Friend WithEvents logisticDate1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents logisticText9TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents logisticNumber1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents logisticText8TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents logisticText7TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents logisticText6TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents logisticText5TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents logisticText4TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents logisticText3TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents logisticText2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents logisticText1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents logisticDetailButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents logisticBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents logisticLabel As System.Windows.Forms.Label
    Friend WithEvents logisticComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents printInvoiceGroupCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents cashInvoiceClearCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents invoiceEntryMonthCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents orderQuantityFormatComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents labelPadQuotationCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents labelPadOrderCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents invoiceRemarkTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
