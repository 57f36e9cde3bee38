Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The common goods items (GOODS of the company, with the SUBGOODS stock row of the year): list,
''' new, modify, remove and save.
''' </summary>
Partial Public Class GoodsItems
    Inherits System.Windows.Forms.Form

    Private GoodsId As Integer, ModifyFlag As Boolean

    Private Sub GoodsItems_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SetFrmLocation(Me, -1, -1, -1, True)
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            FillGrid()
            PnlEntry.Visible = False
            DGrdLst.Focus()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    Private Sub FillGrid()
        DGrdLst.Rows.Clear()
        Dim xCmd As New OleDbCommand("SELECT * FROM GOODS ORDER BY NAME", structC.Con)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            Dim I As Integer = DGrdLst.Rows.Add()
            With DGrdLst.Rows(I)
                .Cells(DgSRNO.Name).Value = xDr("SRNO") : .Cells(DgNAME.Name).Value = xDr("NAME") & "" : .Cells(DgGCODE.Name).Value = xDr("GCODE") & ""
                .Cells(DgTYPE.Name).Value = xDr("TYPE") : .Cells(DgGTYPESTR.Name).Value = xDr("GTYPESTR") & "" : .Cells(DgUTYPE.Name).Value = xDr("UTYPE")
                .Cells(DgUTYPESTR.Name).Value = Choose(Math.Max(1, Math.Min(3, Val(xDr("UTYPE") & ""))), RdKgs.Text, RdMeters.Text, rdNos.Text)
                .Cells(DgDETAIL.Name).Value = xDr("DETAIL") & "" : .Cells(DgREMARK.Name).Value = xDr("REMARK") & ""
            End With
        End While
        DisposeCmd(xCmd, xDr, Nothing)
        BtnMod.Enabled = DGrdLst.RowCount > 0 : BtnRem.Enabled = DGrdLst.RowCount > 0
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        LblNewMod.Text = "NEW ENTRY"
        ClearText(Me, PnlEntry)
        GoodsId = 0 : ModifyFlag = False
        RdGd.Checked = True : RdTradItem.Checked = True : rdNos.Checked = True
        CboBTYPE1.SelectedIndex = 1 : CboTAXES1.SelectedIndex = 0
        PnlEntry.Visible = True : PnlEntry.BringToFront() : PnlGrid.Enabled = False
        TxtName.Focus()
    End Sub

    ''' <summary>
    ''' The current row's item into the entry panel.
    ''' </summary>
    Private Sub BtnMod_Click(sender As Object, e As EventArgs) Handles BtnMod.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        LblNewMod.Text = "MODIFY ENTRY"
        GoodsId = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value : ModifyFlag = True
        Dim xCmd As New OleDbCommand("SELECT * FROM GOODS WHERE SRNO = ?", structC.Con)
        xCmd.Parameters.AddWithValue("SRNO", GoodsId)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        If xDr.Read Then
            TxtName.Text = xDr("NAME") & "" : TxtGCODE.Text = xDr("GCODE") & "" : TxtDetail.Text = xDr("DETAIL") & "" : TxtRemark.Text = xDr("REMARK") & ""
            Dim xType As Integer = Val(xDr("TYPE") & "")
            RdServ.Checked = (xType = 0) : RdGd.Checked = (xType <> 0)
            RdRawMat.Checked = (xType = 1) : RdFinProd.Checked = (xType = 2) : RdTradItem.Checked = (xType = 3) : rdWorkInPrc.Checked = (xType = 4) : rdOthr.Checked = (xType = 5)
            RdKgs.Checked = (Val(xDr("UTYPE") & "") = 1) : RdMeters.Checked = (Val(xDr("UTYPE") & "") = 2) : rdNos.Checked = (Val(xDr("UTYPE") & "") = 3)
            CboBTYPE1.SelectedIndex = Val(xDr("BTYPE") & "") - 1 : CboTAXES1.SelectedIndex = Val(xDr("TAXES") & "") - 1
            TxtVATPerc.Text = Val(xDr("VATPERC") & "") : TxtAVATPERC.Text = Val(xDr("AVATPERC") & "")
            TxtCSTPERC.Text = Val(xDr("CSTPERC") & "") : TxtACSTPERC.Text = Val(xDr("ACSTPERC") & "")
            TxtPurcRate.Text = Val(xDr("PURCRATE") & "") : TxtSaleRate.Text = Val(xDr("SALERATE") & "")
        End If
        DisposeCmd(xCmd, xDr, Nothing)
        PnlEntry.Visible = True : PnlEntry.BringToFront() : PnlGrid.Enabled = False
        TxtName.Focus()
    End Sub

    ''' <summary>
    ''' Saves the item: a name is needed and may not repeat; a new item also gets its stock row in
    ''' the year's SUBGOODS.
    ''' </summary>
    Private Sub Btnsave_Click(sender As Object, e As EventArgs) Handles Btnsave.Click
        Try
            If TxtName.Text.Trim = "" Then MsgBox("PLEASE ENTER GOODS NAME !", MsgBoxStyle.Information) : TxtName.Focus() : Exit Sub
            If Val(GetValueP(structC.Con, "SELECT COUNT(*) FROM GOODS WHERE NAME = ? AND SRNO <> ?", TxtName.Text.Trim, GoodsId)) > 0 Then
                MsgBox("GOODS NAME ALREADY EXISTS !", MsgBoxStyle.Information) : TxtName.Focus() : Exit Sub
            End If
            Dim xType As Integer = IIf(RdServ.Checked, 0, IIf(RdRawMat.Checked, 1, IIf(RdFinProd.Checked, 2, IIf(rdWorkInPrc.Checked, 4, IIf(rdOthr.Checked, 5, 3)))))
            Dim xGTypeStr As String = IIf(RdServ.Checked, RdServ.Text, IIf(RdRawMat.Checked, RdRawMat.Text, IIf(RdFinProd.Checked, RdFinProd.Text, IIf(rdWorkInPrc.Checked, rdWorkInPrc.Text, IIf(rdOthr.Checked, rdOthr.Text, RdTradItem.Text)))))
            If Not ModifyFlag Then
                GoodsId = GetNextId(structC.Con, "GOODS", -1)
                DBQuery(structC.Con, "INSERT INTO GOODS (SRNO) VALUES (" & GoodsId & ")", True, True, " SRNO=" & GoodsId)
                DBQuery(structY.Con, "INSERT INTO SUBGOODS (SRNO) VALUES (" & GoodsId & ")", True, True, " SRNO=" & GoodsId)
            End If
            DBQueryP(structC.Con, "UPDATE GOODS SET NAME = ?, GCODE = ?, TYPE = ?, GTYPESTR = ?, UTYPE = ?, DETAIL = ?, REMARK = ?, BTYPE = ?, TAXES = ?, VATPERC = ?, AVATPERC = ?, CSTPERC = ?, ACSTPERC = ?, PURCRATE = ?, SALERATE = ? WHERE SRNO = ?",
                      TxtName.Text.Trim, TxtGCODE.Text.Trim, xType, xGTypeStr, IIf(RdKgs.Checked, 1, IIf(RdMeters.Checked, 2, 3)), TxtDetail.Text.Trim, TxtRemark.Text.Trim,
                      CboBTYPE1.SelectedIndex + 1, CboTAXES1.SelectedIndex + 1, TxtVATPerc.Value, TxtAVATPERC.Value, TxtCSTPERC.Value, TxtACSTPERC.Value, TxtPurcRate.Value, TxtSaleRate.Value, GoodsId)
            DBQueryP(structY.Con, "UPDATE SUBGOODS SET GNAME = ?, GCODE = ?, GTYPESTR = ? WHERE SRNO = ?", TxtName.Text.Trim, TxtGCODE.Text.Trim, xGTypeStr, GoodsId)
            FillGrid()
            BtnBack_Click(sender, e)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Removes the item, unless goods entries of the year still use it.
    ''' </summary>
    Private Sub BtnRem_Click(sender As Object, e As EventArgs) Handles BtnRem.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        GoodsId = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
        If Val(GetValueP(structY.Con, "SELECT COUNT(*) FROM GOODDET WHERE GOODS = ?", GoodsId)) > 0 Then
            MsgBox("GOODS ENTRIES EXIST FOR THIS ITEM, IT CAN NOT BE REMOVED !", MsgBoxStyle.Information) : Exit Sub
        End If
        If MsgBox("Do you Really Wish to Remove this Record ?", vbYesNo + vbCritical + vbDefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
            DBQueryP(structC.Con, "DELETE FROM GOODS WHERE SRNO = ?", GoodsId)
            DBQueryP(structY.Con, "DELETE FROM SUBGOODS WHERE SRNO = ?", GoodsId)
            FillGrid()
        End If
        DGrdLst.Focus()
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        PnlEntry.Visible = False : PnlGrid.Enabled = True : ModifyFlag = False
        DGrdLst.Focus()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        If PnlEntry.Visible Then BtnBack_Click(sender, e) Else Me.Close()
    End Sub

    Private Sub DGrdLst_KeyDown(sender As Object, e As KeyEventArgs) Handles DGrdLst.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : e.Handled = True : BtnMod_Click(sender, e)
            Case Keys.Insert : BtnNew_Click(sender, e)
            Case Keys.Delete : BtnRem_Click(sender, e)
            Case Keys.Escape : BtnExit_Click(sender, e)
        End Select
    End Sub

    ''' <summary>
    ''' Goods have a goods type and a unit; services have neither, and a SAC code instead of HSN.
    ''' </summary>
    Private Sub RdGd_CheckedChanged(sender As Object, e As EventArgs) Handles RdGd.CheckedChanged, RdServ.CheckedChanged
        pnlGType.Enabled = RdGd.Checked : pnlUType.Enabled = RdGd.Checked
        LblCd.Text = IIf(RdServ.Checked, "SAC Code", "HSN Code")
    End Sub

    ''' <summary>
    ''' The VAT rates go with local tax, the CST rates with central tax (1 local, 2 central, 5 and 6
    ''' with service tax); a non-taxable or resale item has none.
    ''' </summary>
    Private Sub CboBTYPE1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboBTYPE1.SelectedIndexChanged
        Dim xVat As Boolean = (CboBTYPE1.SelectedIndex = 1 Or CboBTYPE1.SelectedIndex = 5), xCst As Boolean = (CboBTYPE1.SelectedIndex = 2 Or CboBTYPE1.SelectedIndex = 6)
        TxtVATPerc.Enabled = xVat : TxtAVATPERC.Enabled = xVat
        TxtCSTPERC.Enabled = xCst : TxtACSTPERC.Enabled = xCst
        If Not xVat Then TxtVATPerc.Text = "0" : TxtAVATPERC.Text = "0"
        If Not xCst Then TxtCSTPERC.Text = "0" : TxtACSTPERC.Text = "0"
    End Sub

End Class
End Namespace
