Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' Journal register (Flag RJVOUCHER: the vouchers of JOUR) and daily account book (Flag RDAILYACC:
''' every entry of the ledger, date by date), as MDISAcc opens them.
''' </summary>
Public Class RJOUR
    Inherits System.Windows.Forms.Form

    Public Const RJVOUCHER As Integer = 1
    Public Const RDAILYACC As Integer = 2
    Public Flag As Integer = RJVOUCHER

    Friend WithEvents Dg As New DataGridView
    Friend WithEvents BtnProceed As New Button
    Friend WithEvents btn_exit As New Button
    Friend LblTitle As New Label

    Public Sub New()
        LblTitle.SetBounds(0, 0, 760, 30) : LblTitle.TextAlign = ContentAlignment.MiddleCenter
        LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, FontStyle.Bold)
        Dg.SetBounds(3, 32, 754, 400) : Dg.AllowUserToAddRows = False : Dg.ReadOnly = True : Dg.RowHeadersVisible = False
        Dg.Columns.Add("DgDate", "DATE") : Dg.Columns.Add("DgRefNo", "NO.") : Dg.Columns.Add("DgDebit", "DEBIT A/C")
        Dg.Columns.Add("DgCredit", "CREDIT A/C") : Dg.Columns.Add("DgAmount", "AMOUNT") : Dg.Columns.Add("DgRemark", "REMARK")
        Dg.Columns("DgDebit").Width = 200 : Dg.Columns("DgCredit").Width = 200
        BtnProceed.SetBounds(3, 438, 100, 30) : BtnProceed.Text = "&Proceed"
        btn_exit.SetBounds(657, 438, 100, 30) : btn_exit.Text = "E&xit"
        ClientSize = New System.Drawing.Size(760, 472)
        Controls.AddRange(New Control() {LblTitle, Dg, BtnProceed, btn_exit})
        KeyPreview = True
    End Sub

    Private Sub RJOUR_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetFrmLocation(Me, -1, -1, -1, True)
        If Flag = RDAILYACC Then R_Roker() Else MakeJourRep()
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        ViewReport(IIf(Flag = RDAILYACC, PRN_DAILYBOOK, PRN_JOUR), Me, True, False, False)
    End Sub

    ''' <summary>
    ''' The journal vouchers in date order, and their total.
    ''' </summary>
    Public Sub MakeJourRep()
        LblTitle.Text = "JOURNAL REGISTER" : Me.Text = LblTitle.Text
        FillRows("SELECT [DATE], JVNO, DPARTYNM, CPARTYNM, AMOUNT, REMARK FROM JOUR ORDER BY [DATE], SRNO")
    End Sub

    ''' <summary>
    ''' The day book: each ledger entry once (its debit row), in date order, and the total.
    ''' </summary>
    Public Sub R_Roker()
        LblTitle.Text = "DAILY ACCOUNT BOOK" : Me.Text = LblTitle.Text
        FillRows("SELECT [DATE], REFNO, DPARTYNM, CPARTYNM, AMOUNT, REMARK FROM LEDGER WHERE AMOUNT > 0 ORDER BY [DATE], SRNO")
    End Sub

    ''' <summary>The rows of xSql and their total, also left as the report in plbs.filestr for PrintOpt.</summary>
    Private Sub FillRows(ByVal xSql As String)
        Dim xTot As Double = 0
        Dim xRows As New List(Of String())
        Dg.Rows.Clear()
        Dim xCmd As New OleDbCommand(xSql, structY.Con)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            Dim xAmt As Double = Math.Round(Val(xDr(4).ToString), 2)
            xRows.Add(New String() {SetDateInShowFormat(xDr(0).ToString), xDr(1).ToString, xDr(2).ToString, xDr(3).ToString, Format(xAmt, "0.00"), xDr(5).ToString})
            Dg.Rows.Add(xRows.Last)
            xTot += xAmt
        End While
        DisposeCmd(xCmd, xDr, Nothing)
        Dim xTotRow As String() = {"", "", "", "TOTAL", Format(xTot, "0.00"), ""}
        Dg.Rows.Add(xTotRow)
        plbs.filestr = RepForm.Report({LblTitle.Text}, {"DATE", "NO.", "DEBIT A/C", "CREDIT A/C", "AMOUNT", "REMARK"}, {10, 8, 30, 30, -14, 20}, xRows, xTotRow)
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub

    Private Sub RJOUR_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

End Class
End Namespace
