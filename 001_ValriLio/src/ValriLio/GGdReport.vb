Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' GST goods analysis (MDISAcc's GST GOODS ANALYSIS): for each goods item of the year its
''' purchase bills' lines (GGOODDET, BILL_IN) and sale bills' lines (BILL_OUT): quantity, taxable
''' value and GST, and the GST left to pay on it (output less input), with the totals. Print hands
''' the figures to the print options (PrintOpt, plbs.PRN_GDANALYSIS).
''' </summary>
Public Class GGdReport
    Inherits System.Windows.Forms.Form

    Friend WithEvents Dg As New DataGridView
    Friend WithEvents BtnProceed As New Button With {.Text = "&Refresh"}
    Friend WithEvents BtnPrint As New Button With {.Text = "&Print"}
    Friend WithEvents btn_exit As New Button With {.Text = "E&xit"}
    Friend LblTitle As New Label

    Public Sub New()
        RepLayout(Me, LblTitle, "GST GOODS ANALYSIS", Dg, {"GOODS", "GST %", "PURC. QTY", "PURC. TAXABLE", "INPUT GST", "SALE QTY", "SALE TAXABLE", "OUTPUT GST", "GST PAYABLE"}, 0, BtnProceed, BtnPrint, btn_exit)
    End Sub

    Private Sub GGdReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetFrmLocation(Me, -1, -1, -1, True)
        R_GdAnalysis()
    End Sub

    ''' <summary>
    ''' One row a goods item with a purchase or sale line, in name order, and the totals; the rows
    ''' also go to plbs.filestr for printing.
    ''' </summary>
    Public Sub R_GdAnalysis()
        Dim xRows As New SortedDictionary(Of String, Double())
        Dim xCmd As New OleDbCommand("SELECT GNAME, GSTRATE, FLAG, QTY, GTAXABLE, CGST, SGST, IGST, CESS FROM GGOODDET WHERE FLAG = ? OR FLAG = ?", structY.Con)
        xCmd.Parameters.AddWithValue("?", BILL_IN) : xCmd.Parameters.AddWithValue("?", BILL_OUT)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            Dim xKey As String = xDr("GNAME").ToString & vbTab & Val(xDr("GSTRATE").ToString)
            If Not xRows.ContainsKey(xKey) Then xRows(xKey) = New Double(6) {}
            Dim xAt As Integer = IIf(Val(xDr("FLAG").ToString) = BILL_IN, 0, 3)
            xRows(xKey)(xAt) += Val(xDr("QTY").ToString)
            xRows(xKey)(xAt + 1) += Val(xDr("GTAXABLE").ToString)
            xRows(xKey)(xAt + 2) += Val(xDr("CGST").ToString) + Val(xDr("SGST").ToString) + Val(xDr("IGST").ToString) + Val(xDr("CESS").ToString)
        End While
        DisposeCmd(xCmd, xDr, Nothing)
        Dim xTot(6) As Double
        Dg.Rows.Clear()
        For Each xRow In xRows
            xRow.Value(6) = xRow.Value(5) - xRow.Value(2)
            Dim xCells As New List(Of Object)(xRow.Key.Split(vbTab))
            For I As Integer = 0 To 6
                xCells.Add(Format(xRow.Value(I), IIf(I = 0 Or I = 3, "0.000", "0.00")))
                xTot(I) += xRow.Value(I)
            Next
            Dg.Rows.Add(xCells.ToArray)
        Next
        Dg.Rows.Add("TOTAL", "", Format(xTot(0), "0.000"), Format(xTot(1), "0.00"), Format(xTot(2), "0.00"), Format(xTot(3), "0.000"), Format(xTot(4), "0.00"), Format(xTot(5), "0.00"), Format(xTot(6), "0.00"))
        GridToReport(LblTitle.Text, Dg)
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        R_GdAnalysis()
    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        ViewReport(PRN_GDANALYSIS, Me, False, False, False)
    End Sub

End Class

''' <summary>
''' The print codes of the analysis reports and the verifier, beside the other reports' codes.
''' </summary>
Partial Module plbs
    Public Const PRN_GDANALYSIS As Integer = 58
    Public Const PRN_RATECMPR As Integer = 59
    Public Const PRN_PARTYGOODS As Integer = 60
    Public Const PRN_CHKLEDGER As Integer = 61
End Module

''' <summary>
''' The plain layout of the grid reports (title, grid, buttons in a row under it; Escape and the
''' last button close the form) and their printout: the grid as an HTML table in plbs.filestr.
''' </summary>
Friend Module RepLayoutTool
    Public Sub RepLayout(ByVal xFrm As Form, ByVal xLbl As Label, ByVal xTitle As String, ByVal xDg As DataGridView, ByVal xCols As String(), ByVal xTop As Integer, ByVal ParamArray xBtns() As Button)
        Dim xW As Integer = Math.Min(760, Math.Max(640, 100 * xCols.Length + 120))
        xLbl.SetBounds(0, 0, xW, 30) : xLbl.Text = xTitle : xLbl.TextAlign = ContentAlignment.MiddleCenter
        xLbl.Font = New System.Drawing.Font("Arial", 12.0!, FontStyle.Bold)
        xDg.SetBounds(3, 32 + xTop, xW - 6, 400) : xDg.AllowUserToAddRows = False : xDg.ReadOnly = True : xDg.RowHeadersVisible = False
        For I As Integer = 0 To xCols.Length - 1
            xDg.Columns.Add("Dg" & I, xCols(I))
        Next
        xDg.Columns(0).Width = 220
        For I As Integer = 0 To xBtns.Length - 1
            xBtns(I).SetBounds(IIf(I = xBtns.Length - 1, xW - 103, 3 + 106 * I), 438 + xTop, 100, 30)
        Next
        AddHandler xBtns(xBtns.Length - 1).Click, Sub() xFrm.Close()
        AddHandler xFrm.KeyDown, Sub(s As Object, e As KeyEventArgs) If e.KeyCode = Keys.Escape Then xFrm.Close()
        xFrm.ClientSize = New System.Drawing.Size(xW, 472 + xTop)
        xFrm.Controls.AddRange(New Control() {xLbl, xDg})
        xFrm.Controls.AddRange(xBtns)
        xFrm.KeyPreview = True : xFrm.Text = xTitle
    End Sub

    ''' <summary>
    ''' The company's name, the title and the grid's visible columns and rows as an HTML page in
    ''' plbs.filestr, as PrintOpt writes and shows it.
    ''' </summary>
    Public Sub GridToReport(ByVal xTitle As String, ByVal xDg As DataGridView)
        Dim xSb As New System.Text.StringBuilder("<html><body><h3>" & Net.WebUtility.HtmlEncode(If(IsNothing(CompArr), "", CompArr(CNAME) & "")) & "</h3><h4>" & Net.WebUtility.HtmlEncode(xTitle) & "</h4><table border=""1"" cellspacing=""0""><tr>")
        Dim xCols = xDg.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).ToList
        For Each xCol In xCols
            xSb.Append("<th>" & Net.WebUtility.HtmlEncode(xCol.HeaderText) & "</th>")
        Next
        For Each xRow As DataGridViewRow In xDg.Rows
            xSb.Append("</tr><tr>")
            For Each xCol In xCols
                Dim xVal As String = xRow.Cells(xCol.Index).Value & ""
                xSb.Append("<td" & IIf(IsNumeric(xVal), " align=""right""", "") & ">" & Net.WebUtility.HtmlEncode(xVal) & "</td>")
            Next
        Next
        plbs.filestr = xSb.Append("</tr></table></body></html>").ToString
    End Sub
End Module
End Namespace
