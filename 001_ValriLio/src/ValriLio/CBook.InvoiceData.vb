' Handles the invoice panel of the CBook form. It prices the goods lines, works out tax, round-off
' and net totals, and writes them to the CBook row whose SRNO is CBookID. The two install buttons
' and the round-type combo fill line amounts or settings, and each then calls CalBillValue to
' refresh tax, gross and net in the text boxes. The exit button may run the save, stores the
' verify flag, updates the current grid row and returns focus to the payment-type panel.
' SaveGoodsRec writes one goods detail row with 18 percent tax split by the party's state, unless
' CompArr(CREGCOMPOSITE) is X or Y.
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Public Class CBook
    Inherits Form

    Private Sub btnSaveInvData_Click(sender As Object, e As EventArgs) Handles btnSaveInvData.Click
        ' If a HelpValues lookup throws (a line with an amount but no goods chosen), the error is
        ' shown and nothing is saved, so no GoodsID of an earlier invoice is written.
        Try
            ' A line's goods ID is read from its goods control only when that line's amount is
            ' above zero. Otherwise it is set to 0, so a zero or negative amount line saves no
            ' goods.
            If txtAmt1.Value() > 0 Then
                GoodsID1 = TxtGoodsNm1.HelpValues(6)
            Else
                GoodsID1 = 0
            End If
            If txtAmt2.Value() > 0 Then
                GoodsID2 = TxtGoodsNm2.HelpValues(6)
            Else
                GoodsID2 = 0
            End If
            If txtAmt3.Value() > 0 Then
                GoodsID3 = TxtGoodsNm3.HelpValues(6)
            Else
                GoodsID3 = 0
            End If
            If txtAmt4.Value() > 0 Then
                GoodsID4 = TxtGoodsNm4.HelpValues(6)
            Else
                GoodsID4 = 0
            End If
            If txtAmt5.Value() > 0 Then
                GoodsID5 = TxtGoodsNm5.HelpValues(6)
            Else
                GoodsID5 = 0
            End If
            If txtAmt6.Value() > 0 Then
                GoodsID6 = TxtGoodsNm6.HelpValues(6)
            Else
                GoodsID6 = 0
            End If
            If txtAmt7.Value() > 0 Then
                GoodsID7 = TxtGoodsNm7.HelpValues(6)
            Else
                GoodsID7 = 0
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Exit Sub
        End Try

        DBQuery(structY.Con, "UPDATE CBook SET [GOODSID1] = " & GoodsID1 & ",[GOODSID2] = " & GoodsID2 & ",[GOODSID3] = " & GoodsID3 & ",[GOODSID4] = " & GoodsID4 & ",[GOODSID5] = " & GoodsID5 & ",[GOODSID6] = " & GoodsID6 & ",[GCAT1] = " & txtGCat1.Value() & ",[GCAT2] = " & txtGCat2.Value() & ",[GCAT3] = " & txtGCat3.Value() & ",[GCAT4] = " & txtGCat4.Value() & ",[GCAT5] = " & txtGCat5.Value() & ",[GCAT6] = " & txtGCat6.Value() & ",[GAMT1] = " & txtAmt1.Value() & ",[GAMT2] = " & txtAmt2.Value() & ",[GAMT3] = " & txtAmt3.Value() & ",[GAMT4] = " & txtAmt4.Value() & ",[GAMT5] = " & txtAmt5.Value() & ",[GAMT6] = " & txtAmt6.Value() & ",[GTAXAMT1] = " & txtTaxAmt1.Value() & ",[GTAXAMT2] = " & txtTaxAmt2.Value() & ",[GTAXAMT3] = " & txtTaxAmt3.Value() & ",[GTAXAMT4] = " & txtTaxAmt4.Value() & ",[GTAXAMT5] = " & txtTaxAmt5.Value() & ",[GTAXAMT6] = " & txtTaxAmt6.Value() & ",[GTOTAMT1] = " & txtTotAmt1.Value() & ",[GTOTAMT2] = " & txtTotAmt2.Value() & ",[GTOTAMT3] = " & txtTotAmt3.Value() & ",[GTOTAMT4] = " & txtTotAmt4.Value() & ",[GTOTAMT5] = " & txtTotAmt5.Value() & ",[GTOTAMT6] = " & txtTotAmt6.Value() & ",[GGROSS] = " & txtGross.Value() & ",[GDISC] = " & txtDiscount.Value() & ",[GLESS] = " & txtGLess.Value() & ",[GADD] = " & txtGAdd.Value() & ",[GRNDOFF] = " & txtRndOff.Value() & ",[GNETAMT] = " & txtNet.Value() & ",[ADISC] = " & txtAfterDisc.Value() & ",[TOTTAX] = " & txtTotTax.Value() & ",[STAX] = " & txtStax.Value() & ",[SECESS] = " & txtSCess.Value() & ",[SSHE] = " & txtSShe.Value() & ",[VAT] = " & txtVat.Value() & ",[AVAT] = " & txtAVat.Value() & ",[ISBILLGEN] = " & IIf(chkInvPrepare.Checked, 1, 0) & " WHERE [SRNO] = " & CBookID, True, True, "")
        ' The round type is stored as the combo's SelectedIndex. This is the same index
        ' CalBillValue passes to BBook.CalRndOffVal.
        DBQuery(structY.Con, "UPDATE CBook SET [RNDTYPE] = " & cboRndType.SelectedIndex & " WHERE [SRNO] = " & CBookID, True, True, "")
        DBQuery(structY.Con, "UPDATE CBook SET [BILLVERIFY] = " & IIf(chkBillVerify.Checked, 1, 0) & " WHERE [SRNO] = " & CBookID, True, True, "")
        DBQuery(structY.Con, "UPDATE CBook SET [BILLDATE] = " & InvoiceDate.SetDateInSaveFormat() & " WHERE [SRNO] = " & CBookID, True, True, "")

    End Sub
    ''' <summary>
    ''' Saving is offered only while the save button is enabled. The verify flag is written either
    ''' way, so closing the panel always keeps the checkbox state.
    ''' </summary>
    Private Sub btnExitInvoice_Click(sender As Object, e As EventArgs) Handles btnExitInvoice.Click
        If btnSaveInvData.Enabled Then
            If MsgBox("Would you like to Save Invoice Data ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then btnSaveInvData_Click(sender, e)
        End If

        DBQuery(structY.Con, "UPDATE CBook SET [BILLVERIFY] = " & IIf(chkBillVerify.Checked, 1, 0) & " WHERE [SRNO] = " & CBookID, True, True, "")
        Try
            ' The current grid row is brought in line with the saved verify flag, and is
            ' recoloured for that accountant mode. If there is no current row, the exception is
            ' swallowed and the panel still closes.
            DGrdLst.Rows(DGrdLst.CurrentRow.Index).Cells(DgBillVerify.Name).Value = IIf(chkBillVerify.Checked, 1, 0)
            If IsGARROLINAccountant Then SetGridColor(DGrdLst.CurrentRow.Index)
        Catch ex As Exception
        End Try

        ' The invoice panel is hidden and the payment-type panel is enabled and focused, handing
        ' control back to it.
        pnlInvoice.Visible = False
        pnlPayType.Enabled = True
        pnlPayType.Focus()
    End Sub

    ''' <summary>
    ''' Writes one goods detail row linked to PSTabId. A row holding only the ID, flag, type and
    ''' link is inserted first and then filled by later UPDATEs. A GRate of -1 means no rate was
    ''' given, and the amount is used as the rate.
    ''' </summary>
    Private Sub SaveGoodsRec(PSTabId As Integer, BillNo As String, Goodsid As Integer, GoodsName As String, GAmt As Double, CatStr As String, Optional GQty As Double = 1, Optional GRate As Double = -1, Optional Gdisc As Double = 0)
        If GRate = -1 Then GRate = IIf(GRate = -1, GAmt, GRate)
        Dim ID As String = GetNextId(structY.Con, "GGOODDET", -1)
        DBQuery(structY.Con, "INSERT INTO GGOODDET (SRNO,FLAG,TYPE,SLINK) VALUES (" & ID & "," & Transactions.BILL_OUT & "," & Transactions.G_OUT & "," & PSTabId & ")", True, True, " SRNO=" & ID)
        ' The party's state is read from the structC connection and decides how the tax is split.
        ' The row itself goes through structY.
        Dim xState As String = GetValue(structC.Con, "SELECT STATE FROM PARTY WHERE SRNO = " & PartyID, True)
        Dim xTot, xTaxStr, xGST, xCess As Double
        ' The taxable total is quantity times rate, less the discount. Example: quantity 2, rate
        ' 500, discount 0 gives 1000.
        xTot = GQty * GRate
        xTot = xTot - Gdisc
        Dim xCGSTRT, xCGST, xSGSTRT, xSGST, xIGSTRT, xIGST, xCESSRT As Double
        xTaxStr = 0
        xGST = 0
        xCess = 0

        xCGSTRT = 0
        xCGST = 0
        xSGSTRT = 0
        xSGST = 0
        xIGSTRT = 0
        xIGST = 0
        xCESSRT = 0
        xCESS = 0
        ' When the composite flag is X or Y, every rate and amount stays 0 and the row carries no
        ' tax.
        If CompArr(CREGCOMPOSITE) = "X" Or CompArr(CREGCOMPOSITE) = "Y" Then
            xCGSTRT = 0 : xCGST = 0 : xSGSTRT = 0 : xSGST = 0 : xIGSTRT = 0 : xIGST = 0 : xCESSRT = 0 : xCESS = 0
        Else
            ' The 18 percent total is rounded to two places with banker's rounding. For a party in
            ' Gujarat it splits into 9 percent CGST and 9 percent SGST; for any other state it all
            ' goes to IGST. For a total of 1000 this gives 90 plus 90, or 180 IGST, and AMTWITHTAX
            ' is 1180 either way.
            xTaxStr = 18
            xGST = Math.Round(xTot * xTaxStr / 100, 2, MidpointRounding.ToEven)
            If xState.Trim.ToUpper = "GUJARAT" Then
                xCGSTRT = 9
                xCGST = Math.Round(xTot * xCGSTRT / 100, 2, MidpointRounding.ToEven)
                xSGSTRT = 9
                xSGST = Math.Round(xTot * xSGSTRT / 100, 2, MidpointRounding.ToEven)
                xIGSTRT = 0
                xIGST = 0
            Else
                xCGSTRT = 0
                xCGST = 0
                xSGSTRT = 0
                xSGST = 0
                xIGSTRT = 18
                xIGST = Math.Round(xTot * xIGSTRT / 100, 2, MidpointRounding.ToEven)
            End If
        End If
        ' DISCAMT is written as 0 here and then replaced with Gdisc by a later update. GTAXABLE
        ' and GROSSWOTAX hold the total after the discount.
        DBQuery(structY.Con, "UPDATE GGOODDET SET [DATE] = '" & DtDate.SetDateInSaveFormat & "',[REFNO] = '" & Replace(BillNo, "'", "''") & "',[PARTY] = " & PartyID & ",[AGENT] = 0,[GOODS] = " & Goodsid & ",[GNAME] = '" & Replace(GoodsName, "'", "''") & "',[GCODE] = '" & GetValue(structC.Con, "SELECT [GCODE] FROM GGOODS WHERE SRNO = " & Goodsid, True) & "'," & "[UNITSTR] = 'Nos.',[GSTRATE] = " & xTaxStr & "," & "[PARTYNM] = '" & Replace(TxtParty.Text, "'", "''") & "',[QTY] = " & GQty & ",[RATE] = " & GRate & ",GTOT1 = " & xTot & "," & "[GDISC] = " & 0 & ",[DISCAMT] = " & 0 & ",GTAXABLE = " & xTot & ",TAXES = 2, TAXESTR = 'External'," & "CGSTRT = " & xCGSTRT & ",SGSTRT = " & xSGSTRT & ",IGSTRT = " & xIGSTRT & ",CESSRT = 0," & "CGST = " & xCGST & ",SGST = " & xSGST & ",IGST = " & xIGST & ",CESS = 0," & "RATEWOTAX = " & GRate & ",GROSSWOTAX = " & xTot & ",AMTWITHTAX = " & xTot + xGST & "" & " WHERE [SRNO] = " & ID, True, True, "")
        DBQuery(structY.Con, "UPDATE GGOODDET SET REMARK = '" & Replace(CatStr, "'", "''") & "' WHERE SRNO = " & ID, False, True, "")
        DBQuery(structY.Con, "UPDATE GGOODDET SET ROPT = 'R' WHERE SRNO = " & ID, False, True, "")
        DBQuery(structY.Con, "UPDATE GGOODDET SET BALNO = '', DESNO = '' WHERE [SRNO] = " & ID, False, True, "")
        DBQuery(structY.Con, "UPDATE GGOODDET SET DISCAMT = " & Gdisc & " WHERE [SRNO] = " & ID, True, True, "")
        ' The goods master update runs last, with the goods ID, the quantity and the ADDITION and
        ' BILL_OUT transaction codes.
        UpDtGGOODMast(Goodsid, GQty, Transactions.ADDITION, Transactions.BILL_OUT, Nothing)
    End Sub
    ''' <summary>
    ''' Colours the party-name cell of grid row xId from the row's tax-type value: 3, 2 and 1 take
    ''' the back colours of the matching radio buttons. Val turns text that is not a number into 0,
    ''' which falls through to the no-mark colour.
    ''' </summary>
    Private Sub SetTaxTypeColor(xId As Integer)
        Select Case CInt(Val(DGrdLst.Rows(xId).Cells(DgTaxType.Name).Value.ToString.Trim))
            Case 3
                DGrdLst.Rows(xId).Cells(DgPARTYNM.Name).Style.BackColor = rdWithoutTax.BackColor
            Case 2
                DGrdLst.Rows(xId).Cells(DgPARTYNM.Name).Style.BackColor = rdWithVAT.BackColor
            Case 1
                DGrdLst.Rows(xId).Cells(DgPARTYNM.Name).Style.BackColor = rdWithTax.BackColor
            Case Else
                DGrdLst.Rows(xId).Cells(DgPARTYNM.Name).Style.BackColor = rdNoMark.BackColor
        End Select
    End Sub

    Private Sub btnRefreshColor_Click(sender As Object, e As EventArgs) Handles btnRefreshColor.Click
        ' Passing -1 to SetGridColor is used here to refresh the colours of the grid.
        SetGridColor(-1)
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim TotAmt As Double = 0
        ' When unchecked, the amount is 0 and the category is blank.
        xCatStr = ""
        If iChkEROC.Checked Then
            Dim xY = MsgBox("EASYGST INSTALLATION" & vbCrLf & vbCrLf &
            "Press 'Y' for Multi-user" & vbCrLf &
            "Press 'N' for Single User" & vbCrLf &
            "Press 'Cancel' for Popular", MsgBoxStyle.YesNoCancel)
            If xY = MsgBoxResult.Yes Then
                TotAmt = 8900
                xCatStr = "MULTI-USER"
            ElseIf xY = MsgBoxResult.No Then
                TotAmt = 4900
                xCatStr = "SINGLE-USER"
            ElseIf xY = MsgBoxResult.Cancel Then
                TotAmt = 3900
                xCatStr = "POPULAR"
            End If
        End If
        txtAmt3.Text = TotAmt
        txtGCat3.Text = xCatStr
        CalBillValue()
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim TotAmt As Double = 0
        xCatStr = ""
        If ichkeXbrl.Checked Then
            ' Only Yes and No set a price. Cancel leaves the amount at 0 and the category blank.
            Dim xY = MsgBox("VALRILIO INSTALLATION" & vbCrLf & vbCrLf &
                            "Press 'Y' for Multi-user" & vbCrLf &
                            "Press 'N' for Single User", MsgBoxStyle.YesNoCancel)
            If xY = MsgBoxResult.Yes Then
                TotAmt = 9900
                xCatStr = "MULTI-USER"
            ElseIf xY = MsgBoxResult.No Then
                TotAmt = 6900
                xCatStr = "SINGLE-USER"
            End If
        End If
        txtAmt4.Text = TotAmt
        txtGCat4.Text = xCatStr
        CalBillValue()
    End Sub
    Private Sub cboRndType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboRndType.SelectedIndexChanged
        CalBillValue()
    End Sub
    ''' <summary>
    ''' Recomputes every tax and total box from the line amounts and the party's state. Each line's
    ''' tax and the total tax come from GetST_VAT_TaxVal.
    ''' </summary>
    Private Sub CalBillValue()
        Dim xState As String = GetValue(structC.Con, "SELECT STATE FROM PARTY WHERE SRNO = " & PartyID, True)
        txtTaxAmt1.Text = GetST_VAT_TaxVal(txtAmt1.Value(), xState)
        txtTaxAmt2.Text = GetST_VAT_TaxVal(txtAmt2.Value(), xState)
        txtTaxAmt3.Text = GetST_VAT_TaxVal(txtAmt3.Value(), xState)
        txtTaxAmt4.Text = GetST_VAT_TaxVal(txtAmt4.Value(), xState)
        txtTaxAmt5.Text = GetST_VAT_TaxVal(txtAmt5.Value(), xState)
        txtTaxAmt6.Text = GetST_VAT_TaxVal(txtAmt6.Value(), xState)
        txtTaxAmt7.Text = GetST_VAT_TaxVal(txtAmt7.Value(), xState)

        txtGross.Text = txtAmt1.Value() + txtAmt2.Value() + txtAmt3.Value() + txtAmt4.Value() + txtAmt5.Value() + txtAmt6.Value()
        ' Example: lines of 1000 and 500 with a discount of 100 give a gross of 1500 and 1400
        ' after discount. Tax is then worked out on 1400.
        txtAfterDisc.Text = txtGross.Value() - txtDiscount.Value()
        txtTotTax.Text = GetST_VAT_TaxVal(txtAfterDisc.Value(), xState)
        ' Round-off is recalculated only for a non-zero round type. At index 0 the box keeps
        ' whatever value it holds, and that value is still added into net below.
        If cboRndType.SelectedIndex <> 0 Then
            Dim RndData As Double = (txtAfterDisc.Value() + txtTotTax.Value() - txtGLess.Value() + txtGAdd.Value())
            txtRndOff.Text = ConvTextToDecimal(BBook.CalRndOffVal(RndData, cboRndType.SelectedIndex), txtRndOff.DecimalsPlaces, False, False)
        End If
        ' Net is the amount after discount, plus tax, minus the less amount, plus the add amount,
        ' plus the round-off.
        txtNet.Text = txtAfterDisc.Value() + txtTotTax.Value() - txtGLess.Value() + txtGAdd.Value() + txtRndOff.Value()
    End Sub

    ''' <summary>
    ''' Shows the address button and fills the address boxes only for a customer with a positive
    ''' PartyID. The button is hidden first, so any other party leaves it hidden and the boxes
    ''' untouched.
    ''' </summary>
    Private Sub ShowAddressDet()
        Try
            btnPartyAddress.Visible = False
            If TxtParty.Text.Trim <> "" Then
                If PartyID > 0 And PType = Transactions.T_CUSTOMER Then
                    btnPartyAddress.Visible = True
                    Dim Cmd As OleDb.OleDbCommand = Nothing
                    Dim Rs As OleDb.OleDbDataReader = Nothing
                    Cmd = New OleDb.OleDbCommand("SELECT * FROM Party WHERE SRNO=" & PartyID, structC.Con)
                    Rs = Cmd.ExecuteReader
                    ' Only the first row for the party is read. The boxes are filled only if the
                    ' query returned a row.
                    Rs.Read()
                    If Rs.HasRows Then
                        txtbuildno.Text = Rs!BUILDNO.ToString
                        TxtADD1.Text = Rs!ADD1.ToString
                        TxtADD2.Text = Rs!ADD2.ToString
                        TxtAREA.Text = Rs!AREA.ToString
                        cbocity.Text = Rs!CITY.ToString
                        TxtPIN.Text = Rs!PIN.ToString
                        TxtTELEX.Text = Rs!TELEX.ToString
                        TxtPAGER.Text = Rs!PAGER.ToString
                        TxtEMAIL.Text = Rs!EMAIL.ToString
                        TxtPHONE.Text = Rs!PHONE.ToString
                        txtESrNo.Text = Rs!D1.ToString
                        txtxVSrNo.Text = Rs!D2.ToString
                        CboState.Text = Rs!STATE.ToString
                    End If
                    Dim con As OleDb.OleDbConnection = Nothing
                    ' DisposeCmd gets the command and reader with a Nothing connection, so the
                    ' shared structC connection is not passed in.
                    DisposeCmd(Cmd, Rs, con)
                End If
            End If
        Catch ex As Exception
            ' Any failure while reading the address is shown in a message box and leaves the form
            ' as it stands.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
End Namespace
