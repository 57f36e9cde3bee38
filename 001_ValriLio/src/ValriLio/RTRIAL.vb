Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' Trial balance (MDISAcc's TRIAL BALANCE): every account of the year with its closing balance on
''' the debit or the credit side, from BALANCE as the entries post it, and the two totals.
''' </summary>
Public Class RTRIAL
    Inherits System.Windows.Forms.Form

    Friend WithEvents Dg As New DataGridView
    Friend WithEvents BtnProceed As New Button
    Friend WithEvents btn_exit As New Button
    Friend LblTitle As New Label

    Public Sub New()
        LblTitle.SetBounds(0, 0, 640, 30) : LblTitle.Text = "TRIAL BALANCE" : LblTitle.TextAlign = ContentAlignment.MiddleCenter
        LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, FontStyle.Bold)
        Dg.SetBounds(3, 32, 634, 400) : Dg.AllowUserToAddRows = False : Dg.ReadOnly = True : Dg.RowHeadersVisible = False
        Dg.Columns.Add("DgPARTYNM", "ACCOUNT") : Dg.Columns.Add("DgDebit", "DEBIT") : Dg.Columns.Add("DgCredit", "CREDIT")
        Dg.Columns(0).Width = 380 : Dg.Columns(1).Width = 120 : Dg.Columns(2).Width = 120
        BtnProceed.SetBounds(3, 438, 100, 30) : BtnProceed.Text = "&Proceed"
        btn_exit.SetBounds(537, 438, 100, 30) : btn_exit.Text = "E&xit"
        ClientSize = New System.Drawing.Size(640, 472)
        Controls.AddRange(New Control() {LblTitle, Dg, BtnProceed, btn_exit})
        KeyPreview = True : Text = "TRIAL BALANCE"
    End Sub

    Private Sub RTRIAL_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetFrmLocation(Me, -1, -1, -1, True)
        R_Trial()
    End Sub

    ''' <summary>
    ''' Lists the accounts whose closing balance is not nil, debit (positive) or credit, and the totals,
    ''' and leaves them as the report in plbs.filestr for PrintOpt.
    ''' </summary>
    Public Sub R_Trial()
        Dim xDb As Double = 0, xCr As Double = 0
        Dim xRows As New List(Of String())
        Dg.Rows.Clear()
        Dim xCmd As New OleDbCommand("SELECT PARTYNM, CLBAL FROM BALANCE WHERE CLBAL <> 0 ORDER BY PARTYNM", structY.Con)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            Dim xBal As Double = Math.Round(Val(xDr("CLBAL").ToString), 2)
            xRows.Add(New String() {xDr("PARTYNM").ToString, IIf(xBal > 0, Format(xBal, "0.00"), ""), IIf(xBal < 0, Format(-xBal, "0.00"), "")})
            Dg.Rows.Add(xRows.Last)
            If xBal > 0 Then xDb += xBal Else xCr -= xBal
        End While
        DisposeCmd(xCmd, xDr, Nothing)
        Dim xTot As String() = {"TOTAL", Format(xDb, "0.00"), Format(xCr, "0.00")}
        Dg.Rows.Add(xTot)
        plbs.filestr = RepForm.Report({"TRIAL BALANCE AS ON 31/03/" & (CurrYear + 1)}, {"ACCOUNT", "DEBIT", "CREDIT"}, {40, -14, -14}, xRows, xTot)
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        ViewReport(PRN_TRIALBAL, Me, True, False, False)
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub

    Private Sub RTRIAL_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

End Class
End Namespace
