Imports mySWTOOL.melraRel.myTextbox1

Namespace ValriLio
''' <summary>
''' The production plan (GST menu "PRODUCTION PLAN"), which no file of the program holds: each
''' line plans a quantity of goods on a date under a plan number and an executive, as a GPRODPLAN
''' row (PDATE, PLANNO, EXECNM, GOODS, GNAME, QTY). The stock register's production plan report
''' (GSTKREG) reads these rows and writes back how much of each the production receipts have
''' cleared (CLRQTY) and what is still pending (PENDQTY); a new or changed line is all pending.
''' </summary>
Public Class GProdPlan
    Inherits System.Windows.Forms.Form

    Private PlanId As Integer, ModifyFlag As Boolean

    Friend WithEvents DGrdLst As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .ReadOnly = True, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .RowHeadersVisible = False}
    Friend WithEvents PnlEntry As New Panel With {.Dock = DockStyle.Bottom, .Height = 96, .Visible = False, .BorderStyle = BorderStyle.FixedSingle}
    Friend DtDate As New Mydate1.MyDate With {.Location = New Point(90, 6), .Width = 100}
    Friend TxtPlanNo As New MyTextbox With {.Location = New Point(290, 6), .Width = 100}
    Friend TxtExecNm As New MyTextbox With {.Location = New Point(490, 6), .Width = 250}
    Friend TxtGoodsNm As New MyHelpTextBox.MyHelpBox With {.Location = New Point(90, 36), .Width = 400}
    Friend TxtQty As New MyTextbox With {.Location = New Point(590, 36), .Width = 100, .myFlag = MyTextbox.myFlag1.Numbers, .DecimalsPlaces = 3}
    Friend WithEvents Btnsave As New Button With {.Text = "F10. Save", .Location = New Point(590, 64), .Width = 80}
    Friend WithEvents BtnBack As New Button With {.Text = "Back", .Location = New Point(676, 64), .Width = 64}
    Friend WithEvents PnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34}
    Friend WithEvents BtnNew As New Button With {.Text = "New"}
    Friend WithEvents BtnMod As New Button With {.Text = "Modify"}
    Friend WithEvents BtnRem As New Button With {.Text = "Remove"}
    Friend WithEvents BtnExit As New Button With {.Text = "Exit"}

    Public Sub New()
        Text = "PRODUCTION PLAN" : ClientSize = New Size(760, 420) : KeyPreview = True
        For Each C In {({"DgSRNO", ""}), ({"DgDATE", "Date"}), ({"DgPLANNO", "Plan No."}), ({"DgEXECNM", "Executive"}), ({"DgGNAME", "Goods"}), ({"DgQTY", "Quantity"}), ({"DgPENDQTY", "Pending"})}
            DGrdLst.Columns.Add(C(0), C(1))
        Next
        DGrdLst.Columns("DgSRNO").Visible = False
        DGrdLst.Columns("DgGNAME").Width = 220
        TxtGoodsNm.DbSourceFile = "ACCDATA.mdb" : TxtGoodsNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.COMPPATH : TxtGoodsNm.DbTableName = "GGOODS"
        TxtGoodsNm.DbFieldNames = New String() {"NAME", "GCODE", "SRNO"}
        TxtGoodsNm.DbFieldWidth = New Integer() {340, 100, 50}
        TxtGoodsNm.DbGridHeadText = New String() {"GOODS", "CODE", "SRNO"}
        Dim Lbl = Function(T As String, X As Integer, Y As Integer) New Label With {.Text = T, .Location = New Point(X, Y + 3), .Width = 80}
        PnlEntry.Controls.AddRange(New Control() {Lbl("Date", 6, 6), DtDate, Lbl("Plan No.", 206, 6), TxtPlanNo, Lbl("Executive", 406, 6), TxtExecNm,
                                                  Lbl("Goods", 6, 36), TxtGoodsNm, Lbl("Quantity", 506, 36), TxtQty, Btnsave, BtnBack})
        PnlButtons.Controls.AddRange({BtnNew, BtnMod, BtnRem, BtnExit})
        Controls.Add(DGrdLst) : Controls.Add(PnlEntry) : Controls.Add(PnlButtons)
    End Sub

    Private Sub GProdPlan_Load(sender As Object, e As EventArgs) Handles Me.Load
        TxtGoodsNm.DbSourcePath = COMPPATH
        DtDate.MinDate = New Date(CurrYear, 4, 1) : DtDate.MaxDate = New Date(CurrYear + 1, 3, 31)
        Dim Cmd As New OleDb.OleDbCommand("SELECT SRNO, PDATE, PLANNO, EXECNM, GNAME, QTY, PENDQTY FROM GPRODPLAN ORDER BY PDATE, PLANNO, SRNO", structY.Con)
        Dim Dr As OleDb.OleDbDataReader = Cmd.ExecuteReader
        DGrdLst.Rows.Clear()
        While Dr.Read
            DGrdLst.Rows.Add(Dr("SRNO"), DateModule.SetDateInShowFormat(Dr("PDATE") & ""), Dr("PLANNO") & "", Dr("EXECNM") & "", Dr("GNAME") & "", Val(Dr("QTY") & ""), Val(Dr("PENDQTY") & ""))
        End While
        DisposeCmd(Cmd, Dr, Nothing)
        BtnMod.Enabled = DGrdLst.RowCount > 0 : BtnRem.Enabled = BtnMod.Enabled
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        ModifyFlag = False : PlanId = 0
        DtDate.SetDateInShowFormat(DateTodayStr, False)
        TxtPlanNo.Text = "" : TxtExecNm.Text = "" : TxtGoodsNm.Text = "" : TxtQty.Text = ""
        ShowEntry()
    End Sub

    Private Sub BtnMod_Click(sender As Object, e As EventArgs) Handles BtnMod.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        ModifyFlag = True : PlanId = Val("" & DGrdLst.CurrentRow.Cells("DgSRNO").Value)
        DtDate.SetDateInShowFormat(GetValueP(structY.Con, "SELECT PDATE FROM GPRODPLAN WHERE SRNO = ?", PlanId), False)
        TxtPlanNo.Text = DGrdLst.CurrentRow.Cells("DgPLANNO").Value
        TxtExecNm.Text = DGrdLst.CurrentRow.Cells("DgEXECNM").Value
        TxtGoodsNm.SetHelpValue(Val(GetValueP(structY.Con, "SELECT GOODS FROM GPRODPLAN WHERE SRNO = ?", PlanId)))
        TxtQty.Text = DGrdLst.CurrentRow.Cells("DgQTY").Value
        ShowEntry()
    End Sub

    Private Sub ShowEntry()
        PnlEntry.Visible = True : DGrdLst.Enabled = False : PnlButtons.Enabled = False
        DtDate.Focus()
    End Sub

    Private Sub BtnRem_Click(sender As Object, e As EventArgs) Handles BtnRem.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        If MsgBox("ARE YOU SURE TO REMOVE THIS PLAN ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Delete Confirmation") <> MsgBoxResult.Yes Then Exit Sub
        DBQueryP(structY.Con, "DELETE FROM GPRODPLAN WHERE SRNO = ?", Val("" & DGrdLst.CurrentRow.Cells("DgSRNO").Value))
        GProdPlan_Load(sender, e)
    End Sub

    ''' <summary>Date, plan number, goods and a quantity are required, as the entry's messages say.</summary>
    Private Function CheckPlan() As Boolean
        If DtDate.IsBlankDate() Then
            MsgBox("PLEASE ENTER PLAN DATE !", MsgBoxStyle.Information, "ERROR") : DtDate.Focus() : Return False
        ElseIf TxtPlanNo.Text.Trim = "" Then
            MsgBox("PLEASE ENTER PLAN NO. !", MsgBoxStyle.Information, "ERROR") : TxtPlanNo.Focus() : Return False
        ElseIf TxtGoodsNm.Text.Trim = "" Then
            MsgBox("PLEASE SELECT GOODS FROM THE LIST !", MsgBoxStyle.Information, "ERROR") : TxtGoodsNm.Focus() : Return False
        ElseIf TxtQty.Value <= 0 Then
            MsgBox("INVALID QUANTITY !", MsgBoxStyle.Information, "ERROR") : TxtQty.Focus() : Return False
        End If
        Return True
    End Function

    Private Sub Btnsave_Click(sender As Object, e As EventArgs) Handles Btnsave.Click
        If Not CheckPlan() Then Exit Sub
        If Not ModifyFlag Then
            PlanId = GetNextId(structY.Con, "GPRODPLAN", -1)
            DBQueryP(structY.Con, "INSERT INTO GPRODPLAN (SRNO, CLRQTY) VALUES (?, 0)", PlanId)
        End If
        DBQueryP(structY.Con, "UPDATE GPRODPLAN SET PDATE = ?, PLANNO = ?, EXECNM = ?, GOODS = ?, GNAME = ?, QTY = ?, CLRQTY = 0, PENDQTY = ? WHERE SRNO = ?",
                 DtDate.SetDateInSaveFormat, TxtPlanNo.Text.Trim, TxtExecNm.Text.Trim, TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1), TxtGoodsNm.Text.Trim, TxtQty.Value, TxtQty.Value, PlanId)
        BtnBack_Click(sender, e)
        GProdPlan_Load(sender, e)
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        PnlEntry.Visible = False : DGrdLst.Enabled = True : PnlButtons.Enabled = True
        DGrdLst.Focus()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Close()
    End Sub

    Private Sub GProdPlan_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 And PnlEntry.Visible Then Btnsave.PerformClick()
        If e.KeyCode = Keys.Escape And PnlEntry.Visible Then
            BtnBack.PerformClick()
        ElseIf e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub

    Private Sub GProdPlan_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MDISAcc.ToolStrip2.Visible = True
    End Sub
End Class
End Namespace
