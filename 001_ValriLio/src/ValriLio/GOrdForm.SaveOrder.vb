' Creates, edits, saves and removes order and quotation records in the GOrdForm table, with their
' goods rows in GOrdGoods. New and Mod set ModifyFlag, DTabID and PartyID and open the entry
' panel; Save then reads that shared state to decide between inserting and updating. Save always
' works on one row. A new entry first inserts a bare row, then a series of UPDATE statements on
' SRNO = DTabID fill it. Goods detail is saved after the header, and then the form returns to the
' list grid. Remove deletes the child rows before the header row.
Imports ValriLio.GstTool
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Public Class GOrdForm
    Inherits Form

#Region "Control"

    Private Sub Btnsave_Click(sender As Object, e As EventArgs) Handles Btnsave.Click
        Try
            ' A failed CheckEntry stops the save before anything is written to the database.
            If Not CheckEntry() Then Exit Sub
            If Not ModifyFlag Then
                ' Only a new entry gets a fresh id here. When modifying, DTabID keeps the value it
                ' had when the record was loaded for editing.
                DTabId = GetNextId(structY.Con, "GOrdForm", -1)
                ' The inserted row carries only the key and the entry type. Every later step is an
                ' UPDATE on that SRNO, so the row must exist first. If a later step throws, the
                ' partly filled row stays in the table.
                DBQuery(structY.Con, "INSERT INTO GOrdForm (SRNO,ENTFLAG) VALUES (" & DTabId & "," & EntType & ")", True, True, " SRNO=" & DTabId)
            End If
            Dim Query1 As String = "UPDATE GOrdForm SET "
            ' Each text value has its single quotes doubled so it stays inside the SQL literal,
            ' e.g. O'Neil becomes O''Neil. Numeric values are joined in without quotes.
            Query1 &= "[QDATE] = '" & DtQDATE.SetDateInSaveFormat & "',[QNO] = '" & TxtQno.Text.Trim.Replace("'", "''") & "',[ORDDATE] = '" & DtORDDATE.SetDateInSaveFormat & "',[ORDNO] = '" & TxtOrdNo.Text.Trim.Replace("'", "''") & "',[PARTY] = " & PartyID & ","
            Query1 &= "[DELDATE] = '" & DtDeldate.SetDateInSaveFormat & "',[VALIDTO] = '" & DtValid.SetDateInSaveFormat & "',"
            Query1 &= "[PARTYNM] = '" & TxtPartyNm.Text.Replace("'", "''") & "',[PGSTNo] = '" & Replace(PGSTNo, "'", "''") & "',[BTYPE] = " & CboBTYPE.SelectedIndex & ","
            ' Area and city are looked up in PARTY over structC.Con, not structY.Con. Appending ""
            ' turns a Nothing result into an empty string before Replace runs.
            Query1 += "[PARTYAREA] = '" & Replace(GetValue(structC.Con, "SELECT AREA FROM PARTY WHERE SRNO = " & PartyID, True) & "", "'", "''") & "',"
            Query1 += "[PARTYCT] = '" & Replace(GetValue(structC.Con, "SELECT CITY FROM PARTY WHERE SRNO = " & PartyID, True) & "", "'", "''") & "',"
            Query1 &= "[REMARK] = '" & TxtREMARK1.Text.Trim.Replace("'", "''") & "',TCTEXT = '" & TxtTC.Text.Trim.Replace("'", "''") & "',"
            Query1 &= "[TQTY] = " & TxtTotQty.Value & ",[AMOUNT] = " & TxtTOTGVAL.Value & ","
            Query1 &= "[IGST] = " & TxtTIGST.Value & ",[CGST] = " & TxtTCGST.Value & ",[SGST] = " & TxtTSGST.Value & ",CESS = " & TxtTCESS.Value & ","
            Query1 &= "[TOTAL] = " & TxtTTotal.Value
            Query1 &= " WHERE [SRNO] = " & DTabID
            DBQuery(structY.Con, Query1, True, True, "")

            ' These locals stay 0 for any charge slot whose text box is empty, so the combined
            ' UPDATE below writes 0 into that slot's reference and rate columns.
            Dim AL1ref As Integer, AL2Ref As Integer, AL3Ref As Integer, AL4ref As Integer, AL5ref As Integer
            Dim AL1igst As Double, AL2igst As Double, AL3igst As Double, AL4igst As Double, AL5igst As Double
            Dim AL1amt As Double, AL2amt As Double, AL3amt As Double, AL4amt As Double, AL5amt As Double

            ' An error anywhere in the extra-charge block only ends this block, with a message. The
            ' header written above and the steps below still run.
            Try
                ' The last HelpValues element is stored as the charge reference. The rate comes
                ' from the matching GST rate box.
                If TxtAL1.Text.Trim <> "" Then AL1ref = TxtAL1.HelpValues(TxtAL1.HelpValues.Length - 1) : Dim CRef As Int32 = TxtAL1.HelpValues(TxtAL1.HelpValues.Length - 2) : AL1igst = TxtALGSTRt1.Value
                If TxtAL2.Text.Trim <> "" Then AL2Ref = TxtAL2.HelpValues(TxtAL2.HelpValues.Length - 1) : Dim CRef2 As Int32 = TxtAL2.HelpValues(TxtAL2.HelpValues.Length - 2) : AL2igst = TxtALGSTRt2.Value
                If TxtAL3.Text.Trim <> "" Then AL3Ref = TxtAL3.HelpValues(TxtAL3.HelpValues.Length - 1) : Dim CRef3 As Int32 = TxtAL3.HelpValues(TxtAL3.HelpValues.Length - 2) : AL3igst = TxtALGSTRt3.Value
                If TxtAL4.Text.Trim <> "" Then AL4ref = TxtAL4.HelpValues(TxtAL4.HelpValues.Length - 1) : Dim CRef4 As Int32 = TxtAL4.HelpValues(TxtAL4.HelpValues.Length - 2) : AL4igst = TxtALGSTRt4.Value
                If TxtAL5.Text.Trim <> "" Then AL5ref = TxtAL5.HelpValues(TxtAL5.HelpValues.Length - 1) : Dim CRef5 As Int32 = TxtAL5.HelpValues(TxtAL5.HelpValues.Length - 2) : AL5igst = TxtALGSTRt5.Value

                ' Math.Abs makes a negative amount count as positive in the totals, e.g. -50
                ' counts as 50. The ALAMT columns below still get the signed value straight from
                ' the boxes.
                If TxtAL1.Text.Trim <> "" Then AL1amt = Math.Abs(TxtALAmt1.Value)
                If TxtAL2.Text.Trim <> "" Then AL2amt = Math.Abs(TxtALAmt2.Value)
                If TxtAL3.Text.Trim <> "" Then AL3amt = Math.Abs(TxtALAmt3.Value)
                If TxtAL4.Text.Trim <> "" Then AL4amt = Math.Abs(TxtALAmt4.Value)
                If TxtAL5.Text.Trim <> "" Then AL5amt = Math.Abs(TxtALAmt5.Value)

                ' Writes all five charge slots in one statement, including their tax amounts and
                ' the selected rounding-type index.
                DBQuery(structY.Con, "UPDATE GOrdForm SET AL1 =" & AL1ref & ",ALGRT1 =" & AL1igst & ",ALAMT1 =" & TxtALAmt1.Value & ",ALIGST1 =" & TxtALigst1.Value & ", ALSGST1 =" & TxtALsgst1.Value & ",ALCGST1 =" & TxtALcgst1.Value & ",AL2 =" & AL2Ref & ",ALGRT2 =" & AL2igst & ",ALAMT2 =" & TxtALAmt2.Value & ",ALIGST2 =" & TxtALigst2.Value & ", ALSGST2 =" & TxtALsgst2.Value & ",ALCGST2 =" & TxtALcgst2.Value & ",AL3 =" & AL3Ref & ",ALGRT3 =" & AL3igst & ",ALAMT3 =" & TxtALAmt3.Value & ",ALIGST3 =" & TxtALigst3.Value & ", ALSGST3 =" & TxtALsgst3.Value & ",ALCGST3 =" & TxtALcgst3.Value & ",AL4 =" & AL4ref & ",ALGRT4 =" & AL4igst & ",ALAMT4 =" & TxtALAmt4.Value & ",ALIGST4 =" & TxtALigst4.Value & ", ALSGST4 =" & TxtALsgst4.Value & ",ALCGST4 =" & TxtALcgst4.Value & ",AL5 =" & AL5ref & ",ALGRT5 =" & AL5igst & ",ALAMT5 =" & TxtALAmt5.Value & ",ALIGST5 =" & TxtALigst5.Value & ", ALSGST5 =" & TxtALsgst5.Value & ",ALCGST5 =" & TxtALcgst5.Value & ",ALRNDTYPE1 =" & CboALTaxRndType1.SelectedIndex & ",ALRNDTYPE2 =" & CboALTaxRndType2.SelectedIndex & ",ALRNDTYPE3 =" & CboALTaxRndType3.SelectedIndex & ",ALRNDTYPE4 =" & CboALTaxRndType4.SelectedIndex & ",ALRNDTYPE5 =" & CboALTaxRndType5.SelectedIndex & " WHERE [SRNO] = " & DTabID, True, True, "")
                Dim TotOCharges As Double = 0.0
                ' TOCHARGESTX counts only slots with a rate above 0. Example: slot 1 at 100 with
                ' an 18% rate and slot 2 at 50 with a 0% rate give 100 here, while the total below
                ' is 150.
                TotOCharges += IIf(TxtAL1.Text.Trim <> "" And AL1igst > 0, AL1amt, 0)
                TotOCharges += IIf(TxtAL2.Text.Trim <> "" And AL2igst > 0, AL2amt, 0)
                TotOCharges += IIf(TxtAL3.Text.Trim <> "" And AL3igst > 0, AL3amt, 0)
                TotOCharges += IIf(TxtAL4.Text.Trim <> "" And AL4igst > 0, AL4amt, 0)
                TotOCharges += IIf(TxtAL5.Text.Trim <> "" And AL5igst > 0, AL5amt, 0)


                ' This total adds every slot's amount, whatever its rate.
                Dim TTNTotOCharges As Double = 0.0
                TTNTotOCharges += AL1amt
                TTNTotOCharges += AL2amt
                TTNTotOCharges += AL3amt
                TTNTotOCharges += AL4amt
                TTNTotOCharges += AL5amt

                DBQuery(structY.Con, "UPDATE GOrdForm SET TOCHARGESTX=" & TotOCharges & ",TOCHARGES=" & TTNTotOCharges & " WHERE SRNO = " & DTabID, False, True, "")
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
            End Try


            DBQuery(structY.Con, "UPDATE GOrdForm SET TITLE1 = '" & TxtDearTxt.Text.Trim.Replace("'", "''") & "',SUBJECT = '" & TxtSubject.Text.Trim.Replace("'", "''") & "',TITLE2 = '" & TxtTitle2.Text.Trim.Replace("'", "''") & "' WHERE [SRNO] = " & DTabID, False, True, "")
            ' Consignee columns are written only for purchase and sale orders. For other entry
            ' types these columns are left as they were.
            If EntType = OPTPURCHASEORDER Or EntType = OPTSALEORDER Then
                DBQuery(structY.Con, "UPDATE GOrdForm SET CPARTYNM='" & TxtConNm.Text.Trim.Replace("'", "''") & "',CGSTNO='" & TxtConGSTNO.Text.Trim.Replace("'", "''") & "',CBUILDNO='" & txtCONbuildno.Text.Trim.Replace("'", "''") & "',CBUILDNM='" & TxtCONADD1.Text.Trim.Replace("'", "''") & "',CROAD='" & TxtCONADD2.Text.Trim.Replace("'", "''") & "',CAREA='" & TxtCONAREA.Text.Trim.Replace("'", "''") & "',CCITY='" & cboCONcity.Text.Trim.Replace("'", "''") & "',CPIN='" & TxtCONPIN.Text.Trim.Replace("'", "''") & "',CSTATE='" & CboCONState.Text.Trim.Replace("'", "''") & "',CEMAIL='" & TxtConEMAIL.Text.Trim.Replace("'", "''") & "' WHERE SRNO=" & DTabId, False, True, "")
                ' Stored as Y or N, taken from the same-as-company check box.
                DBQuery(structY.Con, "UPDATE GOrdForm SET CONSSAME='" & IIf(chkSameOfComp.Checked, "Y", "N") & "' WHERE SRNO = " & DTabId, False, True, "")
            End If
            DBQuery(structY.Con, "UPDATE GOrdForm SET F3TEXT='" & TxtForm3Text.Text.Trim.Replace("'", "''") & "' WHERE SRNO = " & DTabId, False, True, "")
            If ChkDirectParty.Checked Then
                ' Overwrites PARTY, PARTYNM and PGSTNo from the first header UPDATE. The direct
                ' party is stored by name and GST number with a party id of 0.
                DBQuery(structY.Con, "UPDATE GOrdForm SET  [PARTY] = 0,[PARTYNM] = '" & TxtCParty.Text.Trim.Replace("'", "''") & "',[PGSTNo] = '" & TxtCGSTNo.Text.Trim.Replace("'", "''") & "' WHERE SRNO = " & DTabID, False, True, "")
                ' Goods rows are matched to the header through SLINK = SRNO, so they carry the
                ' same party as the header.
                DBQuery(structY.Con, "UPDATE GOrdGoods SET [PARTY] = 0,[PARTYNM] = '" & TxtCParty.Text.Trim.Replace("'", "''") & "' WHERE [SLINK] = " & DTabID, False, True, "")
            Else
                DBQuery(structY.Con, "UPDATE GOrdGoods SET [PARTY] = " & PartyID & ",[PARTYNM] = '" & TxtPartyNm.Text.Replace("'", "''") & "' WHERE [SLINK] = " & DTabID, False, True, "")
            End If
            ' Goods rows are saved only after the header row is complete. The grid row is then
            ' refreshed, controls are disabled and the list is shown. An exception before this
            ' point skips these steps and leaves the entry panel open.
            SaveGoodsDetail()
            UpdtDgRow(0, Nothing)
            DisableCtrl()
            BackToGrid()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        If DemoFlag Then
            ' New orders are blocked only when the grid count is strictly above MaxDemoRowCount.
            If xGridRowCnt > MaxDemoRowCount Then
                MsgBox("You can not add more orders in demo !", MsgBoxStyle.Information)
                DGrdLst.Focus()
                Exit Sub
            End If
        End If
        Try
            ClearText(Me, PnlEntry)
            ClearText(Me, PnlGoodsEnt)
            ClearText(Me, PnlGoodsEnt)
            ClearText(Me, PnlGoodGrid)
            ClearText(Me, PnlGTotal)

            ClearText(Me, PnlAddLs)

            ' Each extra-charge slot is preset from the setup array's default charge entries.
            TxtAL1.SetHelpValue(GstTool.GSetupArr(GDEFAL1))
            TxtAL2.SetHelpValue(GstTool.GSetupArr(GDEFAL2))
            TxtAL3.SetHelpValue(GstTool.GSetupArr(GDEFAL3))
            TxtAL4.SetHelpValue(GstTool.GSetupArr(GDEFAL4))
            TxtAL5.SetHelpValue(GstTool.GSetupArr(GDEFAL5))

            ' rowid points one past the last grid row, and colid points at the order-date column.
            rowid = DGrdLst.RowCount
            colid = DGrdLst.Columns(DDgORDDATE.Name).Index
            ' With DTabID 0 and ModifyFlag False set below, Save will insert a new row.
            DTabID = 0
            PartyID = 0
            LblPGstNo.Text = ""
            DgGoodsDet.Rows.Clear()
            LblGSTRate.Text = ""
            LblUnit.Text = ""
            ChkDirectParty.Checked = False

            If EntType = OPTQUOTATION Then
                ' The next number is the highest stored number for this entry type plus one. With
                ' no rows, Val gives 0, so numbering starts at 1. The sort is on the number the
                ' text holds, so "10" comes before "9". With a pad of 4, "0012" gives "0013".
                DtQDATE.SetDateInShowFormat(DateTodayStr, False) : TxtQno.Text = Val(GetValue(structY.Con, "SELECT TRIM(QNO) FROM GOrdForm WHERE ENTFLAG=" & EntType & " ORDER BY VAL(QNO) DESC", True)) + 1
                ' A pad of 0 or less leaves the number unpadded.
                If GstTool.GSetupArr(GBILLPAD) > 0 Then TxtQno.Text = Padl(TxtQno.Text, GstTool.GSetupArr(GBILLPAD), "0"c)
                ' Quotations take their terms text from one setup entry; the orders branch below
                ' takes it from another.
                TxtTC.Text = GstTool.GSetupArr(GQTCTEXT)
            Else
                ' Same numbering rule as quotations, but using ORDNO for the current entry type.
                DtORDDATE.SetDateInShowFormat(DateTodayStr, False) : TxtOrdNo.Text = Val(GetValue(structY.Con, "SELECT TRIM(ORDNO) FROM GOrdForm WHERE ENTFLAG=" & EntType & " ORDER BY VAL(ORDNO) DESC", True)) + 1
                If GstTool.GSetupArr(GBILLPAD) > 0 Then TxtOrdNo.Text = Padl(TxtOrdNo.Text, GstTool.GSetupArr(GBILLPAD), "0"c)
                TxtTC.Text = GstTool.GSetupArr(GOTCTEXT)
            End If
            chkSameOfComp.Checked = True
            TxtForm3Text.Text = ""

            ' Clearing the quantity grid sits in its own empty Try so a failure there cannot stop
            ' the rest of the setup.
            Try
                DgQtyDet.Rows.Clear()
            Catch
            End Try
            DisableCtrlG()
            LblTitle.ForeColor = Color.DarkGreen
            ModifyFlag = False : GModifyFlag = False
            PnlEntry.Visible = True
            PnlEntry.BringToFront()
            Pnlgrid.Enabled = False
            ' The bill type can be chosen only on a new entry; Mod disables it.
            CboBTYPE.Enabled = True
            DtORDDATE.Focus()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' ModifyFlag True makes Save update the row loaded by ShowRecord instead of inserting one.
    ''' </summary>
    Private Sub BtnMod_Click(sender As Object, e As EventArgs) Handles BtnMod.Click
        Try
            ModifyFlag = True : LblTitle.ForeColor = Color.Maroon
            If Not IsNothing(DGrdLst.CurrentCell) Then
                ' With no current cell, the previous rowid and colid are kept.
                rowid = DGrdLst.CurrentCell.RowIndex : colid = DGrdLst.CurrentCell.ColumnIndex
            End If
            ' Goods panels start disabled when modifying, unlike New.
            PnlEntry.Visible = True : PnlGoodsEnt.Enabled = False : PnlGoodGrid.Enabled = False : PnlEntry.BringToFront() : Pnlgrid.Enabled = False
            CboBTYPE.Enabled = False
            Try
                DgQtyDet.Rows.Clear()
            Catch
            End Try
            ShowRecord()
            DtORDDATE.Focus()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub BtnRem_Click(sender As Object, e As EventArgs) Handles BtnRem.Click
        Try
            ' Two confirmations are needed, and each defaults to No.
            If MsgBox("Do you Really Wish to Remove this Record ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                If MsgBox("A R E   Y O U   S U R E ? ", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                    ' With no current row, this line throws and the empty Catch ends the handler
                    ' before anything is deleted.
                    DTabID = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
                    ' Quantity detail rows are deleted only when the quantity-detail button is
                    ' visible. Goods rows and the header row are then removed.
                    If BtnQtyDet.Visible Then DBQuery(structY.Con, "DELETE FROM GOrdQTYDET WHERE SLINK = " & DTabID, False, True, "")
                    DBQuery(structY.Con, "DELETE FROM GOrdGoods WHERE SLINK = " & DTabID, True, True, "")
                    DBQuery(structY.Con, "DELETE FROM GOrdForm WHERE SRNO = " & DTabID, True, True, "")
                    rowid = DGrdLst.CurrentRow.Index
                    ' The grid row is removed only after the database deletes. An error in any
                    ' delete is swallowed, with no message, and focus still returns to the list.
                    DGrdLst.Rows.RemoveAt(rowid)
                    DisableCtrl()
                End If
            End If
        Catch
        End Try
        DGrdLst.Focus()
    End Sub

#End Region

End Class
End Namespace
