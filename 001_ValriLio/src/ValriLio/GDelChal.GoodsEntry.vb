' Part of a goods-delivery form: it fills the main list grid from a query, filtered on the client
' by month, party and book, and manages a goods-detail grid edited through an entry panel. The New
' and Modify handlers switch between the detail grid and the entry panel and set the shared fields
' Growid, Gcolid, GDetTabID and GModifyFlag. CalcTotGoodsAmt keeps rate and total consistent while
' a line is entered. SaveGoodsDetail writes each detail-grid line as a GGOODDET row linked to
' DTabid, then updates batch balances and the goods stock for it.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports myGTOOL.GstTool
Namespace ValriLio
Partial Public Class GDelChal
    Inherits System.Windows.Forms.Form

    Public Sub FillGrid()
        Try
            Dim cmd1 As OleDb.OleDbCommand
            Dim mBindingSource1 As New BindingSource
            Dim ds1 As OleDb.OleDbDataReader
            ' Index of the next grid row to fill; the grid is cleared first, so it matches the
            ' index of each row Rows.Add appends.
            Dim Delrow As Integer = 0
            Dim Bool As Boolean = False
            Dim MonNo As Integer = 0
            ' The filter boxes' TextChanged runs while the window is being built, before Load has
            ' set the list's query: there is no list to fill yet.
            If RetQueryStr = "" And cmdstr.Trim = "" Then Exit Sub
            ' RetQueryStr, when set, takes priority over the form's default query cmdstr.
            If RetQueryStr = "" Then
                cmd1 = New OleDbCommand(cmdstr, structY.Con)
            Else
                cmd1 = New OleDbCommand(RetQueryStr, structY.Con)
            End If
            ds1 = cmd1.ExecuteReader()
            Try
            DGrdLst.Rows.Clear()
            Do While ds1.Read
                Bool = True
                ' Index 0 means no month filter. Other indexes map to month numbers starting at 4:
                ' index 1 gives 4, index 9 gives 12, index 10 gives 1 and index 12 gives 3. The
                ' row is compared with the number GetMon returns for its date.
                If CboMonth.SelectedIndex > 0 Then
                    MonNo = GetMon(ds1("date"), True)
                    Bool = IIf(MonNo = CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex > 9, -9, 3), True, False)
                End If
                If Bool And RdASelParty.Checked And TxtAParty.Text.Trim <> "" Then
                    ' The party picked in the help box is the last entry of HelpValues.
                    Bool = IIf(ds1("Party") = TxtAParty.HelpValues(TxtAParty.HelpValues.Length - 1), True, False)
                End If
                ' If reading TRADACC or the help value throws, the error is ignored and the row
                ' keeps its earlier filter result.
                Try
                    If Bool And txtFBook.Text.Trim <> "" Then
                        Bool = IIf(ds1("TRADACC") = txtFBook.HelpValues(txtFBook.HelpValues.Length - 1), True, False)
                    End If
                Catch
                End Try
                If Bool Then
                    DGrdLst.Rows.Add(1)
                    UpdtDgRow(Delrow, ds1)
                    Delrow += 1
                End If
            Loop
            Finally
            ds1.Close()
            cmd1.Dispose()
            End Try
            DisableCtrl()
            ' Rows are added in query order, so they are sorted by date here, after all of them
            ' are loaded.
            DGrdLst.Sort(DgDATE, System.ComponentModel.ListSortDirection.Ascending)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
        End Try
        ' This runs even after an error, so the row count reflects whatever was loaded.
        xGridRowCnt = DGrdLst.RowCount
    End Sub

    Private Sub DisableCtrl()
        ' When the list is empty, BtnNew keeps whatever state it had; only the row-dependent
        ' buttons are turned off.
        If DGrdLst.Rows.Count <= 0 Then
            BtnMod.Enabled = False
            BtnRem.Enabled = False
            BtnPrnt.Enabled = False
            BtnChallan.Enabled = False
        Else
            BtnNew.Enabled = True
            BtnMod.Enabled = True
            BtnRem.Enabled = True
            BtnChallan.Enabled = True
            BtnPrnt.Enabled = True
            ' Restores the earlier selection only when that row still exists after the refill and
            ' its column is shown.
            If rowid < DGrdLst.RowCount And DGrdLst.Columns(colid).Visible = True Then
                DGrdLst(colid, rowid).Selected = True
            End If
        End If
        LblTRec.Text = DGrdLst.RowCount
    End Sub

    Private Sub BtnGNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGNew.Click
        PnlGoodGrid.Enabled = False
        PnlGoodsEnt.Enabled = True
        TxtGoodsNm.Text = "" : LblUnit.Text = ""
        TxtQTY.Text = "" : TxtRATE.Text = "" : TxtGTOTAL.Text = ""
        TxtCh2.Text = "" : TxtCh3.Text = ""
        DtDateCol.Text = "" : TxtMedBatch.Text = ""
        lblClStock.Text = ""
        RdRate.Checked = True
        ' The new line's index is one past the last detail row, so saving the entry appends a row.
        Growid = DgGoodsDet.RowCount
        Gcolid = 0
        ' Zero marks a line that has no GGOODDET record yet.
        GDetTabID = 0
        GModifyFlag = False
        TxtGoodsNm.Focus()
    End Sub

    Private Sub BtnGMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGMod.Click
        ' With no current cell, Growid and Gcolid keep their earlier values and the entry edits
        ' that row.
        If Not IsNothing(DgGoodsDet.CurrentCell) Then
            Growid = DgGoodsDet.CurrentCell.RowIndex
            Gcolid = DgGoodsDet.CurrentCell.ColumnIndex
        End If
        BtnGSave.Text = "F5." + " " + "Save"
        PnlGoodGrid.Enabled = False
        PnlGoodsEnt.Enabled = True
        GModifyFlag = True
        TxtGoodsNm.Focus()
    End Sub

    Private Sub BtnGRem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGRem.Click
        Try
            ' Two confirmations are needed, and both default to No.
            If MsgBox("Do you Really Wish to Remove this Record ?",
            MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                If MsgBox("A R E   Y O U   S U R E ? ",
                    MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                    ' If there is no current row, the exception is swallowed and nothing is
                    ' removed.
                    Growid = DgGoodsDet.CurrentRow.Index()
                    DgGoodsDet.Rows.RemoveAt(Growid)
                    DisableCtrlG()
                    ' The totals are recalculated after the removal so they no longer include the
                    ' deleted line.
                    CalcTotal()
                End If
            End If
        Catch
        End Try
    End Sub

    Public Sub CalcTotGoodsAmt()
        ' In value mode the user types the total and the rate is derived; for example, a total of
        ' 100 and a quantity of 3 give a rate of 33.33.
        If RdValue.Checked Then
            TxtGTOTAL.Enabled = True : TxtGTOTAL.BackColor = Color.White
            TxtRATE.Enabled = False : TxtRATE.BackColor = Color.Gainsboro
            ' A zero quantity sets the rate to 0 instead of dividing by zero.
            If TxtQTY.Value = 0 Then
                TxtRATE.Text = 0
            Else
                TxtRATE.Text = Math.Round(TxtGTOTAL.Value / TxtQTY.Value, 2)
            End If
        Else
            TxtRATE.Enabled = True : TxtRATE.BackColor = Color.White
            TxtGTOTAL.Enabled = False : TxtGTOTAL.BackColor = Color.Gainsboro
            ' In rate mode the total is derived; for example, a rate of 12.5 and a quantity of 4
            ' give 50.
            TxtGTOTAL.Text = Math.Round(TxtRATE.Value * TxtQTY.Value, 2)
        End If
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler, so one switch runs it for the button that is cleared
    ''' and again for the one that is set. The result is the same.
    ''' </summary>
    Private Sub RdRate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdRate.CheckedChanged, RdValue.CheckedChanged
        CalcTotGoodsAmt()
    End Sub
    Private Sub RdRate_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RdRate.KeyDown, RdValue.KeyDown, cboPplace.KeyDown
        ContKyDwn(sender, CType(e.KeyCode, Integer))
    End Sub

    Private Sub DgGoodsDet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgGoodsDet.KeyDown
        If DgGoodsDet.Rows.Count > 0 Then
            ' The key is marked handled so that Enter opens the selected line for editing and the
            ' grid does not also act on it.
            If e.KeyCode = Keys.Enter AndAlso BtnGMod.Enabled Then
                e.Handled = True : BtnGMod_Click(sender, e)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Recalculating on leaving any of the three boxes keeps rate and total in step whichever box
    ''' was edited last.
    ''' </summary>
    Private Sub TxtQTY_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtRATE.Leave, TxtQTY.Leave, TxtGTOTAL.Leave
        CalcTotGoodsAmt()
    End Sub

    Private Sub SaveGoodsDetail()
        Try
            Dim xGstId As Double
            Dim Tdate As String = "", Tbillno As String = ""
            Tdate = DtDATE.SetDateInSaveFormat : Tbillno = TxtBILL.Text.Trim


            For I As Integer = 0 To DgGoodsDet.RowCount - 1
                GoodsID = Val(DgGoodsDet.Item(DgGGOODS.Name, I).Value)
                ' Lines without a positive goods ID are skipped and never saved.
                If GoodsID <= 0 Then Continue For
                ' The GST rate is looked up for the bill date, not the current date.
                xGstId = GetGSTRate(GoodsID, Tdate)
                GDetTabID = GetNextId(structY.Con, "GGOODDET", -1)

                ' A new row is first inserted with only its key, flag, type and the link to the
                ' parent record DTabid. The following UPDATEs fill it by SRNO.
                DBQuery(structY.Con, "INSERT INTO GGOODDET (SRNO,FLAG,TYPE,SLINK)" _
                         & " VALUES (" & GDetTabID & "," & GFlag & "," & GType & "," & DTabid & ")", True, True, " SRNO=" & GDetTabID)

                ' Tax is recorded as external: every GST component and amount is 0. The taxable,
                ' pre-tax and with-tax amounts all equal the line total. Text values have single
                ' quotes doubled, while grid numbers are inserted as they stand.
                DBQuery(structY.Con, _
"UPDATE GGOODDET SET" _
& " [DATE] = '" & Tdate & "',[REFNO] = '" & Replace(Tbillno, "'", "''") & "',[PARTY] = " & PartyID & ",[AGENT] = 0,[GOODS] = " & GoodsID & ",[GNAME] = '" _
& Replace(Convert.ToString(DgGoodsDet.Item(DgGNAME.Name, I).Value), "'", "''") & "'," _
& "[GCODE] = '" & GetValue(structC.Con, "SELECT [GCODE] FROM GGOODS WHERE SRNO = " & GoodsID, True) & "'," _
& "[UNITSTR] = '" & GetValue(structC.Con, "SELECT [UTYPESTR] FROM GGOODS WHERE SRNO = " & GoodsID, True) & "',[GSTRATE] = " & xGstId & "," _
& "[PARTYNM] = '" & Replace(TxtPartyNm.Text, "'", "''") & "',[QTY] = " & DgGoodsDet.Item(DgQTY.Name, I).Value & ",[RATE] = " & DgGoodsDet.Item(DgRATE.Name, I).Value & ",GTOT1 = " & DgGoodsDet.Item(DgTOTAMT.Name, I).Value & "," _
& "[GDISC] = 0,[DISCAMT] = 0,GTAXABLE = " & DgGoodsDet.Item(DgTOTAMT.Name, I).Value & ",TAXES = 2,TAXESTR = 'External'," _
& "CGSTRT = 0,SGSTRT = 0,IGSTRT = 0,CESSRT = " & GetValue(structC.Con, "SELECT [CESSRT] FROM GGOODS WHERE SRNO = " & GoodsID, True) _
& ",CGST = 0,SGST = 0,IGST = 0,CESS = 0,RATEWOTAX = " & DgGoodsDet.Item(DgRATE.Name, I).Value & ",GROSSWOTAX = " & DgGoodsDet.Item(DgTOTAMT.Name, I).Value & ",AMTWITHTAX = " & DgGoodsDet.Item(DgTOTAMT.Name, I).Value & " WHERE [SRNO] = " & GDetTabID, True, True, "")

                DBQuery(structY.Con, "UPDATE GGOODDET SET REMARK = '" & Replace(Convert.ToString(DgGoodsDet.Item(DgGRem.Name, I).Value), "'", "''") & "' WHERE [SRNO] = " & GDetTabID, False, True, "")
                DBQuery(structY.Con, "UPDATE GGOODDET SET BALNO = '" & Replace(Convert.ToString(DgGoodsDet.Item(DgCol1.Name, I).Value), "'", "''") & "', " & _
                "DESNO = '" & Replace(Convert.ToString(DgGoodsDet.Item(DgCol2.Name, I).Value), "'", "''") & "' WHERE [SRNO] = " & GDetTabID, False, True, "")
                Try
                    ' A line drawn from an existing batch stores that batch ID. When stock is
                    ' tracked for this direction, it lowers the balance BQTY of the batch's own
                    ' row, whose SRNO is the batch ID.
                    If GSetupArr(GMEDBATCH) = "Y" And Val(DgGoodsDet.Item(DgBatchId.Name, I).Value) > 0 Then
                        DBQuery(structY.Con, "UPDATE GGOODDET SET BATCHID=" & DgGoodsDet.Item(DgBatchId.Name, I).Value _
                                 & " WHERE SRNO=" & GDetTabID, False, True, "")
                        If ((GSetupArr(GDCSTOCK) = "Y" And OutwardFlag) _
                            Or (GSetupArr(GDCSTOCKIN) = "Y" And Not OutwardFlag)) Then
                            DBQuery(structY.Con, "UPDATE GGOODDET SET BQTY=BQTY-" & DgGoodsDet.Item(DgQTY.Name, I).Value _
                                     & " WHERE SRNO=" & DgGoodsDet.Item(DgBatchId.Name, I).Value, False, True, "")
                        End If
                    Else
                        ' Otherwise this line starts its own batch: its balance is its quantity
                        ' minus what rows naming it as BATCHID have already taken.
                        Dim aaa As Double
                        aaa = Val(DgGoodsDet.Item(DgQTY.Name, I).Value) - Val(GetValue(structY.Con, "SELECT SUM(QTY) " _
                                     & "FROM GGOODDET WHERE BATCHID=" & GDetTabID, False))
                        DBQuery(structY.Con, "UPDATE GGOODDET SET BQTY=" & aaa _
                                 & " WHERE SRNO=" & GDetTabID, False, True, "")
                    End If
                Catch

                End Try
                Try
                    ' The extra text, number and date fields are written in a separate statement,
                    ' and any failure in it is ignored.
                    DBQuery(structY.Con, "UPDATE GGOODDET SET " _
                & "GTEXT1 = '" & Replace(Convert.ToString(DgGoodsDet.Item(DgGTEXT1.Name, I).Value), "'", "''") & "'," _
                & "GTEXT2 = '" & Replace(Convert.ToString(DgGoodsDet.Item(DgGTEXT2.Name, I).Value), "'", "''") & "'," _
                & "GTEXT3 = '" & Replace(Convert.ToString(DgGoodsDet.Item(DgGTEXT3.Name, I).Value), "'", "''") & "'," _
                & "GTEXT4 = '" & Replace(Convert.ToString(DgGoodsDet.Item(DgGTEXT4.Name, I).Value), "'", "''") & "'," _
                & "GTEXT5 = '" & Replace(Convert.ToString(DgGoodsDet.Item(DgGTEXT5.Name, I).Value), "'", "''") & "'," _
                & "GTEXT6 = '" & Replace(Convert.ToString(DgGoodsDet.Item(DgGTEXT6.Name, I).Value), "'", "''") & "'," _
                & "GTEXT7 = '" & Replace(Convert.ToString(DgGoodsDet.Item(DgGTEXT7.Name, I).Value), "'", "''") & "'," _
                & "GTEXT8 = '" & Replace(Convert.ToString(DgGoodsDet.Item(DgGTEXT8.Name, I).Value), "'", "''") & "'," _
                & "GNUMBER1 = " & Val(DgGoodsDet.Item(DgGNUMBER1.Name, I).Value) & "," _
                & "GNUMBER2 = " & Val(DgGoodsDet.Item(DgGNUMBER2.Name, I).Value) & "," _
                & "GNUMBER3 = " & Val(DgGoodsDet.Item(DgGNUMBER3.Name, I).Value) & "," _
                & "GNUMBER4 = " & Val(DgGoodsDet.Item(DgGNUMBER4.Name, I).Value) & "," _
                & "GDATE1 = '" & SetDateInSaveFormat(DgGoodsDet.Item(DgGDATE1.Name, I).Value) & "'," _
                & "GDATE2= '" & SetDateInSaveFormat(DgGoodsDet.Item(DgGDATE2.Name, I).Value) & "'" _
                & " WHERE SRNO=" & GDetTabID, False, True, "")

                Catch
                End Try


                ' The goods stock is updated only when the setup enables stock for this direction:
                ' GDCSTOCK for outward and GDCSTOCKIN for inward. The last argument is 9 for
                ' outward and 8 for inward.
                If ((GSetupArr(GDCSTOCK) = "Y" And OutwardFlag) _
               Or (GSetupArr(GDCSTOCKIN) = "Y" And Not OutwardFlag)) Then
                    UpDtGGOODMast(GoodsID, CDbl(DgGoodsDet.Item(DgQTY.Name, I).Value), Transactions.ADDITION, GType, IIf(OutwardFlag, 9, 8))
                End If

            Next
        Catch
            ' The error is passed on to the caller. Rows saved before the failing line are not
            ' removed here.
            Throw
        End Try
    End Sub

End Class
End Namespace
