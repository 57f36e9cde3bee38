Namespace App.Forms
Partial Class MainForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents toolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripButton15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripButton17 As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripButton16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripButton18 As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripButton14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripMenuItem15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents pdfSignerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents utilityDropDownButton As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents utilityMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents closingBalanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents importsToolStripButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents importExcelIciciBankToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents importExcelSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents importMasterFromEasyOfficeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents importMasterFromEasyVatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents masterDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents masterDataRectifyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripGST As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents openingGoodsEntryToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gstEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents purchaseInvoiceToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents salesInvoiceToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents debitNoteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents creditNoteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents advanceReceivedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator21 As System.Windows.Forms.ToolStripSeparator

End Class
End Namespace
