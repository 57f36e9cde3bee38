Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' Party-wise goods (MDISAcc's PARTY WISE GOODS): for each customer (sale bills' lines, GGOODDET
''' BILL_OUT) or supplier (purchase bills' lines, BILL_IN) the goods of the year's bills with
''' quantity, taxable value and GST, a total a party and the grand total. Print hands the figures
''' to the print options (PrintOpt, plbs.PRN_PARTYGOODS).
''' </summary>
Public Class GPartyGoods
    Inherits System.Windows.Forms.Form

    Friend WithEvents Dg As New DataGridView
    Friend WithEvents RdSale As New RadioButton With {.Text = "SALES", .Checked = True, .AutoSize = True, .Location = New Point(10, 36)}
    Friend WithEvents RdPurch As New RadioButton With {.Text = "PURCHASE", .AutoSize = True, .Location = New Point(110, 36)}
    Friend WithEvents BtnProceed As New Button With {.Text = "&Proceed"}
    Friend WithEvents BtnPrint As New Button With {.Text = "&Print"}
    Friend WithEvents btn_exit As New Button With {.Text = "E&xit"}
    Friend LblTitle As New Label

    Public Sub New()
        RepLayout(Me, LblTitle, "PARTY WISE GOODS", Dg, {"PARTY", "GOODS", "QUANTITY", "TAXABLE", "GST", "TOTAL"}, 30, BtnProceed, BtnPrint, btn_exit)
        Dg.Columns(1).Width = 200
        Controls.AddRange(New Control() {RdSale, RdPurch})
    End Sub

    Private Sub GPartyGoods_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetFrmLocation(Me, -1, -1, -1, True)
        R_PartyGoods()
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click, RdSale.CheckedChanged
        R_PartyGoods()
    End Sub

    ''' <summary>
    ''' The rows of each party, goods in name order under it, its total, and the grand total;
    ''' they also go to plbs.filestr.
    ''' </summary>
    Public Sub R_PartyGoods()
        Dim xRows As New SortedDictionary(Of String, SortedDictionary(Of String, Double()))
        Dim xCmd As New OleDbCommand("SELECT PARTYNM, GNAME, QTY, GTAXABLE, CGST, SGST, IGST, CESS FROM GGOODDET WHERE FLAG = ?", structY.Con)
        xCmd.Parameters.AddWithValue("?", IIf(RdPurch.Checked, BILL_IN, BILL_OUT))
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            Dim xParty As String = xDr("PARTYNM").ToString, xGoods As String = xDr("GNAME").ToString
            If Not xRows.ContainsKey(xParty) Then xRows(xParty) = New SortedDictionary(Of String, Double())
            If Not xRows(xParty).ContainsKey(xGoods) Then xRows(xParty)(xGoods) = New Double(2) {}
            Dim xV As Double() = xRows(xParty)(xGoods)
            xV(0) += Val(xDr("QTY").ToString) : xV(1) += Val(xDr("GTAXABLE").ToString)
            xV(2) += Val(xDr("CGST").ToString) + Val(xDr("SGST").ToString) + Val(xDr("IGST").ToString) + Val(xDr("CESS").ToString)
        End While
        DisposeCmd(xCmd, xDr, Nothing)
        LblTitle.Text = "PARTY WISE GOODS : " & IIf(RdPurch.Checked, "PURCHASE", "SALES")
        Dg.Rows.Clear()
        Dim xGrand(2) As Double
        For Each xParty In xRows
            Dim xTot(2) As Double
            For Each xGoods In xParty.Value
                Dim xV As Double() = xGoods.Value
                Dg.Rows.Add(xParty.Key, xGoods.Key, Format(xV(0), "0.000"), Format(xV(1), "0.00"), Format(xV(2), "0.00"), Format(xV(1) + xV(2), "0.00"))
                For I As Integer = 0 To 2 : xTot(I) += xV(I) : xGrand(I) += xV(I) : Next
            Next
            Dg.Rows.Add(xParty.Key, "TOTAL", Format(xTot(0), "0.000"), Format(xTot(1), "0.00"), Format(xTot(2), "0.00"), Format(xTot(1) + xTot(2), "0.00"))
        Next
        Dg.Rows.Add("GRAND TOTAL", "", Format(xGrand(0), "0.000"), Format(xGrand(1), "0.00"), Format(xGrand(2), "0.00"), Format(xGrand(1) + xGrand(2), "0.00"))
        GridToReport(LblTitle.Text, Dg)
    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        ViewReport(PRN_PARTYGOODS, Me, False, False, False)
    End Sub

End Class
End Namespace
