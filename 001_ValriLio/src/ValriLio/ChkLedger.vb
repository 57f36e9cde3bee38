Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The verifiers of MDISAcc's tools menu. CheckBalLedger (BALANCE VERIFIER): each account's debit
''' and credit totals in BALANCE against its rows in LEDGER (PostToLedg writes an entry twice: the
''' debit account's row with the amount, the credit account's row with it negative), and its
''' closing balance against opening + debits - credits. With OptFlag CHKBANKLEDGER (VERIFY LEDGER
''' WITH BANK BOOK): each bank book entry (BBOOK, amount signed) against its L_BANK ledger rows, and
''' L_BANK rows left without their entry. Only the accounts or entries that differ are listed.
''' </summary>
Public Class ChkLedger
    Inherits System.Windows.Forms.Form

    Public Const CHKBALLEDGER As Integer = 0
    Public Const CHKBANKLEDGER As Integer = 1
    Public OptFlag As Integer = CHKBALLEDGER

    Friend WithEvents Dg As New DataGridView
    Friend WithEvents BtnProceed As New Button With {.Text = "&Refresh"}
    Friend WithEvents BtnPrint As New Button With {.Text = "&Print"}
    Friend WithEvents btn_exit As New Button With {.Text = "E&xit"}
    Friend LblTitle As New Label

    Public Sub New()
        RepLayout(Me, LblTitle, "BALANCE VERIFIER", Dg, {"", "", "", "", "", ""}, 0, BtnProceed, BtnPrint, btn_exit)
    End Sub

    Private Sub ChkLedger_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetFrmLocation(Me, -1, -1, -1, True)
        If OptFlag = CHKBANKLEDGER Then CheckBankLedger()
    End Sub

    Private Sub SetColumns(ByVal xTitle As String, ByVal ParamArray xHeads() As String)
        LblTitle.Text = xTitle : Text = xTitle
        Dg.Rows.Clear()
        For I As Integer = 0 To Dg.Columns.Count - 1
            Dg.Columns(I).HeaderText = xHeads(I)
        Next
    End Sub

    Private Shared Function Amt(ByVal xValue As Double) As String
        Return Format(Math.Round(xValue, 2), "0.00")
    End Function

    ''' <summary>
    ''' Lists each account whose BALANCE debits, credits or closing balance differ from what its
    ''' ledger rows and opening balance give; says so when all agree.
    ''' </summary>
    Public Sub CheckBalLedger()
        OptFlag = CHKBALLEDGER
        SetColumns("BALANCE VERIFIER", "ACCOUNT", "DEBIT (BALANCE)", "DEBIT (LEDGER)", "CREDIT (BALANCE)", "CREDIT (LEDGER)", "CLOSING (BALANCE)")
        Dim xLedger As New Dictionary(Of Integer, Double())
        Dim xCmd As New OleDbCommand("SELECT DBACC, AMOUNT FROM LEDGER", structY.Con)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            Dim xAc As Integer = Val(xDr("DBACC").ToString), xAmt As Double = Val(xDr("AMOUNT").ToString)
            If Not xLedger.ContainsKey(xAc) Then xLedger(xAc) = New Double(1) {}
            If xAmt > 0 Then xLedger(xAc)(0) += xAmt Else xLedger(xAc)(1) -= xAmt
        End While
        DisposeCmd(xCmd, xDr, Nothing)
        xCmd = New OleDbCommand("SELECT SRNO, PARTYNM, OPBAL, DBBAL, CRBAL, CLBAL FROM BALANCE ORDER BY PARTYNM", structY.Con)
        xDr = xCmd.ExecuteReader
        While xDr.Read
            Dim xLed As Double() = If(xLedger.ContainsKey(Val(xDr("SRNO").ToString)), xLedger(Val(xDr("SRNO").ToString)), New Double(1) {})
            Dim xDb As Double = Val(xDr("DBBAL").ToString), xCr As Double = Val(xDr("CRBAL").ToString), xCl As Double = Val(xDr("CLBAL").ToString)
            If Math.Round(xDb - xLed(0), 2) <> 0 Or Math.Round(xCr - xLed(1), 2) <> 0 Or Math.Round(xCl - (Val(xDr("OPBAL").ToString) + xDb - xCr), 2) <> 0 Then
                Dg.Rows.Add(xDr("PARTYNM").ToString, Amt(xDb), Amt(xLed(0)), Amt(xCr), Amt(xLed(1)), Amt(xCl))
            End If
        End While
        DisposeCmd(xCmd, xDr, Nothing)
        Finish("Balances of all accounts agree with the ledger ...")
    End Sub

    ''' <summary>
    ''' Lists each bank book entry whose ledger rows (L_BANK, linked to it, between its bank and
    ''' party) do not carry its amount, and each such ledger row whose entry is gone.
    ''' </summary>
    Public Sub CheckBankLedger()
        OptFlag = CHKBANKLEDGER
        SetColumns("VERIFY LEDGER WITH BANK BOOK", "DATE", "CHQ NO.", "PARTY", "BANK BOOK", "LEDGER", "REMARK")
        Dim xCmd As New OleDbCommand("SELECT SRNO, [DATE], CHQNO, BANK, PARTY, PARTYNM, AMOUNT FROM BBOOK WHERE PARTY > 0 ORDER BY [DATE], SRNO", structY.Con)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            Dim xAmt As Double = Math.Abs(Val(xDr("AMOUNT").ToString))
            Dim xLed As Double = Val(GetValueP(structY.Con, "SELECT SUM(AMOUNT) FROM LEDGER WHERE ENTTYPE = ? AND LINK = ? AND AMOUNT > 0 AND ((DBACC = ? AND CRACC = ?) OR (DBACC = ? AND CRACC = ?))",
                                              L_BANK, xDr("SRNO"), xDr("PARTY"), xDr("BANK"), xDr("BANK"), xDr("PARTY")))
            If Math.Round(xAmt - xLed, 2) <> 0 Then
                Dg.Rows.Add(SetDateInShowFormat(xDr("DATE").ToString), xDr("CHQNO").ToString, xDr("PARTYNM").ToString, Amt(xAmt), Amt(xLed), IIf(xLed = 0, "NOT IN LEDGER", "AMOUNT DIFFERS"))
            End If
        End While
        DisposeCmd(xCmd, xDr, Nothing)
        xCmd = New OleDbCommand("SELECT [DATE], REFNO, DPARTYNM, CPARTYNM, AMOUNT FROM LEDGER WHERE ENTTYPE = ? AND AMOUNT > 0 AND LINK NOT IN (SELECT SRNO FROM BBOOK) ORDER BY [DATE], SRNO", structY.Con)
        xCmd.Parameters.AddWithValue("?", L_BANK)
        xDr = xCmd.ExecuteReader
        While xDr.Read
            Dg.Rows.Add(SetDateInShowFormat(xDr("DATE").ToString), xDr("REFNO").ToString, xDr("DPARTYNM").ToString & " / " & xDr("CPARTYNM").ToString, Amt(0), Amt(Val(xDr("AMOUNT").ToString)), "NOT IN BANK BOOK")
        End While
        DisposeCmd(xCmd, xDr, Nothing)
        Finish("Bank book agrees with the ledger ...")
    End Sub

    Private Sub Finish(ByVal xAllRight As String)
        GridToReport(LblTitle.Text, Dg)
        If Dg.RowCount = 0 Then MsgBox(xAllRight, MsgBoxStyle.Information)
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        If OptFlag = CHKBANKLEDGER Then CheckBankLedger() Else CheckBalLedger()
    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        ViewReport(PRN_CHKLEDGER, Me, False, False, False)
    End Sub

End Class
End Namespace
