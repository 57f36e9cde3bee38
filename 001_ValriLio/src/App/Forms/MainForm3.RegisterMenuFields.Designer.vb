Namespace App.Forms
Partial Class MainForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents tokenFormRToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gstTaxRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents avWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents awWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents oherInwardOutwardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents abWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents reportsGroupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gstGoodsAnalysisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents groupMaxEndToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents groupLowEndToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents groupAllMaxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents groupAllLowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gstSaleRegisterAgeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gstSalesInvoiceDueRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents geberalLedgerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents byWidthToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents journalRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cashBookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bankBookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents byWindowQToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents salesRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents outstandingRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents purchaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents salesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stockReportsTraderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents vatRegisterPurchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents vatRegisterSalesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents serviceTaxRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents jWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents akWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents goodsFormulaMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem38 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator39 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents serviceTaxSummaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents vatSummaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents vatServiceTaxSummaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents vatCsvReturnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents orderFormToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents quotationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
