Namespace App.Forms
Partial Class MainForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents stockFormalAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents label37 As System.Windows.Forms.Label
    Friend WithEvents label38 As System.Windows.Forms.Label
    Friend WithEvents salesInvoiceLogisticToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnStateCode As System.Windows.Forms.Button
    Friend WithEvents pnlPSCashCr As System.Windows.Forms.Panel
    Friend WithEvents lblTotSCr As System.Windows.Forms.Label
    Friend WithEvents lblTotSCash As System.Windows.Forms.Label
    Friend WithEvents lblTotPCr As System.Windows.Forms.Label
    Friend WithEvents lblTotPCash As System.Windows.Forms.Label
    Friend WithEvents label39 As System.Windows.Forms.Label
    Friend WithEvents label40 As System.Windows.Forms.Label
    Friend WithEvents lblPSCashCr As System.Windows.Forms.Label
    Friend WithEvents goodsLotDetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents horizontalEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents verticalEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents arWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem52 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents auLwgOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents auLwgNToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator53 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents manufacturingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents vWindowButton As System.Windows.Forms.Button
    Friend WithEvents chkOldYrDue As System.Windows.Forms.CheckBox
    Friend WithEvents auLxjLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblUsrName As System.Windows.Forms.Label
    Friend WithEvents pWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents acWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents auLxjLButton As System.Windows.Forms.Button
    Friend WithEvents lblTotJCr As System.Windows.Forms.Label
    Friend WithEvents lblTotJCash As System.Windows.Forms.Label
    Friend WithEvents ajToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bmToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ledgerBookToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents salesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents purchaseToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chequeBookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents secondaryDetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cashPaidToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cashReceivedToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents journalVoucherToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents noteWriterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
End Namespace
