' Saves, reposts or removes the cash or bank receipt tied to a sale record, and handles smaller
' form events for account type, year selection, key routing and A5 challan printing. On save, an
' existing receipt is found through the sale's BLINK and BCFLAG columns. It is first undone from
' the party and bank balances and from the ledger, then deleted when it is removed or moved to the
' other book. A new or reused BBook or CBook row is then filled, posted to balances and ledger,
' and linked through an IPAID row. The sale's clearance status and link columns are rewritten
' after that. Every save that gets past the error handler ends by returning the form to its grid
' through the same routine the clear button uses.
Imports ValriLio.Tool
Imports System.Data.SqlClient
Imports ValriLio.Transactions
Imports mySWTOOL.melraRel.ToolModule
Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    Private Sub btnTransSave_Click(sender As Object, e As EventArgs) Handles btnTransSave.Click


        ' Holds the SRNO of the linked BBOOK or CBOOK row. It stays zero until it is read from the
        ' sale or assigned a new id, and it is the key that every later book, ledger and IPAID
        ' statement uses.
        Dim OBTabID As Integer = 0
        ' True when no existing book row can be reused, so the posting block must insert a fresh
        ' row before updating it. It is false only when a linked row exists and is kept.
        Dim AddNewFlag As Boolean = False

        Try
            If ModifyFlag = True Then
                ' BLINK on the sale points to its receipt row; zero means no receipt is linked.
                OBTabID = GetValue(structY.Con, "SELECT BLINK FROM GSALE WHERE SRNO = " & PSTabID, False)

                If OBTabID > 0 Then
                    ' BCFLAG 1 selects the bank book; any other value, including the 2 written for
                    ' cash, selects the cash book.
                    Dim CTable As String = IIf(GetValue(structY.Con, "SELECT BCFLAG FROM GSALE WHERE SRNO = " & PSTabID, False) = 1, "BBOOK", "CBOOK")

                    ' The link may point at a row that no longer exists; in that case a new row is
                    ' made instead of updating nothing.
                    If GetValue(structY.Con, "SELECT SRNO FROM " & CTable & " WHERE SRNO = " & OBTabID, False) > 0 Then
                        Dim PtyID As Integer = GetValue(structY.Con, "SELECT PARTY FROM " & CTable & " WHERE SRNO = " & OBTabID, False)
                        Dim BkID As Integer = GetValue(structY.Con, "SELECT BANK FROM " & CTable & " WHERE SRNO = " & OBTabID, False)
                        ' The reversal uses the amount stored on the row, not the amount now
                        ' typed. Changing 500 to 800 subtracts 500 here, and the later posting
                        ' adds 800.
                        Dim PAmt As Double = GetValue(structY.Con, "SELECT PAMOUNT FROM " & CTable & " WHERE SRNO = " & OBTabID, False)
                        ' These mirror the ADDITION postings at 73-74 and 97-98. Without them, a
                        ' re-save would count the amount twice in the party and bank balances.
                        ' They run only when the amount is removed or posted again below.
                        If chkRemoveRecord.Checked Or (CheckBox1.Checked And TxtClrBank1.Text.Trim <> "" And TxtClrAmt1.Value > 0) Then
                            PostEntToBal(PtyID, CREDIT, SUBTRACT, PAmt)
                            PostEntToBal(BkID, DEBIT, SUBTRACT, PAmt)
                            LedgBackEff(IIf(CTable = "BBOOK", L_BANK, L_CASH), OBTabID)
                        End If

                        ' The row is deleted when removal is ticked or the receipt moves to the other book.
                        If chkRemoveRecord.Checked = True Or (CheckBox1.Checked And TxtClrBank1.Text.Trim <> "" And TxtClrAmt1.Value > 0 And (CTable = "BBOOK") <> RdNBank.Checked) Then
                            ' Example of a move: the old row is in BBOOK but Cash is now chosen,
                            ' so the comparison is True <> False and the row goes. The matching
                            ' IPAID row and the sale's link are cleared with it.
                            DBQuery(structY.Con, "DELETE FROM " & CTable & " WHERE SRNO = " & OBTabID, True, True, "")
                            ' BOPT 1 marks a bank receipt and 2 a cash receipt, matching the
                            ' values written when the IPAID row is created.
                            DBQuery(structY.Con, "DELETE FROM IPAID WHERE GFLAG = 'Y' AND FLAG = " & IPFlag & " AND BOPT = " & IIf(CTable = "BBOOK", 1, 2) & " AND [BLINK] = " & OBTabID, True, True, "")
                            DBQuery(structY.Con, "UPDATE GSALE SET BLINK = 0 WHERE SRNO = " & PSTabID, True, True, "")
                            AddNewFlag = True
                        End If

                    Else
                        AddNewFlag = True
                    End If
                Else
                    AddNewFlag = True
                End If

            Else
                AddNewFlag = True
            End If

        Catch
            ' Any failure while reading or undoing the old receipt stops the save before anything
            ' new is posted, and the grid is not refreshed.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Exit Sub
        End Try

        If CheckBox1.Checked = True Then ' Said that the Invoice amount will receive.....
            ' With removal ticked, the old receipt is only undone above and nothing is posted
            ' again.
            If TxtClrBank1.Text.Trim <> "" And TxtClrAmt1.Value > 0 And chkRemoveRecord.Checked = False Then
                ' The last element of the lookup's HelpValues is used as the bank or cash account
                ' id; zero or less skips all posting.
                Dim BkID As Integer = TxtClrBank1.HelpValues(TxtClrBank1.HelpValues.Length - 1)
                If BkID > 0 Then
                    Dim ExChk As Integer = GetValue(structC.Con, "SELECT EXTYPE FROM PARTY WHERE SRNO=" & PartyID, False)
                    ' Maps the party's EXTYPE to the book's EXTYPE: 1 gives 3, 2 gives 2, 3 gives
                    ' 1, 5 gives 4, and any other value gives 0.
                    Dim EXTYPEID As Integer = IIf(ExChk = 1, 3, IIf(ExChk = 2, 2, IIf(ExChk = 3, 1, IIf(ExChk = 5, 4, 0))))
                    If RdNBank.Checked = True Then
                        If AddNewFlag = True Then
                            ' The new row is inserted with only its key, account and flag. The
                            ' updates that follow fill it, and they run the same way for a reused
                            ' row.
                            OBTabID = GetNextId(structY.Con, "BBook", -1)
                            DBQuery(structY.Con, "INSERT INTO BBook (SRNO,BANK,FLG) VALUES (" & OBTabID & "," & BkID & "," & BPAYSLIP_CRECEIVED & ")", False, True, " SRNO=" & OBTabID)
                            ' SLIPNO takes characters 9-10, 4-5 and 1-2 of the date text, in that
                            ' order; for text shaped like 25/03/2024 that gives 240325.
                            DBQuery(structY.Con, "UPDATE BBook SET [DATE] = '" & DtDATE.SetDateInSaveFormat & "',[ADATE] = '" & DtDATE.SetDateInSaveFormat & "',[SLIPNO] = '" & Mid(DtDATE.Text, 9, 2) & Mid(DtDATE.Text, 4, 2) & Mid(DtDATE.Text, 1, 2) & "' WHERE [SRNO] = " & OBTabID, False, True, "")
                        End If
                        ' BTYPE stores the combo index minus one, so the first item saves -1 and
                        ' no selection saves -2.
                        DBQuery(structY.Con, "UPDATE BBook SET [CHQNO] = '" & Replace(TxtCHQNO.Text, "'", "''") & "',[PARTY] = " & PartyID & ",[TYPE] = " & PartyTypeID & " ,[PARTYNM] = '" & Replace(TxtPartyNm.Text, "'", "''") & "',[PARTYPTY] = '" & IIf(PartyTypeID = T_SUPPLIER, "Supplier", "Customer") & "'," _
                         & "[PAMOUNT] = " & TxtClrAmt1.Value & ",[AMOUNT] = " & TxtClrAmt1.Value & "," _
                         & "[OBANK] = '" & Replace(TxtOBANK.Text.Trim, "'", "''") & "',[OCITY] = '" & Replace(cboOcity.Text.Trim, "'", "''") & "',[REMARK] = '" & Replace(txtclrRem.Text.Trim, "'", "''") & "'," _
                         & "EXTYPE = " & EXTYPEID & ",BTYPE = " & CboBTYPE.SelectedIndex - 1 & "" _
                         & " WHERE [SRNO] = " & OBTabID, False, True, "")
                        ' Clearance is F when the received amount covers the invoice and P when it
                        ' is partial. IPENDAMT is invoice minus received, so 1000 and 400 give
                        ' 600, and an overpayment of 1200 gives -200.
                        DBQuery(structY.Con, "UPDATE BBOOK SET INVCLR='" & IIf(TxtClrAmt1.Value >= TxtAMOUNT.Value, "F", IIf(TxtClrAmt1.Value > 0, "P", "N")) & "',IPENDAMT=" & TxtAMOUNT.Value - TxtClrAmt1.Value & " WHERE SRNO = " & OBTabID, False, True, "")
                        DBQuery(structY.Con, "UPDATE BBOOK SET CMONTH = " & GetMon(DtDATE.Text, False) & " WHERE [SRNO] = " & OBTabID, False, True, "")

                        ' The receipt posts as a credit to the party and a debit to the account,
                        ' the same pair the modify path subtracts.
                        PostEntToBal(PartyID, CREDIT, ADDITION, TxtClrAmt1.Value())
                        PostEntToBal(BkID, DEBIT, ADDITION, TxtClrAmt1.Value())
                        ' Ten slots, addressed by the index constants. LLINK carries the book row
                        ' id, the same id later passed to LedgBackEff when this receipt is undone.
                        Dim LedgEnt(9) As Object
                        LedgEnt(LDATE) = DtDATE.SetDateInSaveFormat
                        LedgEnt(LADATE) = ""
                        LedgEnt(LDBACC) = BkID
                        LedgEnt(LAMNT) = TxtClrAmt1.Value()
                        LedgEnt(LREFNO) = TxtCHQNO.Text.Trim
                        LedgEnt(LCRACC) = PartyID
                        LedgEnt(LREMARK) = txtclrRem.Text.Trim
                        LedgEnt(LLINK) = OBTabID
                        PostToLedg(LedgEnt, False, L_BANK)
                    Else
                        ' The cash book gets no slip number, other bank, city or invoice clearance
                        ' columns; only the shared fields are written.
                        If AddNewFlag = True Then
                            OBTabID = GetNextId(structY.Con, "CBook", -1)
                            DBQuery(structY.Con, "INSERT INTO CBook (SRNO,BANK,FLG) VALUES (" & OBTabID & "," & BkID & "," & BPAYSLIP_CRECEIVED & ")", True, True, " SRNO=" & OBTabID)
                            DBQuery(structY.Con, "UPDATE CBook SET [DATE] = '" & DtDATE.SetDateInSaveFormat & "',[ADATE] = '" & DtDATE.SetDateInSaveFormat & "' WHERE [SRNO] = " & OBTabID, True, True, "")
                        End If
                        DBQuery(structY.Con, "UPDATE CBook SET [CHQNO] = '" & Replace(TxtCHQNO.Text, "'", "''") & "',[PARTY] = " & PartyID & ",[TYPE] = " & PartyTypeID & " ,[PARTYNM] = '" & Replace(TxtPartyNm.Text, "'", "''") & "',[PARTYPTY] = '" & IIf(PartyTypeID = T_SUPPLIER, "Supplier", "Customer") & "'," _
                         & "[PAMOUNT] = " & TxtClrAmt1.Value & ",[AMOUNT] = " & TxtClrAmt1.Value & "," _
                         & "[REMARK] = '" & Replace(txtclrRem.Text.Trim, "'", "''") & "'," _
                         & "EXTYPE = " & EXTYPEID & ",BTYPE = " & CboBTYPE.SelectedIndex - 1 & "" _
                         & " WHERE [SRNO] = " & OBTabID, True, True, "")
                        DBQuery(structY.Con, "UPDATE CBOOK SET CMONTH = " & GetMon(DtDATE.Text, False) & " WHERE [SRNO] = " & OBTabID, False, True, "")
                        PostEntToBal(PartyID, CREDIT, ADDITION, TxtClrAmt1.Value())
                        PostEntToBal(BkID, DEBIT, ADDITION, TxtClrAmt1.Value())
                        Dim LedgEnt(9) As Object
                        LedgEnt(LDATE) = DtDATE.SetDateInSaveFormat
                        LedgEnt(LADATE) = ""
                        LedgEnt(LDBACC) = BkID
                        LedgEnt(LAMNT) = TxtClrAmt1.Value()
                        LedgEnt(LREFNO) = TxtCHQNO.Text.Trim
                        LedgEnt(LCRACC) = PartyID
                        LedgEnt(LREMARK) = txtclrRem.Text.Trim
                        LedgEnt(LLINK) = OBTabID
                        ' Posted to the cash ledger, matching the L_CASH choice in the reversal.
                        PostToLedg(LedgEnt, False, L_CASH)
                    End If

                    ' Looks for the IPAID row that already links this sale to this book row, so
                    ' repeated saves reuse one row instead of adding another.
                    IPAIDTabID = GetValue(structY.Con, "SELECT SRNO FROM IPAID WHERE GFLAG='Y' AND SLINK = " & PSTabID & " AND BOPT=" & IIf(RdNBank.Checked = True, 1, 2) & " AND BLINK=" & OBTabID, False)
                    If IPAIDTabID = 0 Then
                        IPAIDTabID = GetNextId(structY.Con, "IPAID", -1)
                        DBQuery(structY.Con, "INSERT INTO IPAID (SRNO,FLAG,SLINK,BOPT,BOPTID,BLINK,GFLAG) VALUES (" & IPAIDTabID & "," & IPFlag & "," & PSTabID & "," & IIf(RdNBank.Checked = True, 1, 2) & "," & BkID & "," & OBTabID & ",'Y')", False, True, " SRNO=" & IPAIDTabID)
                        ' Invoice number and date are written only when the row is created.
                        ' INVDATE takes the date text as shown, while DATE below uses the save
                        ' format.
                        DBQuery(structY.Con, "UPDATE IPAID SET INVNO = '" & Replace(TxtBILL.Text.Trim, "'", "''") & "',INVDATE = '" & DtDATE.Text & "' WHERE [SRNO] = " & IPAIDTabID, False, True, "")
                    End If

                    DBQuery(structY.Con, "UPDATE IPAID SET [PARTYNM] = '" & Replace(TxtCParty.Text, "'", "''") & "',[PARTYPTY] = '" & IIf(PartyTypeID = T_SUPPLIER, "Supplier", "Customer") & "',[TYPESTR] = 'Invioce Amount',[TYPE] = 1,[DATE] = '" & DtDATE.SetDateInSaveFormat & "', AMOUNT=" & TxtClrAmt1.Value() & " WHERE [SRNO] = " & IPAIDTabID, False, True, "")
                    ' Example: an invoice of 1000 with 400 received sets PARTCLR, CLRAMT 400,
                    ' PENDAMT 600 and STATUSSTR P. Receiving 1000 or more sets FULLYCLR and F.
                    DBQuery(structY.Con, "UPDATE GSALE SET [STATUS] = " & IIf(TxtClrAmt1.Value >= TxtAMOUNT.Value, FULLYCLR, IIf(TxtClrAmt1.Value > 0, PARTCLR, NOCLR)) & ",[CLRAMT] = " & TxtClrAmt1.Value & ", [PENDAMT] = " & TxtAMOUNT.Value - TxtClrAmt1.Value & ",[STATUSSTR]='" & IIf(TxtClrAmt1.Value >= TxtAMOUNT.Value, "F", IIf(TxtClrAmt1.Value > 0, "P", "")) & "' WHERE [SRNO] = " & PSTabID, False, True, "")
                    ' Writes the link the modify path reads on the next save; BCFLAG 1 means bank
                    ' and 2 means cash.
                    DBQuery(structY.Con, "UPDATE GSALE SET BLINK = " & OBTabID & ",BCFLAG=" & IIf(RdNBank.Checked = True, 1, 2) & " WHERE SRNO = " & PSTabID, False, True, "")

                End If
            End If
        End If
        ' Runs whether or not anything was posted, refreshing the grid row and totals.
        Call BtnClrBank_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Handles both radio buttons, so one switch fires it twice: once for the button cleared and
    ''' once for the one set.
    ''' </summary>
    Private Sub RdNBank_CheckedChanged(sender As Object, e As EventArgs) Handles RdNCash.CheckedChanged, RdNBank.CheckedChanged

        ' Restricts the account lookup to cash or bank accounts. The text is cleared because an
        ' account picked under the other type would no longer fit the condition.
        TxtClrBank1.DbCondition = "TYPE=" & IIf(RdNCash.Checked = True, T_CASH, T_BANK)
        TxtClrBank1.Text = ""
        ' Bank receipts use a cheque number and show the other bank and city fields; cash receipts
        ' use a voucher number and hide them.
        LblNCHQNO.Text = IIf(RdNBank.Checked = True, "Cheque No.", "Voucher No.")
        LblOBANK.Visible = RdNBank.Checked
        LblOCITY.Visible = RdNBank.Checked
        TxtOBANK.Visible = RdNBank.Checked
        cboOcity.Visible = RdNBank.Checked

    End Sub

    Private Sub BtnClrBank_Click(sender As Object, e As EventArgs) Handles BtnClrBank.Click
        ' Order: update the grid row, recompute the label totals, disable the entry controls, then
        ' go back to the grid.
        Call UpdtDgRow(0, Nothing)
        Call CalLabelTotal()
        Call DisableCtrl()
        Call BackToGrid()
    End Sub

    Private Sub cboOcity_KeyDown(sender As Object, e As KeyEventArgs) Handles RdNCash.KeyDown, RdNBank.KeyDown, TxtOBANK.KeyDown, cboOcity.KeyDown, CheckBox1.KeyDown, chkRemoveRecord.KeyDown
        ' Six controls pass their sender and key code to ContKyDwn, so they all share one key
        ' behaviour.
        Call ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub CboCurYear_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboCurYear.SelectedIndexChanged

        ' Acts only when AnalysisFlag is positive. The grid is refilled for the numeric value of
        ' the chosen year text, and the query and payment buttons show only when that text equals
        ' CurrYear.
        If AnalysisFlag > 0 Then
            Call FillGrid(CInt(Val(CboCurYear.Text)))
            BtnQry.Visible = IIf(CboCurYear.Text = CurrYear, True, False)
            BtnPayment.Visible = IIf(CboCurYear.Text = CurrYear, True, False)
        End If

    End Sub

    Private Sub CboFYr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboFYr.SelectedIndexChanged
        ' Points the invoice lookup at the company path plus the numeric year, so a text of 12
        ' gives GCOMPPATH\12. Any invoice chosen from the previous year is cleared.
        TxtInvHelp.DbSourcePath = GCOMPPATH & "\" & Val(CboFYr.Text)
        TxtInvHelp.Text = ""
    End Sub

    Private Sub TxtJEPAmt_Leave(sender As Object, e As EventArgs) Handles TxtJEPAmt.Leave
        ' Recomputes the goods total whenever focus leaves this amount field.
        Call CalcTotGoodsAmt()
    End Sub

    Private Sub BtnChallanA5_Click(sender As Object, e As EventArgs) Handles BtnChallanA5.Click
        ' The A5 flag is set before the report opens and is not cleared in this handler.
        A5Format = True
        plbs.ViewReport(plbs.PRN_GCHALLAN, Me, False, False, False)

    End Sub


End Class
End Namespace
