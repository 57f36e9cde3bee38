Namespace DataEntry
Partial Class OptionsForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents salesInvoiceDiscountCheckBox As CheckBox
    Friend WithEvents purchaseInvoiceDiscountCheckBox As CheckBox
    Friend WithEvents helpButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents helpSetupPanel As Panel
    Friend WithEvents partyHelpColumnPanel As Panel
    Friend WithEvents partyGstTypeWTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyGstTypeTTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyCityWTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyStateWTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyAreaWTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyBalanceWTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyGstNoWTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyTypeWTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyNameWTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyStateTTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyCityTTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyAreaTTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyBalanceTTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyGstNoTTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyTypeTTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyNameTTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyGstTypeTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyGstTypeCheckBox As CheckBox
    Friend WithEvents partyCityTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyTypeTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyGstNoTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyNameTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyCityCheckBox As CheckBox
    Friend WithEvents partyNameCheckBox As CheckBox
    Friend WithEvents partyTypeCheckBox As CheckBox
    Friend WithEvents partyGstNoCheckBox As CheckBox
    Friend WithEvents partyAreaCheckBox As CheckBox
    Friend WithEvents partyBalanceCheckBox As CheckBox
    Friend WithEvents partyBalanceTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyStateTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyStateCheckBox As CheckBox
    Friend WithEvents partyAreaTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyHelpColumnCheckBox As CheckBox
    Friend WithEvents goodsHelpColumnPanel As Panel
    Friend WithEvents goodsTypeWTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsDetailWTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsCessRateWTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
