Namespace App.Forms
Partial Class MainForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents ExtraMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtraMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtraMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtraSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExtraButton1 As System.Windows.Forms.Button
    Friend WithEvents ExtraButton2 As System.Windows.Forms.Button
    Friend WithEvents ExtraMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtraMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents jobAnalysisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents exportToItc4GovtSheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gstSalesDueInvoiceLetterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tMenu As System.Windows.Forms.ToolStrip
    Friend WithEvents tAgency As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ExtraMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents agencyCustomerVoucher As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem45 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tSupplierInvoiceRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tPaymentVoucherRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tPaymentDueRegisterToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tAgentCommissionReportToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtraSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tAgencySetupToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tJobwork As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents jobOutwardEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents jobInwardExpenseEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtraSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExtraMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tGarment As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents garmentGoodsHeadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents garmentGoodsEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents garmentGoodsOpeningStockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem48 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents garmentPurchaseInvoiceToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents garmentSalesInvoiceToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem49 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents garmentGoodsSummaryToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tTourOperator As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tourPurchaseInvoice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tourSalesInvoice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem50 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tourDebitNote As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tourCreditNote As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
