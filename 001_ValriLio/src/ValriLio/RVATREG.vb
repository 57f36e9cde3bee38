Imports System.Data.OleDb
Imports mySWTOOL.melraRel.Mydate1

Namespace ValriLio
''' <summary>
''' VAT purchase / sales register (MDISAcc's VAT REGISTER PURCHASE / SALES, Flag T_PURCHASE or
''' T_SALES): the bills of the period with their amount after discount, VAT rate and amount (the LST
''' of the bill) and bill amount, and the totals; printed through PrintOpt (R_VAT).
''' </summary>
Public Class RVATREG
    Inherits System.Windows.Forms.Form

    Public Flag As Integer
    Friend LblTitle As New Label
    Friend DtFrom As New MyDate, DtTo As New MyDate
    Friend ChkVatOnly As New CheckBox With {.Text = "Only bills with VAT"}
    Friend WithEvents BtnProceed As New Button, btn_exit As New Button

    Public Sub New()
        RepForm.Lay(Me, LblTitle, New Object() {"From", DtFrom, "To", DtTo, "", ChkVatOnly}, BtnProceed, btn_exit)
    End Sub

    Private Sub RVATREG_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetFrmLocation(Me, -1, -1, -1, True)
        LblTitle.Text = "VAT " & IIf(Flag = Transactions.T_PURCHASE, "PURCHASE", "SALES") & " REGISTER" : Text = LblTitle.Text
        DtFrom.Text = "01/04/" & CurrYear : DtTo.Text = "31/03/" & (CurrYear + 1)
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        If DtFrom.IsBlankDate() Or DtTo.IsBlankDate() Then MsgBox("PLEASE ENTER THE PERIOD !", MsgBoxStyle.Information) : DtFrom.Focus() : Exit Sub
        ViewReport(PRN_VATREG, Me, True, False, False)
    End Sub

    ''' <summary>
    ''' The bills of the period in date order, with their VAT, into plbs.filestr.
    ''' </summary>
    Public Sub R_VAT()
        Dim xRows As New List(Of String()), xTot(2) As Double
        Dim xCmd As New OleDbCommand("SELECT [DATE], BILL, PARTYNM, AMTAFTDISC, LSTP, LSTA, AMOUNT FROM " & IIf(Flag = Transactions.T_PURCHASE, "PURCH", "SALE") &
                                     " WHERE [DATE] >= ? AND [DATE] <= ? ORDER BY [DATE], SRNO", structY.Con)
        xCmd.Parameters.AddWithValue("@F", DtFrom.SetDateInSaveFormat) : xCmd.Parameters.AddWithValue("@T", DtTo.SetDateInSaveFormat)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            Dim xVal() As Double = {Val(xDr("AMTAFTDISC") & ""), Val(xDr("LSTA") & ""), Val(xDr("AMOUNT") & "")}
            If ChkVatOnly.Checked And xVal(1) = 0 Then Continue While
            xRows.Add({SetDateInShowFormat(xDr("DATE") & ""), xDr("BILL") & "", xDr("PARTYNM") & "", Format(xVal(0), "0.00"), Format(Val(xDr("LSTP") & ""), "0.00"), Format(xVal(1), "0.00"), Format(xVal(2), "0.00")})
            For I As Integer = 0 To 2 : xTot(I) += xVal(I) : Next
        End While
        DisposeCmd(xCmd, xDr, Nothing)
        plbs.filestr = RepForm.Report({LblTitle.Text, DtFrom.Text & " TO " & DtTo.Text}, {"DATE", "BILL", "PARTY", "AMOUNT", "VAT %", "VAT", "BILL AMT"}, {10, 8, 30, -12, -6, -12, -12},
                                     xRows, {"", "", "TOTAL", Format(xTot(0), "0.00"), "", Format(xTot(1), "0.00"), Format(xTot(2), "0.00")})
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub
End Class
End Namespace
