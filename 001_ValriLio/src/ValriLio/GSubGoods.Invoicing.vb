Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' Goods summary of the year (GSUBGOODS: opening, inward / outward quantities, balance and its
''' values). Its designer and filter handlers are in the program; the list, the entry of opening
''' balance and rates, and the inward price update are written here from their callers.
''' </summary>
Partial Public Class GSubGoods
    Inherits System.Windows.Forms.Form

    Private Sub GSubGoods_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.Hide()
            SetFrmLocation(Me)
            ReDim HideFlag(10)
            cmdstr = "SELECT * FROM GSUBGOODS"
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            SetHelpPaths(Me)
            FormSkin.DGridSkin(DGrdLst)
            FillGrid()
            Me.Show()
            DGrdLst.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    ''' <summary>Lists the year's goods that pass the goods / service, GST rate and group filters (once the form has loaded).</summary>
    Private Sub FillGrid()
        If String.IsNullOrEmpty(cmdstr) Then Exit Sub
        Try
            Dim Cond As String = " WHERE 1=1"
            If RdGoods.Checked Then Cond &= " AND GTYPE = 0"
            If RdServ.Checked Then Cond &= " AND GTYPE = 1"
            If CboGSTRate.SelectedIndex > 0 Then Cond &= " AND GSTRT = " & Val(CboGSTRate.Text)
            If RdGSel.Checked And TxtGroup.Text.Trim <> "" Then Cond &= " AND GGROUP = " & Val(TxtGroup.HelpValues(TxtGroup.HelpValues.Length - 1))
            Dim Goods As New Dictionary(Of Integer, Object())
            Dim Cmd As New OleDbCommand("SELECT SRNO, NAME, GCODE, GSTRT, GTYPESTR FROM GGOODS" & Cond, structC.Con)
            Dim Dr As OleDbDataReader = Cmd.ExecuteReader
            While Dr.Read
                Goods(Val("" & Dr("SRNO"))) = New Object() {Dr("NAME"), Dr("GCODE"), Dr("GSTRT"), Dr("GTYPESTR")}
            End While
            DisposeCmd(Cmd, Dr, Nothing)
            DGrdLst.Rows.Clear()
            Cmd = New OleDbCommand(cmdstr, structY.Con)
            Dr = Cmd.ExecuteReader
            While Dr.Read
                Dim G() As Object = Nothing
                If Not Goods.TryGetValue(Val("" & Dr("SRNO")), G) Then Continue While
                DGrdLst.Rows.Add(1)
                Dim i As Integer = DGrdLst.RowCount - 1
                FillDgRowFromRecord(DGrdLst, i, Dr)
                SetGoodsCells(i, G)
            End While
            DisposeCmd(Cmd, Dr, Nothing)
            DGrdLst.Sort(DgGNAME, System.ComponentModel.ListSortDirection.Ascending)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        DisableCtrl()
    End Sub

    Private Sub SetGoodsCells(ByVal i As Integer, ByVal G() As Object)
        For Each Col As DataGridViewColumn In DGrdLst.Columns
            Select Case Col.DataPropertyName.ToUpper
                Case "GNAME" : DGrdLst.Item(Col.Index, i).Value = G(0)
                Case "GCODE" : DGrdLst.Item(Col.Index, i).Value = G(1)
                Case "GSTRATE" : DGrdLst.Item(Col.Index, i).Value = G(2)
                Case "GTYPESTR" : DGrdLst.Item(Col.Index, i).Value = G(3)
            End Select
        Next
    End Sub

    Private Sub DisableCtrl()
        Dim HasRows As Boolean = DGrdLst.RowCount > 0
        BtnMod.Enabled = HasRows
        BtnRem.Enabled = HasRows
        BtnPrnt.Enabled = HasRows
        If HasRows And rowid < DGrdLst.RowCount And colid < DGrdLst.ColumnCount Then
            If DGrdLst.Columns(colid).Visible Then DGrdLst.Item(colid, rowid).Selected = True
        End If
    End Sub

    ''' <summary>Opens a stock row for every goods item that has none in this year, then works out all balances.</summary>
    Private Sub Btnrefresh_Click(sender As Object, e As EventArgs) Handles Btnrefresh.Click
        Dim Ids As New List(Of Integer)
        Dim Cmd As New OleDbCommand("SELECT SRNO FROM GGOODS", structC.Con)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        While Dr.Read
            Ids.Add(Val("" & Dr("SRNO")))
        End While
        DisposeCmd(Cmd, Dr, Nothing)
        For Each Id As Integer In Ids
            If Val("" & GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GSUBGOODS WHERE SRNO = " & Id, False)) = 0 Then
                DBQuery(structY.Con, "INSERT INTO GSUBGOODS (SRNO) VALUES (" & Id & ")", True, True, " SRNO=" & Id)
                DBQueryP(structY.Con, "UPDATE GSUBGOODS SET GNAME = ?, GSTRATE = ?, GTYPE = ?, GTYPESTR = ? WHERE SRNO = ?", GetValueP(structC.Con, "SELECT NAME FROM GGOODS WHERE SRNO = ?", Id) & "", Val("" & GetValueP(structC.Con, "SELECT GSTRT FROM GGOODS WHERE SRNO = ?", Id)), 0, "G", Id)
            End If
        Next
        UpdtGSubGoodsBalVal(0)
        FillGrid()
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        GGoods.CloseMe = False
        GGoods.InvFlag = True
        GGoods.GoodsId = 0
        GGoods.ShowDialog()
        FillGrid()
    End Sub

    Private Sub BtnMod_Click(sender As Object, e As EventArgs) Handles BtnMod.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        rowid = DGrdLst.CurrentRow.Index
        If Not IsNothing(DGrdLst.CurrentCell) Then colid = DGrdLst.CurrentCell.ColumnIndex
        GoodsId = Val("" & DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value)
        Dim Cmd As New OleDbCommand("SELECT * FROM GSUBGOODS WHERE SRNO = " & GoodsId, structY.Con)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        If Dr.Read Then
            For Each P As Object() In New Object() {New Object() {TxtOPBAL, "OPBAL"}, New Object() {TxtOPRATE, "OPRATE"}, New Object() {TxtPURCHASE, "PURCHASE"}, New Object() {TxtSALE, "SALE"},
                    New Object() {TxtPRET, "PRET"}, New Object() {TxtSRET, "SRET"}, New Object() {TxtPURRATE, "PURRATE"}, New Object() {TxtCURSALE, "CURSALE"},
                    New Object() {txtJobWkin, "JWIN"}, New Object() {txtJobWkOut, "JWOUT"}, New Object() {TxtCons, "CONS"}, New Object() {TxtProd, "PROD"},
                    New Object() {TxtCHin, "CHIN"}, New Object() {TxtCHout, "CHOUT"}, New Object() {txtOtherIn, "OTIN"}, New Object() {txtOtherOut, "OTOUT"}, New Object() {TxtREMARK, "REMARK"}}
                Try
                    CType(P(0), Control).Text = "" & Dr(CStr(P(1)))
                Catch
                End Try
            Next
        End If
        DisposeCmd(Cmd, Dr, Nothing)
        CalcValues()
        ModifyFlag = True
        PnlGrid.Enabled = False
        PnlEntry.Visible = True
        PnlEntry.BringToFront()
        TxtOPBAL.Focus()
    End Sub

    ''' <summary>Values of the entry: opening at the opening rate; balance at the inward and the sale rate.</summary>
    Private Sub CalcValues()
        Dim Bal As Double = TxtOPBAL.Value + TxtPURCHASE.Value + TxtSRET.Value + txtJobWkin.Value + TxtCHin.Value + TxtProd.Value + txtOtherIn.Value _
                            - (TxtSALE.Value + TxtPRET.Value + txtJobWkOut.Value + TxtCHout.Value + TxtCons.Value + txtOtherOut.Value)
        TxtBalance.Text = Bal
        TxtOPVAL.Text = Math.Round(TxtOPBAL.Value * TxtOPRATE.Value, 2)
        TxtPURCHVAL.Text = Math.Round(Bal * TxtPURRATE.Value, 2)
        TxtSALEVAL.Text = Math.Round(Bal * TxtCURSALE.Value, 2)
    End Sub

    Private Sub TxtOPRATE_Leave(sender As Object, e As EventArgs) Handles TxtOPRATE.Leave, TxtPURRATE.Leave, TxtCURSALE.Leave, TxtOPBAL.Leave
        CalcValues()
    End Sub

    Private Sub Btnsave_Click(sender As Object, e As EventArgs) Handles Btnsave.Click
        Dim Cmd As New OleDbCommand("UPDATE GSUBGOODS SET OPBAL=?,OPRATE=?,PURRATE=?,CURSALE=?,REMARK=? WHERE SRNO=?", structY.Con)
        For Each V As Object In New Object() {TxtOPBAL.Value, TxtOPRATE.Value, TxtPURRATE.Value, TxtCURSALE.Value, TxtREMARK.Text.Trim, GoodsId}
            Cmd.Parameters.AddWithValue("?", V)
        Next
        Cmd.ExecuteNonQuery()
        Cmd.Dispose()
        UpdtGSubGoodsBalVal(GoodsId)
        Cmd = New OleDbCommand("SELECT * FROM GSUBGOODS WHERE SRNO = " & GoodsId, structY.Con)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        If Dr.Read Then FillDgRowFromRecord(DGrdLst, rowid, Dr)
        DisposeCmd(Cmd, Dr, Nothing)
        BtnBack_Click(sender, e)
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        ModifyFlag = False
        PnlEntry.Visible = False
        PnlGrid.Enabled = True
        DGrdLst.Focus()
    End Sub

    ''' <summary>A goods item leaves the year's summary only while nothing has moved it.</summary>
    Private Sub BtnRem_Click(sender As Object, e As EventArgs) Handles BtnRem.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        GoodsId = Val("" & DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value)
        If Val("" & GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GGOODDET WHERE GOODS = " & GoodsId, False)) > 0 Then
            MsgBox("You can not remove this goods !" & vbCrLf & "Entries of it exist in this year.", MsgBoxStyle.Information) : Exit Sub
        End If
        If MsgBox("Do you Really Wish to Remove this Record ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") <> MsgBoxResult.Yes Then Exit Sub
        DBQuery(structY.Con, "DELETE FROM GSUBGOODS WHERE SRNO = " & GoodsId, True, True, "")
        DGrdLst.Rows.RemoveAt(DGrdLst.CurrentRow.Index)
        DisableCtrl()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        If PnlPurcPrice.Visible Then
            BtnBackUPrice_Click(sender, e)
        ElseIf PnlEntry.Visible Then
            BtnBack_Click(sender, e)
        Else
            Close()
        End If
    End Sub

    Private Sub DGrdLst_KeyDown(sender As Object, e As KeyEventArgs) Handles DGrdLst.KeyDown
        If DGrdLst.RowCount = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter And BtnMod.Enabled Then
            e.Handled = True : BtnMod_Click(sender, e)
        ElseIf e.KeyCode = Keys.Tab Then
            e.Handled = True
            DGrdLst.CurrentRow.Cells(DgMARK.Name).Value = Not CBool(IIf(IsDBNull(DGrdLst.CurrentRow.Cells(DgMARK.Name).Value) Or IsNothing(DGrdLst.CurrentRow.Cells(DgMARK.Name).Value), False, DGrdLst.CurrentRow.Cells(DgMARK.Name).Value))
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        For r As Integer = 0 To DGrdLst.RowCount - 1
            DGrdLst.Item(DgMARK.Name, r).Value = CheckBox1.Checked
        Next
    End Sub

    Private Sub BtnMUpdtPrice_Click(sender As Object, e As EventArgs) Handles BtnMUpdtPrice.Click
        PnlGrid.Enabled = False
        PnlPurcPrice.Visible = True
        PnlPurcPrice.BringToFront()
        RdMaster.Focus()
    End Sub

    Private Sub BtnBackUPrice_Click(sender As Object, e As EventArgs) Handles BtnBackUPrice.Click
        PnlPurcPrice.Visible = False
        PnlGrid.Enabled = True
        DGrdLst.Focus()
    End Sub

    ''' <summary>
    ''' Sets the inward price of the marked goods (all, when none is marked) from the goods master,
    ''' or from the year's purchases: the latest, highest, lowest or average purchase rate.
    ''' </summary>
    Private Sub BtnUpdtPrice_Click(sender As Object, e As EventArgs) Handles BtnUpdtPrice.Click
        Dim Marked As New List(Of Integer), All As New List(Of Integer)
        For r As Integer = 0 To DGrdLst.RowCount - 1
            Dim Id As Integer = Val("" & DGrdLst.Item(DgSRNO.Name, r).Value)
            All.Add(Id)
            If DGrdLst.Item(DgMARK.Name, r).Value IsNot Nothing AndAlso Not IsDBNull(DGrdLst.Item(DgMARK.Name, r).Value) AndAlso CBool(DGrdLst.Item(DgMARK.Name, r).Value) Then Marked.Add(Id)
        Next
        For Each Id As Integer In IIf(Marked.Count > 0, Marked, All)
            Dim Rate As Double
            If RdMaster.Checked Then
                Rate = Val("" & GetValue(structC.Con, "SELECT PURCRATE FROM GGOODS WHERE SRNO = " & Id, False))
            Else
                Dim Fn As String = IIf(RdHighest.Checked, "MAX(RATE)", IIf(RdLowest.Checked, "MIN(RATE)", IIf(RdAverage.Checked, "AVG(RATE)", "RATE")))
                Rate = Val("" & GetValue(structY.Con, "SELECT " & Fn & " FROM GGOODDET WHERE FLAG = " & Transactions.BILL_IN & " AND GOODS = " & Id & IIf(RdLatest.Checked, " ORDER BY [DATE] DESC, SRNO DESC", ""), False))
            End If
            If Rate > 0 Then DBQuery(structY.Con, "UPDATE GSUBGOODS SET PURRATE = " & Math.Round(Rate, 2) & " WHERE SRNO = " & Id, True, True, "")
        Next
        UpdtGSubGoodsBalVal(0)
        FillGrid()
        BtnBackUPrice_Click(sender, e)
    End Sub

    Private Sub Rd_KeyDown(sender As Object, e As KeyEventArgs) Handles RdMaster.KeyDown, RdLatest.KeyDown, RdHighest.KeyDown, RdLowest.KeyDown, RdAverage.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub
End Class
End Namespace
