Imports System.Data.OleDb
Imports mySWTOOL.melraRel.Mydate1

Namespace ValriLio
''' <summary>
''' Service-tax register (MDISAcc's SERVICE TAX REGISTER, Flag T_SALES; T_PURCHASE for the purchase
''' bills): the bills of the period that carry service tax, with the service tax (S4), education cess
''' (S6), higher education cess (S2), Swachh Bharat cess (S8) and Krishi Kalyan cess (S10) as the bill
''' saves them, and the totals; printed through PrintOpt (R_VAT).
''' </summary>
Public Class RSTAXREG
    Inherits System.Windows.Forms.Form

    Public Flag As Integer
    Friend LblTitle As New Label
    Friend DtFrom As New MyDate, DtTo As New MyDate
    Friend WithEvents BtnProceed As New Button, btn_exit As New Button
    Private ReadOnly TaxCols() As String = {"S4", "S6", "S2", "S8", "S10"}

    Public Sub New()
        RepForm.Lay(Me, LblTitle, New Object() {"From", DtFrom, "To", DtTo}, BtnProceed, btn_exit)
    End Sub

    Private Sub RSTAXREG_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetFrmLocation(Me, -1, -1, -1, True)
        LblTitle.Text = "SERVICE TAX REGISTER : " & IIf(Flag = Transactions.T_PURCHASE, "PURCHASE", "SALES") : Text = LblTitle.Text
        DtFrom.Text = "01/04/" & CurrYear : DtTo.Text = "31/03/" & (CurrYear + 1)
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        If DtFrom.IsBlankDate() Or DtTo.IsBlankDate() Then MsgBox("PLEASE ENTER THE PERIOD !", MsgBoxStyle.Information) : DtFrom.Focus() : Exit Sub
        ViewReport(PRN_STAXREG, Me, True, False, False)
    End Sub

    ''' <summary>
    ''' The bills of the period with service tax, in date order, into plbs.filestr.
    ''' </summary>
    Public Sub R_VAT()
        Dim xRows As New List(Of String()), xTot(6) As Double
        Dim xCmd As New OleDbCommand("SELECT [DATE], BILL, PARTYNM, AMTAFTDISC, " & String.Join(", ", TaxCols) & ", AMOUNT FROM " & IIf(Flag = Transactions.T_PURCHASE, "PURCH", "SALE") &
                                     " WHERE [DATE] >= ? AND [DATE] <= ? ORDER BY [DATE], SRNO", structY.Con)
        xCmd.Parameters.AddWithValue("@F", DtFrom.SetDateInSaveFormat) : xCmd.Parameters.AddWithValue("@T", DtTo.SetDateInSaveFormat)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            Dim xVal As Double() = Enumerable.Range(3, 7).Select(Function(I) Val(xDr(I) & "")).ToArray
            If xVal.Skip(1).Take(5).Sum = 0 Then Continue While
            Dim xRow As New List(Of String) From {SetDateInShowFormat(xDr("DATE") & ""), xDr("BILL") & "", xDr("PARTYNM") & ""}
            For I As Integer = 0 To 6 : xRow.Add(Format(xVal(I), "0.00")) : xTot(I) += xVal(I) : Next
            xRows.Add(xRow.ToArray)
        End While
        DisposeCmd(xCmd, xDr, Nothing)
        plbs.filestr = RepForm.Report({LblTitle.Text, DtFrom.Text & " TO " & DtTo.Text}, {"DATE", "BILL", "PARTY", "AMOUNT", "S.TAX", "EDU CESS", "SHE CESS", "SBC", "KKC", "BILL AMT"},
                                     {10, 8, 24, -12, -10, -9, -9, -9, -9, -12}, xRows, {"", "", "TOTAL"}.Concat(xTot.Select(Function(x) Format(x, "0.00"))).ToArray)
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub
End Class
End Namespace
