' This code is the invoice-list and goods-line side of a purchase/sales-return form. The list grid
' DGrdLst holds bill headers, and ShowRecord copies the selected header into the entry panel.
' FillGoodsGrid then loads that bill's GOODDET lines into DgGoodsDet through UpdtDgGoodRow. The
' goods panel opens from BTNGNEW_Click or btnGMod_Click, writes through BTNGSAVE_Click and closes
' in BTNGBACK_Click, which recomputes the bill amount. Form-level state such as PSTabID,
' GDetTabID, GoodsID, GModifyFlag, Growid and Gcolid carries the current bill, line and selection
' between these handlers, so the order in which they run matters.
Imports System.Data.OleDb
Imports System.Math

Namespace ValriLio
Partial Public Class PurcSaleRet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes the selected bill after two confirmations. It removes the header row from PSTbName
    ''' and every GOODDET row whose Flag equals GFlag and whose SLINK equals the bill's SRNO.
    ''' </summary>
    Private Sub btnRem_Click(sender As Object, e As EventArgs) Handles BtnRem.Click
        Try
            DGrdLst.Focus()
            If MsgBox("Do you wish to remove this Invoice ?", vbYesNo + vbCritical + vbDefaultButton2 _
                                , "Delete Confirmation") = MsgBoxResult.Yes Then
                If MsgBox("A R E   Y O U   S U R E ? ", vbYesNo + vbCritical + vbDefaultButton2 _
                                , "Delete Confirmation") = MsgBoxResult.Yes Then
                    PSTabID = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
                    ' PSReverseEff and GoodsReverseEff(-1) run before the DELETE statements, so
                    ' any rows they read for this bill still exist when they run.
                    PSReverseEff()
                    GoodsReverseEff(-1)
                    '--------------------------
                    DBQuery(structY.Con, "DELETE FROM " & PSTbName & " WHERE SRNO = " & PSTabID, True, True, "")
                    DBQuery(structY.Con, "DELETE FROM GOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID, True, True, "")
                    ' The grid row is removed only after both deletes have been issued, so the
                    ' list matches the database state.
                    rowid = DGrdLst.CurrentRow.Index
                    DGrdLst.Rows.RemoveAt(rowid)

                    DisableCtrl()
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        DGrdLst.Focus()
    End Sub

    ''' <summary>
    ''' Loads the current list row into the header controls. PSTabID is set first because
    ''' FillGoodsGrid uses it to select the bill's goods lines.
    ''' </summary>
    Private Sub ShowRecord()
        Try
            PSTabID = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
            TradAccId = DGrdLst.CurrentRow.Cells(DgTRADACC.Name).Value
            PartyID = DGrdLst.CurrentRow.Cells(DgPARTY.Name).Value
            AgentID = DGrdLst.CurrentRow.Cells(DgAGENT.Name).Value

            DtDATE.Text = DGrdLst.CurrentRow.Cells(DDgDATE.Name).Value
            TxtBILL.Text = DGrdLst.CurrentRow.Cells(DgBILL.Name).Value
            TxtTradAcNm.SetHelpValue(DGrdLst.CurrentRow.Cells(DgTRADACC.Name).Value)
            TxtPartyNm.SetHelpValue(DGrdLst.CurrentRow.Cells(DgPARTY.Name).Value)
            TxtAgentNm.SetHelpValue(DGrdLst.CurrentRow.Cells(DgAGENT.Name).Value)
            CboCH_BILL.Text = DGrdLst.CurrentRow.Cells(DgCH_BILL.Name).Value
            TxtREMARK.Text = DGrdLst.CurrentRow.Cells(DgREMARK.Name).Value
            TxtREMARK1.Text = DGrdLst.CurrentRow.Cells(DgREMARK1.Name).Value
            TxtAMOUNT.Text = DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value
        Catch Excp As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        ' This call sits outside the Try, so the goods grid is reloaded even when copying a header
        ' cell fails.
        FillGoodsGrid()
    End Sub

    Private Sub CboCH_BILL_KeyDown(sender As Object, e As KeyEventArgs) Handles CboCH_BILL.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Closing works in layers. An open goods panel is closed first, then an open entry panel is
    ''' saved or abandoned, and only then does the form close.
    ''' </summary>
    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click, BtnExit.Click
        If PnlGoodEntry.Visible Then
            BTNGBACK_Click(sender, e)
        ElseIf PnlEntry.Visible Then
            Dim Flag As Boolean = True
            ' In modify mode Flag stays True, so an edited bill is saved without asking. Only a
            ' new bill prompts.
            If Not ModifyFlag Then Flag = IIf(MsgBox("DO YOU WISH TO SAVE BILL ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes, True, False)
            If Flag Then
                BTNSAVE_Click(sender, e)
            Else
                BTNBACK_Click(sender, e)
            End If
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Enter on a non-empty list acts like the Modify button, but only while that button is
    ''' enabled.
    ''' </summary>
    Private Sub DGrdLst_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles DGrdLst.KeyDown
        If DGrdLst.Rows.Count > 0 Then
            If e.KeyCode = Keys.Return Then
                If BtnMod.Enabled Then
                    e.Handled = True
                    btnMod_Click(sender, e)
                End If
            End If
        End If
    End Sub

#Region "GOODS ENTRY"

    ''' <summary>
    ''' Fills one goods-grid row in one of two modes. With a reader from FillGoodsGrid, row i
    ''' already exists and the reader is positioned on its record. Without a reader, it adds a row
    ''' when adding (seeded with GDetTabID) or uses the current row when modifying, then re-reads
    ''' that SRNO from the database.
    ''' </summary>
    Private Sub UpdtDgGoodRow(Optional ByVal i As Integer = 0, Optional ByVal pDr As OleDbDataReader = Nothing)
        Dim Cmd As OleDbCommand = Nothing
        Dim LokGoodDetTabid As Integer = GDetTabID
        Try
            If IsNothing(pDr) Then
                If Not GModifyFlag Then
                    DgGoodsDet.Rows.Add(1)
                    i = DgGoodsDet.RowCount - 1
                    DgGoodsDet.Item(DgGSRNO.Name, i).Value = LokGoodDetTabid
                Else
                    i = DgGoodsDet.CurrentCell.RowIndex
                End If
                ' Gcmdstr is extended with an AND clause, so it must already end in a WHERE
                ' condition.
                Cmd = New OleDbCommand(Gcmdstr & " AND SRNO = " & DgGoodsDet.Item(DgGSRNO.Name, i).Value, structY.Con)
                pDr = Cmd.ExecuteReader
                pDr.Read()
            End If
            If pDr.HasRows Then
                DgGoodsDet.Rows.Item(i).Cells(DgGSRNO.Name).Value = pDr.Item("SRNO")
                DgGoodsDet.Rows.Item(i).Cells(DgGGOODS.Name).Value = pDr.Item("Goods")
                DgGoodsDet.Rows.Item(i).Cells(DgGNAME.Name).Value = pDr.Item("GNAME")
                DgGoodsDet.Rows.Item(i).Cells(DgQTY.Name).Value = pDr.Item("Qty")
                DgGoodsDet.Rows.Item(i).Cells(DgRATE.Name).Value = pDr.Item("Rate")
                ' The line total is Qty times Rate rounded to 2 places, for example 3 × 1.234 =
                ' 3.702, which becomes 3.70.
                DgGoodsDet.Rows.Item(i).Cells(DgGTOTAL.Name).Value = Math.Round(pDr.Item("Qty") * pDr.Item("Rate"), 2)
                DgGoodsDet.Rows.Item(i).Cells(DgCOUNT.Name).Value = pDr.Item("Count")
                DgGoodsDet.Rows.Item(i).Cells(DgGREMARK.Name).Value = pDr.Item("Remark")
                DgGoodsDet.Rows.Item(i).Cells(DgMARKA.Name).Value = pDr.Item("Marka")
                DgGoodsDet.Rows.Item(i).Cells(DgGPREFNO.Name).Value = pDr.Item("GPREFNO")
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        ' Cmd is only created in the self-query mode. A reader passed in by FillGoodsGrid is
        ' therefore left open for the caller's While loop.
        If Not IsNothing(Cmd) Then
            DisposeCmd(Cmd, pDr, Nothing)
            DisableCtrlG()
        End If
    End Sub

    ''' <summary>
    ''' Reloads every GOODDET line for bill PSTabID. Each record gets its own row, and UpdtDgGoodRow
    ''' fills that row at index i.
    ''' </summary>
    Public Sub FillGoodsGrid()
        Dim cmd As OleDbCommand = Nothing, dr As OleDbDataReader = Nothing
        Try
            Dim bsource As New BindingSource, i As Integer = 0

            cmd = New OleDbCommand(Gcmdstr & " AND SLINK = " & PSTabID, structY.Con)
            dr = cmd.ExecuteReader
            ' The grid is cleared only after the query has run. If ExecuteReader throws, the old
            ' rows stay.
            DgGoodsDet.Rows.Clear()
            While dr.Read
                DgGoodsDet.Rows.Add(1)
                UpdtDgGoodRow(i, dr)
                i += 1
            End While
            dr.Close()
            cmd.Dispose()
            DisableCtrlG()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "ERR#GOODS")
            ' On failure the command and reader are disposed here, because the normal
            ' Close/Dispose lines were skipped.
            DisposeCmd(cmd, dr, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Sets buttons and the amount box from the line count. With no lines, TxtAMOUNT can be typed
    ''' in. With lines it is read-only, because BTNGBACK_Click derives it from the line totals.
    ''' </summary>
    Private Sub DisableCtrlG()
        If Not DgGoodsDet.Rows.Count > 0 Then
            BtnGMod.Enabled = False
            BtnGRem.Enabled = False
            BtnGPrnt.Enabled = False
            TxtAMOUNT.ReadOnly = False
        Else
            TxtAMOUNT.ReadOnly = True
            BtnGNew.Enabled = True
            BtnGMod.Enabled = True
            BtnGRem.Enabled = True
            BtnGPrnt.Enabled = True
            ' The selection is restored only if Growid is still a valid row and the Gcolid column
            ' is visible. For example, after deleting the last of 3 rows, Growid is 2 and RowCount
            ' is 2, so nothing is selected.
            If Growid < DgGoodsDet.RowCount And DgGoodsDet.Columns(Gcolid).Visible = True Then
                DgGoodsDet.Item(Gcolid, Growid).Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes the goods panel and writes the sum of line totals, rounded to a whole number, into
    ''' TxtAMOUNT. For example, 50.40 + 25.35 = 75.75 is shown as 76.
    ''' </summary>
    Private Sub BTNGBACK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnGBack.Click
        Dim I As Integer, GTotal As Double = 0
        For I = 0 To DgGoodsDet.RowCount - 1
            GTotal += DgGoodsDet.Item(DgGTOTAL.Name, I).Value
        Next
        TxtAMOUNT.Text = Math.Round(GTotal, 0)

        ' The line state is reset here, so BTNGSAVE_Click must finish using GDetTabID and
        ' GModifyFlag before it calls this.
        GDetTabID = 0
        GoodsID = 0
        PnlEntry.Enabled = True
        PnlGoodEntry.Visible = False
        GModifyFlag = False
        DgGoodsDet.Focus()
    End Sub

    Private Sub BTNGSAVE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnGSave.Click
        Try
            ' A bill without an id gets one now, so the new GOODDET row can link to it through
            ' SLINK before the header is saved.
            If PSTabID = 0 Then PSTabID = GetNextId(structY.Con, PSTbName, -1)
            GoodsID = TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1)
            If TxtGoodsNm.Text.Trim = "" Then
                MsgBox("PLEASE SELECT GOODS/ITEM NAME FROM THE LIST ! ", MsgBoxStyle.Information)
                TxtGoodsNm.Focus()

            ElseIf TxtQTY.Value() = 0 Then
                MsgBox("PLEASE ENTER QUANTITY OF GOODS ! ", MsgBoxStyle.Information, "ERROR")
                TxtQTY.Focus()

            ElseIf TxtRATE.Value = 0 Then
                MsgBox("PLEASE ENTER RATE OF GOODS ! ", MsgBoxStyle.Information, "ERROR")
                TxtRATE.Focus()

            Else
                ' A new line is first inserted with only its keys (SRNO, FLAG, TYPE, SLINK), and
                ' the UPDATE below fills the remaining columns. An edited line instead calls
                ' GoodsReverseEff while the row still holds its old values.
                If Not GModifyFlag Then
                    GDetTabID = GetNextId(structY.Con, "GOODDET", -1)
                    DBQuery(structY.Con, "INSERT INTO GOODDET (SRNO,FLAG,TYPE,SLINK) VALUES (" _
                        & GDetTabID & "," & GFlag & "," & GType & "," & PSTabID & ")", True, True, "")
                Else
                    GoodsReverseEff(GDetTabID)
                End If
                ' Single quotes in text fields are doubled so that they do not end the SQL string
                ' literals. GCODE is looked up from GOODS on structC.Con, and the trailing & ""
                ' turns a null result into text.
                DBQuery(structY.Con, "UPDATE GOODDET SET [REFNO] = '" _
                        & Replace(TxtBILL.Text.Trim, "'", "''") & "',[PARTY] = " & PartyID & ",[AGENT] = " & AgentID _
                        & ",[GOODS] = " & GoodsID & ",[GNAME] = '" & Replace(TxtGoodsNm.Text, "'", "''") & "',[GCODE] = '" _
                          & Replace(GetValue(structC.Con, "SELECT [GCODE] FROM GOODS WHERE SRNO = " & GoodsID, True) & "", "'", "''") & "'," _
                          & "[PARTYNM] = '" & Replace(TxtPartyNm.Text, "'", "''") & "'," _
                          & "[QTY] = " & TxtQTY.Value & ",[RATE] = " & TxtRATE.Value() & "," _
                          & "[COUNT] = " & TxtCOUNT.Value() & "," & "[REMARK] = '" _
                          & Replace(TxtGRemark.Text.Trim, "'", "''") & "'," & "[MARKA] = '" & Replace(TxtMARKA.Text.Trim, "'", "''") & "'," _
                          & "[PREFNO] = '" & Replace(TxtPREFNO.Text.Trim, "'", "''") & "'" & " WHERE [SRNO] = " & GDetTabID, True, True, "")
                DBQuery(structY.Con, "UPDATE GOODDET SET [DATE] = '" & DtDATE.SetDateInSaveFormat & "' WHERE SRNO = " & GDetTabID, True, True, "")
                ' The last argument is 4 for a sales return and 5 otherwise.
                UpDtGOODMast(GoodsID, TxtQTY.Value, ADDITION, GType, IIf(OptionFlag = T_SALESRETURN, 4, 5))
                ' With no arguments, the row is re-read by GDetTabID. This depends on GModifyFlag
                ' and GDetTabID still holding their values, so it must come before BTNGBACK_Click.
                UpdtDgGoodRow()
                DisableCtrlG()
                BTNGBACK_Click(sender, e)
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Growid is set to the current row count, which is the index the new line will get. For
    ''' example, with 3 rows, the saved line lands at index 3 and DisableCtrlG then selects it in
    ''' the date column.
    ''' </summary>
    Private Sub BTNGNEW_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnGNew.Click
        Try
            PnlEntry.Enabled = False
            PnlGoodEntry.Visible = True
            PnlGoodEntry.BringToFront()
            ClearText(Me, PnlGoodEntry)
            Growid = DgGoodsDet.RowCount
            Gcolid = DgGoodsDet.Columns(DgGDATE.Name).Index
            GDetTabID = 0
            GModifyFlag = False
            TxtGoodsNm.Focus()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' The current cell is remembered in Growid and Gcolid, so DisableCtrlG can reselect the same
    ''' cell after the save.
    ''' </summary>
    Private Sub btnGMod_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnGMod.Click
        Try
            GModifyFlag = True
            If Not IsNothing(DgGoodsDet.CurrentCell) Then
                Growid = DgGoodsDet.CurrentCell.RowIndex
                Gcolid = DgGoodsDet.CurrentCell.ColumnIndex
            End If
            PnlEntry.Enabled = False
            PnlGoodEntry.Visible = True
            PnlGoodEntry.BringToFront()
            ShowGoodRecord()
            TxtGoodsNm.Focus()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes one goods line after two confirmations. GoodsReverseEff runs while the GOODDET row
    ''' still exists, and DisableCtrlG then selects whichever row moved into the removed index, if
    ''' there is one.
    ''' </summary>
    Private Sub btnGRem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnGRem.Click
        Try
            DgGoodsDet.Focus()
            If MsgBox("Do you Really Wish to Remove this Record ?", vbYesNo + vbCritical + vbDefaultButton2 _
                                               , "Delete Confirmation") = MsgBoxResult.Yes Then
                If MsgBox("A R E   Y O U   S U R E ? ", vbYesNo + vbCritical + vbDefaultButton2 _
                                               , "Delete Confirmation") = MsgBoxResult.Yes Then
                    GDetTabID = DgGoodsDet.CurrentRow.Cells(DgGSRNO.Name).Value
                    GoodsReverseEff(GDetTabID)
                    DBQuery(structY.Con, "DELETE FROM GOODDET WHERE SRNO = " & GDetTabID, True, True, "")
                    Growid = DgGoodsDet.CurrentRow.Index
                    DgGoodsDet.Rows.RemoveAt(Growid)
                    DisableCtrlG()
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        DgGoodsDet.Focus()
    End Sub

    ''' <summary>
    ''' Copies the selected goods row into the entry controls. The amount is recomputed from the
    ''' controls' Value after the text is set, rather than taken from the grid's total cell.
    ''' </summary>
    Private Sub ShowGoodRecord()
        Try
            GDetTabID = DgGoodsDet.CurrentRow.Cells(DgGSRNO.Name).Value
            GoodsID = DgGoodsDet.CurrentRow.Cells(DgGGOODS.Name).Value
            TxtGoodsNm.SetHelpValue(DgGoodsDet.CurrentRow.Cells(DgGGOODS.Name).Value)
            TxtQTY.Text = DgGoodsDet.CurrentRow.Cells(DgQTY.Name).Value
            TxtRATE.Text = DgGoodsDet.CurrentRow.Cells(DgRATE.Name).Value
            TxtCOUNT.Text = DgGoodsDet.CurrentRow.Cells(DgCOUNT.Name).Value
            TxtGAMOUNT.Text = Math.Round(TxtQTY.Value * TxtRATE.Value, 2)
            TxtGRemark.Text = DgGoodsDet.CurrentRow.Cells(DgGREMARK.Name).Value
            TxtMARKA.Text = DgGoodsDet.CurrentRow.Cells(DgMARKA.Name).Value
            TxtPREFNO.Text = DgGoodsDet.CurrentRow.Cells(DgGPREFNO.Name).Value
        Catch Excp As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

#End Region

#Region "EVENTS"

    Private Sub DgGoodsDet_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DgGoodsDet.KeyDown
        If DgGoodsDet.Rows.Count > 0 Then
            If e.KeyCode = Keys.Return Then
                If BtnGMod.Enabled Then
                    e.Handled = True
                    btnGMod_Click(sender, e)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selecting the first entry in CboCH_BILL locks the goods grid and its checkbox. Any other
    ''' selection unlocks them.
    ''' </summary>
    Private Sub CboCH_BILL_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CboCH_BILL.SelectedIndexChanged
        If CboCH_BILL.SelectedIndex = 0 Then
            PnlGoodGrid.Enabled = False
            ChkGoods.Enabled = False
        Else
            PnlGoodGrid.Enabled = True
            ChkGoods.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all three boxes, so leaving any of them refreshes the line amount. Count
    ''' does not enter the amount, which is always Rate × Qty rounded to 2 places.
    ''' </summary>
    Private Sub TxtQTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtQTY.Leave, TxtRATE.Leave, TxtCOUNT.Leave
        TxtGAMOUNT.Text = Math.Round(TxtRATE.Value() * TxtQTY.Value, 2)
    End Sub

    ''' <summary>
    ''' Checking the box moves focus to the New button when there are no lines yet, or to the grid
    ''' when there are. Unchecking moves focus to the remark box.
    ''' </summary>
    Private Sub ChkGoods_CheckedChanged(sender As Object, e As EventArgs) Handles ChkGoods.CheckedChanged
        If Me.ChkGoods.Checked Then
            If DgGoodsDet.RowCount = 0 Then
                BtnGNew.Focus()
            Else
                DgGoodsDet.Focus()
            End If

        Else
            TxtREMARK.Focus()
        End If
    End Sub

#End Region

End Class
End Namespace
