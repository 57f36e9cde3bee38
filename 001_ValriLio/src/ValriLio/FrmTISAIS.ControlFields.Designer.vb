Namespace ValriLio
Partial Class FrmTISAIS
    Inherits System.Windows.Forms.Form

    Friend WithEvents dgMain As System.Windows.Forms.DataGridView
    Friend WithEvents btnclose As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlGrid As System.Windows.Forms.Panel
    Friend WithEvents DgDetail As System.Windows.Forms.DataGridView
    Friend WithEvents PnlImport As System.Windows.Forms.Panel
    Friend WithEvents BtnImport As System.Windows.Forms.Button
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents txtPath As System.Windows.Forms.TextBox
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents TxtDSearch As System.Windows.Forms.TextBox
    Friend WithEvents PnlDGrid As System.Windows.Forms.Panel
    Friend WithEvents PnlMGrid As System.Windows.Forms.Panel
    Friend WithEvents PnlAIS As System.Windows.Forms.Panel
    Friend WithEvents BtnAISSFT As System.Windows.Forms.Button
    Friend WithEvents BtnAISTDSTCS As System.Windows.Forms.Button
    Friend WithEvents BtnAISotherInfo As System.Windows.Forms.Button
    Friend WithEvents BtnAISDemand As System.Windows.Forms.Button
    Friend WithEvents BtnAISPayTaxes As System.Windows.Forms.Button
    Friend WithEvents BtnAISImport As System.Windows.Forms.Button
    Friend WithEvents LblDSearch As System.Windows.Forms.Label
    Friend WithEvents BtnAISRefund As System.Windows.Forms.Button
    Friend WithEvents PnlImpAssDet As System.Windows.Forms.Panel
    Friend WithEvents LblAssYear As System.Windows.Forms.Label
    Friend WithEvents LblPAN As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblAssessee As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ChkFullDet As System.Windows.Forms.CheckBox
    Friend WithEvents btnAISPdf As System.Windows.Forms.Button
    Friend WithEvents btnTISPdf As System.Windows.Forms.Button
    Friend WithEvents LblTotOther As System.Windows.Forms.Label
    Friend WithEvents LblTotRefund As System.Windows.Forms.Label
    Friend WithEvents LblTotDemand As System.Windows.Forms.Label
    Friend WithEvents LblTotPayTax As System.Windows.Forms.Label
    Friend WithEvents LblTotSFT As System.Windows.Forms.Label
    Friend WithEvents LblTotTDS As System.Windows.Forms.Label
    Friend WithEvents chkLockedfiled As System.Windows.Forms.CheckBox
    Friend WithEvents btnExcelRep As System.Windows.Forms.Button
    Friend WithEvents btnDownload As System.Windows.Forms.Button
    Friend WithEvents lblWait As System.Windows.Forms.Label
    Friend WithEvents btnDcsv As System.Windows.Forms.Button
    Friend WithEvents btnMCSV As System.Windows.Forms.Button
    Friend WithEvents btnClearAISData As System.Windows.Forms.Button
    Friend WithEvents pnlBButton As System.Windows.Forms.Panel
    Friend WithEvents btnTIS As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RdTIS As System.Windows.Forms.RadioButton
    Friend WithEvents RdAIS2 As System.Windows.Forms.RadioButton
    Friend WithEvents RdAIS1 As System.Windows.Forms.RadioButton
    Friend WithEvents btnQuickDataAISTIS As System.Windows.Forms.Button
    Friend WithEvents LblTISCnt As System.Windows.Forms.Label
    Friend WithEvents LblInfoCd As System.Windows.Forms.Label
    Friend WithEvents CboInfoCd As System.Windows.Forms.ComboBox
    Friend WithEvents lblTotPrmt As System.Windows.Forms.Label
    Friend WithEvents LblFtot As System.Windows.Forms.Label
    Friend WithEvents btnExportDividend As System.Windows.Forms.Button
    Friend WithEvents btnExportCapitalGainSheet As System.Windows.Forms.Button
    Friend WithEvents cboAssYear As ComboBox
    Friend WithEvents btnProceedAY As Button
    Friend WithEvents Label2 As Label
End Class
End Namespace
