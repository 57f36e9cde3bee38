' Lists, adds, edits and removes order records in the GOpOrder table, using a grid panel and an
' entry panel on the same form. FillGrid runs the list query, filters it by month if one is
' chosen, and hands each reader row to UpdtDgRow. Saving inserts a stub row under a new id, then
' fills in its fields, and refreshes that one grid row. The form fields ModifyFlag, DTabid, rowid
' and colid carry state from BtnNew or BtnMod through Btnsave_Click to DisableCtrl, so the entry
' buttons must set them before a save runs.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Namespace ValriLio
Partial Public Class GOpOrder
    Inherits Form

    ''' <summary>
    ''' Copies one record into grid row i. When FillGrid passes a reader, the caller has already
    ''' added row i and the reader's current record is used. Without a reader, the method adds a row
    ''' for a new record or reuses the current row when modifying, then runs its own query for that
    ''' SRNO.
    ''' </summary>
    Private Sub UpdtDgRow(Optional ByVal i As Integer = 0, Optional pDr As OleDbDataReader = Nothing)
        ' DTabid has been set to the new id by Btnsave_Click before this call, so a freshly added
        ' row gets its SRNO before the query needs it.
        Dim Cmd As OleDbCommand = Nothing : Dim tRec As Integer = DTabid
        Try
            If IsNothing(pDr) Then
                If Not ModifyFlag Then
                    DGrdLst.Rows.Add(1)
                    i = DGrdLst.RowCount - 1
                    DGrdLst.Item(DgSRNO.Name, i).Value = tRec
                Else
                    i = DGrdLst.CurrentCell.RowIndex
                End If
                ' The SRNO filter is joined with AND if the list query already has a WHERE clause;
                ' otherwise a WHERE is added. The match ignores case because of ToUpper.
                If cmdstr.ToUpper.IndexOf("WHERE") > 0 Then
                    Cmd = New OleDbCommand(cmdstr & " AND SRNO = " & DGrdLst.Item(DgSRNO.Name, i).Value, structY.Con)
                Else
                    Cmd = New OleDbCommand(cmdstr & " Where SRNO = " & DGrdLst.Item(DgSRNO.Name, i).Value, structY.Con)
                End If
                pDr = Cmd.ExecuteReader() : pDr.Read()

            End If
            ' If the query returns nothing, for example because the list query's own conditions
            ' exclude the record, the added row keeps only its SRNO.
            If pDr.HasRows Then
                DGrdLst.Rows(i).Cells(DgSRNO.Name).Value = pDr.Item("SRNO")
                DGrdLst.Rows(i).Cells(DgPARTY.Name).Value = pDr.Item("PARTY")
                DGrdLst.Rows(i).Cells(DgGOODS.Name).Value = pDr.Item("GOODS")
                DGrdLst.Rows(i).Cells(DgORDDATE.Name).Value = pDr.Item("ORDDATE")
                ' DDgORDDATE holds the date as displayed, while DgORDDATE keeps the raw value that
                ' FillGrid sorts on.
                DGrdLst.Rows(i).Cells(DDgORDDATE.Name).Value = DtORDDATE.SetDateInShowFormat(pDr.Item("ORDDATE"), True)
                DGrdLst.Rows(i).Cells(DgORDNO.Name).Value = pDr.Item("ORDNO")
                DGrdLst.Rows(i).Cells(DgPARTYNM.Name).Value = pDr.Item("PARTYNM")
                DGrdLst.Rows(i).Cells(DgPGSTNo.Name).Value = pDr.Item("PGSTNo")
                DGrdLst.Rows(i).Cells(DgGNAME.Name).Value = pDr.Item("GNAME")
                DGrdLst.Rows(i).Cells(DgQTY.Name).Value = pDr.Item("QTY")
                DGrdLst.Rows(i).Cells(DgRate.Name).Value = pDr.Item("RATE")
                DGrdLst.Rows(i).Cells(DgTotal.Name).Value = pDr.Item("TOTAL")
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try
        ' Cmd is set only when this method opened its own reader. A reader passed in by FillGrid
        ' is left open so its loop can go on reading.
        If Not IsNothing(Cmd) Then DisposeCmd(Cmd, pDr, Nothing) : DisableCtrl()
    End Sub

    ''' <summary>
    ''' Uses RetQueryStr when it is non-empty and falls back to cmdstr otherwise. The grid is
    ''' cleared only after the reader opens.
    ''' </summary>
    Public Sub FillGrid()

        Try
            Dim Cmd As OleDbCommand = Nothing
            Dim Dr As OleDbDataReader
            Dim i As Integer = 0
            Dim Flg As Boolean = False
            Dim Mnth As Integer = 0
            If RetQueryStr = "" Then
                Cmd = New OleDbCommand(cmdstr, structY.Con)
            Else
                Cmd = New OleDbCommand(RetQueryStr, structY.Con)
            End If
            Dr = Cmd.ExecuteReader()
            DGrdLst.Rows.Clear()
            Do While Dr.Read
                Flg = True
                ' Index 0 of the month list means all months. The other indexes follow a year that
                ' starts in April: index + 3 for 1 to 9, index - 9 for 10 to 12. For example,
                ' index 1 gives month 4, index 9 gives 12 and index 10 gives 1. The month GetMon
                ' yields for ORDDATE must match.
                If CboMonth.SelectedIndex > 0 Then
                    Mnth = GetMon(Dr("ORDDATE"), True)
                    Flg = IIf(Mnth = CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex > 9, -9, 3), True, False)
                End If
                If Flg Then
                    DGrdLst.Rows.Add(1)
                    ' Row i was added on the line above, so UpdtDgRow fills it. i counts only the
                    ' rows that pass the filter.
                    UpdtDgRow(i, Dr)
                    i += 1
                End If
            Loop
            Dr.Close() : Cmd.Dispose() : DisableCtrl()
            ' Sorts on the raw date column, not the display column, so the order is by date value.
            DGrdLst.Sort(DgORDDATE, System.ComponentModel.ListSortDirection.Ascending)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try

    End Sub

    ''' <summary>
    ''' With an empty grid, this disables modify, remove and print but leaves BtnNew as it is.
    ''' Otherwise it enables all four and selects the cell remembered in rowid and colid. The record
    ''' count label is updated in both cases.
    ''' </summary>
    Private Sub DisableCtrl()
        If DGrdLst.Rows.Count <= 0 Then
            BtnMod.Enabled = False
            BtnRem.Enabled = False
            BtnPrnt.Enabled = False
        Else
            BtnNew.Enabled = True
            BtnMod.Enabled = True
            BtnRem.Enabled = True
            BtnPrnt.Enabled = True
            ' After BtnNew, rowid equals the old row count. For example, with 5 rows rowid is 5,
            ' and once the saved record becomes row index 5, it is selected. The bound check skips
            ' selection when the remembered row no longer exists.
            If rowid < DGrdLst.RowCount And DGrdLst.Columns(colid).Visible Then
                DGrdLst.Item(colid, rowid).Selected = True
            End If
        End If
        LblTRec.Text = DGrdLst.RowCount
    End Sub

    ''' <summary>
    ''' In value mode the total is typed and the rate is derived as total / quantity, rounded to 2
    ''' places. For example, a total of 250 and a quantity of 3 give a rate of 83.33, and a quantity
    ''' of 0 gives a rate of 0 rather than a division. In rate mode the total is rate × quantity,
    ''' and the field not being typed is disabled.
    ''' </summary>
    Public Sub CalcTotGoodsAmt()
        If RdValue.Checked = True Then
            TxtGTOTAL.Enabled = True : TxtGTOTAL.BackColor = Color.White
            TxtRATE.Enabled = False : TxtRATE.BackColor = Color.Gainsboro
            If TxtQTY.Value() = 0.0 Then
                TxtRATE.Text = 0
            Else
                TxtRATE.Text = Math.Round(TxtGTOTAL.Value() / TxtQTY.Value(), 2)
            End If
        Else
            TxtRATE.Enabled = True : TxtRATE.BackColor = Color.White
            TxtGTOTAL.Enabled = False : TxtGTOTAL.BackColor = Color.Gainsboro
            TxtGTOTAL.Text = Math.Round(TxtRATE.Value() * TxtQTY.Value(), 2)
        End If
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler, so switching mode recomputes at once.
    ''' </summary>
    Private Sub RdRate_CheckedChanged(sender As Object, e As EventArgs) Handles RdRate.CheckedChanged, RdValue.CheckedChanged
        CalcTotGoodsAmt()
    End Sub

    Private Sub RdRate_KeyDown(sender As Object, e As KeyEventArgs) Handles RdRate.KeyDown, RdValue.KeyDown, ChkDirectParty.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Leaving any of quantity, rate or total recomputes whichever value the current mode derives.
    ''' </summary>
    Private Sub TxtQTY_Leave(sender As Object, e As EventArgs) Handles TxtRATE.Leave, TxtQTY.Leave, TxtGTOTAL.Leave
        CalcTotGoodsAmt()
    End Sub

    ''' <summary>
    ''' Validates first. For a new record it takes the next id and inserts a row holding only SRNO
    ''' and ENTFLAG, then one UPDATE writes every field. A direct party is saved as PARTY 0 with the
    ''' typed name and GST number, and ROPT is 2 in value mode and 1 in rate mode. Single quotes in
    ''' text are doubled.
    ''' </summary>
    Private Sub Btnsave_Click(sender As Object, e As EventArgs) Handles Btnsave.Click
        Try
            If CheckEntry() Then
                If Not ModifyFlag Then
                    DTabid = GetNextId(structY.Con, "GOpOrder", -1)
                    DBQuery(structY.Con, "INSERT INTO GOpOrder (SRNO,ENTFLAG) VALUES (" & DTabid & "," & EntType & ")", True, True, "")
                End If
                Try
                    If Not DBQuery(structY.Con, "UPDATE GOpOrder SET [ORDDATE] = '" & DtORDDATE.SetDateInSaveFormat() & "',[ORDNO] = '" & Replace(TxtOrdNo.Text, "'", "''") &
                        "',[PARTY] = " & IIf(ChkDirectParty.Checked, 0, PartyID) & ",[GOODS] = " & GoodsID & ",[GNAME] = '" & Replace(TxtGoodsNm.Text, "'", "''") & "',ROPT=" & IIf(RdValue.Checked, 2, 1) & "," &
                        "[PARTYNM] = '" & Replace(IIf(ChkDirectParty.Checked, TxtCParty.Text, TxtPartyNm.Text), "'", "''") & "',[PGSTNo] = '" & Replace(IIf(ChkDirectParty.Checked, TxtCGSTNo.Text, LblPGstNo.Text), "'", "''") & "',[QTY] = " & TxtQTY.Value() &
                        ",[RATE] = " & TxtRATE.Value() & ",TOTAL = " & TxtGTOTAL.Value() & " WHERE [SRNO] = " & DTabid, True, True, "") Then Throw New Exception("The order was not saved.")
                Catch
                    ' Only a new record's stub row is deleted on failure, so an edited record is
                    ' not lost. The rethrow reaches the outer handler, which shows the message and
                    ' leaves the entry panel open.
                    If Not ModifyFlag Then DBQuery(structY.Con, "DELETE FROM GOpOrder WHERE SRNO = " & DTabid, True, True, "")
                    Throw
                End Try

                ' Called with no arguments, so it relies on ModifyFlag and DTabid still holding
                ' the values for this save.
                UpdtDgRow()
                DisableCtrl()
                BackToGrid()
            End If
        Catch ex As Exception
            MsgBox(Err.Description, vbInformation + vbOKOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Prepares a blank entry. rowid is set to the current row count so that the row about to be
    ''' appended is selected after saving, and colid points at the displayed date column.
    ''' </summary>
    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        Try
            ClearText(Me, PnlEntry)
            rowid = DGrdLst.RowCount
            colid = DGrdLst.Columns(DDgORDDATE.Name).Index
            DTabid = 0 : PartyID = 0 : GoodsID = 0
            LblPGstNo.Text = ""
            LblTitle.ForeColor = Color.DarkGreen
            ModifyFlag = False
            RdRate.Checked = True
            PnlEntry.Visible = True
            PnlEntry.BringToFront()
            Pnlgrid.Enabled = False
            DtORDDATE.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Remembers the current cell for reselection after saving, then loads the current grid row's
    ''' record into the entry panel.
    ''' </summary>
    Private Sub BtnMod_Click(sender As Object, e As EventArgs) Handles BtnMod.Click
        Try
            ModifyFlag = True : LblTitle.ForeColor = Color.Maroon
            If Not IsNothing(DGrdLst.CurrentCell) Then
                rowid = DGrdLst.CurrentCell.RowIndex
                colid = DGrdLst.CurrentCell.ColumnIndex
            End If
            PnlEntry.Visible = True
            PnlEntry.BringToFront() : Pnlgrid.Enabled = False
            ShowRecord()
            DtORDDATE.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation twice, deletes by the current row's SRNO, then removes the grid row.
    ''' rowid keeps the removed index, so DisableCtrl selects the row that moved into its place, if
    ''' there is one.
    ''' </summary>
    Private Sub BtnRem_Click(sender As Object, e As EventArgs) Handles BtnRem.Click
        Try
            If MsgBox("Do you Really Wish to Remove this Record ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Delete Confirmation") = vbYes Then
                If MsgBox("A R E   Y O U   S U R E ? ", MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Delete Confirmation") = vbYes Then
                    DTabid = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
                    DBQuery(structY.Con, "DELETE FROM GOpOrder WHERE SRNO = " & DTabid, True, True, "")
                    rowid = DGrdLst.CurrentRow.Index
                    DGrdLst.Rows.RemoveAt(rowid) : DisableCtrl()
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try
        DGrdLst.Focus()
    End Sub

    ''' <summary>
    ''' Loads the record of the current grid row through the shared structY command and reader.
    ''' PARTY 0 marks a direct party, and the name and GST number are copied into both the
    ''' list-party and direct-party boxes.
    ''' </summary>
    Private Sub ShowRecord()
        Try
            DTabid = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
            structY.Cmd = New OleDbCommand("SELECT * FROM GOpOrder WHERE SRNO = " & DTabid, structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader : structY.Dr.Read()
            If structY.Dr.HasRows Then
                DTabid = structY.Dr.Item("SRNO")
                PartyID = structY.Dr.Item("PARTY")
                GoodsID = structY.Dr.Item("GOODS")
                DtORDDATE.Text = SetDateInShowFormat(structY.Dr.Item("ORDDATE"))
                TxtOrdNo.Text = structY.Dr.Item("ORDNO")
                ChkDirectParty.Checked = IIf(PartyID = 0, True, False)
                TxtPartyNm.Text = structY.Dr.Item("PARTYNM").ToString.Trim
                TxtCParty.Text = structY.Dr.Item("PARTYNM").ToString.Trim
                LblPGstNo.Text = structY.Dr.Item("PGSTNo").ToString
                TxtCGSTNo.Text = structY.Dr.Item("PGSTNo").ToString
                TxtGoodsNm.Text = structY.Dr.Item("GNAME").ToString
                TxtQTY.Text = structY.Dr.Item("QTY").ToString
                TxtRATE.Text = structY.Dr.Item("Rate").ToString
                TxtGTOTAL.Text = structY.Dr.Item("TOTAL").ToString
                ' ROPT "1" means rate mode, and any other value means value mode. Setting the
                ' radio buttons raises CheckedChanged, so CalcTotGoodsAmt recomputes the derived
                ' field from the loaded values.
                RdValue.Checked = IIf(structY.Dr.Item("ROPT").ToString <> "1", True, False)
                RdRate.Checked = IIf(structY.Dr.Item("ROPT").ToString = "1", True, False)

            End If
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Enter on a non-empty grid opens the current record, but only while modifying is enabled.
    ''' </summary>
    Private Sub DGrdLst_KeyDown(sender As Object, e As KeyEventArgs) Handles DGrdLst.KeyDown
        If DGrdLst.Rows.Count > 0 Then
            If e.KeyCode = Keys.Enter Then
                If BtnMod.Enabled Then
                    e.Handled = True
                    BtnMod_Click(sender, e)
                End If
            End If
        End If
    End Sub

    Private Sub CboMonth_KeyDown(sender As Object, e As KeyEventArgs) Handles CboMonth.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Closes the innermost open panel first: the party panel, then the goods panel. From the entry
    ''' panel it offers to save, and otherwise returns to the grid. With no panel open it closes the
    ''' form.
    ''' </summary>
    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click, BtnExit.Click
        If PnlParty.Visible = True Then
            BtnPartyBack_Click(sender, e)
        ElseIf PnlGoodsH.Visible = True Then
            BtnGoodsBack_Click(sender, e)
        ElseIf PnlEntry.Visible = True Then
            Dim i As Boolean = True
            i = IIf(MsgBox("DO YOU WISH TO SAVE THIS RECORD ?", MsgBoxStyle.YesNo) = vbYes, True, False)
            If i = True Then
                Btnsave_Click(sender, e)
            Else
                BackToGrid()
            End If
        Else
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Checks the fields in order, and the first failure shows its message and moves focus. The
    ''' order date must fall between 01/04 of CurrYear and 31/03 of the next year.
    ''' </summary>
    Private Function CheckEntry() As Boolean
        CheckEntry = False
        If DtORDDATE.IsBlankDate Then
            MsgBox("PLEASE ENTER ORDER DATE !", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "ERROR")
            DtORDDATE.Focus()
        ElseIf Not IsValidDate(DtORDDATE.Text, "01/04/" & CurrYear, "31/03/" & CurrYear + 1) Then
            DtORDDATE.Focus()
        ElseIf Trim(TxtOrdNo.Text) = "" Then
            MsgBox("PLEASE ENTER ORDER NO. !", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            TxtOrdNo.Focus()
        ElseIf ChkDirectParty.Checked = False And Trim(TxtPartyNm.Text) = "" Then
            MsgBox("PLEASE SELECT PARTY FROM THE LIST !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ERROR")
            TxtPartyNm.Focus()
        ElseIf ChkDirectParty.Checked = True And Trim(TxtCParty.Text) = "" Then
            MsgBox("PLEASE ENTER PARTY NAME !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ERROR")
            TxtCParty.Focus()
        ElseIf Trim(TxtGoodsNm.Text) = "" Then
            MsgBox("PLEASE SELECT GOODS NAME FROM THE LIST !", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
            TxtGoodsNm.Focus()
        ElseIf TxtQTY.Value = 0 Then
            MsgBox("PLEASE ENTER QUANTITY OF GOODS !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ERROR")
            TxtQTY.Focus()
        Else
            ' A result above 0 means another record of the same entry type has this order number.
            ' When modifying, the record's own SRNO is excluded. The user may still accept the
            ' duplicate.
            CheckEntry = IIf(GetValue(structY.Con, "SELECT SRNO FROM GOpOrder WHERE ENTFLAG = " & EntType & " AND ORDNO = '" & Replace(Trim(TxtOrdNo.Text), "'", "''") & "'" &
                            IIf(ModifyFlag, " AND SRNO <> " & DTabid, "")) > 0, False, True)
            If CheckEntry = False Then
                If MsgBox("Order no. '" & Trim(TxtOrdNo.Text) & "' is already exist !" & Chr(13) & Chr(10) &
                          Chr(13) & Chr(10) & "Do you wish to allow duplicate order No. ?", MsgBoxStyle.YesNo) = vbYes Then
                    CheckEntry = True
                Else
                    TxtOrdNo.Focus()
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Opens the party master for a customer when this is a sale order, and for a supplier
    ''' otherwise.
    ''' </summary>
    Private Sub BtnAddParty_Click(sender As Object, e As EventArgs) Handles BtnAddParty.Click
        Party.CloseMe = False : Party.InvFlag = True
        Party.PartyTypeID = IIf(EntType = OPTOPSALEORDER, Transactions.T_CUSTOMER, Transactions.T_SUPPLIER)
        Party.Show()
    End Sub

    ''' <summary>
    ''' A new month choice reloads the whole grid from the database.
    ''' </summary>
    Private Sub CboMonth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboMonth.SelectedIndexChanged
        FillGrid()
    End Sub

    ''' <summary>
    ''' Looks up the goods by GoodsID on the structC connection to set the decimal places for
    ''' quantity and rate. Only a new entry takes the default sale or purchase rate, so a modified
    ''' record keeps its stored rate.
    ''' </summary>
    Private Sub TxtGoodsNm_Leave(sender As Object, e As EventArgs) Handles TxtGoodsNm.Leave
        If Trim(TxtGoodsNm.Text) <> "" Then
            Dim Cmd As OleDbCommand = New OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = " & GoodsID, structC.Con)
            Dim Dr As OleDbDataReader = Nothing
            Try
                Dr = Cmd.ExecuteReader : Dr.Read()
                If Dr.HasRows Then
                    TxtQTY.DecimalsPlaces = Dr.Item("QTYDEC")
                    TxtRATE.DecimalsPlaces = Dr.Item("RATEDEC")
                    If Not ModifyFlag Then TxtRATE.Text = IIf(EntType = OPTOPSALEORDER, Dr.Item("SALERATE").ToString, Dr.Item("PURCRATE").ToString)
                    CalcTotGoodsAmt()
                End If
            Finally
                DisposeCmd(Cmd, Dr, Nothing)
            End Try
        End If
    End Sub

    Private Sub BtnAddGoods_Click(sender As Object, e As EventArgs) Handles BtnAddGoods.Click
        GGoods.CloseMe = False : GGoods.InvFlag = True
        GGoods.Show()
    End Sub

    ''' <summary>
    ''' Opens the goods master on the goods currently selected, and does nothing when no goods name
    ''' is entered.
    ''' </summary>
    Private Sub btnEditGd_Click(sender As Object, e As EventArgs) Handles btnEditGd.Click
        If Trim(TxtGoodsNm.Text) <> "" Then
            GGoods.CloseMe = False : GGoods.InvFlag = True
            GGoods.GoodsId = GoodsID
            GGoods.Show()
        End If
    End Sub

End Class
End Namespace
