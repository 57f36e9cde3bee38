Imports System.Data.OleDb
Imports mySWTOOL.melraRel.Mydate1

Namespace ValriLio
''' <summary>
''' Outstanding purchase / sales register (MDISAcc's OUTSTANDING PURCHASE / SALES, Flag T_PURCHASE or
''' T_SALES): the bills of the period not yet fully cleared, each with what is cleared on it (discount,
''' cleared amount and interest, as the bill's clearance saves them), what is still due and the days
''' it is overdue on the "as on" date; printed through PrintOpt (R_DuePS).
''' </summary>
Public Class RDUEREG
    Inherits System.Windows.Forms.Form

    Public Flag As Integer
    Friend LblTitle As New Label
    Friend DtFrom As New MyDate, DtTo As New MyDate
    Friend RdSortDate As New RadioButton With {.Text = "Date wise", .Checked = True}, RdSortParty As New RadioButton With {.Text = "Party wise"}
    Friend WithEvents BtnProceed As New Button, btn_exit As New Button

    Public Sub New()
        RepForm.Lay(Me, LblTitle, New Object() {"From", DtFrom, "As on", DtTo, "Order", RdSortDate, "", RdSortParty}, BtnProceed, btn_exit)
    End Sub

    Private Sub RDUEREG_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetFrmLocation(Me, -1, -1, -1, True)
        Text = LblTitle.Text
        DtFrom.Text = "01/04/" & CurrYear : DtTo.Text = "31/03/" & (CurrYear + 1)
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        If DtFrom.IsBlankDate() Or DtTo.IsBlankDate() Then MsgBox("PLEASE ENTER THE PERIOD !", MsgBoxStyle.Information) : DtFrom.Focus() : Exit Sub
        ViewReport(PRN_PSDUE, Me, True, False, False)
    End Sub

    ''' <summary>
    ''' The bills of the period with an amount still due (amount less discount, cleared amount and
    ''' interest) and not marked fully cleared, into plbs.filestr with the totals.
    ''' </summary>
    Public Sub R_DuePS()
        Dim xAsOn As String = DtTo.SetDateInSaveFormat, xRows As New List(Of String()), xTot(2) As Double
        Dim xCmd As New OleDbCommand("SELECT [DATE], BILL, PARTYNM, DUE, AMOUNT, DISCOUNT, CLRAMT, INTEREST, STATUS FROM " & IIf(Flag = Transactions.T_PURCHASE, "PURCH", "SALE") &
                                     " WHERE [DATE] >= ? AND [DATE] <= ? ORDER BY " & IIf(RdSortParty.Checked, "PARTYNM, [DATE], SRNO", "[DATE], SRNO"), structY.Con)
        xCmd.Parameters.AddWithValue("@F", DtFrom.SetDateInSaveFormat) : xCmd.Parameters.AddWithValue("@T", xAsOn)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            Dim xAmt As Double = Val(xDr("AMOUNT") & ""), xClr As Double = Val(xDr("DISCOUNT") & "") + Val(xDr("CLRAMT") & "") + Val(xDr("INTEREST") & "")
            If Val(xDr("STATUS") & "") = 3 Or Math.Round(xAmt - xClr, 2) <= 0 Then Continue While
            Dim xDays As Integer = IIf(xDr("DUE") & "" = "", 0, GstTool.MyGetDayDiff(xDr("DUE") & "", xAsOn, True))
            xRows.Add({SetDateInShowFormat(xDr("DATE") & ""), xDr("BILL") & "", xDr("PARTYNM") & "", SetDateInShowFormat(xDr("DUE") & ""), Format(xAmt, "0.00"), Format(xClr, "0.00"), Format(xAmt - xClr, "0.00"), CStr(Math.Max(xDays, 0))})
            xTot(0) += xAmt : xTot(1) += xClr : xTot(2) += xAmt - xClr
        End While
        DisposeCmd(xCmd, xDr, Nothing)
        plbs.filestr = RepForm.Report({LblTitle.Text, "AS ON " & DtTo.Text}, {"DATE", "BILL", "PARTY", "DUE DATE", "AMOUNT", "CLEARED", "DUE AMT", "DAYS"}, {10, 8, 30, 10, -12, -12, -12, -5},
                                     xRows, {"", "", "TOTAL", "", Format(xTot(0), "0.00"), Format(xTot(1), "0.00"), Format(xTot(2), "0.00"), ""})
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub
End Class

''' <summary>
''' What the small report forms of PrintOpt's dispatch (RDUEREG, RVATREG, RSTAXREG, FrmMon, GJobCard,
''' GGOODSREP, GPrintParty, GSTGDLEDG) share: their plain layout, and their report as text columns or,
''' when PrintOpt writes HTML (its RdSpec choice), as an HTML table.
''' </summary>
Friend Module RepForm
    ''' <summary>
    ''' Title on top, then one line a pair {caption, control} of xRows, then Proceed and Exit.
    ''' </summary>
    Sub Lay(ByVal xFrm As Form, ByVal xTitle As Label, ByVal xRows As Object(), ByVal xProceed As Button, ByVal xExit As Button)
        xTitle.SetBounds(0, 0, 460, 30) : xTitle.TextAlign = ContentAlignment.MiddleCenter
        xTitle.Font = New System.Drawing.Font("Arial", 12.0!, FontStyle.Bold)
        xFrm.Controls.Add(xTitle)
        Dim xTop As Integer = 40
        For I As Integer = 0 To xRows.Length - 1 Step 2
            If xRows(I) <> "" Then xFrm.Controls.Add(New Label With {.Text = xRows(I), .Left = 10, .Top = xTop + 3, .Width = 110})
            Dim xCtl As Control = xRows(I + 1)
            xCtl.Left = 125 : xCtl.Top = xTop
            If xCtl.Width < 200 And Not TypeOf xCtl Is MyDate Then xCtl.Width = 200
            xFrm.Controls.Add(xCtl)
            xTop += 30
        Next
        xProceed.SetBounds(10, xTop + 10, 100, 30) : xProceed.Text = "&Proceed"
        xExit.SetBounds(350, xTop + 10, 100, 30) : xExit.Text = "E&xit"
        xFrm.Controls.AddRange(New Control() {xProceed, xExit})
        xFrm.ClientSize = New System.Drawing.Size(460, xTop + 50)
        xFrm.KeyPreview = True
        AddHandler xFrm.KeyDown, Sub(s, e) If e.KeyCode = Keys.Escape Then xFrm.Close()
    End Sub

    ''' <summary>
    ''' The report: the company and the heading lines, the column heads, the rows and the total row
    ''' (Nothing: none). A width above 0 is a left-aligned column, below 0 a right-aligned one.
    ''' </summary>
    Function Report(ByVal xHead As String(), ByVal xCols As String(), ByVal xWid As Integer(), ByVal xRows As List(Of String()), ByVal xTot As String()) As String
        Dim xOpt As PrintOpt = Application.OpenForms("PrintOpt")
        Dim xOut As New System.Text.StringBuilder
        Dim xHeads As New List(Of String) From {CompArr(CNAME) & ""}
        xHeads.AddRange(xHead)
        If Not IsNothing(xOpt) AndAlso xOpt.RdSpec.Checked Then
            Dim xCell = Function(xTag As String, xText As String, xI As Integer) "<" & xTag & IIf(xWid(xI) < 0, " align=""right""", "") & ">" & System.Net.WebUtility.HtmlEncode(xText) & "</" & xTag & ">"
            xOut.Append("<html><body><h3>" & String.Join("<br>", xHeads.Select(Function(x) System.Net.WebUtility.HtmlEncode(x))) & "</h3><table border=""1"" cellspacing=""0""><tr>")
            For I As Integer = 0 To xCols.Length - 1 : xOut.Append(xCell("th", xCols(I), I)) : Next
            xOut.Append("</tr>")
            For Each xRow In xRows.Concat(If(IsNothing(xTot), {}, {xTot}))
                xOut.Append("<tr>")
                For I As Integer = 0 To xCols.Length - 1 : xOut.Append(xCell("td", xRow(I), I)) : Next
                xOut.Append("</tr>")
            Next
            Return xOut.Append("</table></body></html>").ToString
        End If
        Dim xLine = Function(xRow As String()) String.Join(" ", Enumerable.Range(0, xCols.Length).Select(Function(I) If(xWid(I) < 0, Left(xRow(I), -xWid(I)).PadLeft(-xWid(I)), Left(xRow(I), xWid(I)).PadRight(xWid(I))))).TrimEnd
        Dim xRule As String = New String("-"c, xWid.Sum(Function(x) Math.Abs(x)) + xWid.Length - 1)
        For Each xH In xHeads : xOut.AppendLine(xH.PadLeft((xRule.Length + xH.Length) \ 2)) : Next
        xOut.AppendLine(xRule).AppendLine(xLine(xCols)).AppendLine(xRule)
        For Each xRow In xRows : xOut.AppendLine(xLine(xRow)) : Next
        xOut.AppendLine(xRule)
        If Not IsNothing(xTot) Then xOut.AppendLine(xLine(xTot)).AppendLine(xRule)
        Return xOut.ToString
    End Function
End Module
End Namespace
