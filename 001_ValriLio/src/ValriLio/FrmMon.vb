Imports System.Data.OleDb
Imports mySWTOOL.melraRel.MyHelpTextBox

Namespace ValriLio
''' <summary>
''' Monthly bank / cash statement (MDISAcc's MONTHLY BANK / CASH STATEMENT, Flag RBANK or RCASH): for
''' the bank or cash account chosen (blank: each account of that kind), month by month from April, the
''' opening balance, the receipts (debits) and payments (credits) the ledger holds for it, and the
''' closing balance; printed through PrintOpt (Mnth_BRep).
''' </summary>
Public Class FrmMon
    Inherits System.Windows.Forms.Form

    Public Const RBANK As Integer = 1, RCASH As Integer = 2
    Public Flag As Integer
    Friend LblTitle As New Label
    Friend TxtAcc As New MyHelpBox With {.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ACCYEAR, .DbSourceFile = "ACCYEAR.mdb", .DbTableName = "BALANCE",
        .DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}, .DbFieldWidth = New Integer() {400, 150, 120, 1, 1}, .DbGridHeadText = New String() {"A/C", "A/C TYPE", "BALANCE", "TYPE", "SRNO"}}
    Friend WithEvents BtnProceed As New Button, btn_exit As New Button
    Private ReadOnly cmnth() As String = {"", "January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"}

    Public Sub New()
        RepForm.Lay(Me, LblTitle, New Object() {"Account", TxtAcc}, BtnProceed, btn_exit)
    End Sub

    Private Sub FrmMon_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetFrmLocation(Me, -1, -1, -1, True)
        LblTitle.Text = IIf(Flag = RBANK, "MONTHLY BANK STATEMENT", "MONTHLY CASH STATEMENT") : Text = LblTitle.Text
        TxtAcc.DbSourcePath = YEARPATH
        TxtAcc.DbCondition = "TYPE=" & IIf(Flag = RBANK, Transactions.T_BANK, Transactions.T_CASH)
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        ViewReport(PRN_MONTHLYBK, Me, True, False, False)
    End Sub

    Private Function DrCr(ByVal xAmt As Double) As String
        Return Format(Math.Abs(xAmt), "0.00") & IIf(xAmt > 0, " Dr", IIf(xAmt < 0, " Cr", ""))
    End Function

    ''' <summary>
    ''' Each account's twelve months and its year total into plbs.filestr.
    ''' </summary>
    Public Sub Mnth_BRep()
        Dim xAcc As New List(Of Object())
        Dim xId As Integer = If(TxtAcc.Text.Trim = "" OrElse IsNothing(TxtAcc.HelpValues), 0, Val(TxtAcc.HelpValues(TxtAcc.DbFieldNames.Length - 1) & ""))
        Dim xCmd As New OleDbCommand("SELECT SRNO, PARTYNM, OPBAL FROM BALANCE WHERE " & IIf(xId > 0, "SRNO = ?", "TYPE = ?") & " ORDER BY PARTYNM", structY.Con)
        xCmd.Parameters.AddWithValue("@A", IIf(xId > 0, xId, IIf(Flag = RBANK, Transactions.T_BANK, Transactions.T_CASH)))
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read : xAcc.Add({xDr("SRNO"), xDr("PARTYNM") & "", Val(xDr("OPBAL") & "")}) : End While
        DisposeCmd(xCmd, xDr, Nothing)
        Dim xRows As New List(Of String())
        For Each xA In xAcc
            ' Slot 0 to 11: April to March; (0) receipts, (1) payments.
            Dim xSum(11, 1) As Double
            xCmd = New OleDbCommand("SELECT [DATE], AMOUNT FROM LEDGER WHERE DBACC = ?", structY.Con)
            xCmd.Parameters.AddWithValue("@A", xA(0))
            xDr = xCmd.ExecuteReader
            While xDr.Read
                Dim xMon As Integer = (Val(Mid(xDr("DATE") & "", 5, 2)) + 8) Mod 12, xAmt As Double = Val(xDr("AMOUNT") & "")
                If xAmt > 0 Then xSum(xMon, 0) += xAmt Else xSum(xMon, 1) -= xAmt
            End While
            DisposeCmd(xCmd, xDr, Nothing)
            Dim xBal As Double = xA(2), xTot(1) As Double
            For M As Integer = 0 To 11
                Dim xOp As Double = xBal
                xBal += xSum(M, 0) - xSum(M, 1) : xTot(0) += xSum(M, 0) : xTot(1) += xSum(M, 1)
                xRows.Add({IIf(M = 0, xA(1), ""), cmnth((M + 3) Mod 12 + 1) & " " & (CurrYear + IIf(M > 8, 1, 0)), DrCr(xOp), Format(xSum(M, 0), "0.00"), Format(xSum(M, 1), "0.00"), DrCr(xBal)})
            Next
            xRows.Add({"", "TOTAL", DrCr(xA(2)), Format(xTot(0), "0.00"), Format(xTot(1), "0.00"), DrCr(xBal)})
        Next
        plbs.filestr = RepForm.Report({LblTitle.Text, "01/04/" & CurrYear & " TO 31/03/" & (CurrYear + 1)}, {"ACCOUNT", "MONTH", "OPENING", "RECEIPTS", "PAYMENTS", "CLOSING"},
                                     {24, 15, -15, -12, -12, -15}, xRows, Nothing)
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub
End Class
End Namespace
