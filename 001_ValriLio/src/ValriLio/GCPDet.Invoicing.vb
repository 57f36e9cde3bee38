Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The members of GCPDet's production / consumption entry (the "N" panel) that its other pieces
''' call and no file holds: the line's value, adding a line to the document, and the handlers of
''' the panel's controls.
''' </summary>
Partial Public Class GCPDet
    Inherits System.Windows.Forms.Form

    ''' <summary>Value from rate x quantity (or rate from value), and the value with the margin added.</summary>
    Private Sub CalcTotGoodsAmtN()
        If RdNVal.Checked Then
            TxtNRate.Text = IIf(TxtNQty.Value = 0, 0, Math.Round(TxtNVal.Value / TxtNQty.Value, 2))
        Else
            TxtNVal.Text = Math.Round(TxtNRate.Value * TxtNQty.Value, 2)
        End If
        TxtNRate.Enabled = Not RdNVal.Checked
        TxtNVal.Enabled = RdNVal.Checked
        TxtPMTotAmt.Text = Math.Round(TxtNVal.Value * (100 + txtPMargin.Value) / 100, 2)
    End Sub

    ''' <summary>
    ''' Saves the goods line of the entry panel into the document (a produced line when RdProd is
    ''' chosen, a consumed one otherwise), moves its stock, and for a produced line made by a formula
    ''' adds the formula's consumption.
    ''' </summary>
    Private Sub BtnNAdd_Click(sender As Object, e As EventArgs) Handles BtnNAdd.Click
        If TxtNGoods.Text.Trim = "" Then
            MsgBox("PLEASE SELECT GOODS NAME FROM THE LIST !", MsgBoxStyle.Information) : TxtNGoods.Focus() : Exit Sub
        ElseIf TxtNQty.Value = 0 Then
            MsgBox("PLEASE ENTER QUANTITY OF GOODS !", MsgBoxStyle.Information, "ERROR") : TxtNQty.Focus() : Exit Sub
        End If
        If Tabid = 0 Or Not ModifyFlag Then
            If Not SaveMainRecord() Then Exit Sub
        End If
        Try
            Dim Prod As Boolean = RdProd.Checked
            Dim xFlag As Integer = IIf(Prod, PROD_IN, PROD_OUT), xType As Integer = IIf(Prod, G_IN, G_OUT), xFld As Integer = IIf(Prod, 10, 11)
            GoodsID = Val(TxtNGoods.HelpValues(TxtNGoods.HelpValues.Length - 1))
            If ChkNFormula.Checked And TxtNFMGoods.Text.Trim <> "" Then FMTabid = Val(TxtNFMGoods.HelpValues(TxtNFMGoods.HelpValues.Length - 1)) Else FMTabid = 0
            If GModifyFlag Then
                GDetTabID = Val("" & DgNGrid.CurrentRow.Cells(DgNSrNo.Name).Value)
                GoodsReverseEff(GDetTabID, IIf(DgNGrid.CurrentRow.Cells(DgPC.Name).Value = "C", 11, 10), False)
                DBQuery(structY.Con, "UPDATE GGOODDET SET FLAG = " & xFlag & ",TYPE = " & xType & " WHERE SRNO = " & GDetTabID, False, True, "")
            Else
                GDetTabID = GetNextId(structY.Con, "GGOODDET", -1)
                DBQuery(structY.Con, "INSERT INTO GGOODDET (SRNO,FLAG,TYPE,SLINK,PARTY) VALUES (" & GDetTabID & "," & xFlag & "," & xType & "," & Tabid & ",0)", True, True, " SRNO=" & GDetTabID)
            End If
            Dim Cmd As New OleDbCommand("UPDATE GGOODDET SET [DATE]=?,REFNO=?,GOODS=?,GNAME=?,GCODE=?,UNITSTR=?,QTY=?,RATE=?,GTOT1=?,GTAXABLE=?,GROSSWOTAX=?,AMTWITHTAX=?,RATEWOTAX=?," & _
                                        "ROPT=?,GDISC=?,DISCAMT=?,PARTY=?,GGROUP=?,GQ1=?,GQ2=?,GQ3=?,GQ4=?,GQ5=?,GQ6=?,GQ7=?,GQ8=?,GQ9=?,GQ10=? WHERE SRNO=?", structY.Con)
            Dim Grp As Integer = 0
            If TxtGroup.Text.Trim <> "" Then Grp = Val(TxtGroup.HelpValues(TxtGroup.HelpValues.Length - 1))
            For Each V As Object In New Object() {DtNDoc.SetDateInSaveFormat, TxtNDocNo.Text.Trim, GoodsID, TxtNGoods.Text.Trim,
                    "" & GetValue(structC.Con, "SELECT GCODE FROM GGOODS WHERE SRNO = " & GoodsID, True), "" & GetValue(structC.Con, "SELECT UTYPESTR FROM GGOODS WHERE SRNO = " & GoodsID, True),
                    TxtNQty.Value, TxtNRate.Value, TxtNVal.Value, TxtNVal.Value, TxtNVal.Value, TxtNVal.Value, TxtNRate.Value,
                    IIf(RdNVal.Checked, "V", "R"), txtPMargin.Value, TxtPMTotAmt.Value, FMTabid, Grp,
                    TxtQ1.Value, TxtQ2.Value, TxtQ3.Value, TxtQ4.Value, TxtQ5.Value, TxtQ6.Value, TxtQ7.Value, TxtQ8.Value, TxtQ9.Value, TxtQ10.Value, GDetTabID}
                Cmd.Parameters.AddWithValue("?", V)
            Next
            Cmd.ExecuteNonQuery()
            Cmd.Dispose()
            UpDtGGOODMast(GoodsID, TxtNQty.Value, ADDITION, xType, xFld)
            If Prod And FMTabid > 0 And Not GModifyFlag Then FillFormulaConsumptionN(FMTabid, TxtNQty.Value)
            FillNewPCGrid()
            SaveMainRecord()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Error")
        End Try
        GModifyFlag = False
        PnlNGdEntry.Visible = False
        PnlNGdGrid.Enabled = True
        DgNGrid.Focus()
    End Sub

    Private Sub NLine_Leave(sender As Object, e As EventArgs) Handles TxtNQty.Leave, TxtNRate.Leave, TxtNVal.Leave, txtPMargin.Leave, RdNRate.CheckedChanged, RdNVal.CheckedChanged
        CalcTotGoodsAmtN()
    End Sub

    ''' <summary>Only a produced line can be made by a formula.</summary>
    Private Sub RdProd_CheckedChanged(sender As Object, e As EventArgs) Handles RdProd.CheckedChanged, RdCons.CheckedChanged, ChkNFormula.CheckedChanged
        If RdCons.Checked Then ChkNFormula.Checked = False
        ChkNFormula.Enabled = RdProd.Checked
        TxtNFMGoods.Enabled = ChkNFormula.Checked
        ChkConLastRate.Enabled = ChkNFormula.Checked
        TxtNGoods.Enabled = Not ChkNFormula.Checked
        If Not ChkNFormula.Checked Then TxtNFMGoods.Text = ""
    End Sub

    Private Sub N_KeyDown(sender As Object, e As KeyEventArgs) Handles ChkNFormula.KeyDown, RdCons.KeyDown, RdNRate.KeyDown, RdNVal.KeyDown, RdProd.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    ''' <summary>A formula brings its produced goods and quantity.</summary>
    Private Sub TxtNFMGoods_Leave(sender As Object, e As EventArgs) Handles TxtNFMGoods.Leave
        If TxtNFMGoods.Text.Trim = "" Then Exit Sub
        FMTabid = Val(TxtNFMGoods.HelpValues(TxtNFMGoods.HelpValues.Length - 1))
        Dim FGoods As Integer = Val("" & GetValue(structY.Con, "SELECT GOODS FROM GFMMAST WHERE SRNO = " & FMTabid, False))
        If FGoods > 0 Then TxtNGoods.SetHelpValue(FGoods)
        If TxtNQty.Value = 0 Then TxtNQty.Text = Val("" & GetValue(structY.Con, "SELECT QTY FROM GFMMAST WHERE SRNO = " & FMTabid, False))
        TxtNGoods_Leave(sender, e)
    End Sub

    Private Sub TxtNGoods_Leave(sender As Object, e As EventArgs) Handles TxtNGoods.Leave
        If TxtNGoods.Text.Trim = "" Then Exit Sub
        GoodsID = Val(TxtNGoods.HelpValues(TxtNGoods.HelpValues.Length - 1))
        LblNUnit.Text = "" & GetValue(structC.Con, "SELECT UTYPESTR FROM GGOODS WHERE SRNO = " & GoodsID, True)
        CalcTotGoodsAmtN()
    End Sub

    Private Sub DgNGrid_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DgNGrid.CellEnter
        Growid = e.RowIndex : Gcolid = e.ColumnIndex
    End Sub
End Class

''' <summary>Consumption rates of a goods formula (its GFMDET lines): a rate changed here changes the line's amount.</summary>
Public Class FrmConRate
    Inherits System.Windows.Forms.Form

    Public FMTabid As Integer
    Private WithEvents DgRate As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False}
    Private WithEvents BtnSave As New Button With {.Text = "Save", .Dock = DockStyle.Bottom}

    Public Sub New()
        Text = "CONSUMPTION RATE" : ClientSize = New Size(520, 320)
        DgRate.Columns.Add("GNAME", "Goods") : DgRate.Columns.Add("QTY", "Quantity") : DgRate.Columns.Add("RATE", "Rate") : DgRate.Columns.Add("SRNO", "SrNo")
        DgRate.Columns("GNAME").ReadOnly = True : DgRate.Columns("QTY").ReadOnly = True : DgRate.Columns("SRNO").Visible = False
        Controls.Add(DgRate) : Controls.Add(BtnSave)
    End Sub

    Private Sub FrmConRate_Load(sender As Object, e As EventArgs) Handles Me.Load
        DgRate.Rows.Clear()
        Dim Cmd As New OleDbCommand("SELECT SRNO, GNAME, QTY, RATE FROM GFMDET WHERE FMLINK = " & FMTabid, structY.Con)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        While Dr.Read
            DgRate.Rows.Add(Dr("GNAME"), Dr("QTY"), Dr("RATE"), Dr("SRNO"))
        End While
        DisposeCmd(Cmd, Dr, Nothing)
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        For Each R As DataGridViewRow In DgRate.Rows
            Dim Cmd As New OleDbCommand("UPDATE GFMDET SET RATE = ?, AMOUNT = ? WHERE SRNO = ?", structY.Con)
            Cmd.Parameters.AddWithValue("?", Val("" & R.Cells("RATE").Value))
            Cmd.Parameters.AddWithValue("?", Math.Round(Val("" & R.Cells("RATE").Value) * Val("" & R.Cells("QTY").Value), 2))
            Cmd.Parameters.AddWithValue("?", Val("" & R.Cells("SRNO").Value))
            Cmd.ExecuteNonQuery() : Cmd.Dispose()
        Next
        Close()
    End Sub
End Class
End Namespace
