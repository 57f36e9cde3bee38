Namespace App.Forms
Partial Class MainForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents expenditureDetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents capitalExpenditureDetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gstSummaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gstStatementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gstSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bankToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents customerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents supplierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents employeeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents expenseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents incomeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fixedAssetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblGSTIn As System.Windows.Forms.Label
    Friend WithEvents summaryLabel1 As System.Windows.Forms.Label
    Friend WithEvents summaryLabel2 As System.Windows.Forms.Label
    Friend WithEvents summaryLabel3 As System.Windows.Forms.Label
    Friend WithEvents summaryLabel4 As System.Windows.Forms.Label
    Friend WithEvents summaryLabel5 As System.Windows.Forms.Label
    Friend WithEvents summaryLabel6 As System.Windows.Forms.Label
    Friend WithEvents summaryLabel7 As System.Windows.Forms.Label
    Friend WithEvents label15 As System.Windows.Forms.Label
    Friend WithEvents label13 As System.Windows.Forms.Label
    Friend WithEvents label12 As System.Windows.Forms.Label
    Friend WithEvents summaryLabel8 As System.Windows.Forms.Label
    Friend WithEvents summaryLabel9 As System.Windows.Forms.Label
    Friend WithEvents summaryLabel10 As System.Windows.Forms.Label
    Friend WithEvents summaryLabel11 As System.Windows.Forms.Label
    Friend WithEvents summaryLabel12 As System.Windows.Forms.Label
    Friend WithEvents summaryPanel1 As System.Windows.Forms.Panel
    Friend WithEvents summaryLabel13 As System.Windows.Forms.Label
    Friend WithEvents summaryLabel14 As System.Windows.Forms.Label
    Friend WithEvents summaryLabel15 As System.Windows.Forms.Label
    Friend WithEvents summaryLabel16 As System.Windows.Forms.Label
    Friend WithEvents label20 As System.Windows.Forms.Label
    Friend WithEvents summaryLabel17 As System.Windows.Forms.Label
    Friend WithEvents hotkeyTool As System.Windows.Forms.ToolStripButton
    Friend WithEvents summaryPanel2 As System.Windows.Forms.Panel
    Friend WithEvents shortcutButton1 As System.Windows.Forms.Button
    Friend WithEvents shortcutButton2 As System.Windows.Forms.Button
    Friend WithEvents btnCNote As System.Windows.Forms.Button
    Friend WithEvents btnSale As System.Windows.Forms.Button
    Friend WithEvents btnDNote As System.Windows.Forms.Button
    Friend WithEvents btnPurc As System.Windows.Forms.Button
    Friend WithEvents btnCRec As System.Windows.Forms.Button
    Friend WithEvents btnCPaid As System.Windows.Forms.Button
    Friend WithEvents btnPSlip As System.Windows.Forms.Button
    Friend WithEvents btnChq As System.Windows.Forms.Button
    Friend WithEvents lblTSale As System.Windows.Forms.Label
    Friend WithEvents label4 As System.Windows.Forms.Label
    Friend WithEvents lblTPurc As System.Windows.Forms.Label
End Class
End Namespace
