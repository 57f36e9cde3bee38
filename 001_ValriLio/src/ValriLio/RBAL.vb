Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' Account balance list (MDISAcc's ACCOUNT BALANCE LIST): each account of the year with its opening
''' balance, debits, credits and closing balance from BALANCE, and their totals.
''' </summary>
Public Class RBAL
    Inherits System.Windows.Forms.Form

    Friend WithEvents Dg As New DataGridView
    Friend WithEvents BtnProceed As New Button
    Friend WithEvents btn_exit As New Button
    Friend LblTitle As New Label

    Public Sub New()
        LblTitle.SetBounds(0, 0, 760, 30) : LblTitle.Text = "ACCOUNT BALANCE LIST" : LblTitle.TextAlign = ContentAlignment.MiddleCenter
        LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, FontStyle.Bold)
        Dg.SetBounds(3, 32, 754, 400) : Dg.AllowUserToAddRows = False : Dg.ReadOnly = True : Dg.RowHeadersVisible = False
        Dg.Columns.Add("DgPARTYNM", "ACCOUNT") : Dg.Columns.Add("DgOPBAL", "OPENING") : Dg.Columns.Add("DgDBBAL", "DEBIT")
        Dg.Columns.Add("DgCRBAL", "CREDIT") : Dg.Columns.Add("DgCLBAL", "CLOSING")
        Dg.Columns(0).Width = 300
        BtnProceed.SetBounds(3, 438, 100, 30) : BtnProceed.Text = "&Proceed"
        btn_exit.SetBounds(657, 438, 100, 30) : btn_exit.Text = "E&xit"
        ClientSize = New System.Drawing.Size(760, 472)
        Controls.AddRange(New Control() {LblTitle, Dg, BtnProceed, btn_exit})
        KeyPreview = True : Text = "ACCOUNT BALANCE LIST"
    End Sub

    Private Sub RBAL_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetFrmLocation(Me, -1, -1, -1, True)
        R_Bal()
    End Sub

    ''' <summary>
    ''' Lists every account that has an opening balance or an entry, and the totals, and leaves them as
    ''' the report in plbs.filestr for PrintOpt.
    ''' </summary>
    Public Sub R_Bal()
        Dim xTot(3) As Double
        Dim xRows As New List(Of String())
        Dg.Rows.Clear()
        Dim xCmd As New OleDbCommand("SELECT PARTYNM, OPBAL, DBBAL, CRBAL, CLBAL FROM BALANCE WHERE OPBAL <> 0 OR DBBAL <> 0 OR CRBAL <> 0 ORDER BY PARTYNM", structY.Con)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            Dim xRow As New List(Of Object) From {xDr("PARTYNM").ToString}
            For I As Integer = 0 To 3
                Dim xAmt As Double = Math.Round(Val(xDr(I + 1).ToString), 2)
                xTot(I) += xAmt : xRow.Add(Format(xAmt, "0.00"))
            Next
            Dg.Rows.Add(xRow.ToArray)
            xRows.Add(xRow.Select(Function(x) x.ToString).ToArray)
        End While
        DisposeCmd(xCmd, xDr, Nothing)
        Dim xTotRow As String() = {"TOTAL", Format(xTot(0), "0.00"), Format(xTot(1), "0.00"), Format(xTot(2), "0.00"), Format(xTot(3), "0.00")}
        Dg.Rows.Add(xTotRow)
        plbs.filestr = RepForm.Report({"ACCOUNT BALANCE LIST"}, {"ACCOUNT", "OPENING", "DEBIT", "CREDIT", "CLOSING"}, {36, -14, -14, -14, -14}, xRows, xTotRow)
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        ViewReport(PRN_ACCBAL, Me, True, False, False)
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub

    Private Sub RBAL_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

End Class
End Namespace
