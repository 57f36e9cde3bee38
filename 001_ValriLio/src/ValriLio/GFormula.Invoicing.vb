Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The goods formula master (GFMMAST with its GFMDET lines), which no file of the program holds:
''' a formula makes QTY of its goods from the quantities of its lines' goods. MDISAcc opens it for
''' production formulas (EntType 0; GCPDet's production takes its consumption from them) and, with
''' EntType QTYSTOCK, for stock formulas: a sale (PSTYPE 'S') or purchase ('P') of the goods moves
''' the stock of the lines' goods instead (GPurcSale, DataRectify). A line's amount is its quantity
''' at its rate, as FrmConRate keeps it.
''' </summary>
Public Class GFormula
    Inherits System.Windows.Forms.Form

    Public Const QTYSTOCK As Integer = 1
    Public EntType As Integer
    Public FMTabID As Integer

    Friend WithEvents DGrdLst As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
    Friend WithEvents PnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34}
    Friend WithEvents BtnNew As New Button With {.Text = "F2. New"}
    Friend WithEvents BtnMod As New Button With {.Text = "F3. Modify"}
    Friend WithEvents BtnRem As New Button With {.Text = "F4. Remove"}
    Friend WithEvents BtnExit As New Button With {.Text = "Exit"}
    Friend WithEvents PnlEntry As New Panel With {.Dock = DockStyle.Fill, .Visible = False}
    Friend WithEvents CboGoods As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(90, 8), .Width = 300}
    Friend WithEvents TxtQty As New TextBox With {.Location = New Point(470, 8), .Width = 80}
    Friend WithEvents RdSale As New RadioButton With {.Text = "Sale", .Location = New Point(570, 8), .Width = 60, .Checked = True}
    Friend WithEvents RdPurc As New RadioButton With {.Text = "Purchase", .Location = New Point(630, 8), .Width = 80}
    Friend WithEvents DgDet As New DataGridView With {.Location = New Point(8, 40), .Size = New Size(700, 280), .AllowUserToAddRows = True}
    Friend WithEvents BtnSave As New Button With {.Text = "F10. Save", .Location = New Point(8, 328)}
    Friend WithEvents BtnBack As New Button With {.Text = "Back", .Location = New Point(90, 328)}
    Private ReadOnly DgGoods As New DataGridViewComboBoxColumn With {.Name = "DgGoods", .HeaderText = "Goods", .Width = 300, .ValueMember = "SRNO", .DisplayMember = "NAME"}
    Private ModifyFlag As Boolean
    Private GoodsTable As New DataTable

    Public Sub New()
        Text = "GOODS FORMULA MASTER" : ClientSize = New Size(720, 370) : KeyPreview = True
        PnlButtons.Controls.AddRange({BtnNew, BtnMod, BtnRem, BtnExit})
        DgDet.Columns.Add(DgGoods)
        DgDet.Columns.Add("DgQty", "Quantity") : DgDet.Columns.Add("DgRate", "Rate") : DgDet.Columns.Add("DgAmount", "Amount")
        DgDet.Columns("DgAmount").ReadOnly = True
        PnlEntry.Controls.AddRange({New Label With {.Text = "Goods", .Location = New Point(8, 11), .AutoSize = True}, CboGoods,
                                    New Label With {.Text = "Quantity", .Location = New Point(410, 11), .AutoSize = True}, TxtQty, RdSale, RdPurc, DgDet, BtnSave, BtnBack})
        Controls.Add(PnlEntry) : Controls.Add(DGrdLst) : Controls.Add(PnlButtons)
    End Sub

    Private Sub GFormula_Load(sender As Object, e As EventArgs) Handles Me.Load
        Text = IIf(EntType = QTYSTOCK, "STOCK FORMULA", "GOODS FORMULA MASTER")
        RdSale.Visible = EntType = QTYSTOCK : RdPurc.Visible = EntType = QTYSTOCK
        GoodsTable = New DataTable
        GoodsTable.Columns.Add("SRNO", GetType(Integer)) : GoodsTable.Columns.Add("NAME") : GoodsTable.Columns.Add("UTYPESTR")
        Dim Cmd As New OleDbCommand("SELECT SRNO, NAME, UTYPESTR FROM GGOODS ORDER BY NAME", structC.Con)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        While Dr.Read
            GoodsTable.Rows.Add(CInt(Dr("SRNO")), Dr("NAME") & "", Dr("UTYPESTR") & "")
        End While
        DisposeCmd(Cmd, Dr, Nothing)
        CboGoods.DataSource = GoodsTable : CboGoods.DisplayMember = "NAME" : CboGoods.ValueMember = "SRNO"
        DgGoods.DataSource = GoodsTable.Copy
        FillGrid()
    End Sub

    Private Sub GFormula_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MDISAcc.ToolStrip2.Visible = True
    End Sub

    Private Sub GFormula_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2 : If Not PnlEntry.Visible Then BtnNew.PerformClick()
            Case Keys.F3 : If Not PnlEntry.Visible Then BtnMod.PerformClick()
            Case Keys.F4 : If Not PnlEntry.Visible Then BtnRem.PerformClick()
            Case Keys.F10 : If PnlEntry.Visible Then BtnSave.PerformClick()
            Case Keys.Escape : If PnlEntry.Visible Then BtnBack.PerformClick() Else Close()
        End Select
    End Sub

    ''' <summary>The formulas of this entry type: goods, quantity and (stock formulas) sale or purchase.</summary>
    Public Sub FillGrid()
        Dim Dt As New DataTable
        Dim Da As New OleDbDataAdapter("SELECT SRNO, GOODS, QTY, PSTYPE FROM GFMMAST WHERE ENTTYPE = ? ORDER BY SRNO", structY.Con)
        Da.SelectCommand.Parameters.AddWithValue("?", EntType)
        Da.Fill(Dt)
        Dt.Columns.Add("GOODSNM")
        For Each R As DataRow In Dt.Rows
            R("GOODSNM") = GoodsName(Val("" & R("GOODS")))
        Next
        DGrdLst.DataSource = Dt
        For Each C As DataGridViewColumn In DGrdLst.Columns
            C.Visible = C.Name = "GOODSNM" Or C.Name = "QTY" Or (C.Name = "PSTYPE" And EntType = QTYSTOCK)
        Next
        DGrdLst.Columns("GOODSNM").DisplayIndex = 0 : DGrdLst.Columns("GOODSNM").HeaderText = "GOODS" : DGrdLst.Columns("GOODSNM").Width = 300
    End Sub

    Private Function GoodsName(ByVal Id As Integer) As String
        Dim R() As DataRow = GoodsTable.Select("SRNO = " & Id)
        Return IIf(R.Length > 0, R(0)("NAME") & "", "")
    End Function

    Private Sub OpenEntry()
        PnlEntry.Visible = True : PnlEntry.BringToFront() : DGrdLst.Enabled = False : PnlButtons.Enabled = False
        CboGoods.Focus()
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        PnlEntry.Visible = False : DGrdLst.Enabled = True : PnlButtons.Enabled = True
        DGrdLst.Focus()
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        ModifyFlag = False : FMTabID = 0
        CboGoods.SelectedIndex = -1 : TxtQty.Text = "1" : RdSale.Checked = True
        DgDet.Rows.Clear()
        OpenEntry()
    End Sub

    Private Sub BtnMod_Click(sender As Object, e As EventArgs) Handles BtnMod.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        ModifyFlag = True : FMTabID = DGrdLst.CurrentRow.Cells("SRNO").Value
        CboGoods.SelectedValue = CInt(DGrdLst.CurrentRow.Cells("GOODS").Value)
        TxtQty.Text = DGrdLst.CurrentRow.Cells("QTY").Value & ""
        RdPurc.Checked = DGrdLst.CurrentRow.Cells("PSTYPE").Value & "" = "P" : RdSale.Checked = Not RdPurc.Checked
        DgDet.Rows.Clear()
        Dim Cmd As New OleDbCommand("SELECT GOODS, QTY, RATE, AMOUNT FROM GFMDET WHERE FMLINK = ? ORDER BY SRNO", structY.Con)
        Cmd.Parameters.AddWithValue("?", FMTabID)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        While Dr.Read
            DgDet.Rows.Add(CInt(Dr("GOODS")), Dr("QTY"), Dr("RATE"), Dr("AMOUNT"))
        End While
        DisposeCmd(Cmd, Dr, Nothing)
        OpenEntry()
    End Sub

    Private Sub BtnRem_Click(sender As Object, e As EventArgs) Handles BtnRem.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        If MsgBox("Do you Really Wish to Remove this Record ?", vbCritical + vbYesNo + vbDefaultButton2, "Delete Confirmation") = vbYes Then
            FMTabID = DGrdLst.CurrentRow.Cells("SRNO").Value
            DBQueryP(structY.Con, "DELETE FROM GFMDET WHERE FMLINK = ?", FMTabID)
            DBQueryP(structY.Con, "DELETE FROM GFMMAST WHERE SRNO = ?", FMTabID)
            FillGrid()
        End If
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Close()
    End Sub

    Private Sub DgDet_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DgDet.CellEndEdit
        Dim R As DataGridViewRow = DgDet.Rows(e.RowIndex)
        R.Cells("DgAmount").Value = Math.Round(Val("" & R.Cells("DgQty").Value) * Val("" & R.Cells("DgRate").Value), 2)
    End Sub

    ''' <summary>
    ''' Saves the formula: its goods (with the goods' code, type and rates as GGOODS holds them),
    ''' quantity, entry type and sale/purchase, then its lines (goods, unit, quantity, rate, amount).
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Dim Goods As Integer = Val("" & CboGoods.SelectedValue)
        If Goods = 0 Then
            MsgBox("PLEASE SELECT GOODS NAME FROM THE LIST !", MsgBoxStyle.Information) : CboGoods.Focus() : Exit Sub
        ElseIf Val(TxtQty.Text) = 0 Then
            MsgBox("PLEASE ENTER QUANTITY OF GOODS !", MsgBoxStyle.Information, "ERROR") : TxtQty.Focus() : Exit Sub
        End If
        If ModifyFlag Then
            DBQueryP(structY.Con, "DELETE FROM GFMDET WHERE FMLINK = ?", FMTabID)
        Else
            FMTabID = GetNextId(structY.Con, "GFMMAST", -1)
            If Not DBQueryP(structY.Con, "INSERT INTO GFMMAST (SRNO) VALUES (?)", FMTabID) Then Exit Sub
        End If
        Dim G As New DataTable
        Dim Da As New OleDbDataAdapter("SELECT * FROM GGOODS WHERE SRNO = ?", structC.Con)
        Da.SelectCommand.Parameters.AddWithValue("?", Goods)
        Da.Fill(G)
        Dim Gd As DataRow = G.Rows(0)
        DBQueryP(structY.Con, "UPDATE GFMMAST SET GOODS = ?, NAME = ?, GCODE = ?, GTYPESTR = ?, GSTRT = ?, CESSRT = ?, DETAIL = ?, [TYPE] = ?, UTYPE = ?, QTY = ?, ENTTYPE = ?, PSTYPE = ? WHERE SRNO = ?",
                 Goods, Gd("NAME") & "", Gd("GCODE") & "", Gd("GTYPESTR") & "", Val("" & Gd("GSTRT")), Val("" & Gd("CESSRT")), Gd("DETAIL") & "", Val("" & Gd("TYPE")), Val("" & Gd("UTYPE")),
                 Val(TxtQty.Text), EntType, IIf(RdPurc.Checked, "P", "S"), FMTabID)
        ' GCPDet's formula lists show the goods under GNAME.
        Try
            Dim Cmd As New OleDbCommand("UPDATE GFMMAST SET GNAME = ? WHERE SRNO = ?", structY.Con)
            Cmd.Parameters.AddWithValue("?", Gd("NAME") & "") : Cmd.Parameters.AddWithValue("?", FMTabID)
            Cmd.ExecuteNonQuery() : Cmd.Dispose()
        Catch
        End Try
        For Each R As DataGridViewRow In DgDet.Rows
            Dim LGoods As Integer = Val("" & R.Cells("DgGoods").Value)
            If R.IsNewRow Or LGoods = 0 Then Continue For
            Dim Qty As Double = Val("" & R.Cells("DgQty").Value), Rate As Double = Val("" & R.Cells("DgRate").Value)
            DBQueryP(structY.Con, "INSERT INTO GFMDET (SRNO, FMLINK, GOODS, GNAME, UNITSTR, QTY, RATE, AMOUNT) VALUES (?, ?, ?, ?, ?, ?, ?, ?)",
                     GetNextId(structY.Con, "GFMDET", -1), FMTabID, LGoods, GoodsName(LGoods), GoodsTable.Select("SRNO = " & LGoods)(0)("UTYPESTR") & "", Qty, Rate, Math.Round(Qty * Rate, 2))
        Next
        FillGrid()
        BtnBack.PerformClick()
    End Sub
End Class
End Namespace
