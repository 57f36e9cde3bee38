Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' Goods detail report (MDISAcc's GOODS DETAIL): each GST goods item with its HSN code, unit, GST
''' rate, purchase and sale rates and, when chosen, the year's stock (opening, in, out and closing
''' quantity of GSUBGOODS); printed through PrintOpt (Rep_GoodsDetail).
''' </summary>
Public Class GGOODSREP
    Inherits System.Windows.Forms.Form

    Friend LblTitle As New Label With {.Text = "GOODS DETAIL"}
    Friend ChkStock As New CheckBox With {.Text = "With stock", .Checked = True}
    Friend RdSortName As New RadioButton With {.Text = "Name wise", .Checked = True}, RdSortCode As New RadioButton With {.Text = "HSN code wise"}
    Friend WithEvents BtnProceed As New Button, btn_exit As New Button

    Public Sub New()
        RepForm.Lay(Me, LblTitle, New Object() {"", ChkStock, "Order", RdSortName, "", RdSortCode}, BtnProceed, btn_exit)
        Text = LblTitle.Text
    End Sub

    Private Sub GGOODSREP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetFrmLocation(Me, -1, -1, -1, True)
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        ViewReport(PRN_GOODSREPORT, Me, True, False, False)
    End Sub

    ''' <summary>
    ''' The goods list into plbs.filestr. The in quantity counts purchases, production, goods and
    ''' job work in and sale returns; the out quantity sales, consumption, goods and job work out and
    ''' purchase returns.
    ''' </summary>
    Public Sub Rep_GoodsDetail()
        Dim xRows As New List(Of String()), xCols As New List(Of String) From {"HSN", "GOODS", "UNIT", "GST %", "PURC RATE", "SALE RATE"}
        Dim xWid As New List(Of Integer) From {10, 30, 6, -6, -10, -10}
        If ChkStock.Checked Then xCols.AddRange({"OPENING", "IN", "OUT", "CLOSING"}) : xWid.AddRange({-11, -11, -11, -11})
        Dim xCmd As New OleDbCommand("SELECT SRNO, GCODE, NAME, UTYPESTR, GSTRT, PURCRATE, SALERATE FROM GGOODS ORDER BY " & IIf(RdSortCode.Checked, "GCODE, NAME", "NAME"), structC.Con)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            Dim xRow As New List(Of String) From {xDr("GCODE") & "", xDr("NAME") & "", xDr("UTYPESTR") & "", Format(Val(xDr("GSTRT") & ""), "0.00"), Format(Val(xDr("PURCRATE") & ""), "0.00"), Format(Val(xDr("SALERATE") & ""), "0.00")}
            If ChkStock.Checked Then
                Dim xStk As Double() = {0, 0, 0, 0}
                Dim xSCmd As New OleDbCommand("SELECT OPBAL, PURCHASE, PROD, CHIN, JWIN, OTIN, SRET, SALE, CONS, CHOUT, JWOUT, OTOUT, PRET, CURBALQTY FROM GSUBGOODS WHERE SRNO = ?", structY.Con)
                xSCmd.Parameters.AddWithValue("@G", xDr("SRNO"))
                Dim xSDr As OleDbDataReader = xSCmd.ExecuteReader
                If xSDr.Read Then
                    Dim xQ = Function(I As Integer, N As Integer) Enumerable.Range(I, N).Sum(Function(J) Val(xSDr(J) & ""))
                    xStk = {xQ(0, 1), xQ(1, 6), xQ(7, 6), xQ(13, 1)}
                End If
                DisposeCmd(xSCmd, xSDr, Nothing)
                xRow.AddRange(xStk.Select(Function(x) Format(x, "0.000")))
            End If
            xRows.Add(xRow.ToArray)
        End While
        DisposeCmd(xCmd, xDr, Nothing)
        plbs.filestr = RepForm.Report({LblTitle.Text}, xCols.ToArray, xWid.ToArray, xRows, Nothing)
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub
End Class
End Namespace
