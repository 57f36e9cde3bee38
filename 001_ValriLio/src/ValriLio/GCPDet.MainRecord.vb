' Maintains production documents held in the GCPDET table, with a list grid and two entry layouts
' chosen by NewEntFlag. Tabid carries the selected header's SRNO from the list into saving,
' modifying, deleting and the detail queries. ModifyFlag decides whether SaveMainRecord first
' inserts a new SRNO row or updates the existing one. Production lines in GGOODDET are tied to the
' header by SLINK = Tabid and FLAG = PROD_IN. The list and detail grids are filled from a reader,
' one row at a time, by the UpdtDg*Row helpers. DisableCtrl and DisableCtrlP then set which
' buttons are enabled.
Imports System.Data.OleDb
Imports System.ComponentModel

Namespace ValriLio
Partial Public Class GCPDet
    Inherits System.Windows.Forms.Form

#Region " SAVE & MODIFY FOLLOWS "


#Region " SAVING Under Process Follows "

    ''' <summary>
    ''' Returns False only when the date check fails; every other path returns True, even though
    ''' DBQuery results are not examined.
    ''' </summary>
    Private Function SaveMainRecord() As Boolean
        SaveMainRecord = True
        ' The date must fall between 1 April of CurrYear and 31 March of CurrYear + 1, for example
        ' CurrYear N gives the range 01/04/N to 31/03/N+1. Because + binds tighter than &, the
        ' year is added before concatenation. NewEntFlag selects which layout's date control is
        ' validated.
        If Not DateModule.IsValidDate(IIf(NewEntFlag, DtNDoc.Text, DtDATE.Text), "01/04/" & CurrYear, "31/03/" & CurrYear + 1) Then
            If NewEntFlag Then
                DtNDoc.Focus()
            Else
                DtDATE.Focus()
            End If
            SaveMainRecord = False
            Return SaveMainRecord
        End If
        ' The first save of a new document creates a bare row holding only the next SRNO. Setting
        ' ModifyFlag afterwards makes later saves of the same document update that row instead of
        ' inserting again.
        If Not ModifyFlag Then
            Tabid = GetNextId(structY.Con, "GCPDET", -1) 'Creating Next SrNo
            DBQuery(structY.Con, "INSERT INTO GCPDET (SRNO) VALUES (" & Tabid & ")", False, True, "") 'Assigning The Value to SrNo
            ModifyFlag = True
        End If
        ' Each layout has its own set of header controls, so the same columns are written from
        ' different textboxes. TVALUE is written by a separate UPDATE on the same SRNO.
        If NewEntFlag Then
            DBQuery(structY.Con, "UPDATE GCPDET SET DOCDATE = '" & DtNDoc.SetDateInSaveFormat() & "',DOCNO  ='" & TxtNDocNo.Text.Trim.Replace("'", "''") & "',TQTY = " & TxtNTotProdQ.Value & ",TCQTY = " & TxtNTotConsQ.Value & ",TCVALUE= " & TxtNTotConsV.Value & " WHERE SRNO = " & Tabid, True, True, "")
            DBQuery(structY.Con, "UPDATE GCPDET SET TVALUE= " & TxtNTotProdV.Value & " WHERE SRNO = " & Tabid, False, True, "")
        Else
            DBQuery(structY.Con, "UPDATE GCPDET SET DOCDATE = '" & DtDATE.SetDateInSaveFormat() & "',DOCNO  ='" & TxtBILL.Text.Trim.Replace("'", "''") & "',TQTY = " & TxtTotPQTY.Value & ",TCQTY = " & TxtTotQty.Value & ",TCVALUE= " & TxtTOTGVAL.Value & " WHERE SRNO = " & Tabid, True, True, "")
            DBQuery(structY.Con, "UPDATE GCPDET SET TVALUE= " & txtTotPVal.Value & " WHERE SRNO = " & Tabid, False, True, "")
        End If
        Return SaveMainRecord
    End Function

#End Region

    ''' <summary>
    ''' Saves only when ModifyFlag is set, which happens after a first save or when editing an
    ''' existing row. An invalid date exits here and leaves the entry panel open so the user can
    ''' correct it.
    ''' </summary>
    Private Sub BtnPExit_Click(sender As System.Object, e As System.EventArgs) Handles BtnPExit.Click
        If ModifyFlag Then
            If Not SaveMainRecord() Then Exit Sub
            ' The header is saved first so that Tabid holds a valid SRNO for the detail saves that
            ' follow.
            SaveProduction()
            SaveConsumption()
        End If
        ' Reloads the whole list so that new or changed totals appear, then returns from entry
        ' mode to the list.
        FillGrid()
        PnlEntry.Visible = False : Pnlgrid.Visible = True : DGrdLst.Focus()
    End Sub
    ''' <summary>
    ''' Handles both exit buttons. Each press closes the innermost visible panel first: quantity
    ''' detail, then goods entry, then the new-style entry, then the classic entry. The form itself
    ''' closes only when the list is showing.
    ''' </summary>
    Private Sub btn_exit_Click(sender As System.Object, e As System.EventArgs) Handles btn_exit.Click, BtnExit.Click
        If PnlNEntry.Visible Then
            If PnlQDet.Visible Then
                BtnQdetBack_Click(sender, e)
            ElseIf PnlNGdEntry.Visible Then
                Dim MsgRply As Boolean = False
                ' The save prompt appears only if the goods line was changed. Otherwise MsgRply
                ' stays False and the panel simply closes.
                If GModifyFlag Then MsgRply = IIf(MsgBox("DO YOU WISH TO SAVE THIS RECORD ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes, True, False)
                If MsgRply Then
                    BtnNAdd_Click(sender, e)
                Else
                    PnlNGdEntry.Visible = False : PnlNGdGrid.Enabled = True : DgNGrid.Focus()
                End If
            Else
                BtnNSave_Click(sender, e)
            End If
        ElseIf PnlEntry.Visible Then
            BtnPExit_Click(sender, e)
        Else
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Prepares an empty document in whichever layout NewEntFlag selects.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Try
            ClearText(Me, Nothing)
            ' rowid is set to the current row count so that DisableCtrl can reselect the row index
            ' a new record will occupy after the list is refreshed. Tabid = 0 marks that no header
            ' exists yet.
            rowid = DGrdLst.RowCount : colid = DGrdLst.Columns(DgDocDate.Name).Index : Tabid = 0
            LblTitle.ForeColor = Color.DarkGreen
            If NewEntFlag Then
                LblNUnit.Text = "" : DtNDoc.SetDateInShowFormat(DateTodayStr, False)
                ' The next document number is the highest numeric DOCNO plus one, so a top DOCNO
                ' of "0012" gives 13. An empty table gives Val of nothing, which is 0, so
                ' numbering starts at 1.
                TxtNDocNo.Text = Val(GetValue(structY.Con, "SELECT TRIM(DOCNO) FROM GCPDET ORDER BY VAL(DOCNO) DESC", True)) + 1
                ' When the configured width in GSetupArr(GBILLPAD) is positive, the number is
                ' passed through Padl with that width and the character "0".
                If GSetupArr(GBILLPAD) > 0 Then TxtNDocNo.Text = Padl(TxtNDocNo.Text, GSetupArr(GBILLPAD), "0"c)
                ' Clearing ModifyFlag makes the first SaveMainRecord insert a new SRNO rather than
                ' update row 0.
                ModifyFlag = False : DgNGrid.Rows.Clear() : Pnlgrid.Visible = False : PnlNEntry.Visible = True : PnlNEntry.BringToFront()
                DtNDoc.Focus()
            Else
                LblUnit.Text = "" : DtDATE.SetDateInShowFormat(DateTodayStr, False)
                TxtBILL.Text = Val(GetValue(structY.Con, "SELECT TRIM(DOCNO) FROM GCPDET ORDER BY VAL(DOCNO) DESC", True)) + 1
                If GSetupArr(GBILLPAD) > 0 Then TxtBILL.Text = Padl(TxtBILL.Text, GSetupArr(GBILLPAD), "0"c)
                ' Both detail grids start empty with their entry panels open and their button
                ' panels disabled, because there are no lines yet to modify or remove.
                ModifyFlag = False : DgProdGrid.Rows.Clear() : DgConsDet.Rows.Clear() : ChkAutoP.Checked = False
                Pnlgrid.Visible = False : PnlEntry.Visible = True : PnlProdEnt.Enabled = True : PnlConsEnt.Enabled = True
                pnlBtnProd.Enabled = False : pnlbtnCons.Enabled = False
                DtDATE.Focus()
            End If
        Catch ex As System.Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    ''' <summary>
    ''' ModifyFlag is set before anything else so that any save from this session updates the
    ''' selected SRNO.
    ''' </summary>
    Private Sub BtnMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMod.Click
        Try
            ModifyFlag = True : LblTitle.ForeColor = Color.Maroon
            ' The current cell position is kept in rowid and colid so that DisableCtrl can restore
            ' the selection after the list is refreshed.
            If Not IsNothing(DGrdLst.CurrentCell) Then
                rowid = DGrdLst.CurrentCell.RowIndex : colid = DGrdLst.CurrentCell.ColumnIndex
            End If
            Pnlgrid.Visible = False
            If NewEntFlag Then
                PnlNEntry.Visible = True : PnlNEntry.BringToFront()
                ' The inner Try lets FillNewPCGrid still run even if one of the header cells
                ' cannot be read.
                Try
                    Tabid = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
                    DtNDoc.Text = DGrdLst.CurrentRow.Cells(DDgDocDate.Name).Value
                    TxtNDocNo.Text = DGrdLst.CurrentRow.Cells(DgDOCNO.Name).Value
                    TxtNTotProdQ.Text = DGrdLst.CurrentRow.Cells(DgTQTY.Name).Value
                    TxtNTotConsQ.Text = DGrdLst.CurrentRow.Cells(DgTCQty.Name).Value
                    TxtNTotConsV.Text = DGrdLst.CurrentRow.Cells(DgTCValue.Name).Value
                    TxtNTotProdV.Text = DGrdLst.CurrentRow.Cells(DgTValue.Name).Value
                Catch ex As Exception
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End Try
                FillNewPCGrid()
            Else
                PnlEntry.Visible = True : ShowMainRecord()
                DgProdGrid.Focus()
            End If
        Catch ex As System.Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    ''' <summary>
    ''' Two confirmations with the second button as default mean that pressing Enter twice does not
    ''' delete.
    ''' </summary>
    Private Sub BtnRem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRem.Click
        Try
            If MsgBox("Do you Really Wish to Remove this Record ?", MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Delete Confirmation") = MsgBoxResult.Yes Then
                If MsgBox("A R E   Y O U   S U R E ? ", MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Delete Confirmation") = MsgBoxResult.Yes Then
                    ' Tabid must be set before the reversal calls because they select and delete
                    ' detail rows by SLINK = Tabid. The details are handled before the header row
                    ' is deleted.
                    Tabid = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value : ReverseProduction(False) : ReverseConsumption(False)
                    DBQuery(structY.Con, "DELETE FROM GCPDET WHERE SRNO = " & Tabid, True, True, "")
                    ' The row is removed from the grid directly instead of refilling the list, and
                    ' DisableCtrl then disables buttons if the list is now empty.
                    rowid = DGrdLst.CurrentRow.Index : DGrdLst.Rows.RemoveAt(rowid) : DisableCtrl()
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        DGrdLst.Focus()
    End Sub
    ''' <summary>
    ''' Copies the selected list row into the classic header controls, then loads both detail grids
    ''' for that Tabid.
    ''' </summary>
    Private Sub ShowMainRecord()
        Try
            Tabid = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
            DtDATE.Text = DGrdLst.CurrentRow.Cells(DDgDocDate.Name).Value
            TxtBILL.Text = DGrdLst.CurrentRow.Cells(DgDOCNO.Name).Value
            TxtTotPQTY.Text = DGrdLst.CurrentRow.Cells(DgTQTY.Name).Value
            TxtTotQty.Text = DGrdLst.CurrentRow.Cells(DgTCQty.Name).Value
            TxtTOTGVAL.Text = DGrdLst.CurrentRow.Cells(DgTCValue.Name).Value
            txtTotPVal.Text = DGrdLst.CurrentRow.Cells(DgTValue.Name).Value
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        FillProdGrid() : FillConsGrid() : PnlProdGrid.Enabled = True : PnlConsGrid.Enabled = True
        ' When lines exist, the grid's button panel is enabled and the entry panel is locked until
        ' New or Modify is chosen. With no lines, entry opens directly so the first line can be
        ' typed.
        If DgProdGrid.RowCount > 0 Then
            pnlBtnProd.Enabled = True : PnlProdEnt.Enabled = False
        Else
            pnlBtnProd.Enabled = False : PnlProdEnt.Enabled = True
        End If
        If DgConsDet.RowCount > 0 Then
            pnlbtnCons.Enabled = True : PnlConsEnt.Enabled = False
        Else
            pnlbtnCons.Enabled = False : PnlConsEnt.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter opens the selected record for modification. e.Handled stops the grid from also moving
    ''' to the next row. Both statements belong to the single-line If.
    ''' </summary>
    Private Sub DGrdLst_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DGrdLst.KeyDown
        If DGrdLst.Rows.Count > 0 Then
            If e.KeyCode = Keys.Enter Then
                If BtnMod.Enabled Then e.Handled = True : BtnMod_Click(sender, e)
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Works in two modes. When FillGrid passes a reader, row i already exists and is filled from
    ''' it. When no reader is passed, the row is looked up again by SRNO: a new row is appended for
    ''' a new record, or the current row is refreshed when ModifyFlag is set.
    ''' </summary>
    Private Sub UpdtDgRow(Optional ByVal i As Integer = 0, Optional ByVal pDr As OleDbDataReader = Nothing)
        Dim cmd As OleDbCommand = Nothing : Dim CurDRow As Integer = Tabid
        Try
            If IsNothing(pDr) Then
                If Not ModifyFlag Then
                    DGrdLst.Rows.Add(1)
                    i = DGrdLst.RowCount - 1
                    DGrdLst(DgSRNO.Name, i).Value = CurDRow
                Else
                    i = DGrdLst.CurrentCell.RowIndex
                End If
                cmd = New OleDbCommand("SELECT *  FROM GCPDET Where SRNO = " & DGrdLst(DgSRNO.Name, i).Value, structY.Con)
                pDr = cmd.ExecuteReader
                pDr.Read()
            End If
            If pDr.HasRows Then
                DGrdLst.Rows(i).Cells(DgSRNO.Name).Value = pDr.Item("SRNO")
                DGrdLst.Rows(i).Cells(DgDOCNO.Name).Value = pDr.Item("DOCNO").ToString
                ' DgDocDate keeps the stored date text, which FillGrid sorts on, while DDgDocDate
                ' holds the display form that is copied back to the date controls on modify.
                DGrdLst.Rows(i).Cells(DgDocDate.Name).Value = pDr.Item("DOCDATE").ToString
                DGrdLst.Rows(i).Cells(DDgDocDate.Name).Value = DtDATE.SetDateInShowFormat(pDr.Item("DOCDATE").ToString, True)
                DGrdLst.Rows(i).Cells(DgTQTY.Name).Value = pDr.Item("TQTY")
                DGrdLst.Rows(i).Cells(DgTCQty.Name).Value = pDr.Item("TCQTY")
                DGrdLst.Rows(i).Cells(DgTCValue.Name).Value = pDr.Item("TCVALUE")
                DGrdLst.Rows(i).Cells(DgTValue.Name).Value = pDr.Item("TVALUE")
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        ' Cleanup runs only when this method opened its own reader, so a reader passed in by
        ' FillGrid stays open for that loop.
        If Not IsNothing(cmd) Then DisposeCmd(cmd, pDr, Nothing) : DisableCtrl()
    End Sub
    ''' <summary>
    ''' A non-empty RetQueryStr replaces the default query, so the list shows whatever that query
    ''' returns.
    ''' </summary>
    Public Sub FillGrid()
        Try
            Dim cmd As OleDbCommand = Nothing
            Dim BDGrid As New BindingSource
            Dim pDr As OleDbDataReader
            Dim DgridRow As Integer = 0
            Dim ResetFlag As Boolean = False
            Dim GSrNo As Integer = 0
            If RetQueryStr = "" Then
                cmd = New OleDbCommand("SELECT *  FROM GCPDET", structY.Con)
            Else
                cmd = New OleDbCommand(RetQueryStr, structY.Con)
            End If
            pDr = cmd.ExecuteReader
            ' The grid is cleared first so that DgridRow matches the index of each newly added
            ' row.
            DGrdLst.Rows.Clear()
            While pDr.Read
                DGrdLst.Rows.Add(1)
                UpdtDgRow(DgridRow, pDr)
                DgridRow = DgridRow + 1
            End While
            pDr.Close() : cmd.Dispose() : DisableCtrl()
            DGrdLst.Sort(DgDocDate, System.ComponentModel.ListSortDirection.Ascending)
        Catch : MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' With an empty list, only New stays usable. Otherwise the remembered cell is reselected if it
    ''' still exists. For example, rowid 5 in a list of 6 selects row 5, but in a list of 5 nothing
    ''' is reselected.
    ''' </summary>
    Private Sub DisableCtrl()
        If DGrdLst.Rows.Count <= 0 Then
            BtnMod.Enabled = False : BtnRem.Enabled = False : BtnPrnt.Enabled = False
        Else
            BtnNew.Enabled = True : BtnMod.Enabled = True : BtnRem.Enabled = True : BtnPrnt.Enabled = True
            If rowid < DGrdLst.RowCount And DGrdLst.Columns(colid).Visible = True Then
                DGrdLst(colid, rowid).Selected = True
            End If
        End If
    End Sub

    '================================== GOODS FOLLOWS =================================

    Private Sub UpdtDgProdRow(Optional ByVal i As Integer = 0, Optional ByVal pDr As OleDbDataReader = Nothing)
        ' Follows the same two-mode pattern as UpdtDgRow, but for production lines in GGOODDET,
        ' keyed by GDetTabID and PModifyFlag.
        Dim cmd As OleDbCommand = Nothing : Dim CurDRow As Integer = GDetTabID
        Try
            If IsNothing(pDr) Then
                If Not PModifyFlag Then
                    DgProdGrid.Rows.Add(1)
                    i = DgProdGrid.RowCount - 1
                    DgProdGrid("DgPSRNO", i).Value = CurDRow
                Else
                    i = DgProdGrid.CurrentCell.RowIndex
                End If
                cmd = New OleDbCommand("SELECT * FROM GGOODDET WHERE SRNO = " & DgProdGrid("DgPSRNO", i).Value, structY.Con)
                pDr = cmd.ExecuteReader
                pDr.Read()
            End If
            If pDr.HasRows Then
                DgProdGrid.Rows(i).Cells("DgPSRNO").Value = pDr.Item("SRNO")
                DgProdGrid.Rows(i).Cells("DgPFMLINK").Value = pDr.Item("PARTY")
                DgProdGrid.Rows(i).Cells("DgPGOODS").Value = pDr.Item("Goods")
                DgProdGrid.Rows(i).Cells("DgPGNAME").Value = pDr.Item("GNAME")
                DgProdGrid.Rows(i).Cells("DgPUnit").Value = pDr.Item("UNITSTR")
                DgProdGrid.Rows(i).Cells("DgPQTY").Value = pDr.Item("QTY")
                DgProdGrid.Rows(i).Cells("DgPRATE").Value = pDr.Item("RATE")
                DgProdGrid.Rows(i).Cells("DgPTOT").Value = pDr.Item("GTOT1")
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        If Not IsNothing(cmd) Then DisposeCmd(cmd, pDr, Nothing) : DisableCtrlP()
    End Sub
    Public Sub FillProdGrid()
        Try
            Dim cmd As OleDbCommand = Nothing
            Dim pDr As OleDbDataReader
            Dim DgridRow As Integer = 0
            ' Only lines with the production flag that belong to the current header are loaded, so
            ' Tabid must already be set, as ShowMainRecord and BtnMod_Click do.
            cmd = New OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & PROD_IN & " AND SLINK = " & Tabid, structY.Con)
            pDr = cmd.ExecuteReader
            DgProdGrid.Rows.Clear()
            While pDr.Read
                DgProdGrid.Rows.Add(1)
                UpdtDgProdRow(DgridRow, pDr)
                DgridRow = DgridRow + 1
            End While
            pDr.Close() : cmd.Dispose() : DisableCtrlP()
        Catch : MsgBox(Err.Description, MsgBoxStyle.Critical, "ERR#GOODS") : End Try
        DgProdGrid.Focus()
    End Sub
    Private Sub BtnPNew_Click(sender As System.Object, e As System.EventArgs) Handles BtnPNew.Click
        ' Resetting the ids to zero makes the next line save count as a new line. Prowid is set to
        ' the row count so the added line's position can be reselected.
        PModifyFlag = False : Prowid = DgProdGrid.RowCount : Pcolid = 0 : ProdTabid = 0 : FMTabid = 0 : GDetTabID = 0
        ' ClearText is limited to PnlProdEnt so the header fields keep their values. ChkAutoP can
        ' be chosen only for new lines.
        ClearText(Me, PnlProdEnt) : BtnPGSave.Text = "ADD" : ChkAutoP.Checked = False : ChkAutoP.Enabled = True
        pnlBtnProd.Enabled = False : PnlProdEnt.Enabled = True : ChkAutoP.Focus()
    End Sub
    Private Sub BtnPMod_Click(sender As System.Object, e As System.EventArgs) Handles BtnPMod.Click
        If Not IsNothing(DgProdGrid.CurrentCell) Then
            Prowid = DgProdGrid.CurrentCell.RowIndex : Pcolid = DgProdGrid.CurrentCell.ColumnIndex
        End If
        ' ChkAutoP is locked while editing, so an existing line keeps its mode. Focus goes to the
        ' field that matches that mode.
        PModifyFlag = True : ChkAutoP.Enabled = False : pnlBtnProd.Enabled = False : PnlProdEnt.Enabled = True : BtnPGSave.Text = "SAVE"
        If ChkAutoP.Checked Then
            TxtPFMGoodsNm.Focus()
        Else
            TxtPGoodsNm.Focus()
        End If
    End Sub
    ''' <summary>
    ''' GoodsReverseEff is called while the production rows for Tabid still exist, and only
    ''' afterwards are they deleted. Changing this order would leave nothing for it to act on.
    ''' </summary>
    Private Sub ReverseProduction(Optional ByVal FromRem As Boolean = False)
        GoodsReverseEff(-1, 10, FromRem)
        DBQuery(structY.Con, "DELETE FROM GGOODDET WHERE Flag = " & PROD_IN & " AND SLINK = " & Tabid, True, True, "")
    End Sub
    Private Sub BtnPRem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPRem.Click
        Try
            If MsgBox("Do you Really Wish to Remove this Record ?", MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Delete Confirmation") = MsgBoxResult.Yes Then
                If MsgBox("A R E   Y O U   S U R E ? ", MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Delete Confirmation") = MsgBoxResult.Yes Then
                    ' ReverseProduction deletes all production lines of the header in the
                    ' database, while only the selected grid row is removed here. The consumption
                    ' grid is cleared as well.
                    Prowid = DgProdGrid.CurrentRow.Index
                    ReverseProduction() : DgProdGrid.Rows.RemoveAt(Prowid) : DgConsDet.Rows.Clear() : DisableCtrlP()
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
End Namespace
