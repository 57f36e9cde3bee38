Namespace DataEntry
Partial Class ItemSearchForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents addJournalVoucherCheck As CheckBox
    Friend WithEvents removeCashBookCheck As CheckBox
    Friend WithEvents addCashBookCheck As CheckBox
    Friend WithEvents reportBankCheck As CheckBox
    Friend WithEvents reportDayBookCheck As CheckBox
    Friend WithEvents reportJournalVoucherCheck As CheckBox
    Friend WithEvents reportCashCheck As CheckBox
    Friend WithEvents reportOutwardRegisterCheck As CheckBox
    Friend WithEvents reportSalesRegisterCheck As CheckBox
    Friend WithEvents reportStockTradingCheck As CheckBox
    Friend WithEvents reportSalesTaxRegisterCheck As CheckBox
    Friend WithEvents reportVatSalesCheck As CheckBox
    Friend WithEvents seventhLabel As Label
    Friend WithEvents eighthLabel As Label
    Friend WithEvents ninthLabel As Label
End Class
End Namespace
