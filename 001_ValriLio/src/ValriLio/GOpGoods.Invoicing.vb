Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' GST opening stock entry (GGOODDET rows of flag OPEN_IN). The form's designer and fields are in
''' the program, its code is not: the list of opening goods lines, new / modify / remove / save of
''' a line with its stock effect (the OpBal column, FldType 3), value from rate or rate from value,
''' and garment size quantities.
''' </summary>
Partial Public Class GOpGoods
    Inherits System.Windows.Forms.Form

    Private Sub GOpGoods_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.Hide()
            SetFrmLocation(Me)
            GFlag = Transactions.OPEN_IN
            GType = Transactions.G_IN
            Gcmdstr = "SELECT * FROM GGOODDET WHERE FLAG = " & GFlag
            LblTitle.Text = "GST OPENING STOCK"
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            PnlGoodGrid.DbSourceFile = YEARPATH & "\ACCYEAR.MDB"
            SetHelpPaths(Me)
            PnlGarm.Visible = False
            LblGroup.Visible = GarmFlag : TxtGroup.Visible = GarmFlag
            FormSkin.DGridSkin(DgGoodsDet)
            FillGoodsGrid()
            Me.Show()
            DgGoodsDet.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    Private Sub FillGoodsGrid()
        DgGoodsDet.Rows.Clear()
        Dim Cmd As New OleDbCommand(Gcmdstr & " ORDER BY GNAME", structY.Con)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        While Dr.Read
            DgGoodsDet.Rows.Add(1)
            FillDgRowFromRecord(DgGoodsDet, DgGoodsDet.RowCount - 1, Dr)
        End While
        DisposeCmd(Cmd, Dr, Nothing)
        DisableCtrlG()
    End Sub

    Private Sub DisableCtrlG()
        Dim HasRows As Boolean = DgGoodsDet.RowCount > 0
        BtnGMod.Enabled = HasRows
        BtnGRem.Enabled = HasRows
        Dim Tot As Double = 0
        For r As Integer = 0 To DgGoodsDet.RowCount - 1
            Tot += Val("" & DgGoodsDet.Item(DgGTOTAL.Name, r).Value)
        Next
        lblGCount.Text = DgGoodsDet.RowCount
        lblTotAmt.Text = Tot
        If HasRows And Growid < DgGoodsDet.RowCount And Gcolid < DgGoodsDet.ColumnCount Then
            If DgGoodsDet.Columns(Gcolid).Visible Then DgGoodsDet.Item(Gcolid, Growid).Selected = True
        End If
    End Sub

    Private Sub CalcTotGoodsAmt()
        If RdValue.Checked Then
            TxtGTOTAL.Enabled = True : TxtRATE.Enabled = False
            TxtRATE.Text = IIf(TxtQTY.Value = 0, 0, Math.Round(TxtGTOTAL.Value / TxtQTY.Value, 2))
        Else
            TxtRATE.Enabled = True : TxtGTOTAL.Enabled = False
            TxtGTOTAL.Text = Math.Round(TxtRATE.Value * TxtQTY.Value, 2)
        End If
    End Sub

    Private Sub BtnGNew_Click(sender As Object, e As EventArgs) Handles BtnGNew.Click
        ClearText(Me, PnlGoodEntry)
        GDetTabID = 0 : GoodsID = 0 : GModifyFlag = False
        Growid = DgGoodsDet.RowCount : Gcolid = 0
        DtGDate.SetDateInShowFormat(CurrYear & "0401", False)
        RdRate.Checked = True
        LblNewMod.Text = "NEW"
        PnlGoodGrid.Enabled = False
        PnlGoodEntry.Visible = True
        PnlGoodEntry.BringToFront()
        If GarmFlag Then TxtGroup.Focus() Else TxtGoods.Focus()
    End Sub

    Private Sub BtnGMod_Click(sender As Object, e As EventArgs) Handles BtnGMod.Click
        If IsNothing(DgGoodsDet.CurrentRow) Then Exit Sub
        ClearText(Me, PnlGoodEntry)
        GModifyFlag = True
        Growid = DgGoodsDet.CurrentRow.Index
        GDetTabID = Val("" & DgGoodsDet.CurrentRow.Cells(DgGSRNO.Name).Value)
        Dim Cmd As New OleDbCommand(Gcmdstr & " AND SRNO = " & GDetTabID, structY.Con)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        If Dr.Read Then
            GoodsID = Val("" & Dr("GOODS"))
            TxtGoods.SetHelpValue(GoodsID)
            DtGDate.SetDateInShowFormat(Dr("DATE").ToString, False)
            RdValue.Checked = Dr("ROPT").ToString = "V" : RdRate.Checked = Not RdValue.Checked
            TxtQTY.Text = Dr("QTY") : TxtRATE.Text = Dr("RATE") : TxtGTOTAL.Text = Dr("GTOT1")
            Dim Q() As mySWTOOL.melraRel.myTextbox1.MyTextbox = {TxtQ1, TxtQ2, TxtQ3, TxtQ4, TxtQ5, TxtQ6, TxtQ7, TxtQ8, TxtQ9, TxtQ10}
            Try
                For k As Integer = 0 To 9
                    Q(k).Text = Dr("GQ" & (k + 1))
                Next
                If Val("" & Dr("GGROUP")) > 0 Then TxtGroup.SetHelpValue(Val("" & Dr("GGROUP")))
            Catch
            End Try
        End If
        DisposeCmd(Cmd, Dr, Nothing)
        LblNewMod.Text = "MODIFY"
        PnlGoodGrid.Enabled = False
        PnlGoodEntry.Visible = True
        PnlGoodEntry.BringToFront()
        TxtQTY.Focus()
    End Sub

    ''' <summary>Takes a line's opening stock back out of its goods before it is changed or removed.</summary>
    Private Sub GoodsReverseEff(ByVal xGDetTabid As Integer)
        Dim Cmd As New OleDbCommand(Gcmdstr & " AND SRNO = " & xGDetTabid, structY.Con)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        If Dr.Read Then UpDtGGOODMast(Dr("GOODS"), Dr("QTY"), Transactions.SUBTRACT, Dr("TYPE"), 3)
        DisposeCmd(Cmd, Dr, Nothing)
    End Sub

    Private Sub BtnGRem_Click(sender As Object, e As EventArgs) Handles BtnGRem.Click
        If IsNothing(DgGoodsDet.CurrentRow) Then Exit Sub
        If MsgBox("Do you Really Wish to Remove this Record ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") <> MsgBoxResult.Yes Then Exit Sub
        GDetTabID = Val("" & DgGoodsDet.CurrentRow.Cells(DgGSRNO.Name).Value)
        GoodsReverseEff(GDetTabID)
        DBQuery(structY.Con, "DELETE FROM GGOODDET WHERE SRNO = " & GDetTabID, True, True, "")
        Growid = DgGoodsDet.CurrentRow.Index
        DgGoodsDet.Rows.RemoveAt(Growid)
        If Growid >= DgGoodsDet.RowCount Then Growid = Math.Max(0, DgGoodsDet.RowCount - 1)
        DisableCtrlG()
        DgGoodsDet.Focus()
    End Sub

    Private Sub BtnGSave_Click(sender As Object, e As EventArgs) Handles BtnGSave.Click
        If TxtGoods.Text.Trim = "" Then
            MsgBox("PLEASE SELECT GOODS/ITEM NAME FROM THE LIST !", MsgBoxStyle.Information) : TxtGoods.Focus() : Exit Sub
        ElseIf TxtQTY.Value = 0 Then
            MsgBox("PLEASE ENTER QUANTITY OF GOODS !", MsgBoxStyle.Information, "ERROR") : TxtQTY.Focus() : Exit Sub
        End If
        CalcTotGoodsAmt()
        Try
            GoodsID = Val(TxtGoods.HelpValues(TxtGoods.HelpValues.Length - 1))
            If GModifyFlag Then
                GoodsReverseEff(GDetTabID)
            Else
                GDetTabID = GetNextId(structY.Con, "GGOODDET", -1)
                DBQuery(structY.Con, "INSERT INTO GGOODDET (SRNO,FLAG,TYPE,SLINK) VALUES (" & GDetTabID & "," & GFlag & "," & GType & ",0)", True, True, " SRNO=" & GDetTabID)
            End If
            Dim Grp As Integer = 0
            If TxtGroup.Text.Trim <> "" Then Grp = Val(TxtGroup.HelpValues(TxtGroup.HelpValues.Length - 1))
            Dim Cmd As New OleDbCommand("UPDATE GGOODDET SET [DATE]=?,GOODS=?,GNAME=?,GCODE=?,UNITSTR=?,QTY=?,RATE=?,GTOT1=?,GTAXABLE=?,GROSSWOTAX=?,AMTWITHTAX=?,RATEWOTAX=?,ROPT=?,GGROUP=?," &
                                        "GQ1=?,GQ2=?,GQ3=?,GQ4=?,GQ5=?,GQ6=?,GQ7=?,GQ8=?,GQ9=?,GQ10=? WHERE SRNO=?", structY.Con)
            For Each V As Object In New Object() {DtGDate.SetDateInSaveFormat, GoodsID, TxtGoods.Text.Trim,
                    "" & GetValue(structC.Con, "SELECT GCODE FROM GGOODS WHERE SRNO = " & GoodsID, True), "" & GetValue(structC.Con, "SELECT UTYPESTR FROM GGOODS WHERE SRNO = " & GoodsID, True),
                    TxtQTY.Value, TxtRATE.Value, TxtGTOTAL.Value, TxtGTOTAL.Value, TxtGTOTAL.Value, TxtGTOTAL.Value, TxtRATE.Value, IIf(RdValue.Checked, "V", "R"), Grp,
                    TxtQ1.Value, TxtQ2.Value, TxtQ3.Value, TxtQ4.Value, TxtQ5.Value, TxtQ6.Value, TxtQ7.Value, TxtQ8.Value, TxtQ9.Value, TxtQ10.Value, GDetTabID}
                Cmd.Parameters.AddWithValue("?", V)
            Next
            Cmd.ExecuteNonQuery()
            Cmd.Dispose()
            UpDtGGOODMast(GoodsID, TxtQTY.Value, Transactions.ADDITION, GType, 3)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Error")
        End Try
        FillGoodsGrid()
        If GModifyFlag Then BtnGBack_Click(sender, e) Else BtnGNew_Click(sender, e)
    End Sub

    Private Sub BtnGBack_Click(sender As Object, e As EventArgs) Handles BtnGBack.Click
        GModifyFlag = False
        PnlGoodEntry.Visible = False
        PnlGoodGrid.Enabled = True
        DgGoodsDet.Focus()
    End Sub

    Private Sub BtnQdetBack_Click(sender As Object, e As EventArgs) Handles BtnQdetBack.Click
        PnlQDet.Visible = False
        PnlGoodEntry.Enabled = True
        TxtQTY.Focus()
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        If PnlQDet.Visible Then
            BtnQdetBack_Click(sender, e)
        ElseIf PnlGoodEntry.Visible Then
            BtnGBack_Click(sender, e)
        Else
            Close()
        End If
    End Sub

    Private Sub DgGoodsDet_KeyDown(sender As Object, e As KeyEventArgs) Handles DgGoodsDet.KeyDown
        If e.KeyCode = Keys.Enter And BtnGMod.Enabled Then
            e.Handled = True : BtnGMod_Click(sender, e)
        ElseIf e.KeyCode = Keys.Delete And BtnGRem.Enabled Then
            e.Handled = True : BtnGRem_Click(sender, e)
        End If
    End Sub

    Private Sub GoodsLine_Leave(sender As Object, e As EventArgs) Handles TxtQTY.Leave, TxtRATE.Leave, TxtGTOTAL.Leave, RdRate.CheckedChanged, RdValue.CheckedChanged
        CalcTotGoodsAmt()
    End Sub

    Private Sub Rd_KeyDown(sender As Object, e As KeyEventArgs) Handles RdRate.KeyDown, RdValue.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    ''' <summary>A chosen goods brings its purchase rate.</summary>
    Private Sub TxtGoods_Leave(sender As Object, e As EventArgs) Handles TxtGoods.Leave
        If TxtGoods.Text.Trim = "" Then Exit Sub
        GoodsID = Val(TxtGoods.HelpValues(TxtGoods.HelpValues.Length - 1))
        If TxtRATE.Value = 0 Then TxtRATE.Text = Val("" & GetValue(structC.Con, "SELECT PURCRATE FROM GGOODS WHERE SRNO = " & GoodsID, False))
        CalcTotGoodsAmt()
    End Sub

    ''' <summary>The garment size quantities add up to the line quantity.</summary>
    Private Sub TxtQ1_Leave(sender As Object, e As EventArgs) Handles TxtQ1.Leave, TxtQ2.Leave, TxtQ3.Leave, TxtQ4.Leave, TxtQ5.Leave, TxtQ6.Leave, TxtQ7.Leave, TxtQ8.Leave, TxtQ9.Leave, TxtQ10.Leave
        TxtQTY.Text = TxtQ1.Value + TxtQ2.Value + TxtQ3.Value + TxtQ4.Value + TxtQ5.Value + TxtQ6.Value + TxtQ7.Value + TxtQ8.Value + TxtQ9.Value + TxtQ10.Value
        CalcTotGoodsAmt()
    End Sub
End Class
End Namespace
