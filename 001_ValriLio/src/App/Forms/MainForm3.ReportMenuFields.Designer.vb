Namespace App.Forms
Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each field is declared WithEvents, so a method in this class can bind to it with a Handles
    ''' clause. Assigning a different item to the field moves those handlers from the old item to
    ''' the new one, and setting it to Nothing detaches them.
    ''' </summary>
    Friend WithEvents toolStripMenuItem10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripMenuItem21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tdsDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem39 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents partyMasterSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents partyMasterReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bqReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripMenuItem35 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents salesInvoiceDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents purchaseInvoiceDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents outstandingSalesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents outstandingPurchaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents gstPurchaseRegisterAgentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gstPurchaseDueRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents agentCommissionReportPurchaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ajReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents alReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents agencyModuleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents supplierInvoiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents customerPaymentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents depreciationStatementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' This field is a ToolStripDropDownButton rather than a ToolStripMenuItem. Clicking it shows
    ''' its DropDownItems list, and changing its type would break any Handles clause that expects
    ''' button-specific events.
    ''' </summary>
    Friend WithEvents reportsDropDownButton As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents dropDownToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dropDownSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents auReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents agReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents aiSizedReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents aiLowReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents exportToGstr4GovtSheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents aqFirstReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents purchaseToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dropDownSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents afReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dropDownSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents aoFirstReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents aoThirdReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents aoSecondReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem44 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lastDropDownToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
