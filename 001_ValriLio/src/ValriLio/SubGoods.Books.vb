Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The goods of the company year (SUBGOODS): opening stock, rates and the quantities the entries
''' moved (GOODS_ONLINE), or the price list with its purchase-price update and print (PRICE_LIST).
''' </summary>
Partial Public Class SubGoods
    Inherits System.Windows.Forms.Form

    Private Sub SubGoods_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SetFrmLocation(Me, -1, -1, -1, True)
            MDISAcc.tStripNeMo.Text = IIf(Flag = PRICE_LIST, "PRICE LIST OF GOODS", LblTitle.Text)
            BtnNew.Visible = (Flag <> PRICE_LIST) : BtnMod.Visible = (Flag <> PRICE_LIST) : BtnRem.Visible = (Flag <> PRICE_LIST)
            BtnPrnPrice.Visible = (Flag = PRICE_LIST) : BtnMUpdtPrice.Visible = (Flag = PRICE_LIST)
            PnlEntry.Visible = False : PnlPurcPrice.Visible = False
            FillGrid()
            DGrdLst.Focus()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    Private Sub FillGrid()
        DGrdLst.Rows.Clear()
        Dim xCols As String() = {"GNAME", "GTYPESTR", "CURBALQTY", "PURRATE", "CURBALVAL", "CURSALE", "CURSAVAL", "OPBAL", "OPRATE", "CUROPVAL", "PURCHASE", "SALE", "PRET", "SRET", "PRODUCE", "CONSUME", "OTHPURCH", "OTHSALE", "STORAGE", "REMARK", "GCODE", "SRNO"}
        Dim xCmd As New OleDbCommand("SELECT * FROM SUBGOODS ORDER BY GNAME", structY.Con)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            Dim I As Integer = DGrdLst.Rows.Add()
            For Each xCol In xCols
                DGrdLst.Rows(I).Cells("Dg" & xCol).Value = xDr(xCol)
            Next
        End While
        DisposeCmd(xCmd, xDr, Nothing)
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        ClearText(Me, PnlEntry)
        GoodsId = 0 : ModifyFlag = False
        PnlEntry.Visible = True : PnlEntry.BringToFront() : PnlGrid.Enabled = False
        TxtGNAME.Focus()
    End Sub

    Private Sub BtnMod_Click(sender As Object, e As EventArgs) Handles BtnMod.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        GoodsId = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value : ModifyFlag = True
        Dim xCmd As New OleDbCommand("SELECT * FROM SUBGOODS WHERE SRNO = ?", structY.Con)
        xCmd.Parameters.AddWithValue("SRNO", GoodsId)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        If xDr.Read Then
            TxtGNAME.Text = xDr("GNAME") & "" : TxtGCODE.Text = xDr("GCODE") & "" : TxtSTORAGE.Text = xDr("STORAGE") & "" : TxtREMARK.Text = xDr("REMARK") & ""
            For Each xPair In New Object()() {New Object() {TxtOPBAL, "OPBAL"}, New Object() {TxtOPRATE, "OPRATE"}, New Object() {TxtPURRATE, "PURRATE"}, New Object() {TxtCURSALE, "CURSALE"},
                    New Object() {TxtPURCHASE, "PURCHASE"}, New Object() {TxtSALE, "SALE"}, New Object() {TxtPRODUCE, "PRODUCE"}, New Object() {TxtCONSUME, "CONSUME"},
                    New Object() {TxtOTHPURCH, "OTHPURCH"}, New Object() {TxtOTHSALE, "OTHSALE"}, New Object() {TxtPRET, "PRET"}, New Object() {TxtSRET, "SRET"}}
                xPair(0).Text = Val(xDr(xPair(1)) & "").ToString
            Next
        End If
        DisposeCmd(xCmd, xDr, Nothing)
        TxtOPRATE_Leave(sender, e)
        PnlEntry.Visible = True : PnlEntry.BringToFront() : PnlGrid.Enabled = False
        TxtGNAME.Focus()
    End Sub

    ''' <summary>
    ''' Saves the opening stock, rates, place and remark; a new item also gets its GOODS row. The
    ''' balance and the values follow through UpdtSubGoodsBalVal.
    ''' </summary>
    Private Sub Btnsave_Click(sender As Object, e As EventArgs) Handles Btnsave.Click
        Try
            If TxtGNAME.Text.Trim = "" Then MsgBox("PLEASE ENTER GOODS NAME !", MsgBoxStyle.Information) : TxtGNAME.Focus() : Exit Sub
            If Not ModifyFlag Then
                GoodsId = GetNextId(structC.Con, "GOODS", -1)
                DBQueryP(structC.Con, "INSERT INTO GOODS (SRNO,NAME,GCODE) VALUES (?,?,?)", GoodsId, TxtGNAME.Text.Trim, TxtGCODE.Text.Trim)
                DBQuery(structY.Con, "INSERT INTO SUBGOODS (SRNO) VALUES (" & GoodsId & ")", True, True, " SRNO=" & GoodsId)
            End If
            DBQueryP(structY.Con, "UPDATE SUBGOODS SET GNAME = ?, GCODE = ?, OPBAL = ?, OPRATE = ?, PURRATE = ?, CURSALE = ?, STORAGE = ?, REMARK = ? WHERE SRNO = ?",
                     TxtGNAME.Text.Trim, TxtGCODE.Text.Trim, TxtOPBAL.Value, TxtOPRATE.Value, TxtPURRATE.Value, TxtCURSALE.Value, TxtSTORAGE.Text.Trim, TxtREMARK.Text.Trim, GoodsId)
            UpdtSubGoodsBalVal(GoodsId)
            FillGrid()
            BtnBack_Click(sender, e)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    Private Sub BtnRem_Click(sender As Object, e As EventArgs) Handles BtnRem.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        GoodsId = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
        If Val(GetValueP(structY.Con, "SELECT COUNT(*) FROM GOODDET WHERE GOODS = ?", GoodsId)) > 0 Then
            MsgBox("GOODS ENTRIES EXIST FOR THIS ITEM, IT CAN NOT BE REMOVED !", MsgBoxStyle.Information) : Exit Sub
        End If
        If MsgBox("Do you Really Wish to Remove this Record ?", vbYesNo + vbCritical + vbDefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
            DBQueryP(structY.Con, "DELETE FROM SUBGOODS WHERE SRNO = ?", GoodsId)
            FillGrid()
        End If
        DGrdLst.Focus()
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click, BtnBackUPrice.Click
        PnlEntry.Visible = False : PnlPurcPrice.Visible = False : PnlGrid.Enabled = True : ModifyFlag = False
        DGrdLst.Focus()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        If PnlEntry.Visible Or PnlPurcPrice.Visible Then BtnBack_Click(sender, e) Else Me.Close()
    End Sub

    Private Sub DGrdLst_KeyDown(sender As Object, e As KeyEventArgs) Handles DGrdLst.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : e.Handled = True : If BtnMod.Visible Then BtnMod_Click(sender, e)
            Case Keys.F2 : If BtnNew.Visible Then BtnNew_Click(sender, e)
            Case Keys.F3 : If BtnMod.Visible Then BtnMod_Click(sender, e)
            Case Keys.F4 : If BtnRem.Visible And Not e.Alt Then BtnRem_Click(sender, e)
            Case Keys.F5 : If BtnPrnPrice.Visible Then BtnPrnPrice_Click(sender, e)
            Case Keys.F6 : If BtnMUpdtPrice.Visible Then BtnMUpdtPrice_Click(sender, e)
            Case Keys.Escape, Keys.F10 : BtnExit_Click(sender, e)
        End Select
    End Sub

    ''' <summary>
    ''' The balance quantity and the opening, purchase and sale values as the rates are typed.
    ''' </summary>
    Private Sub TxtOPRATE_Leave(sender As Object, e As EventArgs) Handles TxtOPRATE.Leave, TxtPURRATE.Leave, TxtCURSALE.Leave
        Dim xBal As Double = TxtOPBAL.Value + TxtPURCHASE.Value + TxtPRODUCE.Value + TxtOTHPURCH.Value + TxtSRET.Value - (TxtSALE.Value + TxtCONSUME.Value + TxtOTHSALE.Value + TxtPRET.Value)
        TxtBalance.Text = xBal
        TxtOPVAL.Text = Math.Round(TxtOPBAL.Value * TxtOPRATE.Value, 2)
        TxtPURCHVAL.Text = Math.Round(xBal * TxtPURRATE.Value, 2)
        TxtSALEVAL.Text = Math.Round(xBal * TxtCURSALE.Value, 2)
    End Sub

    Private Sub BtnMUpdtPrice_Click(sender As Object, e As EventArgs) Handles BtnMUpdtPrice.Click
        PnlPurcPrice.Visible = True : PnlPurcPrice.BringToFront() : PnlGrid.Enabled = False
        If Not (RdMaster.Checked Or RdLatest.Checked Or RdHighest.Checked Or RdLowest.Checked Or RdAverage.Checked) Then RdLatest.Checked = True
        RdLatest.Focus()
    End Sub

    ''' <summary>
    ''' The purchase price of every item (the ticked ones, if any are ticked) from the goods master,
    ''' or from its inward entries of the year: the latest, highest, lowest or average rate.
    ''' </summary>
    Private Sub BtnUpdtPrice_Click(sender As Object, e As EventArgs) Handles BtnUpdtPrice.Click
        Dim xAny As Boolean = DGrdLst.Rows.Cast(Of DataGridViewRow).Any(Function(r) CBool(r.Cells(DgMARK.Name).Value))
        For Each xRow As DataGridViewRow In DGrdLst.Rows
            If xAny And Not CBool(xRow.Cells(DgMARK.Name).Value) Then Continue For
            Dim xId As Integer = xRow.Cells(DgSRNO.Name).Value, xRate As Object
            If RdMaster.Checked Then
                xRate = GetValueP(structC.Con, "SELECT PURCRATE FROM GOODS WHERE SRNO = ?", xId)
            ElseIf RdLatest.Checked Then
                xRate = GetValueP(structY.Con, "SELECT RATE FROM GOODDET WHERE GOODS = ? AND TYPE = ? AND RATE > 0 ORDER BY DATE DESC, SRNO DESC", xId, G_IN)
            Else
                xRate = GetValueP(structY.Con, "SELECT " & IIf(RdHighest.Checked, "MAX", IIf(RdLowest.Checked, "MIN", "AVG")) & "(RATE) FROM GOODDET WHERE GOODS = ? AND TYPE = ? AND RATE > 0", xId, G_IN)
            End If
            If Val(xRate & "") > 0 Then DBQueryP(structY.Con, "UPDATE SUBGOODS SET PURRATE = ? WHERE SRNO = ?", Math.Round(Val(xRate & ""), 2), xId)
        Next
        UpdtSubGoodsBalVal(0)
        FillGrid()
        BtnBack_Click(sender, e)
    End Sub

    Private Sub BtnPrnPrice_Click(sender As Object, e As EventArgs) Handles BtnPrnPrice.Click
        ViewReport(PRN_PRICELIST, Me, True, False, False)
    End Sub

    ''' <summary>
    ''' The price list (name, code, balance, purchase and sale price) into plbs.filestr, from the
    ''' PRICE.HTML template (its PRICEREC part once per item).
    ''' </summary>
    Public Sub PrnGoodsPrice()
        Dim xRows As New ArrayList, xArr As New ArrayList
        For Each xRow As DataGridViewRow In DGrdLst.Rows
            xRows.Add(New Object() {xRow.Cells(DgGNAME.Name).Value, xRow.Cells(DgGCODE.Name).Value, xRow.Cells(DgCURBALQTY.Name).Value, Transform(xRow.Cells(DgPURRATE.Name).Value, "99999999.99"), Transform(xRow.Cells(DgCURSALE.Name).Value, "99999999.99")})
        Next
        RPSREG.SetReportHead(xArr, "PRICE LIST OF GOODS", True, "", False, False)
        xArr.Add(New Object() {"PRICEREC", New Object() {xRows, "?gname?", "?gcode?", "?qty?", "?prate?", "?srate?"}})
        plbs.filestr = RBANKCASH.GetReportDetail(xArr, My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\PRICE.HTML"), "", "", False, "")
    End Sub

End Class
End Namespace
