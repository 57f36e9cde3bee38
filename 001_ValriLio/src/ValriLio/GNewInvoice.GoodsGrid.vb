' Lists invoice headers in a grid, saves the goods lines of the invoice being edited, and switches
' between the list and the entry panel. FillGrid reads every header with one reader, filters the
' rows in code, and has UpdtDgRow fill each kept row. UpdtDgRow can also reload a single row after
' a save, running its own query for that one row. PSTabID, the row and column indexes and
' ModifyFlag are form state shared by these steps. BackToGrid clears that state when the entry
' panel closes.
Imports System.Data.OleDb
Imports ValriLio.Tool
Imports mySWTOOL.melraRel
Namespace ValriLio
Partial Public Class GNewInvoice
    Inherits Form

    '----------------------GOODS DETAIL PANEL-----------------------------
    Private Sub SaveGoodsDetail()
        ' Delete and rebuild: every goods line stored for this invoice is removed first, so the
        ' loop below writes the whole grid again, whether it is a new invoice or an edit.
        DBQuery(structY.Con, "DELETE FROM GNGooddet WHERE SLINK=" & PSTabID, True, True, "")
        ' RowCount - 2 leaves out the last grid row. Rows with no goods id, or with GTOT1 not
        ' above zero, are skipped, so they are deleted and never written back.
        For i As Integer = 0 To DgGoodsDet.RowCount - 2
            GoodsID = DgGoodsDet(DgGGOODS.Name, i).Value
            If GoodsID <= 0 Then Continue For
            If Val(DgGoodsDet(DgGTOT1.Name, i).Value) > 0 Then
                ' Each saved line gets a fresh SRNO. A bare row keyed by SRNO and SLINK is
                ' inserted, and then one UPDATE fills every other column against that SRNO.
                GDetTabID = GetNextId(structY.Con, "GNGooddet", -1)
                DBQuery(structY.Con, "INSERT INTO GNGooddet (SRNO,SLINK) VALUES (" & GDetTabID & "," & PSTabID & ")", True, True, "")
                ' Text values have single quotes doubled. Numeric cells are joined into the SQL as
                ' they are, so each one must already be numeric. GCODE and UNITSTR are looked up
                ' per row from GGOODS on the structC connection.
                DBQuery(structY.Con, "UPDATE GNGooddet SET " &
                        "[IDATE] = '" & DtDATE.SetDateInSaveFormat() & "'," &
                        "[INVNO] = '" & Replace(TxtBILL.Text.Trim, "'", "''") & "'," &
                        "[CUSTID] = " & CustID & "," &
                        "[SUPID] = " & SupId & "," &
                        "[GOODS] = " & GoodsID & "," &
                        "[GNAME] = '" & Replace(DgGoodsDet(DgGNAME.Name, i).Value & "", "'", "''") & "'," &
                        "[GCODE] = '" & GetValue(structC.Con, "SELECT [GCODE] FROM GGOODS WHERE SRNO = " & GoodsID, True) & "'," &
                        "[UNITSTR] = '" & GetValue(structC.Con, "SELECT [UTYPESTR] FROM GGOODS WHERE SRNO = " & GoodsID, True) & "'," &
                        "[GSTRATE] = " & DgGoodsDet(DgGstRate.Name, i).Value & "," &
                        "[CUSTNM] = '" & Replace(TxtCustNm.Text, "'", "''") & "'," &
                        "[QTY] = " & DgGoodsDet(DgQTY.Name, i).Value & "," &
                        "[RATE] = " & DgGoodsDet(DgRATEWOTAX.Name, i).Value & "," &
                        "GTOT1 = " & DgGoodsDet(DgGTOT1.Name, i).Value & "," &
                        "[GDISC] = " & DgGoodsDet(DgGDisc.Name, i).Value & "," &
                        "[DISCAMT] = " & DgGoodsDet(DgDISCAMT.Name, i).Value & "," &
                        "GTAXABLE = " & DgGoodsDet(DgGTAXABLE.Name, i).Value & "," &
                        "TAXES = 1,TAXESTR = 'External'," &
                        "CGSTRT = " & DgGoodsDet(DgCGSTRT.Name, i).Value & "," &
                        "SGSTRT = " & DgGoodsDet(DgSGSTRT.Name, i).Value & "," &
                        "IGSTRT = " & DgGoodsDet(DgIGSTRT.Name, i).Value & "," &
                        "CGST = " & DgGoodsDet(DgCGST.Name, i).Value & "," &
                        "SGST = " & DgGoodsDet(DgSGST.Name, i).Value & "," &
                        "IGST = " & DgGoodsDet(DgIGST.Name, i).Value & "," &
                        "DCGST = " & DgGoodsDet(DgdCGST.Name, i).Value & "," &
                        "DSGST = " & DgGoodsDet(DgdSGST.Name, i).Value & "," &
                        "DIGST = " & DgGoodsDet(DgdIGST.Name, i).Value & "," &
                        "IDISCAMT=" & Val(DgGoodsDet(DgDISCAMTINV.Name, i).Value) & "," &
                        "IGTAXABLE=" & DgGoodsDet(DgGROSSWOTAXInv.Name, i).Value & "," &
                        "RATEWOTAX=" & DgGoodsDet(DgRATEWOTAX.Name, i).Value & "," &
                        "GROSSWOTAX = " & DgGoodsDet(DgGROSSWOTAX.Name, i).Value & "," &
                        "AMTWITHTAX = " & DgGoodsDet(DgAMTWITHTAX1.Name, i).Value & "," &
                        "REMARK = '" & Replace(DgGoodsDet(DgGRem.Name, i).Value & "", "'", "''") & "'" &
                        " WHERE [SRNO] = " & GDetTabID, True, True, "")
                ' GROSSQTY and DEDRT are written in a separate statement, and any error from it is
                ' swallowed. The line saved above stays even when this update fails.
                Try
                    DBQuery(structY.Con, "UPDATE GNGooddet SET " &
                            "GROSSQTY = " & Val(DgGoodsDet(DgGrossQty.Name, i).Value) & "," &
                            "DEDRT = " & Val(DgGoodsDet(DgDedRt.Name, i).Value) &
                            " WHERE [SRNO] = " & GDetTabID, False, True, "")
                Catch
                End Try
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears the ids of the open invoice so the next save or reload does not reuse them, then
    ''' hides the entry panel and returns focus to the list.
    ''' </summary>
    Private Sub BackToGrid()
        PSTabID = 0
        GDetTabID = 0
        SupId = 0
        CustID = 0
        PnlEntry.Enabled = True
        Pnlgrid.Enabled = True
        PnlEntry.Visible = False

        ModifyFlag = False
        DGrdLst.Focus()
    End Sub


    '----------------------GRID----------------------------
    Private Sub UpdtDgRow(Optional ByVal i As Integer = 0, Optional ByVal pDr As OleDbDataReader = Nothing)
        Dim cmd As OleDbCommand = Nothing
        Dim pSrno = PSTabID
        Try
            If IsNothing(pDr) Then
                ' Adding a new record appends a grid row keyed by PSTabID. Modifying refreshes the
                ' selected row in place.
                If ModifyFlag = False Then
                    DGrdLst.Rows.Add(1)
                    i = DGrdLst.RowCount - 1
                    DGrdLst(DgSRNO.Name, i).Value = pSrno
                Else
                    i = DGrdLst.CurrentCell.RowIndex
                End If
                ' The SRNO filter is joined with AND when cmdstr already has a WHERE after its
                ' first character, and with Where otherwise. A WHERE at position 0 counts as
                ' absent.
                If cmdstr.ToUpper.IndexOf("WHERE") > 0 Then
                    cmd = New OleDbCommand(cmdstr & " AND SRNO = " & DGrdLst(DgSRNO.Name, i).Value, structY.Con)
                Else
                    cmd = New OleDbCommand(cmdstr & " Where SRNO = " & DGrdLst(DgSRNO.Name, i).Value, structY.Con)
                End If
                pDr = cmd.ExecuteReader
                pDr.Read()
            End If
            If pDr.HasRows Then
                DGrdLst.Rows(i).Cells(DgMARK.Name).Value = pDr("MARK")
                DGrdLst.Rows(i).Cells(DgSRNO.Name).Value = pDr("SRNO")
                DGrdLst.Rows(i).Cells(DgPARTY.Name).Value = pDr("CUSTID")
                DGrdLst.Rows(i).Cells(DgSUPID.Name).Value = pDr("SUPID")
                DGrdLst.Rows(i).Cells(DgSUPNM.Name).Value = pDr("SUPNM")
                DGrdLst.Rows(i).Cells(DgSGSTNO.Name).Value = pDr("SGSTNo")
                DGrdLst.Rows(i).Cells(DgDATE.Name).Value = pDr("INVDATE")
                DGrdLst.Rows(i).Cells(DDgDATE.Name).Value = DtDATE.SetDateInShowFormat(pDr("INVDATE"), True)
                DGrdLst.Rows(i).Cells(DgBILL.Name).Value = pDr("INVNO")
                DGrdLst.Rows(i).Cells(DgPARTYNM.Name).Value = pDr("CUSTNM")
                DGrdLst.Rows(i).Cells(DgPGSTNo.Name).Value = pDr("CGSTNo")
                DGrdLst.Rows(i).Cells(DgPSTATE.Name).Value = pDr("Cstate").ToString.Trim
                ' BTYPE 2 shows as "I", and any other value shows as "S".
                DGrdLst.Rows(i).Cells(DgBTYPESTR.Name).Value = IIf(pDr("BTYPE") = 2, "I", "S")
                DGrdLst.Rows(i).Cells(DgBTYPE.Name).Value = pDr("BType")
                ' The two GOODSYN cases take their totals from different columns. For GOODSYN 0
                ' with AMTAFTDISC 1000 and TDISCAMT 50, the grid shows 950, and the tax is the sum
                ' of the three GST parts plus round-off.
                If pDr("GOODSYN").ToString = 0 Then
                    DGrdLst.Rows(i).Cells(DgAMTAFTDISC.Name).Value = pDr("AMTAFTDISC") - pDr("TDISCAMT")
                    DGrdLst.Rows(i).Cells(DgRTOTTAX.Name).Value = pDr("TCGST") + pDr("TSGST") + pDr("TIGST") + pDr("RNDOFF")
                Else
                    DGrdLst.Rows(i).Cells(DgAMTAFTDISC.Name).Value = pDr("AMTAFTINVDISC")
                    DGrdLst.Rows(i).Cells(DgRTOTTAX.Name).Value = pDr("TOTTAX")
                End If
                DGrdLst.Rows(i).Cells(DgRAddCharge.Name).Value = pDr("ADDCHARGE")
                DGrdLst.Rows(i).Cells(DgAMOUNT.Name).Value = pDr("AMOUNT")
                DGrdLst.Rows(i).Cells(DgREMARK.Name).Value = pDr("REMARK")
                DGrdLst.Rows(i).Cells(DgNBales.Name).Value = pDr("NBALES")
                DGrdLst.Rows(i).Cells(DgCommAMT.Name).Value = pDr("COMMAMT")
                DGrdLst.Rows(i).Cells(DgTransNM.Name).Value = pDr("TRANSNM")
                ' COMTYPE is read on its own so that a failure there does not stop the rest of the
                ' row.
                Try
                    DGrdLst.Rows(i).Cells(DgComType.Name).Value = pDr("COMTYPE").ToString
                Catch
                End Try
            End If
        Catch
        End Try
        ' Only a command created here is disposed. A reader passed in by FillGrid stays open so
        ' its loop can go on reading.
        If Not IsNothing(cmd) Then
            Dim pCon As OleDbConnection = Nothing
            DisposeCmd(cmd, pDr, pCon)
            DisableCtrl()
        End If
    End Sub

    Public Sub FillGrid()
        Dim cmd As OleDbCommand = Nothing
        Dim dr As OleDbDataReader = Nothing
        Try
            Dim rowid As Integer = 0
            Dim YesRow As Boolean = False
            Dim mm As Integer = 0
            ' RetQueryStr replaces the default cmdstr whenever it is not empty.
            If RetQueryStr = "" Then
                cmd = New OleDbCommand(cmdstr, structY.Con)
            Else
                cmd = New OleDbCommand(RetQueryStr, structY.Con)
            End If
            dr = cmd.ExecuteReader()
            DGrdLst.Rows.Clear()
            While dr.Read()
                YesRow = True
                ' Month filter: the value from GetMon must equal SelectedIndex + 3 up to index 9,
                ' and SelectedIndex - 9 from index 10 on. For example, index 1 needs 4, index 9
                ' needs 12, and index 10 needs 1.
                If CboMonth.SelectedIndex > 0 Then
                    mm = GetMon(dr("invdate"), True)
                    YesRow = IIf(mm = CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex - 1 > 8, -9, 3), True, False)
                End If
                ' Each further filter is checked only while the row still passes. Party, supplier
                ' and transport compare the stored id with the last entry of the matching box's
                ' HelpValues.
                If YesRow And CboFBType.SelectedIndex > 0 Then YesRow = IIf(dr("btype") = CboFBType.SelectedIndex, True, False)
                If YesRow And CboFPState.SelectedIndex > 0 Then YesRow = IIf(dr("CSTATE") = CboFPState.Text, True, False)
                If YesRow And TxtFCustNm.Text.Trim <> "" Then YesRow = IIf(dr("CUSTID") = TxtFCustNm.HelpValues(TxtFCustNm.HelpValues.Length - 1), True, False)
                If YesRow And TxtFSupnm.Text.Trim <> "" Then YesRow = IIf(dr("SUPID") = TxtFSupnm.HelpValues(TxtFSupnm.HelpValues.Length - 1), True, False)
                If YesRow And TxtFTranNm.Text.Trim <> "" Then YesRow = IIf(dr("TRANSID") = TxtFTranNm.HelpValues(TxtFTranNm.HelpValues.Length - 1), True, False)
                If YesRow = True Then
                    ' rowid counts only the rows kept, so it stays equal to the index of the row
                    ' just added.
                    DGrdLst.Rows.Add(1)
                    UpdtDgRow(rowid, dr)
                    rowid += 1
                End If
            End While
            dr.Close()
            cmd.Dispose()
            CalLabelTotal()
            DisableCtrl()
            ' Sorting uses the stored DgDATE value, not the DDgDATE display text, so the order is
            ' by date rather than by the shown string.
            DGrdLst.Sort(DgDATE, System.ComponentModel.ListSortDirection.Ascending)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        Finally
            ' Runs after success and after failure, so the reader and command are released even
            ' when the loop throws.
            DisposeCmd(cmd, dr, Nothing)
        End Try
    End Sub

    Private Sub CalLabelTotal()
        Try
            Dim i As Integer
            Dim t1 As Double
            Dim t2 As Double
            Dim t3 As Double
            Dim t4 As Double
            ' Sums the four amount columns, looked up by column name, over every grid row. An
            ' error shows a message and leaves the labels as they were.
            For i = 0 To DGrdLst.RowCount - 1
                t1 += DGrdLst("DgAMTAFTDISC", i).Value
                t2 += DGrdLst("DgRAddCharge", i).Value
                t3 += DGrdLst("DgRTOTTAX", i).Value
                t4 += DGrdLst("DgAMOUNT", i).Value
            Next
            LblTGross.Text = t1
            LblTAddCharg.Text = t2
            LblTTax.Text = t3
            LblTInvVal.Text = t4
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' With an empty grid, the edit, remove and print buttons turn off and BtnNew is left as it is.
    ''' </summary>
    Private Sub DisableCtrl()
        LblTotInv.Text = DGrdLst.RowCount
        If DGrdLst.Rows.Count <= 0 Then
            BtnMod.Enabled = False
            BtnRem.Enabled = False
            BtnPrnt.Enabled = False
            BtnPrintInv.Enabled = False
        Else
            BtnNew.Enabled = True
            BtnMod.Enabled = True
            BtnRem.Enabled = True
            BtnPrnt.Enabled = True
            BtnPrintInv.Enabled = True
            ' Reselects the cell at the form-level rowid and colid, only when that row exists and
            ' the column is visible.
            If rowid < DGrdLst.RowCount And DGrdLst.Columns(colid).Visible = True Then DGrdLst(colid, rowid).Selected = True
        End If
    End Sub

    Private Sub DGrdLst_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DGrdLst.KeyDown
        If DGrdLst.Rows.Count <= 0 Then Exit Sub
        ' Enter opens the selected invoice for editing only while BtnMod is enabled.
        If e.KeyCode = Keys.Enter Then
            If BtnMod.Enabled = True Then
                e.Handled = True
                Call btnMod_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.Tab Then
            ' Tab flips the MARK flag of the current row. Marking the key as handled keeps focus
            ' on the current cell.
            DGrdLst.CurrentRow.Cells(DgMARK.Name).Value() = Not DGrdLst.CurrentRow.Cells(DgMARK.Name).Value()
            e.Handled = True
        End If
    End Sub
    Private Sub btn_exit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_exit.Click
        ' Exit closes the innermost open panel, checked in this order. The entry panel asks
        ' whether to save first, and the form itself closes only when no panel is open.
        If PnlParty.Visible Then
            PnlParty.Visible = False
            Call BtnPMBack_Click(sender, e)
        ElseIf PnlGoods.Visible Then
            PnlGoods.Visible = False
            Call BtnPartyBack_Click(sender, e)
        ElseIf PnlGoodGrid.Visible Then
            Call BtnGBack1_Click(sender, e)
        ElseIf PnlCustSlip.Visible Then
            Call BtnBackCSlip_Click(sender, e)
        ElseIf PnlEntry.Visible Then

            PnlParty.Visible = False
            Dim YestToSave As Boolean = True
            YestToSave = IIf(MsgBox("DO YOU WISH TO SAVE THIS RECORD ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes, True, False)
            If YestToSave = True Then
                Call Btnsave_Click(sender, e)
            Else
                BackToGrid()
            End If
        Else
            Me.Close()
        End If
    End Sub

End Class
End Namespace
