' Turns the invoice figures on the cash-book form into a sales bill. It saves the form data,
' checks rounding and date order, then creates or reuses a GSALE row and bill number and fills
' that row through a chain of UPDATE statements. After the bill is marked final with ENTFLAG = 1,
' it links the bill back to the CBOOK row, posts balances and a ledger entry, writes the goods
' lines and closes the invoice screen. xBillId and xBillNo carry the bill across runs, so once
' they are set a repeat run updates the same bill. Errors that reach the outer handler are shown
' in a message box, and the remaining steps are skipped.
Imports System.Data.SqlClient
Imports mySWTOOL.melraRel
Imports myGTOOL.GstTool
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq


Namespace ValriLio
Partial Public Class CBook
    Inherits Form

    Private Sub btnPrepareInvoice_Click(sender As Object, e As EventArgs) Handles btnPrepareInvoice.Click
        Try

            ' Runs the save-data handler first, so its work is done before any GSALE row is
            ' touched.
            btnSaveInvData_Click(sender, e)

            ' Math.Round with no digits gives a whole number, so any fraction triggers the prompt.
            ' For example, 1234.75 compared with 1235 differs. Answering No moves focus to the
            ' rounding type and stops before any GSALE change.
            If txtNet.Value <> Math.Round(txtNet.Value, 0) Then
                If MsgBox("Net Invoice value " & txtNet.Value & " is not rounded off ! Would you like to Continue ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                    cboRndType.Focus() : Exit Sub
                End If
            End If

            ' Dates are compared as numbers of their save format through Val. An invoice dated
            ' before the latest GSALE date is refused, which keeps bills in date order.
            Dim MaxDt As String = GetValue(Tool.structY.Con, "SELECT MAX(VAL(DATE)) FROM GSALE", True)
            If Val(InvoiceDate.SetDateInSaveFormat) < Val(MaxDt) Then
                MsgBox("Invoice last generated on date " & SetDateInShowFormat(MaxDt) & " Which is higher than Entered " & InvoiceDate.Text & "  Date", MsgBoxStyle.Exclamation, "DATE NOT ALLOWED")
                InvoiceDate.Focus() : Exit Sub
            End If

            Dim BillId As Integer = 0, BillNo As String = ""
            Dim tName As String = GetValue(Tool.structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & GSetupArr(GSALEAC), True)

            ' A blank or mask-only invoice date falls back to DtDate. This happens after the
            ' date-order check has already used the field.
            If InvoiceDate.Text = "" Or InvoiceDate.Text = "__/__/____" Then InvoiceDate.Text = DtDate.Text

            ' xBillId of 0 means no bill exists yet for this form. The new number is the highest
            ' numeric BILL among rows with ENTFLAG = 1, plus one. For example, a highest bill of
            ' "0041" gives Val 41, so the new number is 42.
            If xBillId = 0 Then
                Try
                    BillNo = Val(GetValue(Tool.structY.Con, "SELECT TRIM(BILL) FROM GSALE WHERE ENTFLAG = 1 AND VAL(BILL)>0 ORDER BY VAL(BILL) DESC", True)) + 1
                Catch ex As Exception
                    ' If the first query fails, the same lookup runs again without the VAL(BILL) >
                    ' 0 filter.
                    BillNo = Val(GetValue(Tool.structY.Con, "SELECT TRIM(BILL) FROM GSALE WHERE ENTFLAG = 1 ORDER BY VAL(BILL) DESC", True)) + 1
                End Try
                If GSetupArr(GBILLPAD) > 0 Then BillNo = Padl(BillNo, GSetupArr(GBILLPAD), "0"c)
                BillId = GetNextId(Tool.structY.Con, "GSALE", -1)
                ' The new row gets only SRNO and STATUS here. Every other column is filled by the
                ' updates below, and ENTFLAG is left unset until the very end.
                DBQuery(Tool.structY.Con, "INSERT INTO GSALE (SRNO,STATUS) VALUES (" & BillId & "," & 1 & ")", True, True, " SRNO=" & BillId)
            Else
                BillId = xBillId : BillNo = xBillNo
            End If

            Dim DscPer As Double = 0
            If txtGross.Value > 0 Then DscPer = (txtDiscount.Value * 100) / (txtGross.Value)

            Dim PState As String = GetValue(Tool.structC.Con, "SELECT STATE FROM PARTY WHERE SRNO = " & PartyID, True)
            Dim ComStr As String = ""
            ' A composite registration flag of X or Y makes the bill type 2, "Bill of supply". Any
            ' other value gives type 1, "Tax Invoice".
            If CompArr(CREGCOMPOSITE) = "X" Or CompArr(CREGCOMPOSITE) = "Y" Then
                ComStr = "[INVCTYPE] = 2, [INVCTYPESTR] = 'Bill of supply', [OINVCTYPE] = '',[CATEGORY] = 1,"
            Else
                ComStr = "[INVCTYPE] = 1, [INVCTYPESTR] = 'Tax Invoice', [OINVCTYPE] = '',[CATEGORY] = 1,"
            End If

            ' BTYPE is 1 (IntraState) only when the party's trimmed, upper-cased state is GUJARAT;
            ' otherwise it is 2. CGST, SGST and IGST are taken from txtStax, txtSCess and txtSShe.
            ' EXFORMAT is written as B2B here and reset later from the party's GST number. Text
            ' values have their apostrophes doubled.
            DBQuery(Tool.structY.Con,
                             "UPDATE GSALE SET " &
                             "[DATE] = '" & InvoiceDate.SetDateInSaveFormat & "'," &
                             "[BILL] = '" & Replace(BillNo, "'", "''") & "'," &
                             "[TRADACC] = " & GSetupArr(GSALEAC).ToString & "," &
                             "[PARTY] = " & PartyID & "," &
                             "[AGENT]=0,[TRADENM] = '" & Replace(tName, "'", "''") & "'," &
                             "[PARTYNM] = '" & Replace(TxtParty.Text, "'", "''") & "',[AGENTNM]=''," &
                             "[PARTYAREA] = '" & Replace(GetValue(Tool.structC.Con, "SELECT AREA FROM PARTY WHERE SRNO = " & PartyID, True), "'", "''") & "'," &
                             "[PARTYCT] = '" & Replace(GetValue(Tool.structC.Con, "SELECT CITY FROM PARTY WHERE SRNO = " & PartyID, True), "'", "''") & "'," &
                             "[PSTATE] = '" & Replace(PState, "'", "''") & "'," &
                             "[BTYPE] = " & IIf(PState.ToString.Trim.ToUpper = "GUJARAT", 1, 2) & ",[BTYPESTR] = '" & IIf(PState.ToString.Trim.ToUpper = "GUJARAT", "IntraState", "InterState") & "'," &
                             "[OPID] = 0,[OPNAME] = ''," &
                             "GOODSYN = 0," &
                             ComStr &
                             "[ORDNO] = '', [ORDDT] = '" & GPurcSale.DtORDDT.SetDateInSaveFormat() & "'," &
                             "[CHNO] = '" & "" & "',[CHDATE] = '" & GPurcSale.DtCHDATE.SetDateInSaveFormat() & "'," &
                             "[DUE] = '" & GPurcSale.DtDue.SetDateInSaveFormat() & "',TermsDays = 0," &
                             "[Transmod] = '',[DtSupply] = '" & InvoiceDate.SetDateInSaveFormat & "',[VehicleNo] = ''," &
                             "[SHIPDET] = 'Y',[SPARTY]=0,[SPARTYNM] = '',[SGSTNo] = ''," &
                             "[SBUILDNO] = '',[SBUILDNM]='',[SROAD]=''," &
                             "[SAREA]='',[SCITY]='',[SPIN]=''," &
                             "[SSTATE]='',EXDATE = '',EXNO = '',EXFORMAT = 'B2B',[GSTRATE] = 0,EREFNO='',ERDATE = ''," &
                             "[GROSSAMT] = " & txtGross.Value & ",[DISCAMT] = " & txtDiscount.Value & ",[AMTAFTDISC] = " & txtAfterDisc.Value & ",[CGST] = " & txtStax.Value & "," &
                             "[SGST] = " & txtSCess.Value & "," &
                             "[IGST] = " & txtSShe.Value & ",[CESS] = 0,[RNDOFF] = " & txtRndOff.Value & "," &
                             "[AMOUNT] = " & txtNet.Value & ",[REMARK] = '" & Replace(txtBillRemark.Text.Trim, "'", "''") & "'" &
                             " WHERE [SRNO] = " & BillId, True, True, "")


            ' The display number is built as prefix, then an optional two-digit month, then an
            ' optional "/", then the bill number and the postfix. For example, prefix "S", month
            ' 7, separator on and bill 42 give "S07/42".
            Dim PreBillPost As String = ""
            Try
                Dim ST As String = ""
                Try
                    ST = GSetupArr(GBPREFIX)
                    If SetupArr(SGINVPFXMONTH) = 1 Then ST = ST & padleft(GetMon(InvoiceDate.Text, False), 2, "0"c)
                    If SetupArr(SGINVPFXSEPTR) = 1 Then ST = ST & "/"
                    ST = ST & BillNo
                    ST = ST + GSetupArr(GBPOSTFIX)

                Catch ex As Exception
                    ' If building the number from the setup flags fails, the plain prefix, bill
                    ' number and postfix are used. If even that fails, the outer Try leaves an
                    ' empty string.
                    ST = GSetupArr(GBPREFIX) & BillNo & GSetupArr(GBPOSTFIX)
                End Try
                PreBillPost = ST
            Catch ex As Exception
            End Try
            DBQuery(Tool.structY.Con, "UPDATE GSALE SET [PREBILLPOST]='" & Replace(PreBillPost.Trim, "'", "''") & "' WHERE [SRNO] = " & BillId, False, True, "")

            Dim PGSTNo As String = GetValue(Tool.structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & PartyID, False)
            ' A party with a non-blank GSTNO makes the export format B2B; a party without one
            ' makes it B2C.
            DBQuery(Tool.structY.Con, "UPDATE GSALE SET [PGSTNo] = '" & Replace(PGSTNo.Trim, "'", "''") & "', [EXFORMAT] = '" & IIf(PGSTNo.Trim <> "", "B2B", "B2C") & "' WHERE [SRNO] = " & BillId, False, True, "")


            DBQuery(Tool.structY.Con, "UPDATE GSALE SET " &
                    "CMONTH = " & GetMon(InvoiceDate.Text, False) & ", " &
                    "[TRADETYPE] = " & Transactions.T_SALES & ", " &
                    "[PARTYTYPE] = " & Transactions.T_CUSTOMER &
                    " WHERE [SRNO] = " & BillId, True, True, "")

            ' Combo index 0 maps to 4, 1 to 0, 2 to 1 and 3 to 2. Any other index maps to 3.
            DBQuery(Tool.structY.Con, "UPDATE GSALE SET [RNDTYPE] = " &
                        IIf(cboRndType.SelectedIndex = 0, 4, IIf(cboRndType.SelectedIndex = 1, 0, IIf(cboRndType.SelectedIndex = 2, 1, IIf(cboRndType.SelectedIndex = 3, 2, 3)))) &
                        " WHERE [SRNO] = " & BillId, True, True, "")



            ' BCTYPE 2 together with BCSRNO ties the bill to this cash-book row.
            DBQuery(Tool.structY.Con, "UPDATE GSALE SET [BCTYPE] = 2, BCSRNO = " & CBookID & " WHERE [SRNO] = " & BillId, True, True, "")
            DBQuery(Tool.structY.Con, "UPDATE GSALE SET [BILLVERIFY] = " & IIf(chkBillVerify.Checked, 1, 0) & " WHERE [SRNO] = " & BillId, True, True, "")

            ' Setting ENTFLAG last means the bill-number query counts this row only once every
            ' field above is written. A failure before this point leaves the row unflagged.
            DBQuery(Tool.structY.Con, "UPDATE GSALE SET [ENTFLAG] = 1 WHERE [SRNO] = " & BillId, True, True, "")
            ' Stores the bill link on the cash-book row. The next line keeps the same values on
            ' the form, so a later run updates this bill instead of inserting a new one.
            DBQuery(Tool.structY.Con, "UPDATE CBOOK SET [BILLID] = " & BillId & ", BILLNO='" & Replace(BillNo, "'", "''") & "' WHERE [SRNO] = " & CBookID, True, True, "")

            xBillId = BillId : xBillNo = BillNo

            ' Under the purchase option, the sales account is debited and the party credited.
            ' Otherwise the party is debited and the sales account credited. Both sides post the
            ' net amount.
            If OptionFlag = Transactions.T_PURCHASE Then     ''Posting of Ledger 
                PostEntToBal(GSetupArr(GSALEAC), Transactions.DEBIT, Transactions.ADDITION, txtNet.Value)
                PostEntToBal(PartyID, Transactions.CREDIT, Transactions.ADDITION, txtNet.Value)
            Else
                PostEntToBal(PartyID, Transactions.DEBIT, Transactions.ADDITION, txtNet.Value)
                PostEntToBal(GSetupArr(GSALEAC), Transactions.CREDIT, Transactions.ADDITION, txtNet.Value)
            End If

            ' The ledger record is an array of ten slots indexed by Transactions constants. It
            ' holds the party as debit, the sales account as credit, the net amount, the bill
            ' number as reference and BillId as the link.
            Dim SAver As Object = Nothing : ReDim SAver(9)
            SAver(Transactions.LDATE) = InvoiceDate.SetDateInSaveFormat
            SAver(Transactions.LADATE) = SAver(Transactions.LDATE)
            SAver(Transactions.LDBACC) = PartyID
            SAver(Transactions.LAMNT) = txtNet.Value
            SAver(Transactions.LREFNO) = BillNo
            SAver(Transactions.LCRACC) = GSetupArr(GSALEAC)
            SAver(Transactions.LREMARK) = ""
            SAver(Transactions.LLINK) = BillId
            PostToLedg(SAver, False, Transactions.L_GSALE)

            Dim xDisc As Double = txtDiscount.Value
            If GoodsID1 > 0 And txtAmt1.Value > 0 Then : SaveGoodsRec(BillId, BillNo, GoodsID1, TxtGoodsNm1.Text, txtAmt1.Value, txtGCat1.Text, 1, -1, xDisc) : xDisc = 0 : End If
            If GoodsID2 > 0 And txtAmt2.Value > 0 Then : SaveGoodsRec(BillId, BillNo, GoodsID2, TxtGoodsNm2.Text, txtAmt2.Value, txtGCat2.Text, 1, -1, xDisc) : xDisc = 0 : End If
            If GoodsID3 > 0 And txtAmt3.Value > 0 Then : SaveGoodsRec(BillId, BillNo, GoodsID3, TxtGoodsNm3.Text, txtAmt3.Value, txtGCat3.Text, 1, -1, xDisc) : xDisc = 0 : End If
            If GoodsID4 > 0 And txtAmt4.Value > 0 Then : SaveGoodsRec(BillId, BillNo, GoodsID4, TxtGoodsNm4.Text, txtAmt4.Value, txtGCat4.Text, 1, -1, xDisc) : xDisc = 0 : End If
            If GoodsID5 > 0 And txtAmt5.Value > 0 Then : SaveGoodsRec(BillId, BillNo, GoodsID5, TxtGoodsNm5.Text, txtAmt5.Value, txtGCat5.Text, 1, -1, xDisc) : xDisc = 0 : End If
            If GoodsID6 > 0 And txtAmt6.Value > 0 Then : SaveGoodsRec(BillId, BillNo, GoodsID6, TxtGoodsNm6.Text, txtAmt6.Value, txtGCat6.Text, 1, -1, xDisc) : xDisc = 0 : End If
            ' The seventh line passes its quantity and rate from the text boxes. The other lines
            ' pass 1 and -1.
            If GoodsID7 > 0 And txtAmt7.Value > 0 Then : SaveGoodsRec(BillId, BillNo, GoodsID7, TxtGoodsNm7.Text, txtAmt7.Value, txtGCat7.Text, txtQty7.Text, txtRate7.Text, xDisc) : xDisc = 0 : End If


            ' Both buttons are disabled so the same screen cannot prepare the bill again.
            MsgBox("Invoice with Bill No. " & BillNo & " Prepared Successfully ", MsgBoxStyle.Information) : btnPrepareInvoice.Enabled = False : btnSaveInvData.Enabled = False
            btnExitInvoice_Click(sender, e)

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
    End Sub
End Class
End Namespace
