' Handles the lot-detail sub-entry for a goods line, copies the goods rows of a chosen quotation
' into the current bill, and opens ledger and e-way bill forms from the list grid. Lot rows live
' in DgLotDet and are summed, loaded into edit fields, and checked against the remaining balance
' of a purchase lot. The methods share form fields: PSTabID (the bill header id), GDetTabID (the
' current goods-detail id), InsertFlag, ModifyFlag and LModifyFlag. TxtQDetail_Leave makes
' btnQoutation visible. The copy then reads the quotation id from the last element of
' TxtQDetail.HelpValues.
Imports System.Data.OleDb
Imports ValriLio.mdlGeneral
Imports ValriLio.GstTool
Imports myGtool.Tool

Namespace ValriLio
Partial Public Class GPurcSale
    Inherits Form

    ''' <summary>
    ''' Sums the quantity column of every lot row into the total box. Val turns blank or non-numeric
    ''' cells into 0, so rows holding 5, "" and 2.5 give 7.5. Any exception leaves the previous
    ''' total in place.
    ''' </summary>
    Private Sub CalTotalLotQty()
        Try
            Dim I As Integer, Qty As Double
            Qty = 0
            For I = 0 To DgLotDet.RowCount - 1
                Qty += Val(DgLotDet.Item(DgLQty.Name, I).Value)
            Next
            TxtTotLQty.Text = Qty
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors the current lot row into the edit fields. Because the whole block sits in one Try, a
    ''' failure on any cell skips all of the later assignments. The balance label is cleared because
    ''' it described the previous selection.
    ''' </summary>
    Private Sub DgLotDet_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DgLotDet.CellEnter
        Try
            If Not IsNothing(DgLotDet.CurrentRow) Then
                TxtLDesc.Text = DgLotDet.CurrentRow.Cells(DgLDesc.Name).Value
                TxtLQty.Text = DgLotDet.CurrentRow.Cells(DgLQty.Name).Value
                TxtLText1.Text = DgLotDet.CurrentRow.Cells(dgLText1.Name).Value
                TxtLText2.Text = DgLotDet.CurrentRow.Cells(DgLText2.Name).Value
                TxtLText3.Text = DgLotDet.CurrentRow.Cells(DgLText3.Name).Value
                TxtLNum1.Text = DgLotDet.CurrentRow.Cells(DgLNum1.Name).Value
                DtLDate.Text = DgLotDet.CurrentRow.Cells(DgLDate.Name).Value
                ' A purchase link above 0 reloads the lookup by its value. Otherwise the lookup
                ' text is emptied.
                If DgLotDet.CurrentRow.Cells(DgLPLINK.Name).Value > 0 Then
                    TxtLPurcDet.SetHelpValue(DgLotDet.CurrentRow.Cells(DgLPLINK.Name).Value)
                Else
                    TxtLPurcDet.Text = ""
                End If
                LblLotRem.Text = ""
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The bank/cash panel follows the checkbox. The remove-record option is shown only when the
    ''' box is unchecked while modifying and the saved header's BLINK is positive.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        pnlBankCash.Enabled = CheckBox1.Checked
        If CheckBox1.Checked = False And ModifyFlag = True Then
            chkRemoveRecord.Enabled = True
            chkRemoveRecord.Visible = IIf(GetValue(structY.Con, "SELECT BLINK FROM " & PSTbName & " WHERE SRNO = " & PSTabID, False) > 0, True, False)
        Else
            chkRemoveRecord.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Balance is the value at HelpValues(1), minus QCLR summed over GQTYDET for this PLINK, minus
    ''' the grid rows carrying the same PLINK. Rows belonging to GDetTabID are excluded so that the
    ''' line's own saved rows are not counted alongside the grid. For example, 100 - 30 cleared
    ''' elsewhere - 20 in the grid = 50. An empty lookup gives 0.
    ''' </summary>
    Private Function GetLotBalance(ByVal xPLink As Integer) As Double
        Dim I As Integer
        Dim TotBalQ As Double
        TotBalQ = 0
        If TxtLPurcDet.Text.Trim <> "" Then
            I = 0
            TotBalQ = TxtLPurcDet.HelpValues(1)
            TotBalQ -= Val(GetValue(structY.Con, "SELECT SUM(QCLR) FROM GQTYDET WHERE PLINK=" & xPLink & IIf(GDetTabID > 0, " AND SGSRNO <> " & GDetTabID, ""), True))
            For I = 0 To DgLotDet.RowCount - 1
                If DgLotDet(DgLPLINK.Name, I).Value = xPLink Then
                    TotBalQ = TotBalQ - DgLotDet(DgLQty.Name, I).Value
                End If
            Next
        End If
        ' For a new lot row, the whole balance is proposed as the quantity. In modify mode the
        ' typed quantity is kept.
        If LModifyFlag = False Then TxtLQty.Text = TotBalQ
        Return TotBalQ
    End Function

    Private Sub TxtLPurcDet_Leave(sender As Object, e As EventArgs) Handles TxtLPurcDet.Leave
        If TxtLPurcDet.Text.Trim <> "" Then
            With TxtLPurcDet

                ' The last HelpValues element is used as the purchase link.
                Dim dBal As Double = GetLotBalance(.HelpValues(.HelpValues.Length - 1))
                LblLotRem.Text = "Balance Stock : " & dBal
                ' A zero or negative balance resets the quantity to 0 and returns focus to the
                ' lookup.
                If dBal <= 0 Then
                    MsgBox("Balance not available !", MsgBoxStyle.Information)
                    TxtLQty.Text = 0
                    TxtLPurcDet.Focus()
                End If
                ' The extra lookup columns are copied when present. A shorter HelpValues array
                ' throws at the first missing index, which leaves the remaining fields unchanged.
                Try
                    TxtLText1.Text = .HelpValues(2)
                    TxtLText2.Text = .HelpValues(3)
                    TxtLText3.Text = .HelpValues(4)
                    TxtLNum1.Text = .HelpValues(5)
                Catch
                End Try
            End With
        End If
    End Sub


    ''' <summary>
    ''' F2 adds, F3 or Enter modifies, F4 removes and F10 goes back, reusing the button handlers.
    ''' </summary>
    Private Sub DgLotDet_KeyDown(sender As Object, e As KeyEventArgs) Handles DgLotDet.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call BtnLNew_Click(sender, e)
        ElseIf e.KeyCode = Keys.F3 Or e.KeyCode = Keys.Enter Then
            Call BtnLMod_Click(sender, e)
        ElseIf e.KeyCode = Keys.F4 Then
            Call BtnQRem_Click(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            Call BtnQdetBack_Click(sender, e)
        End If
    End Sub

    Private Sub BtnQdetBack_Click(sender As Object, e As EventArgs) Handles BtnQdetBack.Click
        ' While a lot row is being edited, back only leaves that entry.
        If PnlLEntry.Enabled = True Then
            Call LotEntryBack()
        Else
            ' A quantity with no lot rows would be overwritten by 0, so the user confirms first.
            ' No is the default, which keeps the quantity. In every other case the quantity
            ' becomes the lot total.
            If TxtQTY.Value > 0 And TxtTotLQty.Value = 0 Then
                If MsgBox("Do you wish to clear quantity ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                    TxtQTY.Text = TxtTotLQty.Value
                End If
            Else
                TxtQTY.Text = TxtTotLQty.Value
            End If
            PnlQDet.Visible = False
            PnlGoodEntry.Enabled = True
            ' Focus goes to the rate when it is usable, otherwise to the total.
            If TxtRATE.Enabled = True And TxtRATE.Visible = True Then
                TxtRATE.Focus()
            Else
                TxtGTOTAL.Focus()
            End If
        End If
    End Sub

    Private Sub btnQoutation_Click(sender As Object, e As EventArgs) Handles btnQoutation.Click
        If TxtQDetail.Text.Trim <> "" Then
            ' Looks up whether a sale bill already uses this quotation, so the prompt can warn
            ' about it.
            Dim BillNo As String = GetValue(structY.Con, "SELECT BILL FROM GSALE WHERE QTABID = " & TxtQDetail.HelpValues(TxtQDetail.HelpValues.Length - 1), True)
            If MsgBox(IIf(BillNo.Trim <> "", "This quotation number is already used in invoice no. '" & BillNo & "'" & vbNewLine & vbNewLine, "") & "Do you wish to copy all goods detail of quotation in this invoice ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' An unsaved bill first gets a header row with the next id, so the copied goods
                ' rows have an SLINK to point at. InsertFlag records that the header now exists.
                If PSTabID = 0 Then
                    If InsertFlag = False Then
                        PSTabID = GetNextId(structY.Con, PSTbName, -1)
                        DBQuery(structY.Con, "INSERT INTO " & PSTbName & " (SRNO,STATUS,ENTFLAG,ALINK,BILL) VALUES (" & PSTabID & "," & NOCLR & "," & EntType & ",0,'" & TxtBILL.Text.Trim.Replace("'", "''") & "')", True, True, " SRNO=" & PSTabID)
                        DBQuery(structY.Con, "UPDATE " & PSTbName & " SET [DATE] = '" & DtDATE.SetDateInSaveFormat & "',[TRADACC] = " & TradAccId & ",[PARTY] = " & PartyID & ",[TRADENM] = '" & TxtTradAcNm.Text.Replace("'", "''") & "',[PARTYNM] = '" & TxtPartyNm.Text.Replace("'", "''") & "' WHERE [SRNO] = " & PSTabID, False, True, "")
                        InsertFlag = True
                    End If
                End If

                Dim Qry As String
                Qry = "SELECT * FROM GOrdGoods WHERE SLINK = " & TxtQDetail.HelpValues(TxtQDetail.HelpValues.Length - 1)
                Dim Com As New OleDbCommand(Qry, structY.Con)
                Dim Rea As OleDbDataReader = Com.ExecuteReader
                Dim CGSTRT, SGSTRT, SGSTAMT, IGSTRT, CGSTAMT1, IGSTAMT1, GCESSAMT, CESSRT As Double
                While Rea.Read
                    ' If a row fails, its error is shown and the remaining quotation rows are
                    ' still copied.
                    Try
                        ' When the bill type is at index 2, the full rate becomes IGST. Otherwise
                        ' the rate is split into halves for SGST and CGST, with each half rounded
                        ' to 3 decimals. For example, an 18% rate on a GTOT1 of 1000 gives 9%
                        ' each, or 90 + 90.
                        If CboBTYPE.SelectedIndex = 2 Then
                            IGSTRT = Rea!GSTRATE : IGSTAMT1 = Math.Round((Rea!GTOT1 * IGSTRT) / 100, 2)
                            SGSTRT = 0 : SGSTAMT = 0 : CGSTRT = 0 : CGSTAMT1 = 0
                        Else
                            IGSTRT = 0 : IGSTAMT1 = 0 : SGSTRT = Math.Round(Rea!GSTRATE / 2, 3) : SGSTAMT = Math.Round((Rea!GTOT1 * SGSTRT) / 100, 2)
                            CGSTRT = Math.Round(Rea!GSTRATE / 2, 3) : CGSTAMT1 = Math.Round((Rea!GTOT1 * CGSTRT) / 100, 2)
                        End If
                        GCESSAMT = Rea!CESS : CESSRT = 0
                        ' The cess rate is derived back from the amount, so a cess of 25 on 1000
                        ' gives 2.5. A GTOT1 of 0 keeps the rate at 0, avoiding a division by
                        ' zero.
                        If Rea!GTOT1 <> 0 Then CESSRT = Math.Round(GCESSAMT * 100 / (Rea!GTOT1), 2)
                        ' Each copied row is inserted with a new id and then filled by an update.
                        ' Because GDetTabID is a shared field, after the loop it holds the id of
                        ' the last copied row.
                        GDetTabID = GetNextId(structY.Con, "GGOODDET", -1)
                        DBQuery(structY.Con, "INSERT INTO GGOODDET (SRNO,FLAG,TYPE,SLINK) VALUES (" & GDetTabID & "," & GFlag & "," & GType & "," & PSTabID & ")", True, True, " SRNO=" & GDetTabID)
                        DBQuery(structY.Con, "UPDATE GGOODDET SET [DATE] = '" & DtDATE.SetDateInSaveFormat & "',[REFNO] = '" & TxtBILL.Text.Trim.Replace("'", "''") & "',[PARTY] = " & Rea!Party & ",[AGENT] = 0," _
                                & "[GOODS] = " & Rea!GOODS & ",[GNAME] = '" & Rea!GNAME.ToString.Trim.Replace("'", "''") & "',[GCODE] = '" & Rea!GCODE.ToString.Replace("'", "''") & "'," _
                                & "[UNITSTR] = '" & Rea!UNITSTR.ToString.Replace("'", "''") & "',[GSTRATE] = " & Rea!GSTRATE & "," _
                                & "[PARTYNM] = '" & Rea!PARTYNM.ToString.Replace("'", "''") & "',[QTY] = " & Rea!QTY & ",[RATE] = " & Rea!RATE & ",GTOT1 = " & Rea!GTOT1 & "," _
                                & "[GDISC] = 0,[DISCAMT] = 0,GTAXABLE = 0,TAXES = 2,TAXESTR = 'External'," _
                                & "[CGSTRT] = " & CGSTRT & ",SGSTRT = " & SGSTRT & ",IGSTRT = " & IGSTRT & ",CESSRT = " & CESSRT & "," _
                                & "CGST = " & CGSTAMT1 & ",SGST = " & SGSTAMT & ",IGST = " & IGSTAMT1 & ",CESS = " & GCESSAMT & "," _
                                & "RATEWOTAX = " & Rea!RATE & ",GROSSWOTAX = " & Rea!GTOT1 & ",AMTWITHTAX = " & Rea!GTOT1 + IGSTAMT1 + SGSTAMT + CGSTAMT1 + GCESSAMT & ",ROPT = 'R'" _
                                & " WHERE [SRNO] = " & GDetTabID, True, True, "")
                        ' Adds each copied row's quantity to the goods master for this entry type.
                        UpDtGGOODMast(Rea!Goods, Rea!qty, ADDITION, GType, Nothing)
                    Catch
                        MsgBox(Err.Description, MsgBoxStyle.Critical)
                    End Try
                End While
                ' The grid and the bill total are refreshed only once, after every row has been
                ' copied.
                Rea.Close()
                Com.Dispose()
                FillGoodsGrid()
                CalcTotBillAmt()
            End If
        End If
    End Sub


    Private Sub TxtQDetail_Leave(sender As Object, e As EventArgs) Handles TxtQDetail.Leave
        If TxtQDetail.Text.Trim <> "" Then
            btnQoutation.Visible = True
            ' Fills the supplier reference and date from the quotation header.
            TxtSupRef.Text = GetValue(structY.Con, "SELECT QNO FROM GOrdForm WHERE SRNO =" & TxtQDetail.HelpValues(TxtQDetail.HelpValues.Length - 1), True)
            DtSupp.SetDateInShowFormat(GetValue(structY.Con, "SELECT QDATE FROM GOrdForm WHERE SRNO =" & TxtQDetail.HelpValues(TxtQDetail.HelpValues.Length - 1), True), False)
        End If
    End Sub


    Private Sub CboExRtType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboExRtType.SelectedIndexChanged
        ' INR uses a per-quantity of 1. Any other type uses the piece count.
        If CboExRtType.Text = "INR" Then
            TxtPerQty.Text = 1
        Else
            TxtPerQty.Text = TxtPieces.Value
        End If
    End Sub

    Private Sub btnULed1_Click(sender As Object, e As EventArgs) Handles btnULed1.Click
        If Not IsNothing(DGrdLst.CurrentRow) Then
            Try
                ' A blank or zero party skips the ledger. Otherwise the ledger form is set to the
                ' row's party, shown, and its proceed action is run immediately. The party type is
                ' read through structC rather than structY.
                If Val(DGrdLst.CurrentRow.Cells(DgPARTY.Name).Value) > 0 Then
                    LedgerBook.OptionFlag = LedgerBook.TLEDGERBOOK
                    LedgerBook.TxtSelAcc.Text = DGrdLst.CurrentRow.Cells(DgPARTYNM.Name).Value
                    LedgerBook.SelAcId = DGrdLst.CurrentRow.Cells(DgPARTY.Name).Value
                    LedgerBook.SelAcTypeID = GetValue(structC.Con, "SELECT TYPE FROM PARTY WHERE SRNO=" & DGrdLst.CurrentRow.Cells(DgPARTY.Name).Value, True)
                    LedgerBook.LblTitle.Text = DGrdLst.CurrentRow.Cells(DgPARTYNM.Name).Value.ToString.Trim
                    LedgerBook.Show()
                    LedgerBook.BtnProceed_Click(sender, e)
                End If
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
        End If
    End Sub

    Private Sub btnEWB_Click(sender As Object, e As EventArgs) Handles btnEWB.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        ShButton = False
        EBILLEntry.CloseMe = False
        ' Purchase maps to 1, sales to 0, credit note to 2 and debit note to 3. Any other option
        ' leaves the previous EWBSUPPLYFLAG in place.
        Select Case OptionFlag
            Case OPTPURCHASE
                EBILLEntry.EWBSUPPLYFLAG = 1
            Case OPTSALES
                EBILLEntry.EWBSUPPLYFLAG = 0
            Case OPTCREDITNOTE
                EBILLEntry.EWBSUPPLYFLAG = 2
            Case OPTDEBITNOTE
                EBILLEntry.EWBSUPPLYFLAG = 3
        End Select
        ' The selected list row's SRNO is passed as the record to open.
        EBILLEntry.AmTabId = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
        EBILLEntry.Show()
    End Sub

    Private Sub CboExRtType_KeyDown(sender As Object, e As KeyEventArgs) Handles CboExRtType.KeyDown
        ' Key handling is delegated to the shared ContKyDwn routine.
        ContKyDwn(sender, e.KeyCode)
    End Sub

End Class
End Namespace
