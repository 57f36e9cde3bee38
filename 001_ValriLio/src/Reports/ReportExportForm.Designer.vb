Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportExportForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents btnExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents chkAdvRec As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutward As System.Windows.Forms.CheckBox
    Friend WithEvents chkInward As System.Windows.Forms.CheckBox
    Friend WithEvents chkDbCr As System.Windows.Forms.CheckBox
    Friend WithEvents btnImport As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents chkAll As System.Windows.Forms.CheckBox
    Friend WithEvents rdPeriod As System.Windows.Forms.RadioButton
    Friend WithEvents rdAnnual As System.Windows.Forms.RadioButton
    Friend WithEvents cboQuarter As System.Windows.Forms.ComboBox
    Friend WithEvents cboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents rdQuarter As System.Windows.Forms.RadioButton
    Friend WithEvents rdMonthly As System.Windows.Forms.RadioButton
    Friend WithEvents label291 As System.Windows.Forms.Label
    Friend WithEvents dtTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents btnViewFile As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents pnlView As System.Windows.Forms.Panel
    Friend WithEvents lblFileDate As System.Windows.Forms.Label
    Friend WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents panel2 As System.Windows.Forms.Panel
    Friend WithEvents rdCsv As System.Windows.Forms.RadioButton
    Friend WithEvents rdExcel As System.Windows.Forms.RadioButton
    Friend WithEvents btnFileLocation As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents label2 As Label
    Friend WithEvents label3 As Label
    Friend WithEvents panel3 As Panel
    Friend WithEvents chkPreInvoice As CheckBox
    Friend WithEvents chkPrintServiceQueue As System.Windows.Forms.CheckBox
End Class
End Namespace
