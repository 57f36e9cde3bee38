Namespace App
Partial Class ExportForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents MainGrid As System.Windows.Forms.DataGridView
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents GridPanel As System.Windows.Forms.Panel
    Friend WithEvents DetailGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ImportPanel As System.Windows.Forms.Panel
    Friend WithEvents ImportButton As System.Windows.Forms.Button
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents PathTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PathCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents DetailSearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DetailGridPanel As System.Windows.Forms.Panel
    Friend WithEvents MainGridPanel As System.Windows.Forms.Panel
    Friend WithEvents AisPanel As System.Windows.Forms.Panel
    Friend WithEvents SftButton As System.Windows.Forms.Button
    Friend WithEvents TdsTcsButton As System.Windows.Forms.Button
    Friend WithEvents OtherInfoButton As System.Windows.Forms.Button
    Friend WithEvents DemandButton As System.Windows.Forms.Button
    Friend WithEvents PayTaxesButton As System.Windows.Forms.Button
    Friend WithEvents AisImportButton As System.Windows.Forms.Button
    Friend WithEvents DetailSearchLabel As System.Windows.Forms.Label
    Friend WithEvents RefundButton As System.Windows.Forms.Button
    Friend WithEvents ImportAssesseePanel As System.Windows.Forms.Panel
    Friend WithEvents AssessmentYearLabel As System.Windows.Forms.Label
    Friend WithEvents PanLabel As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents AssesseeLabel As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents FullDetailCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AisPdfButton As System.Windows.Forms.Button
    Friend WithEvents TisPdfButton As System.Windows.Forms.Button
    Friend WithEvents TotalOtherLabel As System.Windows.Forms.Label
    Friend WithEvents TotalRefundLabel As System.Windows.Forms.Label
    Friend WithEvents TotalDemandLabel As System.Windows.Forms.Label
    Friend WithEvents TotalPayTaxLabel As System.Windows.Forms.Label
    Friend WithEvents TotalSftLabel As System.Windows.Forms.Label
    Friend WithEvents TotalTdsLabel As System.Windows.Forms.Label
    Friend WithEvents LockedFileCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ExcelReportButton As System.Windows.Forms.Button
    Friend WithEvents DownloadButton As System.Windows.Forms.Button
    Friend WithEvents WaitLabel As System.Windows.Forms.Label
    Friend WithEvents DetailCsvButton As System.Windows.Forms.Button
    Friend WithEvents MainCsvButton As System.Windows.Forms.Button
    Friend WithEvents ClearAisDataButton As System.Windows.Forms.Button
    Friend WithEvents BottomButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents TisButton As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TisRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents AisTwoRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents AisOneRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents QuickDataButton As System.Windows.Forms.Button
End Class
End Namespace
