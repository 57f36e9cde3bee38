Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class RSTKREG
    Inherits System.Windows.Forms.Form

    Private Cmd As OleDbCommand
    Private ReadOnly BALEAMOUNT As Integer = 3

    Private Sub RSTKREG_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SetFrmLocation(Me, -1, -1, -1, True)
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            TxtGoodsNm.DbSourcePath = COMPPATH : TxtPartyNm.DbSourcePath = YEARPATH
            DtFrom.Text = "01/04/" & CurrYear : DtTo.Text = "31/03/" & (CurrYear + 1)
            RdGIOReg.Checked = True
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    Private Sub RSTKREG_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then
            BtnProceed_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Then
            e.Handled = True
            btn_exit_Click(sender, e)
        End If
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        Try
            ViewReport(CInt(PRN_STOCKREG), Me, True, False, False)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub

    Private Sub RdGIOReg_KeyDown(sender As Object, e As KeyEventArgs) Handles CboGoods.KeyDown, CboPARTY.KeyDown, RdAverage.KeyDown, RdClDetail.KeyDown, RdClStock.KeyDown, RdClSummary.KeyDown, RdGIOReg.KeyDown, RdGoodStockDet.KeyDown, RdHighest.KeyDown, RdLatest.KeyDown, RdLotWise.KeyDown, RdLowest.KeyDown, RdMaster.KeyDown, RdStkSumm.KeyDown, RdStkSummBrk.KeyDown
        ContKyDwn(sender, CInt(e.KeyCode))
    End Sub

    ''' <summary>
    ''' The closing stock shows its summary / detail choice, and the purchase price choice for the
    ''' summary (the detail prices each lot at its own rate).
    ''' </summary>
    Private Sub RdClStock_CheckedChanged(sender As Object, e As EventArgs) Handles RdClStock.CheckedChanged, RdClSummary.CheckedChanged
        PnlClDet.Enabled = RdClStock.Checked
        PnlPurcPrice.Enabled = RdClStock.Checked And RdClSummary.Checked
    End Sub

    ''' <summary>
    ''' The date and party name of the current GOODDET row (Tool.structY.Dr) for the goods register;
    ''' False when the row falls outside the period Dt(1)..Dt(2) (saved form, blank = open end).
    ''' </summary>
    Private Function GetPrintFlag(ByRef GDate As String, ByVal Dt() As Object, ByVal PartyID As Object, ByRef GPartyNm As String, ByRef GPartyGSTNo As String) As Boolean
        GDate = Tool.structY.Dr("DATE").ToString
        GPartyNm = IIf(Tool.structY.Dr("Flag") = OPEN_IN, "", Tool.structY.Dr("PARTYNM").ToString)
        GPartyGSTNo = ""
        If GDate.Trim = "" Then Return True
        Return (IsBlankDate(Dt(1)) OrElse Val(GDate) >= Val(Dt(1))) And (IsBlankDate(Dt(2)) OrElse Val(GDate) <= Val(Dt(2)))
    End Function

    ''' <summary>
    ''' The page registers (4 purchase and sales of goods, 5 purchase against sales, 6 balance of
    ''' the lots) for the HTML print: the text report of PrnPagSRegs in STKPAGS.Html.
    ''' </summary>
    Private Function SpecPrnPagSRegs(ByVal Handle, ByVal MArr, ByVal PArr, ByVal Dt, ByVal RType)
        filestr = ""
        Dim RetVal = PrnPagSRegs(Handle, MArr, PArr, Dt, RType)
        Dim xText As String = filestr
        Dim HDRROW As New ArrayList
        RPSREG.SetReportHead(HDRROW, IIf(RType = 4, "PURCHASE & SALES OF GOODS/ITEMS", IIf(RType = 5, "PURCHASE AGAINST SALES REGISTER", "GOODS/ITEMS BALANCE DETAIL")), False, "", False, False)
        HDRROW.Add(New Object() {"?rep?", Net.WebUtility.HtmlEncode(xText.Replace(DOSPAGEBREAK, ""))})
        filestr = PrintReportArr(HDRROW, My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\STKPAGS.Html"))
        Return RetVal
    End Function

    ''' <summary>
    ''' The sales drawn from the lot GRefNo of goods Goods: SArr(1..) = {, date, , bill no, lot,
    ''' count, qty, rate, party}; their quantity into BQty and their value into Bamount.
    ''' </summary>
    Private Sub GetPagSInfoA(ByRef SArr As Object, ByRef Bamount As Object, ByVal Goods As Object, ByVal GRefNo As Object, ByRef BQty As Object)
        Dim xList As New List(Of Object) From {Nothing}
        Dim xCmd As New OleDbCommand("SELECT * FROM gooddet WHERE Goods = ? AND GRefNo = ? AND Type = " & G_OUT & " ORDER BY [DATE]", structY.Con)
        xCmd.Parameters.AddWithValue("?", Goods)
        xCmd.Parameters.AddWithValue("?", GRefNo)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            xList.Add(New Object() {Nothing, xDr("DATE"), Nothing, xDr("RefNo"), xDr("GRefNo"), xDr("Count"), xDr("Qty"), xDr("Rate"), xDr("PartyNm")})
            BQty += xDr("Qty")
            Bamount += xDr("Qty") * xDr("Rate")
        End While
        DisposeCmd(xCmd, xDr, Nothing)
        SArr = xList.ToArray
    End Sub

    ''' <summary>
    ''' The totals line of the purchase against sales register: purchase, sale and balance amounts
    ''' under their columns.
    ''' </summary>
    Private Sub PrnPAgSPgTot(ByVal Handle As Object, ByVal PtArr As Object)
        plbs.PrintLine(Handle, Padr("Total :", 103, " ") & Transform(PtArr(PURCHAMOUNT), "9999999999.99") & Space(75) & Transform(PtArr(SALEAMOUNT), "9999999999.99") & Space(12) & Transform(PtArr(BALEAMOUNT), "9999999999.99"))
        plbs.Crow += 1
    End Sub

    ''' <summary>
    ''' One goods of the text closing stock statement (Dr = its SUBGOODS row): closing quantity at
    ''' the purchase price RSVal chooses; a zero stock is left out. The value goes into TotAmt.
    ''' </summary>
    Private Function StkClosePrn(ByVal Handle As Object, ByVal ColArr As Object, ByRef Page As Object, ByRef Crow As Object, ByRef TotAmt As Object, ByVal RSVal As Integer)
        Dim rate As Double = 0
        If RSVal < 5 Then
            GPurch_Rate(RSVal, Dr("Srno"), rate, Dr("OpRate"), Dr("PurRate"))
            rate = Math.Round(rate, 2, MidpointRounding.AwayFromZero)
        Else
            rate = Dr("PurRate")
        End If
        Dim Stval As Double = Dr("OpBal") + Dr("Purchase") + Dr("Produce") + Dr("OthPurch") + Dr("Sret") - Dr("Sale") - Dr("Consume") - Dr("OthSale") - Dr("Pret")
        If Stval = 0 Then Return True
        plbs.PrintLine(Handle, Padr(Dr("GNAME"), 27, " ") & Space(1) & Transform(Dr("OpBal"), "99999999.999") & Space(1) &
            Transform(Dr("Purchase") + Dr("OthPurch") + Dr("Produce") - Dr("Pret"), "99999999.999") & Space(1) &
            Transform(Dr("Sale") + Dr("OthSale") + Dr("Consume") - Dr("Sret"), "99999999.999") & Space(1) &
            Transform(Stval, "99999999.999") & Space(1) & Transform(rate, "99999999.99") & Space(1) & Transform(Stval * rate, "9999999999.99"))
        TotAmt += Stval * rate
        Crow += 1
        If Crow > 58 Then
            plbs.PrintLine(Handle, ColArr(4))
            plbs.PrintLine(Handle, "Page : " & Transform(Page, "999"))
            plbs.PrintLine(Handle, DOSPAGEBREAK)
            Page += 1 : Crow = 0
            For I As Integer = 4 To 6
                plbs.PrintLine(Handle, ColArr(I)) : Crow += 1
            Next
        End If
        Return True
    End Function

    ''' <summary>
    ''' The text goods in / out register: the GOODDET rows of the goods, party and period chosen,
    ''' page by page (PrnStk_SubReg), then the total of purchases and sales.
    ''' </summary>
    Private Function PrntStkRegs(ByVal Handle As Object, ByVal GoodsID As Object, ByVal PartyID As Object, ByRef e As Object, ByRef f As Object, ByVal Dt As Object)
        Dim HArr(6), PgArr(2), TArr(2)
        Dim OkFlag As Boolean = False
        afill(PgArr, 0, 0) : afill(TArr, 0, 0)
        HArr(5) = "Date  Type Goods/Items                      Party                Refr No      " & Padr(SetupArr(SPM1), 8, " ") & " " & Padl(SetupArr(SPM2), 5, " ") & " " & Padl(SetupArr(SPM3), 10, " ") & "        Rate     Purch Amt      Sale Amt"
        Dim Tlen As Integer = Len(HArr(5))
        HArr(1) = Padc(Upper(CompArr(CNAME)), Tlen)
        HArr(2) = Padc("STOCK REGISTER", Tlen)
        HArr(3) = Padc("Report On " & dtoc(DateToday, True) & " For " & DtFrom.Text & " - " & DtTo.Text, Tlen)
        HArr(4) = Replicate("_", Tlen) : HArr(6) = Replicate("_", Tlen)
        Dim cndn As String = " WHERE 1 = 1"
        Dim xCmd As New OleDbCommand("", structY.Con)
        If TxtGoodsNm.Text.Trim <> "" Then cndn &= " AND Goods = ?" : xCmd.Parameters.AddWithValue("?", GoodsID(1))
        If TxtPartyNm.Text.Trim <> "" Then cndn &= " AND Party = ?" : xCmd.Parameters.AddWithValue("?", PartyID(1))
        If rdInReg.Checked Then cndn &= " AND Type = " & G_IN
        If rdOutReg.Checked Then cndn &= " AND Type = " & G_OUT
        xCmd.CommandText = "SELECT * FROM gooddet" & cndn & " ORDER BY [DATE]"
        Dr = xCmd.ExecuteReader
        Dim o As String = "", GName As String = ""
        While Dr.Read
            structY.Dr = Dr
            If Not GetPrintFlag(o, Dt, PartyID(1), GName, "") Then Continue While
            PrnStk_SubReg(OkFlag, Handle, HArr, Page, Crow, PgArr, TArr, Tlen)
        End While
        DisposeCmd(xCmd, Dr, Nothing)
        If OkFlag Then
            For J As Integer = 1 To 2
                TArr(J) += PgArr(J)
            Next
            plbs.PrintLine(Handle, Replicate("_", Tlen))
            PrnStkPgTot(Handle, TArr)
            plbs.PrintLine(Handle, Replicate("_", Tlen))
        End If
        Return True
    End Function

    ''' <summary>
    ''' The heading of the text stock statement (RegFlag 2: goods and closing, 3: with opening,
    ''' purchase and sale); slot 4 is the rule line whose length is the report width.
    ''' </summary>
    Private Function CrtHStock(ByVal RegFlag As Object, ByVal i As Object, ByVal CompLen As Object, ByVal Page As Object)
        Dim v As String = Padr("Goods Name", 25, " ") & IIf(RegFlag = 2, "", "    O/p Stock     Purchase         Sale") & "      Closing"
        Dim total(6)
        total(1) = Padc(Upper(CompArr(CNAME)), Len(v))
        total(2) = Padc("STOCK STATEMENT", Len(v))
        total(3) = Padc("Report On " & dtoc(DateToday, True) & " For " & dtoc(StDate, True) & " - " & dtoc(NdDate, True), Len(v))
        total(4) = Replicate("_", Len(v))
        total(5) = v
        total(6) = Replicate("_", Len(v))
        Return total
    End Function

    ''' <summary>
    ''' One goods of the text stock statement (Dr = its SUBGOODS row); a zero figure prints as "_".
    ''' </summary>
    Private Function StkStmtPrn(ByVal Handle As Object, ByVal i As Object, ByVal RegFlag As Object, ByVal total As Object, ByRef Page As Object, ByRef Crow As Object, ByVal Ei As Object, ByRef OpBaln As Object, ByVal CompID As Object)
        Dim xFig = Function(x As Double) IIf(x <> 0, " " & Transform(x, "99999999.999"), Padl("_", 13, " "))
        Dim ClBal As Double = Dr("OpBal") + Dr("Purchase") + Dr("Produce") + Dr("OthPurch") + Dr("SRet") - Dr("Sale") - Dr("Consume") - Dr("OthSale") - Dr("PRet")
        Dim v As String = Padr(Dr("GName"), 25, " ")
        If RegFlag <> 2 Then
            v &= xFig(Dr("OpBal")) & xFig(Dr("Purchase") + Dr("OthPurch") + Dr("Produce") - Dr("Pret")) & xFig(Dr("Sale") + Dr("OthSale") + Dr("Consume") - Dr("Sret"))
        End If
        plbs.PrintLine(Handle, v & xFig(ClBal))
        Crow += 1
        If Crow > 58 Then
            plbs.PrintLine(Handle, total(4))
            plbs.PrintLine(Handle, DOSPAGEBREAK)
            Page += 1 : Crow = 0
            For J As Integer = 4 To 6
                plbs.PrintLine(Handle, total(J)) : Crow += 1
            Next
        End If
        Return True
    End Function

End Class
End Namespace
