Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' Supplier rate comparison (MDISAcc's SUPPLIER RATE COMPARISION): for the goods item chosen, each
''' supplier's purchase bills' lines of the year (GGOODDET, BILL_IN): bills, quantity, lowest,
''' highest, average (value / quantity) and latest rate, cheapest average first. Print hands the
''' figures to the print options (PrintOpt, plbs.PRN_RATECMPR).
''' </summary>
Public Class FrmRateCmpr
    Inherits System.Windows.Forms.Form

    Friend WithEvents Dg As New DataGridView
    Friend WithEvents CboGoods As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents BtnProceed As New Button With {.Text = "&Proceed"}
    Friend WithEvents BtnPrint As New Button With {.Text = "&Print"}
    Friend WithEvents btn_exit As New Button With {.Text = "E&xit"}
    Friend LblTitle As New Label
    Private GoodsIds As New List(Of Integer)

    Public Sub New()
        RepLayout(Me, LblTitle, "SUPPLIER RATE COMPARISON", Dg, {"SUPPLIER", "BILLS", "QUANTITY", "LOWEST RATE", "HIGHEST RATE", "AVERAGE RATE", "LATEST RATE"}, 30, BtnProceed, BtnPrint, btn_exit)
        Dim xLbl As New Label With {.Text = "GOODS", .AutoSize = True, .Location = New Point(6, 38)}
        CboGoods.SetBounds(70, 34, 320, 24)
        Controls.AddRange(New Control() {xLbl, CboGoods})
    End Sub

    Private Sub FrmRateCmpr_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetFrmLocation(Me, -1, -1, -1, True)
        CboGoods.Items.Clear() : GoodsIds.Clear()
        Dim xCmd As New OleDbCommand("SELECT SRNO, NAME FROM GGOODS ORDER BY NAME", structC.Con)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            GoodsIds.Add(Val(xDr("SRNO").ToString)) : CboGoods.Items.Add(xDr("NAME").ToString)
        End While
        DisposeCmd(xCmd, xDr, Nothing)
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        If CboGoods.SelectedIndex < 0 Then MsgBox("Please select the goods !", MsgBoxStyle.Information) : CboGoods.Focus() : Exit Sub
        R_RateCmpr()
    End Sub

    ''' <summary>
    ''' The chosen item's suppliers and their rates; the rows also go to plbs.filestr.
    ''' </summary>
    Public Sub R_RateCmpr()
        Dim xRows As New Dictionary(Of String, Double())
        Dim xCmd As New OleDbCommand("SELECT PARTYNM, QTY, RATE, GTAXABLE FROM GGOODDET WHERE FLAG = ? AND GOODS = ? ORDER BY [DATE], SRNO", structY.Con)
        xCmd.Parameters.AddWithValue("?", BILL_IN) : xCmd.Parameters.AddWithValue("?", GoodsIds(CboGoods.SelectedIndex))
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            Dim xRate As Double = Val(xDr("RATE").ToString)
            If Not xRows.ContainsKey(xDr("PARTYNM").ToString) Then xRows(xDr("PARTYNM").ToString) = New Double() {0, 0, xRate, xRate, 0, 0}
            Dim xRow As Double() = xRows(xDr("PARTYNM").ToString)
            xRow(0) += 1 : xRow(1) += Val(xDr("QTY").ToString)
            xRow(2) = Math.Min(xRow(2), xRate) : xRow(3) = Math.Max(xRow(3), xRate)
            xRow(4) += Val(xDr("GTAXABLE").ToString) : xRow(5) = xRate
        End While
        DisposeCmd(xCmd, xDr, Nothing)
        Dg.Rows.Clear()
        For Each xRow In xRows.OrderBy(Function(r) IIf(r.Value(1) = 0, 0, r.Value(4) / r.Value(1)))
            Dim xV As Double() = xRow.Value
            Dg.Rows.Add(xRow.Key, xV(0), Format(xV(1), "0.000"), Format(xV(2), "0.00"), Format(xV(3), "0.00"), Format(IIf(xV(1) = 0, 0, xV(4) / xV(1)), "0.00"), Format(xV(5), "0.00"))
        Next
        GridToReport(LblTitle.Text & " : " & CboGoods.Text, Dg)
    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        If CboGoods.SelectedIndex < 0 Then MsgBox("Please select the goods !", MsgBoxStyle.Information) : Exit Sub
        ViewReport(PRN_RATECMPR, Me, False, False, False)
    End Sub

End Class
End Namespace
