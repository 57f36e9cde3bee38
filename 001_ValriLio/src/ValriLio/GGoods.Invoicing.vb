Imports System.Data.OleDb
Imports ValriLio.Tool

Namespace ValriLio
''' <summary>
''' Goods master entry (GGOODS), opened from the invoice, order, challan, job work and consumption
''' forms to add or alter one goods item; no file of the program holds it. It keeps only the members
''' its callers use: the item's name, HSN code, GST rate, sale rate and raw material / finished goods
''' type, and its goods group (GGROUP, whose master its group button opens). Saving also opens the
''' item's stock row (GSUBGOODS) in the current year.
''' </summary>
Public Class GGoods
    Inherits System.Windows.Forms.Form

    Public CloseMe As Boolean, InvFlag As Boolean, isButtFlag As Boolean
    Public SourceFlag As Integer, GoodsId As Integer
    Friend WithEvents TxtName As New TextBox, TxtHSN As New TextBox, txtRate As New TextBox, txtRate1 As New TextBox
    Friend WithEvents RdRawMat As New RadioButton With {.Text = "Raw Material"}, RdFGoods As New RadioButton With {.Text = "Finished Goods", .Checked = True}
    Friend WithEvents BtnSave As New Button With {.Text = "Save"}, BtnExit As New Button With {.Text = "Exit"}
    Friend WithEvents CboGroup As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}, BtnGroup As New Button With {.Text = "..."}

    Public Sub New()
        Text = "GOODS MASTER" : FormBorderStyle = FormBorderStyle.FixedDialog : ClientSize = New Size(360, 240)
        Dim Y As Integer = 12
        For Each P As Object() In New Object() {New Object() {"Name", TxtName}, New Object() {"HSN Code", TxtHSN}, New Object() {"GST Rate %", txtRate1}, New Object() {"Sale Rate", txtRate}, New Object() {"Group", CboGroup}}
            Controls.Add(New Label With {.Text = P(0), .Location = New Point(12, Y + 3), .AutoSize = True})
            CType(P(1), Control).SetBounds(110, Y, 230, 22) : Controls.Add(P(1)) : Y += 30
        Next
        RdRawMat.SetBounds(110, Y, 110, 22) : RdFGoods.SetBounds(225, Y, 120, 22) : Y += 32
        BtnSave.SetBounds(110, Y, 100, 28) : BtnExit.SetBounds(240, Y, 100, 28)
        Controls.AddRange(New Control() {RdRawMat, RdFGoods, BtnSave, BtnExit})
        CboGroup.Width = 195 : BtnGroup.SetBounds(310, CboGroup.Top, 30, 22) : Controls.Add(BtnGroup)
    End Sub

    ''' <summary>The goods groups (none first), kept selected where they were.</summary>
    Public Sub FillGroups()
        Dim xSel As Object = CboGroup.SelectedValue
        Dim Dt As New DataTable
        Dt.Columns.Add("SRNO", GetType(Integer)) : Dt.Columns.Add("GNAME") : Dt.Rows.Add(0, "")
        Dim Cmd As New OleDbCommand("SELECT SRNO, GNAME FROM GGROUP ORDER BY GNAME", structC.Con)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        While Dr.Read
            Dt.Rows.Add(CInt(Dr("SRNO")), Dr("GNAME") & "")
        End While
        DisposeCmd(Cmd, Dr, Nothing)
        CboGroup.DataSource = Dt : CboGroup.DisplayMember = "GNAME" : CboGroup.ValueMember = "SRNO"
        If Not IsNothing(xSel) Then CboGroup.SelectedValue = xSel
    End Sub

    Private Sub BtnGroup_Click(sender As Object, e As EventArgs) Handles BtnGroup.Click
        GGROUP.CallFromGGoods = True : GGROUP.CallFromMdi = False
        GGROUP.Show(Me)
    End Sub

    Private Sub GGoods_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FillGroups()
        If GoodsId > 0 Then
            TxtName.Text = GetValue(structC.Con, "SELECT NAME FROM GGOODS WHERE SRNO = " & GoodsId, True)
            TxtHSN.Text = GetValue(structC.Con, "SELECT GCODE FROM GGOODS WHERE SRNO = " & GoodsId, True)
            txtRate1.Text = Val("" & GetValue(structC.Con, "SELECT GSTRT FROM GGOODS WHERE SRNO = " & GoodsId, False))
            txtRate.Text = Val("" & GetValue(structC.Con, "SELECT SALERATE FROM GGOODS WHERE SRNO = " & GoodsId, False))
            RdRawMat.Checked = Val("" & GetValue(structC.Con, "SELECT TYPE FROM GGOODS WHERE SRNO = " & GoodsId, False)) = 1
            CboGroup.SelectedValue = CInt(Val("" & GetValue(structC.Con, "SELECT GGROUP FROM GGOODS WHERE SRNO = " & GoodsId, False)))
        End If
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If TxtName.Text.Trim = "" Then
            MsgBox("PLEASE ENTER GOODS NAME !", MsgBoxStyle.Information) : TxtName.Focus() : Exit Sub
        End If
        Dim Cmd As New OleDbCommand("SELECT COUNT(SRNO) FROM GGOODS WHERE NAME = ? AND SRNO <> ?", structC.Con)
        Cmd.Parameters.AddWithValue("?", TxtName.Text.Trim) : Cmd.Parameters.AddWithValue("?", GoodsId)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader : Dr.Read()
        Dim Dup As Boolean = Val("" & Dr(0)) > 0
        DisposeCmd(Cmd, Dr, Nothing)
        If Dup Then
            MsgBox("GOODS NAME ALREADY EXISTS !", MsgBoxStyle.Information) : TxtName.Focus() : Exit Sub
        End If
        If GoodsId = 0 Then
            GoodsId = GetNextId(structC.Con, "GGOODS")
            DBQuery(structC.Con, "INSERT INTO GGOODS (SRNO,GTYPE,GTYPESTR1) VALUES (" & GoodsId & ",0,'G')", True, True, " SRNO=" & GoodsId)
        End If
        Cmd = New OleDbCommand("UPDATE GGOODS SET NAME=?,GCODE=?,GSTRT=?,SALERATE=?,TYPE=?,GGROUP=? WHERE SRNO=?", structC.Con)
        For Each V As Object In New Object() {TxtName.Text.Trim, TxtHSN.Text.Trim, Val(txtRate1.Text), Val(txtRate.Text), IIf(RdRawMat.Checked, 1, 2), Val(CboGroup.SelectedValue & ""), GoodsId}
            Cmd.Parameters.AddWithValue("?", V)
        Next
        Cmd.ExecuteNonQuery() : Cmd.Dispose()
        If Val("" & GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GSUBGOODS WHERE SRNO = " & GoodsId, False)) = 0 Then
            DBQuery(structY.Con, "INSERT INTO GSUBGOODS (SRNO) VALUES (" & GoodsId & ")", True, True, " SRNO=" & GoodsId)
        End If
        ' The year's row keeps the goods' name, rate and type, as the GSTR-2A import writes them.
        DBQueryP(structY.Con, "UPDATE GSUBGOODS SET GNAME = ?, GSTRATE = ?, GTYPE = ?, GTYPESTR = ? WHERE SRNO = ?", TxtName.Text.Trim, Val(txtRate1.Text), 0, "G", GoodsId)
        Close()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Close()
    End Sub
End Class
End Namespace
