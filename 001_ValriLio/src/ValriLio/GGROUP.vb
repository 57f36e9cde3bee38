Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The goods group master (GGROUP of the company's ACCDATA), which no file of the program holds:
''' a group's name, HSN code, GST rate, code and unit, as the goods lines' group boxes list them
''' (GPurcSale, GOther, GOpGoods, GCPDet); with GarmFlag (MDISAcc's garment GOODS GROUP) also the
''' ten size heads GQ1 to GQ10 that the garment entries show over their quantity boxes and the
''' invoice prints over each group's lines. A group used by goods or goods lines is not removed.
''' </summary>
Public Class GGROUP
    Inherits System.Windows.Forms.Form

    Public CallFromGGoods As Boolean, CallFromMdi As Boolean, IsButtFlag As Boolean, GarmFlag As Boolean

    Friend WithEvents DGrdLst As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .RowHeadersVisible = False}
    Friend WithEvents PnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34}
    Friend WithEvents BtnNew As New Button With {.Text = "F2. New"}
    Friend WithEvents BtnMod As New Button With {.Text = "F3. Modify"}
    Friend WithEvents BtnRem As New Button With {.Text = "F4. Remove"}
    Friend WithEvents BtnExit As New Button With {.Text = "Exit"}
    Friend WithEvents PnlEntry As New Panel With {.Dock = DockStyle.Fill, .Visible = False}
    Friend WithEvents TxtGName As New TextBox, TxtGCode As New TextBox, TxtGSTRate As New TextBox, TxtICode As New TextBox, TxtUnit As New TextBox
    Friend TxtGQ(10) As TextBox
    Friend WithEvents BtnSave As New Button With {.Text = "F10. Save"}
    Friend WithEvents BtnBack As New Button With {.Text = "Back"}
    Private GroupId As Integer

    Public Sub New()
        Text = "GOODS GROUP MASTER" : ClientSize = New Size(640, 400) : KeyPreview = True
        PnlButtons.Controls.AddRange({BtnNew, BtnMod, BtnRem, BtnExit})
        Dim Y As Integer = 10
        For Each P As Object() In {New Object() {"Group Name", TxtGName}, New Object() {"HSN Code", TxtGCode}, New Object() {"GST Rate %", TxtGSTRate}, New Object() {"Code", TxtICode}, New Object() {"Unit", TxtUnit}}
            PnlEntry.Controls.Add(New Label With {.Text = P(0), .Location = New Point(10, Y + 3), .AutoSize = True})
            CType(P(1), Control).SetBounds(110, Y, 300, 22) : PnlEntry.Controls.Add(P(1)) : Y += 30
        Next
        For i As Integer = 1 To 10
            TxtGQ(i) = New TextBox With {.Location = New Point(110 + ((i - 1) Mod 5) * 62, Y + ((i - 1) \ 5) * 28), .Width = 56, .Name = "TxtGQ" & i}
            PnlEntry.Controls.Add(TxtGQ(i))
        Next
        PnlEntry.Controls.Add(New Label With {.Text = "Size Heads", .Location = New Point(10, Y + 3), .AutoSize = True, .Name = "LblGQ"})
        BtnSave.Location = New Point(110, Y + 66) : BtnBack.Location = New Point(200, Y + 66)
        PnlEntry.Controls.AddRange({BtnSave, BtnBack})
        DGrdLst.Columns.Add("DgGNAME", "Group Name") : DGrdLst.Columns("DgGNAME").Width = 220
        DGrdLst.Columns.Add("DgGCODE", "HSN Code") : DGrdLst.Columns.Add("DgGSTRATE", "GST %")
        DGrdLst.Columns.Add("DgICODE", "Code") : DGrdLst.Columns.Add("DgUTYPESTR", "Unit")
        DGrdLst.Columns.Add("DgSRNO", "Srno") : DGrdLst.Columns("DgSRNO").Visible = False
        Controls.Add(PnlEntry) : Controls.Add(DGrdLst) : Controls.Add(PnlButtons)
    End Sub

    Private Sub GGROUP_Load(sender As Object, e As EventArgs) Handles Me.Load
        If GarmFlag Then Text = "GOODS GROUP (GARMENT)"
        For i As Integer = 1 To 10
            TxtGQ(i).Visible = GarmFlag
        Next
        PnlEntry.Controls("LblGQ").Visible = GarmFlag
        FillGrid()
    End Sub

    Private Sub GGROUP_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Opened from the goods master: its group list takes the groups made here.
        If CallFromGGoods And Not IsNothing(Owner) Then CType(Owner, GGoods).FillGroups()
        If CallFromMdi Then
            MDISAcc.ToolStrip2.Visible = True
            ' From the garment toolbar menu, that menu opens again.
            If IsButtFlag Then MDISAcc.tGarment.ShowDropDown()
        End If
    End Sub

    Private Sub GGROUP_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2 : If Not PnlEntry.Visible Then BtnNew.PerformClick()
            Case Keys.F3 : If Not PnlEntry.Visible Then BtnMod.PerformClick()
            Case Keys.F4 : If Not PnlEntry.Visible Then BtnRem.PerformClick()
            Case Keys.F10 : If PnlEntry.Visible Then BtnSave.PerformClick()
            Case Keys.Escape : If PnlEntry.Visible Then BtnBack.PerformClick() Else Close()
        End Select
    End Sub

    Public Sub FillGrid()
        DGrdLst.Rows.Clear()
        Dim Cmd As New OleDbCommand("SELECT GNAME, GCODE, GSTRATE, ICODE, UTYPESTR, SRNO FROM GGROUP ORDER BY GNAME", structC.Con)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        While Dr.Read
            DGrdLst.Rows.Add(Dr("GNAME") & "", Dr("GCODE") & "", Val(Dr("GSTRATE") & ""), Dr("ICODE") & "", Dr("UTYPESTR") & "", Dr("SRNO"))
        End While
        DisposeCmd(Cmd, Dr, Nothing)
    End Sub

    Private Sub ShowEntry(ByVal Id As Integer)
        GroupId = Id
        For Each T As TextBox In PnlEntry.Controls.OfType(Of TextBox)()
            T.Text = ""
        Next
        If Id > 0 Then
            Dim Cmd As New OleDbCommand("SELECT * FROM GGROUP WHERE SRNO = ?", structC.Con)
            Cmd.Parameters.AddWithValue("?", Id)
            Dim Dr As OleDbDataReader = Cmd.ExecuteReader
            If Dr.Read Then
                TxtGName.Text = Dr("GNAME") & "" : TxtGCode.Text = Dr("GCODE") & "" : TxtGSTRate.Text = Val(Dr("GSTRATE") & "")
                TxtICode.Text = Dr("ICODE") & "" : TxtUnit.Text = Dr("UTYPESTR") & ""
                For i As Integer = 1 To 10
                    TxtGQ(i).Text = Dr("GQ" & i) & ""
                Next
            End If
            DisposeCmd(Cmd, Dr, Nothing)
        End If
        PnlEntry.Visible = True : PnlEntry.BringToFront() : PnlButtons.Enabled = False
        TxtGName.Focus()
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        ShowEntry(0)
    End Sub

    Private Sub BtnMod_Click(sender As Object, e As EventArgs) Handles BtnMod.Click
        If Not IsNothing(DGrdLst.CurrentRow) Then ShowEntry(Val(DGrdLst.CurrentRow.Cells("DgSRNO").Value & ""))
    End Sub

    Private Sub BtnRem_Click(sender As Object, e As EventArgs) Handles BtnRem.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        Dim Id As Integer = Val(DGrdLst.CurrentRow.Cells("DgSRNO").Value & "")
        If Val(GetValueP(structC.Con, "SELECT COUNT(SRNO) FROM GGOODS WHERE GGROUP = ?", Id) & "") > 0 Or Val(GetValueP(structY.Con, "SELECT COUNT(SRNO) FROM GGOODDET WHERE GGROUP = ?", Id) & "") > 0 Then
            MsgBox("GROUP IS USED IN GOODS ENTRIES ! YOU CAN NOT REMOVE IT !", MsgBoxStyle.Information) : Exit Sub
        End If
        If MsgBox("ARE YOU SURE TO REMOVE THIS GROUP ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) <> MsgBoxResult.Yes Then Exit Sub
        DBQueryP(structC.Con, "DELETE FROM GGROUP WHERE SRNO = ?", Id)
        FillGrid()
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If TxtGName.Text.Trim = "" Then
            MsgBox("PLEASE ENTER GROUP NAME !", MsgBoxStyle.Information) : TxtGName.Focus() : Exit Sub
        End If
        If Val(GetValueP(structC.Con, "SELECT COUNT(SRNO) FROM GGROUP WHERE GNAME = ? AND SRNO <> ?", TxtGName.Text.Trim, GroupId) & "") > 0 Then
            MsgBox("GROUP NAME ALREADY EXISTS !", MsgBoxStyle.Information) : TxtGName.Focus() : Exit Sub
        End If
        If GroupId = 0 Then
            GroupId = GetNextId(structC.Con, "GGROUP", -1)
            DBQuery(structC.Con, "INSERT INTO GGROUP (SRNO) VALUES (" & GroupId & ")", True, True, " SRNO=" & GroupId)
        End If
        DBQueryP(structC.Con, "UPDATE GGROUP SET GNAME = ?, GCODE = ?, GSTRATE = ?, ICODE = ?, UTYPESTR = ? WHERE SRNO = ?",
                 TxtGName.Text.Trim, TxtGCode.Text.Trim, Val(TxtGSTRate.Text), TxtICode.Text.Trim, TxtUnit.Text.Trim, GroupId)
        If GarmFlag Then
            For i As Integer = 1 To 10
                DBQueryP(structC.Con, "UPDATE GGROUP SET GQ" & i & " = ? WHERE SRNO = ?", TxtGQ(i).Text.Trim, GroupId)
            Next
        End If
        BtnBack.PerformClick()
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        PnlEntry.Visible = False : PnlButtons.Enabled = True
        FillGrid()
        DGrdLst.Focus()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Close()
    End Sub
End Class
End Namespace
