Namespace ValriLio
''' <summary>
''' The GST statement window that MDISAcc's GST STATEMENT item opens: the month (CboMonth, April to
''' March) and the kind of statement (RdSummary, RdSemi rate-wise, RdDet document-wise) that
''' GSTStatement reads; Proceed prints it through PrintOpt (PRN_GSTSTATEMENT ->
''' GSTStatement.PrintStatement). GSTsummaryRep is PrintOpt's PRN_GSTSUMMARY (MDISAcc's GST
''' SUMMARY). Written from its callers: the repository holds no file of this form.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class REPGST
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblTitle As Label
    Friend WithEvents CboMonth As ComboBox
    Friend WithEvents RdSummary As RadioButton
    Friend WithEvents RdSemi As RadioButton
    Friend WithEvents RdDet As RadioButton
    Friend WithEvents BtnProceed As Button
    Friend WithEvents btn_exit As Button

    Private Sub InitializeComponent()
        Me.LblTitle = New Label()
        Me.CboMonth = New ComboBox()
        Me.RdSummary = New RadioButton()
        Me.RdSemi = New RadioButton()
        Me.RdDet = New RadioButton()
        Me.BtnProceed = New Button()
        Me.btn_exit = New Button()
        Me.SuspendLayout()
        Me.LblTitle.Text = "GST STATEMENT" : Me.LblTitle.Location = New Point(12, 12) : Me.LblTitle.AutoSize = True
        Me.CboMonth.DropDownStyle = ComboBoxStyle.DropDownList : Me.CboMonth.Location = New Point(12, 40) : Me.CboMonth.Size = New Size(200, 21)
        Me.RdSummary.Text = "Summary" : Me.RdSummary.Location = New Point(12, 70) : Me.RdSummary.Checked = True
        Me.RdSemi.Text = "Semi-summary (rate-wise)" : Me.RdSemi.Location = New Point(12, 95) : Me.RdSemi.AutoSize = True
        Me.RdDet.Text = "Detail" : Me.RdDet.Location = New Point(12, 120)
        Me.BtnProceed.Text = "Proceed" : Me.BtnProceed.Location = New Point(12, 150) : Me.BtnProceed.Size = New Size(95, 25)
        Me.btn_exit.Text = "Exit" : Me.btn_exit.Location = New Point(117, 150) : Me.btn_exit.Size = New Size(95, 25)
        Me.ClientSize = New Size(230, 190)
        Me.Controls.AddRange(New Control() {Me.LblTitle, Me.CboMonth, Me.RdSummary, Me.RdSemi, Me.RdDet, Me.BtnProceed, Me.btn_exit})
        Me.KeyPreview = True
        Me.Name = "REPGST"
        Me.Text = "GST Statement"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Private Sub REPGST_Load(sender As Object, e As EventArgs) Handles Me.Load
        MDISAcc.tStripNeMo.Text = LblTitle.Text
        FillMonthList(CboMonth)
        CboMonth.SelectedIndex = 0
    End Sub

    Private Sub REPGST_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        MDISAcc.ToolStrip2.Visible = True
    End Sub

    Private Sub REPGST_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then e.Handled = True : Me.Close()
    End Sub

    ''' <summary>The statement's month (calendar month number, as FillReportArr compares it).</summary>
    Private Sub CboMonth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboMonth.SelectedIndexChanged
        GSTStatement.GMonthId = GetMonthNo(CboMonth.SelectedIndex)
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        plbs.ViewReport(plbs.PRN_GSTSTATEMENT, Me, True, False, False)
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The GST summary of the year: a line a month (April to March) with the outward supplies and
    ''' their tax (reverse charge included), the input tax credit and the tax payable.
    ''' </summary>
    Public Sub GSTsummaryRep()
        plbs.filestr += GSTStatement.StartHtmlTable("TBSummary", 690, -1, 1, "#FFFFFF")
        plbs.filestr += "<tr><th colspan=6>" & CompArr(CNAME) & " - GST SUMMARY " & CurrYear & "-" & (CurrYear + 1) & "</th></tr>"
        plbs.filestr += "<tr><th>Month</th><th>Outward taxable</th><th>Output tax</th><th>Inward taxable</th><th>Input tax credit</th><th>Tax payable</th></tr>"
        Dim xTot(4) As Double
        For xIdx As Integer = 0 To 11
            GSTStatement.FillReportArr(GSTStatement.GPartyId, GetMonthNo(xIdx))
            Dim xRow As Object = GSTStatement.GRepArr(1)
            Dim xVal() As Double = {xRow(51), xRow(52) + xRow(53) + xRow(54) + xRow(55) + xRow(192) + xRow(193) + xRow(194) + xRow(195), xRow(56), xRow(197) + xRow(198) + xRow(199) + xRow(200), 0}
            xVal(4) = xVal(1) - xVal(3)
            plbs.filestr += "<tr><td>" & MonthName(GetMonthNo(xIdx)).ToUpper & "</td>"
            For xCol As Integer = 0 To 4
                xTot(xCol) += xVal(xCol)
                plbs.filestr += "<td align=right>" & Format(xVal(xCol), "0.00") & "</td>"
            Next
            plbs.filestr += "</tr>"
        Next
        plbs.filestr += "<tr><th>Total</th>" & String.Join("", xTot.Select(Function(x) "<th align=right>" & Format(x, "0.00") & "</th>")) & "</tr>"
        plbs.filestr += GSTStatement.EndHtmlTable()
    End Sub
End Class
End Namespace
