Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' VAT return as a CSV file (MDISAcc's VAT CSV RETURN) from the pre-GST bills of the year (SALE or
''' PURCH, as PurcSale saves them): one line a bill with its number, date, party and the party's
''' TIN (PARTY.STNO), the tax type, the value after discount, the VAT rate (LSTP) and amount (LSTA)
''' and the bill amount, under a line of headings. Generate shows the lines and writes the file.
''' </summary>
Public Class CSVFile
    Inherits System.Windows.Forms.Form

    Friend WithEvents Dg As New DataGridView
    Friend WithEvents RdSale As New RadioButton With {.Text = "SALES", .Checked = True, .AutoSize = True, .Location = New Point(10, 36)}
    Friend WithEvents RdPurch As New RadioButton With {.Text = "PURCHASE", .AutoSize = True, .Location = New Point(100, 36)}
    Friend WithEvents TxtFile As New TextBox
    Friend WithEvents BtnProceed As New Button With {.Text = "&Generate"}
    Friend WithEvents btn_exit As New Button With {.Text = "E&xit"}
    Friend LblTitle As New Label

    Public Sub New()
        RepLayout(Me, LblTitle, "VAT RETURN (CSV FILE)", Dg, {"BILL NO", "DATE", "PARTY", "TIN", "TAX TYPE", "TAXABLE", "VAT %", "VAT", "AMOUNT"}, 30, BtnProceed, btn_exit)
        Dim xLbl As New Label With {.Text = "FILE", .AutoSize = True, .Location = New Point(220, 38)}
        TxtFile.SetBounds(260, 34, 500, 24)
        Controls.AddRange(New Control() {RdSale, RdPurch, xLbl, TxtFile})
    End Sub

    Private Sub CSVFile_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetFrmLocation(Me, -1, -1, -1, True)
        RdSale_CheckedChanged(sender, e)
    End Sub

    Private Sub RdSale_CheckedChanged(sender As Object, e As EventArgs) Handles RdSale.CheckedChanged
        TxtFile.Text = IO.Path.Combine(IIf(REPORTPATH.Trim = "", DATAPATH, REPORTPATH), "VAT" & IIf(RdPurch.Checked, "PURC", "SALE") & CurrYear & ".csv")
    End Sub

    Private Shared Function CsvText(ByVal xValue As Object) As String
        Dim xStr As String = xValue & ""
        Return IIf(xStr.IndexOfAny(New Char() {","c, """"c, vbCr, vbLf}) >= 0, """" & xStr.Replace("""", """""") & """", xStr)
    End Function

    ''' <summary>
    ''' Lists the bills and writes them to the file named; a blank name is refused.
    ''' </summary>
    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        If TxtFile.Text.Trim = "" Then MsgBox("Please enter the name of the CSV file !", MsgBoxStyle.Information) : TxtFile.Focus() : Exit Sub
        Dg.Rows.Clear()
        Dim xLines As New List(Of String) From {String.Join(",", Dg.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))}
        Dim xCmd As New OleDbCommand("SELECT BILL, [DATE], PARTY, PARTYNM, BTYPESTR, AMTAFTDISC, LSTP, LSTA, AMOUNT FROM " & IIf(RdPurch.Checked, "PURCH", "SALE") & " ORDER BY [DATE], SRNO", structY.Con)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            Dim xRow As Object() = {xDr("BILL").ToString, SetDateInShowFormat(xDr("DATE").ToString), xDr("PARTYNM").ToString, GetValueP(structC.Con, "SELECT STNO FROM PARTY WHERE SRNO = ?", Val(xDr("PARTY").ToString)) & "",
                                    xDr("BTYPESTR").ToString, Format(Val(xDr("AMTAFTDISC").ToString), "0.00"), Format(Val(xDr("LSTP").ToString), "0.00"), Format(Val(xDr("LSTA").ToString), "0.00"), Format(Val(xDr("AMOUNT").ToString), "0.00")}
            Dg.Rows.Add(xRow)
            xLines.Add(String.Join(",", xRow.Select(Function(x) CsvText(x))))
        End While
        DisposeCmd(xCmd, xDr, Nothing)
        Try
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(TxtFile.Text.Trim)))
            IO.File.WriteAllLines(TxtFile.Text.Trim, xLines)
            MsgBox(Dg.RowCount & " bill(s) written to " & TxtFile.Text.Trim, MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try
    End Sub

End Class
End Namespace
