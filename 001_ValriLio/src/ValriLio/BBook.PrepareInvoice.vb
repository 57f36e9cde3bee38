' Turns the current book entry into a sales invoice row in the GSALE table of the year-appropriate
' database, either creating a new bill or rewriting the one already linked. The click handler
' saves the invoice data first, checks rounding and date order, takes the next bill number and row
' id, then fills the row through a long UPDATE followed by several smaller ones. It writes the
' invoice id and bill number back to BBOOK and to xBillID/xBillNo, so a repeated click updates the
' same bill. For years after 2018 it also posts party and sales-account balances and a ledger
' entry, then saves up to seven goods lines.
Imports System.Data.OleDb
Imports myGTOOL.imsTools
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Public Class BBook
    Inherits System.Windows.Forms.Form

#Region "Invoice Section"

    Private Sub btnPrepareInvoice_Click(sender As Object, e As EventArgs) Handles btnPrepareInvoice.Click
        Dim Con As New OleDbConnection
        Try
            btnSaveInvData_Click(sender, e)
            ' Style 4 + 256 gives Yes/No buttons with No as the default, so pressing Enter cancels
            ' for an unrounded net such as 1234.56.
            If txtNet.Value <> Math.Round(txtNet.Value, 0) Then
                If MsgBox("Net Invoice value " & txtNet.Value & " is not rounded off ! Would you like to Continue ?", 4 + 16 + 32 + 256, Nothing) = vbNo Then
                    cboRndType.Focus()
                    Exit Sub
                End If
            End If


            ' Years after 2021 use structY's connection, earlier years structNY's; every GSALE
            ' read and write below goes through this one connection.
            Con = If(CurrYear > 2021, structY.Con, structNY.Con)
            Dim dd As String = GetValue(Con, "SELECT MAX(VAL(DATE)) FROM GSALE", True)
            ' Both dates are in save format and compared as numbers through Val, so an entry dated
            ' before the latest GSALE date is refused.
            If Val(InvoiceDate.SetDateInSaveFormat) < Val(dd) Then
                MsgBox("Invoice last generated on date " & SetDateInShowFormat(dd) & " Which is higher than Entered " & InvoiceDate.Text & "  Date", MsgBoxStyle.Exclamation, "DATE NOT ALLOWED")
                InvoiceDate.Focus()
                Exit Sub
            End If

            Dim IID As Integer = 0
            Dim BillNo As String = ""
            Dim PartyAn As String = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & GSetupArr(GSALEAC), True)
            If InvoiceDate.Text = "" Or InvoiceDate.Text = "__/__/____" Then InvoiceDate.Text = DtDate.Text
            ' A zero xBillID means no bill exists yet for this entry; otherwise the stored id and
            ' number are reused and no new row is inserted.
            If xBillID = 0 Then
                Try
                    ' Only rows with ENTFLAG = 1 count, so a placeholder row inserted but never
                    ' completed does not take a number. Val(...) + 1 turns a top bill of "41" into
                    ' "42"; the catch retries without the VAL(BILL)>0 filter.
                    BillNo = Val(GetValue(Con, "SELECT TRIM(BILL) FROM GSALE WHERE ENTFLAG = 1 AND VAL(BILL)>0 ORDER BY VAL(BILL) DESC", True)) + 1
                Catch
                    BillNo = Val(GetValue(Con, "SELECT TRIM(BILL) FROM GSALE WHERE ENTFLAG = 1 ORDER BY VAL(BILL) DESC", True)) + 1
                End Try
                If GSetupArr(GBILLPAD) > 0 Then BillNo = Padl(BillNo, GSetupArr(GBILLPAD), "0")
                IID = GetNextID(Con, "GSALE", -1)
                ' Only SRNO and STATUS are set here; the UPDATE below fills every other column of
                ' this placeholder row.
                DBQuery(Con, "INSERT INTO GSALE (SRNO,STATUS) VALUES (" & IID & "," & 1 & ")", True, True, " SRNO=" & IID)
                AddCnt += 1
            Else
                IID = xBillID
                BillNo = xBillNo
            End If

            Dim DiscPer As Double = 0
            If txtGross.Value > 0 Then DiscPer = (txtDiscount.Value * 100) / txtGross.Value
            Dim State As String = GetValue(structC.Con, "SELECT STATE FROM PARTY WHERE SRNO = " & PartyID, True)

            Dim GoodsByNetYesNo As String = ""
            ' Composite registration ("X" or "Y") makes the row a Bill of supply with INVCTYPE 2;
            ' anything else is a Tax Invoice with INVCTYPE 1.
            If CompArr(CREGCOMPOSITE) = "X" Or CompArr(CREGCOMPOSITE) = "Y" Then
                GoodsByNetYesNo = "[INVCTYPE] = 2, [INVCTYPESTR] = 'Bill of supply', [OINVCTYPE] = '',[CATEGORY] = 1,"
            Else
                GoodsByNetYesNo = "[INVCTYPE] = 1, [INVCTYPESTR] = 'Tax Invoice', [OINVCTYPE] = '',[CATEGORY] = 1,"
            End If
            ' Party state "GUJARAT" (trimmed, upper-cased) sets BTYPE 1 IntraState, any other
            ' state BTYPE 2 InterState. CGST, SGST and IGST come from txtStax, txtSCess and
            ' txtSShe. Each text value has single quotes doubled before being joined into the SQL.
            DBQuery(Con, "UPDATE GSALE SET [DATE] = '" & InvoiceDate.SetDateInSaveFormat.Replace("'", "''") & "'," & "[BILL] = '" & BillNo.Replace("'", "''") & "'," & "[TRADACC] = " & GSetupArr(GSALEAC).ToString & "," & "[PARTY] = " & PartyID & "," & "[AGENT]=0" & "," & "[TRADENM] = '" & PartyAn.Replace("'", "''") & "'," & "[PARTYNM] = '" & CboParty.Text.Replace("'", "''") & "'," & "[AGENTNM]=''" & "," & "[PARTYAREA] = '" & CStr(GetValue(structC.Con, "SELECT AREA FROM PARTY WHERE SRNO = " & PartyID, True)).Replace("'", "''") & "'," & "[PARTYCT] = '" & CStr(GetValue(structC.Con, "SELECT CITY FROM PARTY WHERE SRNO = " & PartyID, True)).Replace("'", "''") & "'," & "[PSTATE] = '" & State.Replace("'", "''") & "'," & "[BTYPE] = " & IIf(State.ToString.Trim.ToUpper = "GUJARAT", 1, 2) & ",[BTYPESTR] = '" & IIf(State.ToString.Trim.ToUpper = "GUJARAT", "IntraState", "InterState") & "'," & "[OPID] = 0,[OPNAME] = ''," &
              "GOODSYN = 0," & GoodsByNetYesNo & "[ORDNO] = '', [ORDDT] = '" & GPurcSale.DtORDDT.SetDateInSaveFormat.Replace("'", "''") & "'," & "[CHNO] = '" & "" & "',[CHDATE] = '" & GPurcSale.DtCHDATE.SetDateInSaveFormat.Replace("'", "''") & "'," & "[DUE] = '" & GPurcSale.DtDue.SetDateInSaveFormat.Replace("'", "''") & "',TermsDays = 0," & "[Transmod] = '',[DtSupply] = '" & InvoiceDate.SetDateInSaveFormat.Replace("'", "''") & "',[VehicleNo] = ''," & "[SHIPDET] = 'Y',[SPARTY]=0,[SPARTYNM] = '',[SGSTNo] = ''," & "[SBUILDNO] = '',[SBUILDNM]='',[SROAD]=''," & "[SAREA]='',[SCITY]='',[SPIN]=''," & "[SSTATE]='',EXDATE = '',EXNO = '',EXFORMAT = 'B2B'," & "[GSTRATE] = 0,EREFNO='',ERDATE = ''," & "[GROSSAMT] = " & txtGross.Value & ",[DISCAMT] = " & txtDiscount.Value & ",[AMTAFTDISC] = " & txtAfterDisc.Value & ",[CGST] = " & txtStax.Value & ",[SGST] = " & Me.txtSCess.Value & "," & "[IGST] = " & Me.txtSShe.Value & ",[CESS] = 0,[RNDOFF] = " & txtRndOff.Value & ",[AMOUNT] = " & Me.txtNet.Value & ",[REMARK] = '" & txtBillRemark.Text.Trim.Replace("'", "''") & "'" & " WHERE [SRNO] = " & IID, True, True, "")

            Dim preBillPost As String = ""
            Try
                Dim RetValue As String = ""
                Try
                    RetValue = GSetupArr(GBPREFIX)
                    ' With the month and separator options on, prefix "INV", a March date and bill
                    ' "42" give "INV03/42" followed by the postfix.
                    If SetupArr(SGINVPFXMONTH) = 1 Then RetValue = RetValue & AutoRunK.padleft(GetMon(InvoiceDate.Text, False), 2, "0")
                    If SetupArr(SGINVPFXSEPTR) = 1 Then RetValue = RetValue & "/"
                    RetValue = RetValue & BillNo
                    RetValue += GSetupArr(GBPOSTFIX)
                Catch
                    ' If building the month or separator part throws, the plain prefix & bill &
                    ' postfix form is used; the outer catch leaves preBillPost empty.
                    RetValue = GSetupArr(GBPREFIX) & BillNo & GSetupArr(GBPOSTFIX)
                End Try
                preBillPost = RetValue
            Catch
            End Try

            DBQuery(Con, "UPDATE GSALE SET [PREBILLPOST]='" & preBillPost.Trim.Replace("'", "''") & "' WHERE [SRNO] = " & IID, False, True, "")
            ' Maps the combo index to a stored code: 0 gives 4, 1 gives 0, 2 gives 1, 3 gives 2,
            ' and any other index gives 3.
            DBQuery(Con, "UPDATE GSALE SET [RNDTYPE] = " & IIf(cboRndType.SelectedIndex = 0, 4, IIf(cboRndType.SelectedIndex = 1, 0, IIf(cboRndType.SelectedIndex = 2, 1, IIf(cboRndType.SelectedIndex = 3, 2, 3)))) & " WHERE [SRNO] = " & IID, True, True, "")
            DBQuery(Con, "UPDATE GSALE SET [BCTYPE] = 1, BCSRNO = " & BBookID & " WHERE [SRNO] = " & IID, True, True, "")
            DBQuery(Con, "UPDATE GSALE SET [BILLVERIFY] = " & IIf(chkBillVerify.Checked = True, 1, 0) & " WHERE [SRNO] = " & IID, True, True, "")
            ' ENTFLAG is set only after the other columns, and the bill-number query above counts
            ' only flagged rows.
            DBQuery(Con, "UPDATE GSALE SET [ENTFLAG] = 1 WHERE [SRNO] = " & IID, True, True, "")
            Dim PGST As String = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & PartyID, False)
            ' A blank party GST number turns the B2B format written earlier into B2C.
            DBQuery(Con, "UPDATE GSALE SET [PGSTNo] = '" & PGST.Trim.Replace("'", "''") & "', [EXFORMAT] = '" & IIf(PGST.Trim <> "", "B2B", "B2C") & "' WHERE [SRNO] = " & IID, False, True, "")
            DBQuery(Con, "UPDATE GSALE SET CMONTH = " & GetMon(InvoiceDate.Text, False) & ", [TRADETYPE] = " & T_SALES & ", [PARTYTYPE] = " & T_CUSTOMER & " WHERE [SRNO] = " & IID, True, True, "")

            ' Linking the bill back to BBOOK, together with xBillID/xBillNo below, makes a later
            ' click take the update path instead of inserting again.
            DBQuery(structY.Con, "UPDATE BBOOK SET [BILLID] = " & IID & ", BILLNO='" & BillNo.Replace("'", "''") & "' WHERE [SRNO] = " & BBookID, True, True, "")

            xBillID = IID
            xBillNo = BillNo

            '''For Ledger
            If CurrYear > 2018 Then
                ' When OptionFlag is T_PURCHASE the sales account is debited and the party
                ' credited; otherwise the party is debited and the sales account credited, each by
                ' the net amount.
                If OptionFlag = T_PURCHASE Then
                    PostEntToBal(GSetupArr(GSALEAC), DEBIT, ADDITION, txtNet.Value)
                    PostEntToBal(PartyID, CREDIT, ADDITION, txtNet.Value)
                Else
                    PostEntToBal(PartyID, DEBIT, ADDITION, txtNet.Value)
                    PostEntToBal(GSetupArr(GSALEAC), CREDIT, ADDITION, txtNet.Value)
                End If

                ' New Object(9) gives ten slots, indexed by the L* constants, which PostToLedg
                ' reads; the entry links back to the GSALE row through LLINK.
                Dim VarPassingArray As Object = New Object(9) {}
                VarPassingArray(LDATE) = InvoiceDate.SetDateInSaveFormat
                VarPassingArray(LADATE) = VarPassingArray(LDATE)
                VarPassingArray(LDBACC) = PartyID
                VarPassingArray(LAMNT) = txtNet.Value
                VarPassingArray(LREFNO) = BillNo
                VarPassingArray(LCRACC) = GSetupArr(GSALEAC)
                VarPassingArray(LREMARK) = ""
                VarPassingArray(LLINK) = IID
                PostToLedg(VarPassingArray, False, L_GSALE)
            End If

            ' The whole discount goes with the first goods line that is saved, then prevDisc is
            ' reset to 0 so later lines carry none.
            Dim prevDisc As Double = txtDiscount.Value
            If GoodsID1 > 0 And txtAmt1.Value > 0 Then SaveGoodsRec(IID, BillNo, GoodsID1, TxtGoodsNm1.Text, txtAmt1.Value, txtGCat1.Text, 1, -1, prevDisc, Con) : prevDisc = 0
            If GoodsID2 > 0 And txtAmt2.Value > 0 Then SaveGoodsRec(IID, BillNo, GoodsID2, TxtGoodsNm2.Text, txtAmt2.Value, txtGCat2.Text, 1, -1, prevDisc, Con) : prevDisc = 0
            If GoodsID3 > 0 And txtAmt3.Value > 0 Then SaveGoodsRec(IID, BillNo, GoodsID3, TxtGoodsNm3.Text, txtAmt3.Value, txtGCat3.Text, 1, -1, prevDisc, Con) : prevDisc = 0
            If GoodsID4 > 0 And txtAmt4.Value > 0 Then SaveGoodsRec(IID, BillNo, GoodsID4, TxtGoodsNm4.Text, txtAmt4.Value, txtGCat4.Text, 1, -1, prevDisc, Con) : prevDisc = 0
            If GoodsID5 > 0 And txtAmt5.Value > 0 Then
                ' With a LAN count, quantity is the count and rate is amount divided by count, so
                ' 1000 over 4 gives 250; without one, quantity 1 and rate -1 are passed.
                If txtLANCount.Value > 0 Then
                    SaveGoodsRec(IID, BillNo, GoodsID5, TxtGoodsNm5.Text, txtAmt5.Value, txtGCat5.Text, txtLANCount.Text, txtAmt5.Value / txtLANCount.Value, prevDisc, Con)
                Else
                    SaveGoodsRec(IID, BillNo, GoodsID5, TxtGoodsNm5.Text, txtAmt5.Value, txtGCat5.Text, 1, -1, prevDisc, Con)
                End If
                prevDisc = 0
            End If
            If GoodsID6 > 0 And txtAmt6.Value > 0 Then SaveGoodsRec(IID, BillNo, GoodsID6, TxtGoodsNm6.Text, txtAmt6.Value, txtGCat6.Text, 1, -1, prevDisc, Con) : prevDisc = 0
            ' Line seven alone takes quantity and rate from its own text boxes.
            If GoodsID7 > 0 And txtAmt7.Value > 0 Then SaveGoodsRec(IID, BillNo, GoodsID7, TxtGoodsNm7.Text, txtAmt7.Value, txtGCat7.Text, txtQty7.Text, txtRate7.Text, prevDisc, Con) : prevDisc = 0

            MsgBox("Invoice with Bill No. " & BillNo & " Prepared Successfully ", 64)

            btnPrepareInvoice.Enabled = False
            btnSaveInvData.Enabled = False
            ' Both buttons are disabled before leaving the invoice view, so the same entry cannot
            ' be submitted again from it.
            btnExitInvoice_Click(sender, e)

        Catch ex As Exception
            ' Any exception from the steps above ends here as a message box; no later step runs.
            MsgBox(Err.Description, vbInformation, "Error")
        End Try
    End Sub

#End Region

End Class
End Namespace
