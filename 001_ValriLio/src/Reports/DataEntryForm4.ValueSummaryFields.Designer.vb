Namespace Reports
Partial Class DataEntryForm4
    Inherits System.Windows.Forms.Form

    Friend WithEvents discountPercentLabel As System.Windows.Forms.Label
    Friend WithEvents discountAmountInvBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents amountAfterInvDiscBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents discountAmountLabel As System.Windows.Forms.Label
    Friend WithEvents discountIgstBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents discountCgstBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents discountSgstBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents amountWithTaxBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents amountWithTaxLabel As System.Windows.Forms.Label
    Friend WithEvents totalIgstBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents totalCgstBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents totalSgstBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chargeIgstBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chargeCgstBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chargeSgstBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents addChargeRateBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsRemoveButton As System.Windows.Forms.Button
    Friend WithEvents goodsBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents printInvoiceButton As System.Windows.Forms.Button
    Friend WithEvents valueDetailPanel As System.Windows.Forms.Panel
    Friend WithEvents valueSummaryPanel As System.Windows.Forms.Panel
    Friend WithEvents summaryTaxAmountBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents summaryAddChargeBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents summaryTaxableLabel As System.Windows.Forms.Label
    Friend WithEvents summaryTaxableBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents summaryTotalInvBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents summaryAddChargeLabel As System.Windows.Forms.Label
    Friend WithEvents summaryTaxLabel As System.Windows.Forms.Label
    Friend WithEvents summaryTotalLabel As System.Windows.Forms.Label
    Friend WithEvents dueDateBox As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dueDaysBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents dueDaysLabel As System.Windows.Forms.Label
    Friend WithEvents dueDateLabel As System.Windows.Forms.Label
    Friend WithEvents totalInvValueLabel As System.Windows.Forms.Label
    Friend WithEvents dueHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents supplierNameHelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents supplierHelpLabel As System.Windows.Forms.Label
    Friend WithEvents custNameHelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents custHelpLabel As System.Windows.Forms.Label
    Friend WithEvents paymentLabel As System.Windows.Forms.Label
    Friend WithEvents fromLabel As System.Windows.Forms.Label
    Friend WithEvents toLabel As System.Windows.Forms.Label
    Friend WithEvents printFormatBox As System.Windows.Forms.ComboBox
    Friend WithEvents printFormatLabel As System.Windows.Forms.Label
    Friend WithEvents custSlipPanel As System.Windows.Forms.Panel
    Friend WithEvents custSlipBackButton As mySWTOOL.melraRel.MyButton.StylishButton
End Class
End Namespace
