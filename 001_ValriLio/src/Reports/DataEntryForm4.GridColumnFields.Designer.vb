Namespace Reports
Partial Class DataEntryForm4
    Inherits System.Windows.Forms.Form

    Friend WithEvents _qtyColumn As DataGridViewTextBoxColumn
    Friend WithEvents _rateWoTaxColumn As DataGridViewTextBoxColumn
    Friend WithEvents _totalWoTaxColumn As DataGridViewTextBoxColumn
    Friend WithEvents _goodsDiscountColumn As DataGridViewTextBoxColumn
    Friend WithEvents _discountAmountColumn As DataGridViewTextBoxColumn
    Friend WithEvents _grossWoTaxColumn As DataGridViewTextBoxColumn
    Friend WithEvents _discountAmountInvColumn As DataGridViewTextBoxColumn
    Friend WithEvents _grossWoTaxInvColumn As DataGridViewTextBoxColumn
    Friend WithEvents _cgstColumn As DataGridViewTextBoxColumn
    Friend WithEvents _sgstColumn As DataGridViewTextBoxColumn
    Friend WithEvents _igstColumn As DataGridViewTextBoxColumn
    Friend WithEvents _discountCgstColumn As DataGridViewTextBoxColumn
    Friend WithEvents _discountSgstColumn As DataGridViewTextBoxColumn
    Friend WithEvents _discountIgstColumn As DataGridViewTextBoxColumn
    Friend WithEvents _amountWithTaxColumn As DataGridViewTextBoxColumn
    Friend WithEvents _gstRateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _goodsUnitGridColumn As DataGridViewTextBoxColumn
    Friend WithEvents _sgstRateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _cgstRateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _igstRateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _goodsTotalColumn As DataGridViewTextBoxColumn
    Friend WithEvents _taxableColumn As DataGridViewTextBoxColumn
    Friend WithEvents _goodsRemarkColumn As DataGridViewTextBoxColumn
    Friend WithEvents _goodsColumn As DataGridViewTextBoxColumn
    Friend WithEvents _goodsSrNoGridColumn As DataGridViewTextBoxColumn
    Friend WithEvents _commTypeLabel As Label
    Friend WithEvents _commTypeBox As ComboBox
    Friend WithEvents _commAmountHeaderLabel As Label
    Friend WithEvents _markColumn As DataGridViewCheckBoxColumn
    Friend WithEvents _billTypeTextColumn As DataGridViewTextBoxColumn
    Friend WithEvents _supplierNameColumn As DataGridViewTextBoxColumn
    Friend WithEvents _supplierGstNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents _dateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _dueDateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _billColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyNameGridColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyGstNoGridColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyStateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _amountColumn As DataGridViewTextBoxColumn
    Friend WithEvents _remarkColumn As DataGridViewTextBoxColumn
    Friend WithEvents _amountAfterDiscColumn As DataGridViewTextBoxColumn
    Friend WithEvents _totalTaxGridColumn As DataGridViewTextBoxColumn
    Friend WithEvents _addChargeColumn As DataGridViewTextBoxColumn
    Friend WithEvents _billTypeColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyColumn As DataGridViewTextBoxColumn
    Friend WithEvents _supplierIdColumn As DataGridViewTextBoxColumn
    Friend WithEvents _commAmountColumn As DataGridViewTextBoxColumn
    Friend WithEvents _commTypeColumn As DataGridViewTextBoxColumn
    Friend WithEvents _balesColumn As DataGridViewTextBoxColumn
    Friend WithEvents _transNameColumn As DataGridViewTextBoxColumn
    Friend WithEvents _srNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents _helpHeadLabel As Label
    Friend WithEvents _supplierGroupButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _supplierGroupBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _custGroupButton As mySWTOOL.melraRel.MyButton.StylishButton
End Class
End Namespace
