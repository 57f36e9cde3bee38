Namespace App.Forms
Partial Class MainForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents dgGSColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgGSCess As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgGSNetVAl As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgGSDescrID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgGSSrno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtGSSearch As System.Windows.Forms.TextBox
    Friend WithEvents label58 As System.Windows.Forms.Label
    Friend WithEvents toolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnSoftwareHelp As System.Windows.Forms.Button
    Friend WithEvents exportToGstr4AnnualGovtSheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents exportToCmp08SheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem56 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents eInvoiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents importMasterFromDalroRoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem57 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents importGstr2AGovtExcelSheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents eInvoiceToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSoftwareVideo As System.Windows.Forms.Button
    Friend WithEvents supplierRateComparisionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gstReturnSummaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents reportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem58 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripMenuItem59 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem60 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents retunStatusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents onlineDataCollectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents form26ASToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents annualIncomeStatementAistisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripMenuItem61 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents eInvoiceToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ewayBillToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem62 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripMenuItem63 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripMenuItem28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripMenuItem30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem33 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents salesMsmeDueRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
End Namespace
