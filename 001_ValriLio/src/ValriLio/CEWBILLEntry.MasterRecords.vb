' Manages saved e-way bill masters through two panels: a list grid (dgMGrid) and an entry panel
' (pnlMEntry), switched by New, Modify, Back and Save. Modify (also reached by double-click or
' Enter) stores TabId and the current cell, then fills the entry fields and the item grid dgItem
' from the database. Back later reselects that stored cell. The filter combos each set one
' condition string and then call FillGridDetails to requery. Removing a bill first sets CEWBILLID
' to 0 on its rows in DataTable, then deletes the bill from MasterTable. The handlers share state
' through ModifyFlg, TabId, Dg0RowIndex/Dg0ColIndex and GridDtAscFlag.
Namespace ValriLio
Partial Public Class CEWBILLEntry
    Inherits System.Windows.Forms.Form

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ' Clearing ModifyFlg marks the panel as a new entry, so btnMBack_Click will not reload the
        ' grids on return.
        ModifyFlg = False
        ClearText(Me, pnlMEntry)
        BtnCVis(True)
        BtnSave.Visible = True
        btnMBack.Visible = True
        pnlMGrid.Visible = False
        pnlMEntry.Visible = True
        pnlMEntry.Enabled = True
        pnlMEntry.BringToFront()
        cmbTransType.Focus()
    End Sub
    Sub BtnCVis(ByVal VisTr As Boolean)
        ' The same button list is handed to SetBtnVis with one flag, so New and Modify show one
        ' consistent set of controls.
        SetBtnVis(VisTr, btnDnew, btnDnew, btnDRemove, BtnSave, BtnSave, btnMBack, lblCSearch, TxtSearch, Nothing, Nothing, Nothing)
    End Sub
    Private Sub btnModify_Click(sender As Object, e As EventArgs) Handles btnModify.Click
        If dgMGrid.RowCount > 0 Then

            If IsNothing(dgMGrid.CurrentRow) = False Then
                ' The cell position is stored so btnMBack_Click can reselect the same cell after
                ' returning to the grid.
                Dg0RowIndex = dgMGrid.CurrentCell.RowIndex
                Dg0ColIndex = dgMGrid.CurrentCell.ColumnIndex
                ' TabId is the shared key that MASTERSHOWRECORD and the remove handlers use in
                ' their SQL, so it must be set before MASTERSHOWRECORD runs.
                TabId = CInt(dgMGrid.CurrentRow.Cells("TABID").Value)
                Try
                    ' The flag is set before the record loads, so Back reloads both grids after an
                    ' edit.
                    ModifyFlg = True
                    pnlMGrid.Visible = False
                    pnlMEntry.Enabled = True
                    pnlMEntry.Visible = True
                    pnlMEntry.BringToFront()
                    MASTERSHOWRECORD()
                    cmbTransType.Focus()
                Catch ex As Exception
                    MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' k counts only the bills whose DELETE call returned without throwing, and it drives the
    ''' refresh and the final count message.
    ''' </summary>
    Private Sub btnRmvAllRec_Click(sender As Object, e As EventArgs) Handles btnRmvAllRec.Click
        Dim I As Integer = 0, k As Integer = 0, TId As Integer = 0
        Dim cmd As OleDb.OleDbCommand
        Dim rd As OleDb.OleDbDataReader
        ' Two Yes answers are required; answering No to either skips the loop, and k stays 0, so
        ' nothing is refreshed.
        If MsgBox("Would you like to remove all shown record ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If MsgBox("Are you sure to remove all the shown record ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The grid is not changed inside the loop, so the row indexes stay stable; it is
                ' reloaded once at the end.
                For I = 0 To dgMGrid.RowCount - 1
                    Try
                        TId = dgMGrid.Item("TABID", I).Value
                        Try
                            ' The linked rows in DataTable are unlinked by setting CEWBILLID to 0,
                            ' not deleted, so they outlive the bill and can be attached again.
                            cmd = New OleDb.OleDbCommand("Select * From " & DataTable & " Where CEWBILLID=" & TId, structY.Con)
                            rd = cmd.ExecuteReader
                            While rd.Read
                                Try
                                    ' A failed unlink of one linked row is ignored, and the loop
                                    ' goes on to the next row.
                                    DBQuery(structY.Con, "UPDATE " & DataTable & " SET CEWBILLID=0 WHERE tabid= " & rd.Item("Tabid"), True)
                                Catch ex As Exception
                                End Try
                            End While
                            DisposeCmd(cmd, rd)
                        Catch
                            ' A failure reading the linked shipments is shown and ends the loop, so
                            ' later rows are not touched; the bills already removed are refreshed
                            ' and counted.
                            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
                            Exit For
                        End Try
                        ' The DELETE runs only after the unlink loop finished without error. If it
                        ' throws, the outer Catch skips this bill without counting it.
                        DBQuery(structY.Con, "DELETE FROM " & MasterTable & " WHERE TABID = " & TId, True)
                        k += 1
                    Catch
                    End Try
                Next
            End If
        End If
        If k > 0 Then
            FillGridDetails()
            MsgBox("Total " & k & " Record removed successfully", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnRemove_Click(sender As Object, e As EventArgs) Handles btnRemove.Click
        Dim cmd As OleDb.OleDbCommand
        Dim rd As OleDb.OleDbDataReader
        Try
            ' These guards return quietly when there is no row to act on.
            If dgMGrid.RowCount < 1 Then Exit Sub
            If IsNothing(dgMGrid.CurrentRow) = True Then Exit Sub
            ' vbDefaultButton2 makes No the default answer. The document and e-bill numbers are
            ' shown so the user can confirm which bill is meant. A Nothing cell value throws here
            ' and reaches the outer Catch.
            If MsgBox("DO YOU WISH TO REMOVE THIS RECORD ? " & vbCrLf & "DOCNO   : " & dgMGrid.CurrentRow.Cells("TRANSDOCNO").Value.ToString & vbCrLf & "EBILLNO : " & dgMGrid.CurrentRow.Cells("EBILLNO").Value.ToString, vbYesNo + MsgBoxStyle.Information + vbDefaultButton2, "Delete Message") = MsgBoxResult.Yes Then
                If MsgBox("ACTION WILL REMOVE THIS RECORD PERMANENTLY !" & vbCrLf & "ARE YOU SURE ? ", vbYesNo + MsgBoxStyle.Critical, "Delete Message") = MsgBoxResult.Yes Then
                    TabId = dgMGrid.CurrentRow.Cells("TABID").Value
                    Try
                        ' This follows the same unlink-then-delete order as the remove-all loop.
                        cmd = New OleDb.OleDbCommand("Select * From " & DataTable & " Where CEWBILLID=" & TabId, structY.Con)
                        rd = cmd.ExecuteReader
                        While rd.Read
                            Try
                                DBQuery(structY.Con, "UPDATE " & DataTable & " SET CEWBILLID=0 WHERE tabid= " & rd.Item("Tabid"), True)
                            Catch ex As Exception
                            End Try
                        End While
                        DisposeCmd(cmd, rd)
                    Catch
                        MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
                        ' If the linked rows cannot be read, the handler returns before the
                        ' DELETE, so the bill and its grid row are kept.
                        Exit Sub
                    End Try
                    DBQuery(structY.Con, "DELETE FROM " & MasterTable & " WHERE TABID = " & TabId, True)
                    ' Only the current grid row is removed, without a requery, so the active
                    ' filters and sort order stay as they are.
                    dgMGrid.Rows.Remove(dgMGrid.CurrentRow)
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub MASTERSHOWRECORD()
        Dim cmd As OleDb.OleDbCommand
        Dim rd As OleDb.OleDbDataReader
        Try
            cmd = New OleDb.OleDbCommand("Select * From " & MasterTable & " Where TABID=" & TabId, structY.Con)
            rd = cmd.ExecuteReader
            ' Read is called before the HasRows check. With no matching TABID, none of the fields
            ' are touched.
            rd.Read()
            If rd.HasRows = True Then
                txtEBillNo.Text = rd.Item("EBILLNO").ToString
                dtEBillDate.Text = SetDateInShowFormat(rd.Item("EBILLDATE").ToString)
                cmbPState.Text = rd.Item("STATE").ToString.Trim
                txtPPlace.Text = rd.Item("PLACE").ToString.Trim
                ' The stored TRANSTYPEID is used directly as the combo index. The filter combo
                ' makes the same index-equals-id assumption.
                cmbTransType.SelectedIndex = Val(rd.Item("TRANSTYPEID").ToString)
                txtTransDocNo.Text = rd.Item("TRANSDOCNO").ToString
                dtTransDocDate.Text = SetDateInShowFormat(rd.Item("TRANSDOCDATE").ToString)
                txtVehicleNo.Text = rd.Item("VEHICLENO").ToString
                ' dgItem is filled with the DataTable rows linked to this bill. DataGridHeader
                ' then adds its columns, but only on the first load.
                FillGridData(structY.Con, cmdDstr & " Where CEWBILLID=" & TabId, dgItem)
                DataGridHeader()
            End If
            DisposeCmd(cmd, rd)
        Catch
            DisposeCmd(cmd, rd)
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub cmbQTransType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbQTransType.SelectedIndexChanged
        Try
            If cmbQTransType.SelectedIndex > 0 Then
                ' Index 0 means no filter. For example, index 2 gives " TRANSTYPEID=2", and
                ' FillGridDetails then requeries with it.
                TransTypeStr = " TRANSTYPEID=" & cmbQTransType.SelectedIndex
            Else
                TransTypeStr = ""
            End If
            FillGridDetails()
        Catch
        End Try
    End Sub

    Private Sub cmbQState_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbQState.SelectedIndexChanged
        Try
            If cmbQState.SelectedIndex > 0 Then
                ' Single quotes are doubled so the state name stays inside its SQL literal; for
                ' example, O'Rel becomes 'O''Rel'.
                StateTypeStr = " STATE='" & cmbQState.Text.Trim.Replace("'", "''") & "'"
            Else
                StateTypeStr = ""
            End If
            FillGridDetails()
        Catch
        End Try
    End Sub

    Private Sub cmbQEBillType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbQEBillType.SelectedIndexChanged
        Try
            If cmbQEBillType.SelectedIndex > 0 Then
                ' An e-bill number that is still empty marks the bill as pending, and a filled one
                ' marks it as generated. Any index above 2 leaves EBillTypeStr as it was.
                Select Case cmbQEBillType.SelectedIndex
                    Case 1 ' PENDING
                        EBillTypeStr = " EBILLNO=''"
                    Case 2 ' GENERATED
                        EBillTypeStr = " EBILLNO<>''"
                End Select
            Else
                EBillTypeStr = ""
            End If
            FillGridDetails()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Sorting a text date column is redirected to its hidden raw date column, so rows order by
    ''' date and not by string. The Sort call raises Sorted again, but then SortedColumn is the raw
    ''' column, which matches none of the names here, so it does not recurse.
    ''' </summary>
    Private Sub dgmGrid_Sorted(sender As Object, e As EventArgs) Handles dgMGrid.Sorted
        If dgMGrid.SortedColumn.Name = "DOCDATESTR" Then
            With dgMGrid
                Dim ordr As System.Windows.Forms.SortOrder = .SortOrder
                ' GridDtAscFlag is shared by all three date columns and toggles on each click. For
                ' example, with the flag False, clicking DOCDATESTR sorts ascending and sets the
                ' flag True; a following click on EBILLDATESTR then sorts descending.
                If GridDtAscFlag Then
                    dgMGrid.Sort(dgMGrid.Columns("DOCDATE"), System.ComponentModel.ListSortDirection.Descending)
                    .Columns("DOCDATESTR").HeaderCell.SortGlyphDirection = SortOrder.Descending
                    GridDtAscFlag = False
                Else
                    dgMGrid.Sort(dgMGrid.Columns("DOCDATE"), System.ComponentModel.ListSortDirection.Ascending)
                    .Columns("DOCDATESTR").HeaderCell.SortGlyphDirection = SortOrder.Ascending
                    GridDtAscFlag = True
                End If
            End With
        End If
        If dgMGrid.SortedColumn.Name = "EBILLDATESTR" Then
            With dgMGrid
                Dim ordr As System.Windows.Forms.SortOrder = .SortOrder
                If GridDtAscFlag Then
                    dgMGrid.Sort(dgMGrid.Columns("EBILLDATE"), System.ComponentModel.ListSortDirection.Descending)
                    .Columns("EBILLDATESTR").HeaderCell.SortGlyphDirection = SortOrder.Descending
                    GridDtAscFlag = False
                Else
                    dgMGrid.Sort(dgMGrid.Columns("EBILLDATE"), System.ComponentModel.ListSortDirection.Ascending)
                    .Columns("EBILLDATESTR").HeaderCell.SortGlyphDirection = SortOrder.Ascending
                    GridDtAscFlag = True
                End If
            End With
        End If
        If dgMGrid.SortedColumn.Name = "TRANSDOCDATESTR" Then
            With dgMGrid
                Dim ordr As System.Windows.Forms.SortOrder = .SortOrder
                If GridDtAscFlag Then
                    dgMGrid.Sort(dgMGrid.Columns("TRANSDOCDATE"), System.ComponentModel.ListSortDirection.Descending)
                    .Columns("TRANSDOCDATESTR").HeaderCell.SortGlyphDirection = SortOrder.Descending
                    GridDtAscFlag = False
                Else
                    dgMGrid.Sort(dgMGrid.Columns("TRANSDOCDATE"), System.ComponentModel.ListSortDirection.Ascending)
                    .Columns("TRANSDOCDATESTR").HeaderCell.SortGlyphDirection = SortOrder.Ascending
                    GridDtAscFlag = True
                End If
            End With
        End If
        ' Colors are reapplied after every sort, since the row order has changed.
        GridColor()
    End Sub

    Private Sub dgmGrid_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgMGrid.CellEnter
        ClearSearchTB(e, TxtSearch, Nothing)
    End Sub

    Private Sub dgmGrid_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgMGrid.CellMouseDoubleClick
        Try
            ' A header double-click gives row index -1 and is ignored.
            If e.RowIndex < 0 Then Exit Sub
            btnModify_Click(sender, e)
        Catch
        End Try
    End Sub

    Private Sub dgmGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles dgMGrid.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Marking Enter as handled stops the grid from moving to the next row, so Modify opens
            ' the row the user pressed Enter on.
            e.Handled = True
            btnModify_Click(sender, e)
        End If
    End Sub

    Private Sub dgmGrid_KeyPress(sender As Object, e As KeyPressEventArgs) Handles dgMGrid.KeyPress
        DGrdForSearch(e.KeyChar, TxtSearch)
    End Sub

    Private Sub TxtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtSearch.KeyDown
        ' Navigation keys in the search box send focus back to the grid so the user can move
        ' through rows.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then dgMGrid.Focus()
    End Sub

    Private Sub TxtSearch_TextChanged(sender As Object, e As EventArgs) Handles TxtSearch.TextChanged
        ' Searching an empty grid is skipped.
        If dgMGrid.Rows.Count < 1 Then Exit Sub
        Check4Search(dgMGrid, colindex, TxtSearch)
    End Sub
    Private Sub DataGridHeader()
        Dim I As Integer = 0
        If DataGridCol = False Then
            GrdColAdd(dgItem, "EBILLNO", "EBILL NO", 100, True, True, False, True, True, False, I, False) : I += 1
            GrdColAdd(dgItem, "EBILLDATE", "EBILL DATE", 100, True, False, False, True, True, False, I, False) : I += 1
            GrdColAdd(dgItem, "EBILLDATESTR", "EBILL DATE", 100, True, True, False, True, True, False, I, False) : I += 1

            GrdColAdd(dgItem, "PNAME", "From Name", 225, True, True, False, True, True, False, I, False) : I += 1
            GrdColAdd(dgItem, "PGSTIN", "From GSTIN", 140, True, True, False, True, True, False, I, False) : I += 1
            GrdColAdd(dgItem, "PSTATE", "From State", 100, True, True, False, True, True, False, I, False) : I += 1

            GrdColAdd(dgItem, "CNAME", "To Name", 225, True, True, False, True, True, False, I, False) : I += 1
            GrdColAdd(dgItem, "CGSTIN", "To GSTIN", 140, True, True, False, True, True, False, I, False) : I += 1
            GrdColAdd(dgItem, "CSTATE", "To State", 100, True, True, False, True, True, False, I, False) : I += 1

            ' As with the e-bill date, the document date appears twice: once as the raw date and
            ' once as its STR text form.
            GrdColAdd(dgItem, "DOCDATE", "Document Date", 100, True, False, False, True, True, False, I, False) : I += 1
            GrdColAdd(dgItem, "DOCDATESTR", "Document Date", 100, True, True, False, True, True, False, I, False) : I += 1
            GrdColAdd(dgItem, "DOCNO", "Document No", 70, True, True, False, True, True, False, I, False) : I += 1

            GrdColAdd(dgItem, "TOTALVAL", "Total Value", 100, False, True, False, True, True, False, I, False) : I += 1
            GrdColAdd(dgItem, "SUPTYPE", "Supply Type", 50, True, True, False, True, True, False, I, False) : I += 1
            GrdColAdd(dgItem, "DOCTYPE", "Document Type", 70, True, True, False, True, True, False, I, False) : I += 1
            GrdColAdd(dgItem, "CMONTH", "CM", 30, True, True, False, True, True, False, I, False) : I += 1

            GrdColAdd(dgItem, "TABID", "Tabid", 50, True, False, False, True, True, False, I, False) : I += 1
            GrdColAdd(dgItem, "CEWBILLID", "CEWBILLID", 50, True, False, False, True, True, False, I, False)
            DataGridCol = True

            ' The extra settings run after all the columns exist. TOTALVAL is the only column
            ' given a format string, "N2", and DGridSkin runs last.
            GrdAddExtra(dgItem, "EBILLNO", True, "")
            GrdAddExtra(dgItem, "EBILLDATE", True, "")
            GrdAddExtra(dgItem, "EBILLDATESTR", True, "")
            GrdAddExtra(dgItem, "PNAME", True, "")
            GrdAddExtra(dgItem, "PGSTIN", True, "")
            GrdAddExtra(dgItem, "PSTATE", True, "")
            GrdAddExtra(dgItem, "CNAME", True, "")
            GrdAddExtra(dgItem, "CGSTIN", True, "")
            GrdAddExtra(dgItem, "CSTATE", True, "")
            GrdAddExtra(dgItem, "DOCDATE", True, "")
            GrdAddExtra(dgItem, "DOCDATESTR", True, "")
            GrdAddExtra(dgItem, "DOCNO", True, "")
            GrdAddExtra(dgItem, "TOTALVAL", False, "N2")
            GrdAddExtra(dgItem, "SUPTYPE", True, "")
            GrdAddExtra(dgItem, "DOCTYPE", True, "")
            GrdAddExtra(dgItem, "CMONTH", False, "")
            GrdAddExtra(dgItem, "TABID", False, "")
            GrdAddExtra(dgItem, "CEWBILLID", False, "")
            DGridSkin(dgItem, -1)
        End If
    End Sub


    Private Sub btnMBack_Click(sender As Object, e As EventArgs) Handles btnMBack.Click
        Try
            ' Back acts only when the entry panel is shown and pnlCEntry is hidden; otherwise it
            ' does nothing.
            If pnlMEntry.Visible = True And pnlCEntry.Visible = False Then
                pnlMEntry.Visible = False
                pnlMGrid.BringToFront()
                pnlMGrid.Visible = True

                If ModifyFlg Then
                    FillGridDetails()
                    ' After an edit, the item grid is queried with CEWBILLID -1, which clears out
                    ' the previous bill's rows instead of leaving them on show.
                    FillGridData(structY.Con, cmdDstr & " Where CEWBILLID=" & -1, dgItem)
                End If
                ' If the reloaded list is empty, the form's close handler runs.
                If dgMGrid.RowCount = 0 Then
                    btnClose_Click(sender, e)
                End If
                pnlMGrid.Focus()
                dgMGrid.Focus()
                Try
                    ' The row check guards against a list that got shorter after the reload. A
                    ' column index out of range is absorbed by the inner Catch.
                    If dgMGrid.RowCount > 0 And dgMGrid.RowCount > Dg0RowIndex Then
                        dgMGrid.Item(Dg0ColIndex, Dg0RowIndex).Selected = True
                    End If
                Catch
                End Try
            End If
        Catch
        End Try
    End Sub
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' PreValidateField returns True when a check fails, so saving and returning to the
            ' grid happen only when it returns False.
            If Not PreValidateField() Then
                SaveRecord()
                btnMBack_Click(sender, e)
            End If

        Catch
            ' Any exception from the save or from the Back call is shown as a message, and the
            ' entry panel stays open.
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Declared without a return type, so it returns Object and the caller's Not works on the boxed
    ''' Boolean. The checks run in order, and only the first failure is reported and focused.
    ''' </summary>
    Function PreValidateField()
        Dim ValidFlag As Boolean = False
        Dim msgStr As String = ""
        If cmbTransType.SelectedIndex = 0 Then
            ValidFlag = True
            MsgBox("Please Select Transport Type!", MsgBoxStyle.Information)
            cmbTransType.Focus()
        ElseIf cmbTransType.SelectedIndex = 1 And txtVehicleNo.Text.Trim = "" Then
            ValidFlag = True
            MsgBox("Please Enter Vehicle No. !", MsgBoxStyle.Information)
            txtVehicleNo.Focus()
        ElseIf txtPPlace.Text.Trim = "" Then
            ValidFlag = True
            MsgBox("Please Enter from place !", MsgBoxStyle.Information)
            txtPPlace.Focus()
        ElseIf txtTransDocNo.Text.Trim = "" And cmbTransType.SelectedIndex <> 0 And cmbTransType.SelectedIndex <> 1 Then
            ValidFlag = True
            Select Case cmbTransType.SelectedIndex
                Case 1
                    msgStr = "Please Enter Transport Document No. !"
                Case 2
                    msgStr = "Please Enter RR No. !"
                Case 3
                    msgStr = "Please Enter AIRWAY BILL No. !"
                Case 4
                    msgStr = "Please Enter BILL OF LADING No. !"
            End Select
            MsgBox(msgStr, MsgBoxStyle.Information)
            txtTransDocNo.Focus()
        ElseIf SetDateInShowFormat(dtTransDocDate.Text.Trim) = "" And (cmbTransType.SelectedIndex <> 1 And cmbTransType.SelectedIndex <> 0) Then
            ValidFlag = True
            MsgBox("Please Enter Transport Document Date. !", MsgBoxStyle.Information)
            dtTransDocDate.Focus()
        ElseIf CurrYear = 2017 Then
            ValidFlag = True
            MsgBox("E-Way bill is Applicable from 1st April 2018 !", MsgBoxStyle.Information)
            dtTransDocDate.Focus()
        End If
        Return ValidFlag
    End Function
End Class
End Namespace
