' Saves, starts, opens for editing and removes advance entries, keeping a GADVANCE header row and
' a GADVNDET detail row per entry. A new entry first inserts bare rows under fresh ids and then
' fills them by UPDATE. An edited entry first calls AdvanceReverseEff and then rewrites the same
' rows. Each save also posts tax journal vouchers through AutoJVAccount and stores their ids on
' the header. TabId, ModifyFlag, PartyID, AdvAcID and the voucher ids are form-level state shared
' by these handlers, so btnMod must set TabId before a save rewrites that row.
Namespace ValriLio
Partial Public Class GAdvance
    Inherits System.Windows.Forms.Form

    Private Sub BTNSAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnsave.Click
        Try
            ' If validation fails, the handler exits before any database write.
            If CheckAdvance() = False Then Exit Sub
            If ModifyFlag = False Then
                ' A new entry inserts only the key columns here; the UPDATE below writes every
                ' other field, so both paths end in the same statement.
                TabId = GetNextId(structY.Con, "GADVANCE")
                DBQuery(structY.Con, "INSERT INTO GADVANCE (SRNO,ENTFLAG) VALUES (" & TabId & "," & EntFlag & ")")
                DTabid = GetNextId(structY.Con, "GADVNDET")
                ' The detail row's TYPE depends on the entry kind: G_IN when EntFlag is
                ' ENTADVANCE_PAID, G_OUT for any other flag.
                DBQuery(structY.Con, "INSERT INTO GADVNDET (SRNO,SLINK,TYPE) VALUES (" & DTabid & "," & TabId & "," & IIf(EntFlag = ENTADVANCE_PAID, G_IN, G_OUT) & ")")
            Else
                ' When editing, TabId still holds the grid row chosen in btnMod, so the earlier
                ' effects are reversed and the existing header row is overwritten.
                AdvanceReverseEff()
            End If
            ' BTYPE, TAXES and CATEGORY are stored as the one-based combo index. GOODSYN is 0 for
            ' unknown, 1 for goods and 2 otherwise. GNAME takes the free description when the kind
            ' is unknown. Party area and city are read from the PARTY table at save time rather
            ' than from the form.
            DBQuery(structY.Con, "UPDATE GADVANCE SET " & _
                    "[DOCDATE] = '" & DtDATE.SetDateInSaveFormat & "'," & _
                    "[DOCNO] = '" & TxtDocNo.Text.Trim.Replace("'", "''") & "'," & _
                    "[ORDNO] = '" & TxtORDNO.Text.Trim.Replace("'", "''") & "'," & _
                    "[ORDDT] = '" & DtORDDT.SetDateInSaveFormat & "'," & _
                    "[BTYPE] = " & CboBTYPE.SelectedIndex + 1 & "," & _
                    "[BTYPESTR] = '" & CboBTYPE.Text & "'," & _
                    "[PARTY] = " & PartyID & "," & _
                    "[PARTYNM] = '" & TxtPartyNm.Text.Replace("'", "''") & "'," & _
                    "[ADVAC] = " & AdvAcID & "," & _
                    "[ADVNM] = '" & TxtAdvanceAc.Text.Replace("'", "''") & "'," & _
                    "[PARTYAREA] = '" & Replace(GetValue(structC.Con, "SELECT AREA FROM PARTY WHERE SRNO = " & PartyID) & "", "'", "''") & "'," & _
                    "[PARTYCT] = '" & Replace(GetValue(structC.Con, "SELECT CITY FROM PARTY WHERE SRNO = " & PartyID) & "", "'", "''") & "'," & _
                    "[PAYTYPE] = '" & PaymentType & "'," & _
                    "[BKCSNAME] = ''," & _
                    "[BCSRNO]=" & BCSrno & "," & _
                    "[GSTRATE] = " & TxtGSTRate.Value & "," & _
                    "[AMOUNT] = " & TxtAMOUNT.Value & "," & _
                    "[CAMT] = " & TxtCGST.Value & "," & _
                    "[SAMT] = " & TxtSGST.Value & "," & _
                    "[IAMT] = " & TxtIGST.Value & "," & _
                    "[CSAMT] = " & TxtRCESS.Value & "," & _
                    "[TOTAL] = " & TxtTOTAL.Value & "," & _
                    "[REMARK] = '" & TxtREMARK1.Text.Trim.Replace("'", "''") & "'," & _
                    "[GOODSYN] = " & IIf(RdUnknown.Checked = True, 0, IIf(RdGd.Checked = True, 1, 2)) & "," & _
                    "[TAXES] = " & CboTAXES1.SelectedIndex + 1 & "," & _
                    "[CATEGORY] = " & CboCategory.SelectedIndex + 1 & "," & _
                    "[GNAME] = '" & IIf(RdUnknown.Checked, TxtDescr.Text.Trim.Replace("'", "''"), TxtGoodsNm.Text.Trim.Replace("'", "''")) & "'" & _
                    " WHERE [SRNO] = " & TabId)
            ' This inner Try reports a failed goods update but does not stop the save, so the rate
            ' update and the vouchers below still run.
            Try
                If (RdGd.Checked = True) Or (RdServ.Checked = True) Then
                    ' The goods id is the last element of the help lookup's values.
                    GoodsID = TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1)
                    DBQuery(structY.Con, "UPDATE GADVNDET SET " & _
                            "[DATE] = '" & DtDATE.SetDateInSaveFormat & "'," & _
                            "[REFNO] = '" & TxtDocNo.Text.Trim.Replace("'", "''") & "'," & _
                            "[PARTY] = " & PartyID & "," & _
                            "[GOODS] = " & GoodsID & "," & _
                            "[GNAME] = '" & TxtGoodsNm.Text.Replace("'", "''") & "'," & _
                            "[GCODE] = '" & GetValue(structC.Con, "SELECT [GCODE] FROM GGOODS WHERE SRNO = " & GoodsID) & "'," & _
                            "[UNITSTR] = '" & GetValue(structC.Con, "SELECT [UTYPESTR] FROM GGOODS WHERE SRNO = " & GoodsID) & "'," & _
                            "[GSTRATE] = " & TxtGSTRate.Value & "," & _
                            "[PARTYNM] = '" & TxtPartyNm.Text.Replace("'", "''") & "'," & _
                            "[QTY] = " & TxtQTY.Value & "," & _
                            "[RATE] = " & TxtRATE.Value & "," & _
                            "GTOT1 = " & TxtAMOUNT.Value & "," & _
                            "GTAXABLE = " & TxtAMOUNT.Value & "," & _
                            "TAXES = " & CboTAXES1.SelectedIndex + 1 & "," & _
                            "TAXESTR = '" & CboTAXES1.Text & "'," & _
                            "CGST = " & TxtCGST.Value & "," & _
                            "SGST = " & TxtSGST.Value & "," & _
                            "IGST = " & TxtIGST.Value & "," & _
                            "CESS = " & TxtRCESS.Value & "," & _
                            "RATEWOTAX = " & TxtIntrTaxRt1.Value & "," & _
                            "GROSSWOTAX = " & TxtIntrTaxAmt1.Value & "," & _
                            "AMTWITHTAX = " & TxtAmtTax1.Value & _
                            "" & _
                            " WHERE [SRNO] = " & TabId)
                End If
            Catch ex As Exception
                ' GCODE and UNITSTR are read from GGOODS for the selected goods id.
                MsgBox(Err.Description)
            End Try
            ' The tax rates are written in their own statement, so they are stored whether or not
            ' goods or a service was picked.
            DBQuery(structY.Con, "UPDATE GADVNDET SET " & _
                    "[IGSTRT] = " & TxtIGSTRate.Value & "," & _
                    "[SGSTRT] = " & TxtSGSTRate.Value & "," & _
                    "[CGSTRT] = " & TxtCGSTRate.Value & " WHERE [SRNO] = " & TabId, ErrMsgFlag:=False)
            ' The advance account is the second AutoJVAccount argument in this branch and the
            ' first in the other, so the two branches post in opposite directions. This branch
            ' applies only to paid entries whose category index is not 1.
            If (EntFlag = ENTADVANCE_PAID) And (CboCategory.SelectedIndex <> 1) Then
                ' With BTYPE index 1, only the IGST voucher is posted. Any other index posts the
                ' SGST and CGST pair instead, and the cess voucher is posted in both cases. For
                ' example, index 1 assigns IJVid only, and SJVid and CJVid keep whatever values
                ' they already held.
                If (CboBTYPE.SelectedIndex = 1) Then
                    IJVid = AutoJVAccount(GstTool.INPUTIGSTAC, AdvAcID, TxtIGST.Value)
                Else
                    SJVid = AutoJVAccount(GstTool.INPUTSGSTAC, AdvAcID, TxtSGST.Value)
                    CJVid = AutoJVAccount(GstTool.INPUTCGSTAC, AdvAcID, TxtCGST.Value)
                End If
                CessJVid = AutoJVAccount(GstTool.INPUTCESSAC, AdvAcID, TxtRCESS.Value)
            Else
                If (CboBTYPE.SelectedIndex = 1) Then
                    IJVid = AutoJVAccount(AdvAcID, GstTool.OUTPUTIGSTAC, TxtIGST.Value)
                Else
                    SJVid = AutoJVAccount(AdvAcID, GstTool.OUTPUTSGSTAC, TxtSGST.Value)
                    CJVid = AutoJVAccount(AdvAcID, GstTool.OUTPUTCGSTAC, TxtCGST.Value)
                End If
                CessJVid = AutoJVAccount(AdvAcID, GstTool.OUTPUTCESSAC, TxtRCESS.Value)
            End If
            ' The voucher ids and BCLinkId are stored on the header row so they stay tied to this
            ' entry.
            DBQuery(structY.Con, "UPDATE GADVANCE SET IJVid = " & IJVid & ",SJVid = " & SJVid & ",CJVid = " & CJVid & ",CESSJVid = " & CessJVid & ",BCLINK = " & BCLinkId & " WHERE [SRNO] = " & TabId)
            ' Val takes the leading number of the combo text, so "12.5 abc" saves 12.5.
            DBQuery(structY.Con, "UPDATE GADVANCE SET APRATE = " & Val(CboAPRate.Text) & " WHERE SRNO = " & TabId, ErrMsgFlag:=False)
            ' With no payment type, the form stays open and either returns to the grid after an
            ' edit or starts a fresh entry. Otherwise the form closes after saving.
            If PaymentType = "" Then
                FillGrid()
                If ModifyFlag Then
                    BackToGrid()
                Else
                    BTNNEW_Click(sender, e)
                End If
            Else
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Resets the entry panel for a new record and hides the grid. rowid is set to the grid's row
    ''' count and colid to the DOCDATE column.
    ''' </summary>
    Private Sub BTNNEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Try
            ClearText(Me)
            rowid = DGrdLst.RowCount
            colid = DGrdLst.Columns(DDgDOCDATE.Name).Index
            TabId = 0
            GoodsID = 0
            ' When BCLinkId is nonzero, the party, document number and date are kept rather than
            ' reset.
            If BCLinkId = 0 Then
                PartyID = 0
                BCSrno = 0
                ' The next document number is the highest numeric DOCNO for this EntFlag plus one,
                ' so a highest value of "41" gives 42.
                TxtDocNo.Text = Val(GetValue(structY.Con, "SELECT TRIM(DOCNO) FROM GADVANCE WHERE ENTFLAG = " & EntFlag & " ORDER BY VAL(DOCNO) DESC")) + 1
                DtDATE.SetDateInShowFormat(DateTodayStr)
            End If
            LblPGstNo.Text = ""
            lblPplace.Text = ""
            CboTAXES1.SelectedIndex = 1
            CboBTYPE.Enabled = True
            LblTitle.ForeColor = Color.DarkGreen
            TxtAdvanceAc.SetHelpValue(GstTool.ADVANCERECEIVEDSALESAC)
            TxtAdvanceAc.SetHelpValue(AdvAcID)
            ' GSetupArr holds a one-based type, so subtracting 1 gives the combo index. This
            ' matches saving BTYPE as SelectedIndex + 1.
            CboBTYPE.SelectedIndex = GstTool.GSetupArr(GstTool.GINVBTYPE) - 1
            ModifyFlag = False
            PnlEntry.Visible = True
            PnlEntry.BringToFront()
            Pnlgrid.Visible = False
            DtDATE.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the form as editing and loads the selected grid row through ShowRecord.
    ''' </summary>
    Private Sub btnMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMod.Click
        Try
            ModifyFlag = True
            If Not IsNothing(DGrdLst.CurrentCell) Then
                rowid = DGrdLst.CurrentCell.RowIndex
                colid = DGrdLst.CurrentCell.ColumnIndex
            End If
            TabId = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
            ShowRecord()
            DtDATE.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Deletion needs two Yes answers, and No is the default button on both prompts.
    ''' </summary>
    Private Sub btnRem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRem.Click
        Try
            DGrdLst.Focus()
            If MsgBox("Do you Really Wish to Remove this Record ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Delete Confirmation") = MsgBoxResult.Yes Then
                If MsgBox("A R E   Y O U   S U R E ? ", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Delete Confirmation") = MsgBoxResult.Yes Then
                    TabId = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
                    ' Effects are reversed before the rows are deleted: details first by SLINK,
                    ' then the header by SRNO.
                    AdvanceReverseEff()
                    DBQuery(structY.Con, "DELETE FROM GADVNDET WHERE SLINK = " & TabId)
                    DBQuery(structY.Con, "DELETE FROM GADVANCE WHERE SRNO = " & TabId)
                    rowid = DGrdLst.CurrentRow.Index
                    DGrdLst.Rows.RemoveAt(rowid)
                    ' Any exception in this handler is swallowed with no message, and the grid
                    ' still gets focus afterwards.
                    DisableCtrl()
                End If
            End If
        Catch ex As Exception

        End Try
        DGrdLst.Focus()
    End Sub

End Class
End Namespace
