Namespace ValriLio
''' <summary>
''' The advance-tax pad of the year (TDSDET rows of type ATAXDETAIL, split by the instalment due dates)
''' and the self-assessment tax total (rows of type SATDETAIL).
''' </summary>
Partial Public Class FrmAdvncTax
    Inherits System.Windows.Forms.Form

    Private Sub FrmAdvncTax_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The open year, as FrmTISAIS shows it: AssYear 2024 is "2024-25".
        cboAssYear.Text = AssYear & "-" & Val(Mid(AssYear, 3, 2)) + 1
    End Sub

    ''' <summary>Opens the tax details of the assessment year chosen ("2024-25" is AssYear 2024): the TDS / TCS totals, the self-assessment tax and the advance-tax break-up.</summary>
    Private Sub btnProceedAY_Click(sender As Object, e As EventArgs) Handles btnProceedAY.Click
        If Val(Mid(cboAssYear.Text, 1, 4)) = 0 Then cboAssYear.Focus() : Exit Sub
        AssYear = Val(Mid(cboAssYear.Text, 1, 4))
        cboAssYear.Enabled = False : btnProceedAY.Enabled = False
        pnlMain.Visible = True
        ATAXShowrecord()
    End Sub

    ''' <summary>Shows or hides the instalment break-up (it belongs to the advance-tax pad only).</summary>
    Private Sub SATVisibleLBL(ByVal xFlag As Boolean)
        For Each xLbl As Label In New Label() {lblU156, lblU159, lblU1512, lblU153, lblU313, lblUtot}
            xLbl.Visible = xFlag
        Next
        If dg2.ColumnCount = 0 Then
            For Each xCol As String() In New String()() {New String() {"id", "ID"}, New String() {"dtpay", "DATE"}, New String() {"bsr", "BSR CODE"},
                                                          New String() {"chl", "CHALLAN NO"}, New String() {"amt", "AMOUNT"}, New String() {"Pad4", "REMARK"}}
                dg2.Columns.Add(xCol(0), xCol(1))
            Next
            dg2.Columns("id").Visible = False
        End If
    End Sub

    ''' <summary>Advance tax paid in each instalment period of the financial year, and the total.</summary>
    Private Sub GetUptoTax()
        Dim FY As Integer = AssYear - 1
        Dim xBase As String = "SELECT SUM(a1) FROM TDSDET WHERE CYEAR=" & AssYear & " AND ASSID=" & CompanyID & " AND type=" & ATAXDETAIL
        Dim xLimits() As String = {FY & "0401", FY & "0616", FY & "0916", FY & "1216", FY + 1 & "0316", FY + 1 & "0401"}
        Dim xLbls() As Label = {lblU156, lblU159, lblU1512, lblU153, lblU313}
        Dim xTot As Double = 0
        For i As Integer = 0 To xLbls.Length - 1
            Dim xAmt As Double = Val(GetValue(structCQ.Con, xBase & " AND DTPAY1>='" & xLimits(i) & "' AND DTPAY1<'" & xLimits(i + 1) & "'", True) & "")
            xLbls(i).Text = xAmt
            xTot += xAmt
        Next
        lblUtot.Text = xTot
        lblTotTx.Text = xTot
    End Sub

    ''' <summary>Lists the pad rows of the current type (advance tax or self-assessment tax).</summary>
    Private Sub SATFillGrid()
        dg2.Rows.Clear()
        structCQ.Cmd = New OleDb.OleDbCommand("SELECT * FROM TDSDET WHERE CYEAR=" & AssYear & " AND ASSID=" & CompanyID & " AND type=" & Tflag & " ORDER BY DTPAY1", structCQ.Con)
        structCQ.Dr = structCQ.Cmd.ExecuteReader
        While structCQ.Dr.Read
            Dim i As Integer = dg2.Rows.Add()
            dg2.Rows(i).Cells("id").Value = structCQ.Dr("TABID")
            dg2.Rows(i).Cells("dtpay").Value = SetDateInShowFormat(structCQ.Dr("DTPAY1").ToString)
            dg2.Rows(i).Cells("bsr").Value = structCQ.Dr("BSRCD").ToString
            dg2.Rows(i).Cells("chl").Value = structCQ.Dr("CHNO").ToString
            dg2.Rows(i).Cells("amt").Value = structCQ.Dr("A1")
        End While
        DisposeCmd(structCQ.Cmd, structCQ.Dr, Nothing)
        DisableBTN1()
    End Sub

    ''' <summary>Self-assessment tax paid for the year.</summary>
    Private Function CalTotSAT() As Double
        Return Val(GetValue(structCQ.Con, "SELECT SUM(a1) FROM TDSDET WHERE CYEAR=" & AssYear & " AND ASSID=" & CompanyID & " AND type=" & SATDETAIL, True) & "")
    End Function

    ''' <summary>Refreshes the instalment break-up; instalments with tax paid are shown in orange.</summary>
    Private Sub UpdtAdvanceTaxORange()
        GetUptoTax()
        For Each xLbl As Label In New Label() {lblU156, lblU159, lblU1512, lblU153, lblU313}
            xLbl.ForeColor = IIf(Val(xLbl.Text) > 0, Color.DarkOrange, Color.Black)
        Next
    End Sub
End Class
End Namespace
