' Handles the entry-screen events of the purchase/sale form: discount look-ups, invoice number
' padding, remark editing, filters, agent commission, focus switching and saving of goods lines.
' Most handlers change one field or setting and then call a shared recalculation (CalcTotGoodsAmt,
' CalIPaidTotal, CalcTotBillAmt) or reload the list with FillGrid(-1). SaveGoodsDetail writes the
' goods grid to GGOODDET in a fixed order. It first backs every stored line's quantity out of the
' goods master, then deletes lines no longer in the grid, then inserts or updates each grid row
' and adds its quantity back. It finally refreshes the invoice discount across the detail rows.
Imports ValriLio.GstTool
Imports ValriLio.Tool
Imports ValriLio.ToolGrid
Imports ValriLio.Transactions
Imports mySWTOOL
Imports mySWTOOL.melraRel
Imports System.Data.OleDb
Imports System.Math
Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each control's Enabled is set straight from xBool, so a call with the default True enables
    ''' the four fields and only an explicit False locks them.
    ''' </summary>
    Private Sub DisableDelChallan(Optional ByVal xBool As Boolean = True)
        TxtGoodsNm.Enabled = xBool
        TxtQTY.Enabled = xBool
        RdRate.Enabled = xBool
        RdValue.Enabled = xBool
    End Sub

    Private Sub btnDbNote_Click(sender As Object, e As EventArgs) Handles btnDbNote.Click
        ' Sums AMOUNT of GSALE rows with ENTFLAG 2 whose INVCTYPE equals the SRNO of the selected
        ' list row, then copies the result into the discount field before the paid total is
        ' recalculated.
        txtDiscVal.Text = GetValue(structY.Con, "SELECT SUM(AMOUNT) FROM GSALE WHERE ENTFLAG = 2 AND INVCTYPE = " & Val(DGrdLst.CurrentRow.Cells("DgSRNO").Value), True)
        TxtDISCOUNT.Text = txtDiscVal.Value
        CalIPaidTotal()
    End Sub

    Private Sub btnCrNote_Click(sender As Object, e As EventArgs) Handles btnCrNote.Click
        ' Same as the debit-note button but sums from GPURCH.
        txtDiscVal.Text = GetValue(structY.Con, "SELECT SUM(AMOUNT) FROM GPURCH WHERE ENTFLAG = 2 AND INVCTYPE = " & Val(DGrdLst.CurrentRow.Cells("DgSRNO").Value), True)
        TxtDISCOUNT.Text = txtDiscVal.Value
        CalIPaidTotal()
    End Sub

    Private Sub btnInvoiceSqNo_Click(sender As Object, e As EventArgs) Handles btnInvoiceSqNo.Click
        Dim I As Integer = 0, XStr As String = ""

        If MsgBox("Would you like to update Invoice number of " & GSetupArr(GBILLPAD) & " character with padding of '0'",
                       MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "INVOICE NUMBER UPDATE") = MsgBoxResult.Yes Then

            For I = 0 To DGrdLst.RowCount - 1
                ' Only bills whose length differs from the padding setting are rewritten; with a
                ' setting of 5, "42" (length 2) is updated and "12345" is left alone.
                If Len(DGrdLst.Item(DgBILL.Name, I).Value) <> GSetupArr(GBILLPAD) Then
                    XStr = Padl(DGrdLst.Item(DgBILL.Name, I).Value, GSetupArr(GBILLPAD), "0"c)
                    ' Each row is updated by its SRNO, and the grid is reloaded once after the
                    ' loop so the list shows the stored values.
                    DBQuery(structY.Con, "UPDATE " & PSTbName & " SET BILL = '" & XStr.Replace("'", "''") & "' WHERE SRNO = " & Val(DGrdLst.Item(DgSRNO.Name, I).Value), True, True, "")
                End If
            Next
            FillGrid(-1)
        End If
    End Sub

    Private Sub TxtPerQty_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
     TxtSize1.Leave, TxtSize2.Leave, TxtSize3.Leave, TxtPerQty.Leave
        CalcTotGoodsAmt()
    End Sub

    Private Sub TxtGroup_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGroup.Leave
        GGroupEntry()
    End Sub

    Private Sub BtnViewRem_Click(sender As Object, e As EventArgs) Handles BtnViewRem.Click
        PnlViewRem.Visible = True
        PnlViewRem.BringToFront()
        PnlGoodEntry.Enabled = False
        ' Stored remarks keep line breaks as the "<\n>" marker; it is turned back into real line
        ' breaks for the multi-line editor.
        TxtGRemarkE.Text = txtGRemark.Text.Trim.Replace("<\n>", vbCrLf)
        TxtGRemarkE.Focus()
    End Sub

    Private Sub BtnRemBack_Click(sender As Object, e As EventArgs) Handles BtnRemBack.Click
        PnlViewRem.Visible = False
        PnlGoodEntry.Enabled = True
        If GGridEnt Then
            ' Each pair of consecutive line breaks collapses to one, so blank lines are dropped,
            ' and the rest are encoded as "<\n>" so the remark fits a single-line cell or field.
            DgGoodsDet.CurrentCell.Value = TxtGRemarkE.Text.Replace(vbCrLf & vbCrLf, vbCrLf).Replace(vbCrLf, "<\n>")
            ' Moves to the next grid row's first cell after the remark is written back.
            SendKeys.Send("{DOWN}{HOME}")
            DgGoodsDet.Focus()
        Else
            txtGRemark.Text = TxtGRemarkE.Text.Replace(vbCrLf & vbCrLf, vbCrLf).Replace(vbCrLf, "<\n>")
            txtGRemark.Focus()
        End If
    End Sub

    Private Sub CboGRndOffVal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboGRndOffVal.SelectedIndexChanged
        CalcTotGoodsAmt()
    End Sub

    Private Sub CboFPState_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboFPState.SelectedIndexChanged
        PStateCondStr = ""
        ' Index 0 means no state filter; any other choice becomes an SQL condition fragment held
        ' in PStateCondStr before the list is reloaded.
        If CboFPState.SelectedIndex > 0 Then PStateCondStr = " AND PSTATE = '" & CboFPState.Text.Replace("'", "''") & "'"
        FillGrid(-1)
    End Sub

    Private Sub TxtACommRt_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtACommRt.Leave
        If TxtACommRt.Value > 0 Then
            ' Commission is the base amount times the rate over 100, rounded to whole units. The
            ' base is the gross amount when the GACOMMTYPE setting is 1, otherwise the amount
            ' after discount; for example 25000 at 2% gives 500.
            TxtAComm.Text = Math.Round(IIf(GSetupArr(GACOMMTYPE) = 1, TxtAMOUNT.Value, TxtAmtAftDisc.Value) * TxtACommRt.Value / 100, 0)
            ' A computed commission is locked; with a zero rate the field stays editable for a
            ' manual amount.
            TxtAComm.Enabled = False
        Else
            TxtAComm.Enabled = True
        End If
    End Sub

    Private Sub ShowCommRate()
        ' The party's own commission rate is tried first; only when it is zero is the agent's rate
        ' used, taken from the last entry of the agent help values.
        TxtACommRt.Text = GetValue(structC.Con, "SELECT COMMRT FROM PARTY WHERE SRNO = " & PartyID, False)
        If TxtACommRt.Value = 0 Then
            If TxtAgentNm.Text.Trim <> "" Then
                TxtACommRt.Text = GetValue(structC.Con, "SELECT COMMRT FROM PARTY WHERE SRNO = " & TxtAgentNm.HelpValues(TxtAgentNm.HelpValues.Length - 1), False)
            Else
                TxtAComm.Text = ""
            End If
        End If
        ' Runs in every case, so the commission is always recomputed from whichever rate was
        ' found, using the same base rule as TxtACommRt_Leave.
        TxtAComm.Text = ConvTextToDecimal(IIf(GSetupArr(GACOMMTYPE) = 1, TxtAMOUNT.Value, TxtAmtAftDisc.Value) * TxtACommRt.Value / 100, 0, True, False)
    End Sub

    Private Sub TxtAgentNm_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAgentNm.Leave
        ShowCommRate()
    End Sub

    Private Sub cboDue_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDue.SelectedIndexChanged
        FillGrid(-1)
    End Sub

    Private Sub btnEditParty_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEditParty.Click
        If TxtPartyNm.Text.Trim <> "" Then
            ' The party form is opened on the current party and type, with CloseMe and InvFlag set
            ' before it is shown.
            Party.CloseMe = False
            Party.InvFlag = True
            Party.PartyID = PartyID
            Party.PartyTypeID = PartyTypeID
            Party.Show()
        Else
            MsgBox("Please select party from help for Editing !", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnEditParty_MouseHover(sender As Object, e As EventArgs) Handles btnEditParty.MouseHover, btnAddParty.MouseHover, btnAddGoods.MouseHover, BtnDCDet.MouseHover
        MyShowToolTip(sender)
    End Sub

    Private Sub btnEditGoods_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditGoods.Click
        If TxtGoodsNm.Text.Trim <> "" Then
            ' The goods form is opened on the current GoodsID, with CloseMe and InvFlag set before
            ' it is shown.
            GGoods.CloseMe = False
            GGoods.InvFlag = True
            GGoods.GoodsId = GoodsID
            GGoods.Show()
        Else
            MsgBox("Please select goods from help for Editing !", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub TxtTotDuty_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTotDuty.Leave
        CalcTotGoodsAmt()
    End Sub

    Private Sub btnGrdRemark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrdRemark.Click
        PnlViewRem.Visible = True
        PnlViewRem.BringToFront()
        PnlGoodEntry.Enabled = False
        ' Loads the current grid cell into the remark editor; BtnRemBack_Click writes it back when
        ' GGridEnt is set.
        TxtGRemarkE.Text = DgGoodsDet.CurrentCell.Value
        TxtGRemarkE.Focus()
    End Sub

    Private Sub btnSwitch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSwitch.Click
        If DgGoodsDet.Focused = True Then
            Try
                ' Leaving the grid goes to the discount rate when the GSALEINVDISC setting is "Y",
                ' else to the TDS rate when the category index is above 1, else to Save. Any error
                ' in this choice falls back to Save.
                If GSetupArr(GSALEINVDISC) = "Y" Then TxtDiscR.Focus() Else If CboCategory.SelectedIndex > 1 Then TxtTDSRt.Focus() Else Btnsave.Focus()
            Catch
                Btnsave.Focus()
            End Try
        Else
            DgGoodsDet.Focus()
        End If
    End Sub

    Private Sub CboALTaxRndType1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboALTaxRndType1.SelectedIndexChanged,
        CboALTaxRndType2.SelectedIndexChanged, CboALTaxRndType3.SelectedIndexChanged, CboALTaxRndType4.SelectedIndexChanged, CboALTaxRndType5.SelectedIndexChanged
        ' Totals are not recalculated while ShowRecordFlag is set, so changes made when a record
        ' is displayed leave its stored amounts untouched.
        If ShowRecordFlag = False Then CalcTotBillAmt()
    End Sub

    Private Sub chkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        For I As Integer = 0 To DGrdLst.RowCount - 1
            ' Every list row's mark is set to match the header check box.
            DGrdLst.Item(DgMARK.Name, I).Value = chkAll.Checked
        Next
    End Sub

    Private Sub SaveGoodsDetail()
        Dim UTypeStr As String = ""

        Try
            ' Each stored line's quantity is first subtracted from the goods master using the type
            ' stored on that line. The grid rows are then added back below, so the master reflects
            ' only the current grid and no quantity is counted twice.
            structY.Cmd = New OleDbCommand("SELECT * FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID, structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            Try
                While structY.Dr.Read
                    UpDtGGOODMast(structY.Dr("Goods"), structY.Dr("Qty"), SUBTRACT, structY.Dr("Type"), GetGoodsFldType)
                End While
            Finally
                DisposeCmd(structY.Cmd, structY.Dr, Nothing)
            End Try
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "GoodsReverseEff")
        End Try
        ' A saved line removed from the grid (F4 drops only its grid row) is deleted; its quantity
        ' was taken back out above.
        Dim Kept As New List(Of Object) From {GFlag, PSTabID, 0}
        ' RowCount - 2 skips the grid's blank new-row line. Unsaved rows give Val("") = 0, and the
        ' fixed 0 keeps the IN list non-empty when the grid has no rows.
        For I As Integer = 0 To DgGoodsDet.RowCount - 2 : Kept.Add(Val("" & DgGoodsDet.Item(DgGSRNO.Name, I).Value)) : Next
        ' The first two parameters fill FLAG and SLINK, so Kept.Count - 2 placeholders cover the
        ' SRNO list. For example, saved rows 15 and 18 give {GFlag, PSTabID, 0, 15, 18} and "NOT
        ' IN (?,?,?)".
        Dim DelCmd As New OleDbCommand("DELETE FROM GGOODDET WHERE FLAG = ? AND SLINK = ? AND SRNO NOT IN (" & String.Join(",", Enumerable.Repeat("?", Kept.Count - 2)) & ")", structY.Con)
        For Each V As Object In Kept : DelCmd.Parameters.AddWithValue("?", V) : Next
        ' Unlike the surrounding steps, this delete is not wrapped in a Try here, so a failure
        ' reaches the caller.
        DelCmd.ExecuteNonQuery() : DelCmd.Dispose()

        For I As Integer = 0 To DgGoodsDet.RowCount - 2
            Try
                ' GoodsID and GDetTabID are form-level fields, so after the loop they hold the
                ' values of the last row processed.
                GoodsID = DgGoodsDet.Item(DgGGOODS.Name, I).Value

                If GoodsID > 0 Then
                    UTypeStr = GetValue(structC.Con, "SELECT [UTYPESTR] FROM GGOODS WHERE SRNO = " & GoodsID, True)
                    GDetTabID = Val(DgGoodsDet.Item(DgGSRNO.Name, I).Value)
                    ' A row without a stored SRNO gets a new id and a minimal record first. The id
                    ' is written back into the grid, so a repeated save updates this record
                    ' instead of inserting another.
                    If GDetTabID = 0 Then
                        GDetTabID = GetNextId(structY.Con, "GGOODDET", -1)
                        DBQuery(structY.Con, "INSERT INTO GGOODDET (SRNO,FLAG,TYPE,SLINK) VALUES (" & GDetTabID & "," & GFlag & "," & GType & "," & PSTabID & ")", True, True, " SRNO=" & GDetTabID)
                        DgGoodsDet.Item(DgGSRNO.Name, I).Value = GDetTabID
                    End If

                    DBQuery(structY.Con, "UPDATE GGOODDET SET [DATE] = '" & DtDATE.SetDateInSaveFormat() & "'," & _
                                    "[REFNO] = '" & TxtBILL.Text.Trim.Replace("'", "''") & "',[PARTY] = " & PartyID & ",[AGENT] = " & AgentID & "," & _
                                    "[GOODS] = " & GoodsID & ",[GNAME] = '" & ("" & DgGoodsDet.Item(DgGNAME.Name, I).Value).Replace("'", "''") & "'," & _
                                    "[GCODE] = '" & ("" & GetValue(structC.Con, "SELECT [GCODE] FROM GGOODS WHERE SRNO = " & GoodsID, True)).Replace("'", "''") & "'," & _
                                    "[UNITSTR] = '" & ("" & UTypeStr).Replace("'", "''") & "',[GSTRATE] = " & Val(DgGoodsDet.Item(DgGstRate.Name, I).Value) & "," & _
                                    "[PARTYNM] = '" & TxtPartyNm.Text.Replace("'", "''") & "',[QTY] = " & Val(DgGoodsDet.Item(DgQTY.Name, I).Value) & ",[RATE] = " & Val(DgGoodsDet.Item(DgRATE.Name, I).Value) & "," & _
                                    "GTOT1 = " & Val(DgGoodsDet.Item(DgGTOT1.Name, I).Value) & "," & _
                                    "[GDISC] = " & Val(DgGoodsDet.Item(DgGDisc.Name, I).Value) & ",[DISCAMT] = " & Val(DgGoodsDet.Item(DgDISCAMT.Name, I).Value) & "," & _
                                    "GTAXABLE = " & Val(DgGoodsDet.Item(DgGTAXABLE.Name, I).Value) & ",TAXES = " & Val(DgGoodsDet.Item(DgTAXES1.Name, I).Value) & "," & _
                                    "TAXESTR = 'External',CGSTRT = " & Val(DgGoodsDet.Item(DgCGSTRT.Name, I).Value) & "," & _
                                    "SGSTRT = " & Val(DgGoodsDet.Item(DgSGSTRT.Name, I).Value) & "," & _
                                    "IGSTRT = " & Val(DgGoodsDet.Item(DgIGSTRT.Name, I).Value) & "," & _
                                    "CESSRT = " & Val(DgGoodsDet.Item(DgGCessRt.Name, I).Value) & "," & _
                                    "CGST = " & Val(DgGoodsDet.Item(DgCGST.Name, I).Value) & ",SGST = " & Val(DgGoodsDet.Item(DgSGST.Name, I).Value) & "," & _
                                    "IGST = " & Val(DgGoodsDet.Item(DgIGST.Name, I).Value) & ",CESS = " & Val(DgGoodsDet.Item(DgGCess.Name, I).Value) & "," & _
                                    "RATEWOTAX = " & Val(DgGoodsDet.Item(DgRATEWOTAX.Name, I).Value) & ",GROSSWOTAX = " & Val(DgGoodsDet.Item(DgGROSSWOTAX.Name, I).Value) & ",AMTWITHTAX = " & Val(DgGoodsDet.Item(DgAMTWITHTAX1.Name, I).Value) & "" & _
                                    " WHERE [SRNO] = " & GDetTabID, True, True, "")

                    DBQuery(structY.Con, "UPDATE GGOODDET SET REMARK = '" & ("" & DgGoodsDet.Item(DgGRem.Name, I).Value).Replace("'", "''") & "' WHERE SRNO = " & GDetTabID, False, True, "")

                    DBQuery(structY.Con, "UPDATE GGOODDET SET ROPT = 'R' WHERE SRNO = " & GDetTabID, False, True, "")

                    If OptionFlag = OPTSALES Then
                        ' Only in sales mode, the taxable value goes to TEXEMP, TNILRT or TNONGST
                        ' according to the goods BTYPE 2, 3 or 4. Any other type zeroes all three,
                        ' clearing values left from an earlier type.
                        Select Case GetValue(structC.Con, "SELECT BTYPE FROM GGOODS WHERE SRNO = " & GoodsID, False)
                            Case 2 : DBQuery(structY.Con, "UPDATE GGOODDET SET TEXEMP = " & Val(DgGoodsDet.Item(DgGTAXABLE.Name, I).Value) & " WHERE [SRNO] = " & GDetTabID, False, True, "")
                            Case 3 : DBQuery(structY.Con, "UPDATE GGOODDET SET TNILRT = " & Val(DgGoodsDet.Item(DgGTAXABLE.Name, I).Value) & " WHERE [SRNO] = " & GDetTabID, False, True, "")
                            Case 4 : DBQuery(structY.Con, "UPDATE GGOODDET SET TNONGST = " & Val(DgGoodsDet.Item(DgGTAXABLE.Name, I).Value) & " WHERE [SRNO] = " & GDetTabID, False, True, "")
                            Case Else : DBQuery(structY.Con, "UPDATE GGOODDET SET TEXEMP = 0,TNILRT = 0,TNONGST = 0 WHERE [SRNO] = " & GDetTabID, False, True, "")
                        End Select
                    End If

                    Dim xGGroup As Integer = GetValue(structC.Con, "SELECT GGROUP FROM GGOODS WHERE SRNO = " & GoodsID, True)
                    DBQuery(structY.Con, "UPDATE GGOODDET SET GGROUP= " & xGGroup & " WHERE SRNO=" & GDetTabID, True, True, "")
                    ' Re-adds this row's grid quantity under the current GType, balancing the
                    ' subtraction done before the delete.
                    UpDtGGOODMast(GoodsID, DgGoodsDet.Item(DgQTY.Name, I).Value, ADDITION, GType, GetGoodsFldType)
                End If
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical, "GoodsReverseEff")
            End Try
        Next

        ' Runs after every row is written, so the invoice discount is applied to the final set of
        ' detail lines.
        UpdtInvDiscountInGdetail(True)
    End Sub
End Class
End Namespace
