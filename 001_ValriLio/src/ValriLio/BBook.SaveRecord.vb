' Saves the bank-book entry on this form. It checks the month lock, the required fields and the
' financial-year date, then inserts a bare BBook row or, when editing, calls BBookReverseEff, and
' rewrites the row's fields through a run of UPDATE statements. It then posts balances and ledger
' entries, and can add a linked inter-bank counter entry, a mirrored CBook entry for cash-type
' parties, and a move of a linked sale bill to a new party. ModifyFlag, InsertFlag and BBookID
' decide whether a repeat save inserts again or updates the same row. SqlText doubles single
' quotes in every free-text value placed inside the SQL string literals.
Imports Xls = Microsoft.Office.Interop.Excel
Imports mySWTOOL.melraRel
Imports myGTOOL.imsTools
Imports System.IO


Namespace ValriLio
Partial Public Class BBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes a value fit to sit between single quotes in the SQL text by doubling each quote, so
    ''' O'Neil becomes O''Neil. CStr of Nothing gives Nothing, and that case returns an empty
    ''' string.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As Object) As String
        Dim text As String = CStr(value)
        If text Is Nothing Then Return ""
        Return text.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns True only when every step after validation finishes without an exception. Each early
    ''' Exit Function before IsSaved is copied returns the Boolean default, False.
    ''' </summary>
    Private Function SaveRecord() As Boolean
        Dim IsSaved As Boolean = False
        Dim xPartyId As Integer = 0
        Dim xUpdated As Boolean = False
        ' The month of the entry date picks the LockSetupArr row. Column 1 locks receipts
        ' (BPAYSLIP_CRECEIVED) and column 2 locks payments (BCHEQUE_CPAID), and a value of 1
        ' blocks the save. Months outside 1 to 12 skip the lock check.
        Dim m As Integer = Month(DtDate.Text)
        If m >= 1 And m <= 12 Then
            If OptionFlag = BPAYSLIP_CRECEIVED Then
                If LockSetupArr(m, 1) = 1 Then
                    MsgBox("You can not insert record in this month !", vbInformation)
                    Exit Function
                End If
            ElseIf OptionFlag = BCHEQUE_CPAID Then
                If LockSetupArr(m, 2) = 1 Then
                    MsgBox("You can not insert record in this month !", vbInformation)
                    Exit Function
                End If
            End If
        End If
        Try
            'MAKING PAYMENT ON ACCOUNT PARTY FALSE
            If CboParty.Text.Trim = "" And OptionFlag = BPAYSLIP_CRECEIVED Then
                MsgBox("PLEASE SELECT PARTY FROM THE LIST !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ERROR")
                CboParty.Focus()
                Exit Function
            End If
            ' An executive is required only when one of the three company flags is set. The same
            ' flags later add the executive's initial to the receipt number.
            If CboExec.Text.Trim = "" And (IsGARROLINAccountant Or IsGARROLINFlag Or IsVelvetiaCall) Then
                MsgBox("PLEASE SELECT EXECUTIVE FROM THE LIST !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ERROR")
                CboExec.Focus()
                Exit Function
            End If
            ' For payments, a party is required only when the amount is nonzero. This lets a
            ' zero-amount cancelled cheque be saved without a party.
            If CboParty.Text.Trim = "" And TxtAMOUNT.Value <> 0 And OptionFlag = BCHEQUE_CPAID Then
                MsgBox("PLEASE SELECT PARTY FROM THE LIST !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ERROR")
                CboParty.Focus()
                SaveRecord = False
                Exit Function
            End If
            ' CheckBbook returning False aborts the save with a False result.
            If CheckBbook() = False Then Exit Function
            With DtDate
                If .IsBlankDate("", False) = True Then
                    MsgBox("PLEASE ENTER TRANSACTION DATE !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ERROR")
                    DtDate.Focus()
                    Exit Function
                ElseIf IsValidDate(DtDate.Text, "01/04/" & CurrYear, "31/03/" & CurrYear + 1) = False Then
                    DtDate.Focus()
                    Exit Function
                ElseIf TxtAMOUNT.Value = 0 And OptionFlag = BPAYSLIP_CRECEIVED Then
                    MsgBox("PLEASE ENTER AMOUNT !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ERROR")
                    TxtAMOUNT.Focus()
                    Exit Function
                End If
            End With
            ' From here on, IsSaved is True, unless a cancelled-cheque prompt returns False first or
            ' a later step throws.
            IsSaved = True
            '========================================================================
            'MAKING PAYMENT ON ACCOUNT PARTY FALSE
            If OptionFlag = BCHEQUE_CPAID Then
                ' A payment with a cheque number but zero amount is treated as a cancelled cheque
                ' only if the user agrees. Answering No returns False, even though IsSaved is
                ' already True.
                If PartyID > 0 And TxtAMOUNT.Value = 0 And TxtCHQNO.Text.Trim <> "" Then
                    If MsgBox("Party is selected but amouunt is zero !" & vbCrLf & _
                                    "Do you wish to make it Cancelled Cheque ?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        CboParty.Focus()
                        SaveRecord = False
                        Exit Function
                    End If
                ElseIf PartyID = 0 And TxtAMOUNT.Value = 0 And TxtCHQNO.Text.Trim <> "" Then
                    If MsgBox("Party is not selected and amouunt is zero !" & vbCrLf & _
                                   "Do you wish to make it Cancelled Cheque ?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        CboParty.Focus()
                        SaveRecord = False
                        Exit Function
                    End If
                End If
            End If
            '========================================================================
            If ModifyFlag = False And InsertFlag = False Then
                ' New record: the id is taken first and a skeleton row holding only SRNO, BANK and
                ' FLG is inserted. Every other column is filled by the UPDATEs below, keyed on
                ' this BBookID.
                BBookID = GetNextId(structY.Con, "BBook", -1)

                DBQuery(structY.Con, "INSERT INTO BBook (SRNO,BANK,FLG) VALUES (" & BBookID & "," & BankID & "," & OptionFlag & ")", True, True, _
                        " SRNO=" & BBookID)
                'count duplicate entry.
                AddCnt += 1
                ' After the first insert, a second save of the same form goes to the Else branch.
                ' It updates this BBookID rather than inserting a duplicate row.
                InsertFlag = True
                '===================================================================================================
                If OptionFlag = BCHEQUE_CPAID And TxtCHQNO.Value > 0 Then
                    '======================
                    If GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE CHNO = " & TxtCHQNO.Value & " AND SRNO = " & BankID, True) > 0 Then
                        ' If the bank party's stored CHNO equals the cheque number just used, it
                        ' is advanced by one, so the next suggested cheque number moves past it.
                        DBQuery(structC.Con, "UPDATE PARTY SET CHNO = CHNO + 1 WHERE SRNO = " & BankID, True, True, "")
                    End If
                    '======================
                    'CORRECTING BALANCE FILE.
                    Try
                        ' The same CHNO advance is applied to the Balance table only when
                        ' CompArr(CNGRPTYPE) is 2. Any error in this block is ignored and the save
                        ' continues.
                        If CompArr(CNGRPTYPE) = 2 Then
                            If GetValue(structY.Con, "SELECT SRNO FROM Balance WHERE CHNO = " & TxtCHQNO.Value & " AND SRNO = " & BankID, False) > 0 Then
                                DBQuery(structY.Con, "UPDATE Balance SET CHNO = CHNO + 1 WHERE SRNO = " & BankID, False, True, "")
                            End If
                        End If
                    Catch
                    End Try
                End If
            Else
                ' Existing receipt tied to a sale bill: the party stored in BBOOK is read before
                ' the UPDATE below overwrites it. xUpdated then lets the bill-move step compare
                ' the old party with the new PartyID.
                If OptionFlag = BPAYSLIP_CRECEIVED And xBillId > 0 Then
                    If xBillId > 0 Then
                        xPartyId = GetValue(structY.Con, "SELECT PARTY FROM BBOOK WHERE SRNO = " & BBookID, True)
                        xUpdated = True
                    End If
                End If
                ' Every save of an existing record calls BBookReverseEff before the row's fields
                ' are rewritten and its balances and ledger are posted again.
                BBookReverseEff()
            End If
            '=======================================================================
            DBQuery(structY.Con, "UPDATE BBook SET [DATE] = '" & DtDate.SetDateInSaveFormat & "',[ADATE] = '" & DtADate.SetDateInSaveFormat & _
                                    "',[CHQNO] = '" & SqlText(TxtCHQNO.Text.Trim) & _
                                     "',[PARTY] = " & PartyID & ",[TYPE] = " & PType & " ,[PARTYNM] = '" & SqlText(CboParty.Text) & _
                                     "',[PARTYPTY] = '" & PTypeStr & "',[PAMOUNT] = " & TxtAMOUNT.Value & ",[AMOUNT] = " & _
                                     IIf(OptionFlag = BCHEQUE_CPAID, -1, 1) * TxtAMOUNT.Value & ",[SLIPNO] = '" & SqlText(TxtSLIPNO.Text.Trim) & "'," & _
                                     "[OBANK] = '" & SqlText(TxtOBANK.Text.Trim) & "',[OCITY] = '" & SqlText(cboOcity.Text.Trim) & "'," & _
                                     "[REMARK] = '" & SqlText(TxtREMARK.Text.Trim) & "', [CHQTYPEstr] = '" & SqlText(CboChqType.Text) & "', [CHQTYPE] = " & CboChqType.SelectedIndex + 1 & _
                                     " WHERE [SRNO] = " & BBookID, True, True, "")
            ' Challan details are kept on the BBook row as CHLENT Y or N, plus number, date,
            ' amount and BSRCD code.
            DBQuery(structY.Con, "UPDATE BBook SET CHLENT = '" & IIf(ChkChlEnt.Checked, "Y", "N") & _
                                     "', CHNO = '" & SqlText(TxtChNo.Text) & _
                                     "', CHDATE = '" & DtChDate.SetDateInSaveFormat & _
                                     "', CHAMT = " & TxtChAmt.Value & _
                                     ",BSRCD = '" & SqlText(TxtBsrCd.Text) & _
                                     "' WHERE [SRNO] = " & BBookID, False, True, "")
            ' When a challan entry is ticked, every TDSDET row whose LINK is this BBookID gets the
            ' challan fields, the cheque number and date, and the bank's id, name and branch. The
            ' branch is read from the bank's PARTY row.
            If ChkChlEnt.Checked Then
                DBQuery(structY.Con, "UPDATE TDSDET SET CHNO = '" & SqlText(TxtChNo.Text.Trim) & _
                                                "',CHDATE = '" & DtChDate.SetDateInSaveFormat & _
                                                "',BSRCD = '" & SqlText(TxtBsrCd.Text) & _
                                                "',CHQNO = '" & SqlText(TxtCHQNO.Text) & _
                                                "',CHQDATE = '" & DtDate.SetDateInSaveFormat & _
                                                "',BNAME = '" & SqlText(CboBank.Text) & _
                                                "',BANKID = " & BankID & _
                                                ",BBRANCH = '" & SqlText(GetValue(structC.Con, "SELECT BRANCH FROM PARTY WHERE SRNO = " & BankID, True)) & _
                                                "' WHERE LINK = " & BBookID, False, True, "")
            End If
            '======================================================================
            DBQuery(structY.Con, "UPDATE BBook SET ADVFLAG = '" & IIf(ChkAdvance.Checked, "Y", "N") & "' WHERE [SRNO] = " & BBookID, False, True, "")
            '======================================================================
            DBQuery(structY.Con, "UPDATE BBook SET EXPFLAG = '" & IIf(chkExpDet.Checked, "Y", "N") & "' WHERE [SRNO] = " & BBookID, False, True, "")
            '=======================================================================
            DBQuery(structY.Con, "UPDATE BBOOK SET FXSALE = " & CmbFxDed.SelectedIndex & " WHERE SRNO=" & BBookID, False, True, "")
            '=======================================================================
            Dim xRCPTNO1 As String = GetValue(structY.Con, "SELECT RCPTNO1 FROM BBOOK WHERE [SRNO] = " & BBookID, True)
            ' A receipt number is generated only while RCPTNO1 is blank, so editing a record keeps
            ' the number it already has.
            If xRCPTNO1.Trim = "" Then
                Dim xCNTR As Integer = 0
                ' The counter is the number of rows with the same date and flag that already have
                ' a receipt number, plus one. This row is still blank, so it is not counted. With
                ' two numbered rows that day, xCNTR is 3.
                xCNTR = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM BBOOK WHERE DATE = '" & DtDate.SetDateInSaveFormat & "' AND RCPTNO1 <> '' AND FLG = " & OptionFlag, True)) + 1
                xRCPTNO1 = "C"
                If (IsGARROLINAccountant Or IsGARROLINFlag Or IsVelvetiaCall) Then
                    ' Format is C/executive initial/first three letters of the month in
                    ' capitals/day/counter, with Padl padding the counter to two places with "0".
                    ' Without the three company flags the initial part is left out.
                    xRCPTNO1 &= "/" & Mid(CboExec.Text, 1, 1) & "/" & UCase(Mid(DtDate.GetMonStr(""), 1, 3)) & "/" & DtDate.GetDay("") & "/" & Padl(xCNTR, 2, "0"c)
                Else
                    xRCPTNO1 &= "/" & UCase(Mid(DtDate.GetMonStr(""), 1, 3)) & "/" & DtDate.GetDay("") & "/" & Padl(xCNTR, 2, "0"c)
                End If
                DBQuery(structY.Con, "UPDATE BBOOK SET RCPTNO1 = '" & SqlText(xRCPTNO1) & "' WHERE [SRNO] = " & BBookID, False, True, "")
            End If
            ' BARRAY is the 10-slot ledger posting array filled by the L* index constants before
            ' each PostToLedg call.
            Dim BARRAY As Object = Nothing
            Dim xChBBookID As Integer = 0
            Dim xChBankID As Integer = 0
            Dim xChFLAG As Integer
            ' Inter-bank transfer: a second BBook row is created for the other bank with the
            ' opposite flag. A payment here becomes a receipt there, and the reverse.
            If ChkInterBank.Checked = True And TxtBank1.Text.Trim <> "" Then
                xChFLAG = IIf(OptionFlag = BPAYSLIP_CRECEIVED, BCHEQUE_CPAID, BPAYSLIP_CRECEIVED)
                ' The other bank's id is taken from the last element of TxtBank1.HelpValues.
                xChBankID = TxtBank1.HelpValues(TxtBank1.HelpValues.Length - 1)
                xChBBookID = GetNextId(structY.Con, "BBook", -1)

                ' The counter row's CHQNO is "B" followed by this entry's SRNO. Its BLINK and
                ' BANK1 point back to this row and this bank.
                DBQuery(structY.Con, "INSERT INTO BBook (SRNO,BANK,FLG,CHQNO) VALUES (" & xChBBookID & "," & xChBankID & "," & xChFLAG & ",'B" & BBookID & "')", True, True, _
                        " SRNO=" & xChBBookID)
                '
                DBQuery(structY.Con, "UPDATE BBook SET BLINK = " & BBookID & ",BANK1 = " & BankID & _
                                            ",[DATE] = '" & DtDate.SetDateInSaveFormat & "',[ADATE] = '" & DtADate.SetDateInSaveFormat & _
                                     "',[PARTY] = " & PartyID & ",[TYPE] = " & PType & " ,[PARTYNM] = '" & SqlText(CboParty.Text) & _
                                     "',[PARTYPTY] = '" & PTypeStr & "',[PAMOUNT] = " & TxtAMOUNT.Value & ",[AMOUNT] = " & _
                                     IIf(xChFLAG = BCHEQUE_CPAID, -1, 1) * TxtAMOUNT.Value & ",[SLIPNO] = '" & SqlText(TxtSLIPNO.Text.Trim) & "'," & _
                                     "[OBANK] = '" & SqlText(TxtOBANK.Text.Trim) & "',[OCITY] = '" & SqlText(cboOcity.Text.Trim) & "'," & _
                                     "[REMARK] = '" & SqlText(TxtREMARK.Text.Trim) & "', [CHQTYPEstr] = '" & SqlText(CboChqType.Text) & "', [CHQTYPE] = " & CboChqType.SelectedIndex + 1 & _
                                     " WHERE [SRNO] = " & xChBBookID, False, True, "")
                ' CMONTH on the counter row holds the month number from GetMon for the entry date.
                DBQuery(structY.Con, "UPDATE BBOOK SET CMONTH = " & GetMon(DtDate.Text, False) & " WHERE [SRNO] = " & xChBBookID, False, True, "")
                '
                If xChFLAG = BCHEQUE_CPAID Then
                    ' When the counter row is a payment, the party is debited and the other bank
                    ' credited by the same amount. Otherwise the sides are swapped, so each
                    ' posting pair balances.
                    PostEntToBal(PartyID, DEBIT, ADDITION, TxtAMOUNT.Value)
                    PostEntToBal(xChBankID, CREDIT, ADDITION, TxtAMOUNT.Value)
                Else
                    PostEntToBal(PartyID, CREDIT, ADDITION, TxtAMOUNT.Value)
                    PostEntToBal(xChBankID, DEBIT, ADDITION, TxtAMOUNT.Value)
                End If
                ' ReDim gives indexes 0 to 9 and clears any values left from an earlier posting.
                ReDim BARRAY(9)

                BARRAY(LDATE) = DtDate.SetDateInSaveFormat
                BARRAY(LADATE) = DtADate.SetDateInSaveFormat
                BARRAY(LDBACC) = IIf(xChFLAG = BCHEQUE_CPAID, PartyID, xChBankID)
                BARRAY(LAMNT) = TxtAMOUNT.Value
                BARRAY(LREFNO) = TxtCHQNO.Text.Trim
                BARRAY(LCRACC) = IIf(xChFLAG = BCHEQUE_CPAID, xChBankID, PartyID)
                BARRAY(LREMARK) = TxtREMARK.Text.Trim
                ' The ledger entry links to the counter row's SRNO, not to this entry's.
                BARRAY(LLINK) = xChBBookID
                PostToLedg(BARRAY, False, L_BANK)
            End If
            ' Runs even without an inter-bank transfer, writing 0 for both BLINK and BANK1. On an
            ' edit where the box was unticked, this clears old links.
            DBQuery(structY.Con, "UPDATE BBook SET BLINK = " & xChBBookID & ",BANK1 = " & xChBankID & " WHERE SRNO = " & BBookID, False, True, "")
            ' IBANKNM holds the other bank's text only when a counter row was created, and is
            ' blank otherwise.
            DBQuery(structY.Con, "UPDATE BBOOK SET IBANKNM = '" & SqlText(IIf(xChBankID > 0, TxtBank1.Text, "")) & "' WHERE SRNO=" & BBookID, False, True, "")
            '=======================================================================
            If PartyID > 0 Then
                ' Executive name, DSCQTY and payment details are stored only when one of the three
                ' company flags is set.
                If IsGARROLINAccountant Or IsGARROLINFlag Or IsVelvetiaCall Then
                    DBQuery(structY.Con, "UPDATE BBook SET EXECNM = '" & SqlText(CboExec.Text) & "' WHERE [SRNO] = " & BBookID, False, True, "")
                    DBQuery(structY.Con, "UPDATE BBook SET [DSCQTY] = " & Val(txtDSCQtyx.Text) & " WHERE [SRNO] = " & BBookID, False, True, "")
                    UpdtPaymentDetails(BBookID, 2015)
                End If
                UpdtTDSDetail()
                ' A payment debits the party and credits this bank, and a receipt does the
                ' reverse. For a payment of 500, the party is debited 500, the bank credited 500,
                ' and BBook AMOUNT holds -500.
                If OptionFlag = BCHEQUE_CPAID Then
                    PostEntToBal(PartyID, DEBIT, ADDITION, TxtAMOUNT.Value)
                    PostEntToBal(BankID, CREDIT, ADDITION, TxtAMOUNT.Value)
                Else
                    PostEntToBal(PartyID, CREDIT, ADDITION, TxtAMOUNT.Value)
                    PostEntToBal(BankID, DEBIT, ADDITION, TxtAMOUNT.Value)
                End If
                '==================================================================
                ReDim BARRAY(9)

                BARRAY(LDATE) = DtDate.SetDateInSaveFormat
                BARRAY(LADATE) = DtADate.SetDateInSaveFormat
                ' The debit and credit accounts follow the same rule as the balance postings
                ' above. The ledger link is this BBookID.
                BARRAY(LDBACC) = IIf(OptionFlag = BCHEQUE_CPAID, PartyID, BankID)
                BARRAY(LAMNT) = TxtAMOUNT.Value
                BARRAY(LREFNO) = TxtCHQNO.Text.Trim
                BARRAY(LCRACC) = IIf(OptionFlag = BCHEQUE_CPAID, BankID, PartyID)
                BARRAY(LREMARK) = TxtREMARK.Text.Trim
                BARRAY(LLINK) = BBookID
                PostToLedg(BARRAY, False, L_BANK)
                'POST CASH BOOK ENTRIES AND EFFECT ...
                If PType = T_CASH Then
                    ' For a cash-type party, a mirror CBook row is added with the opposite H_
                    ' flag. Its party is this bank and its CHQNO is "B" plus BBookID.
                    Dim nxtId As Integer = GetNextId(structY.Con, "CBook", -1)
                    DBQuery(structY.Con, "INSERT INTO CBook (SRNO,BANK,FLG) VALUES (" & nxtId & "," & PartyID & "," & IIf(OptionFlag = BPAYSLIP_CRECEIVED, H_BCHEQUE_CPAID, H_BPAYSLIP_CRECEIVED) & ")", True, True, _
                           " SRNO=" & nxtId)
                    ' The CBook amount sign is the reverse of the BBook one: a receipt of 500 is
                    ' +500 in BBook and -500 in CBook.
                    DBQuery(structY.Con, "UPDATE CBook SET [DATE] = '" & DtDate.SetDateInSaveFormat & "',[ADATE] = '" & DtADate.SetDateInSaveFormat & _
                                     "',[CHQNO] = " & "'" & "B" & BBookID & "'" & ",[PARTY] = " & BankID & ",[TYPE] = " & PType & " ,[PARTYNM] = '" & SqlText(CboBank.Text) & _
                                     "',[PARTYPTY] = '" & T_BANK & "'," & _
                                     "[PAMOUNT] = " & TxtAMOUNT.Value & ",[AMOUNT] = " & _
                                     IIf(OptionFlag = BPAYSLIP_CRECEIVED, -1, 1) * TxtAMOUNT.Value & ",[SLIPNO] = '" & SqlText(TxtSLIPNO.Text.Trim) & "'," & _
                                     "[OBANK] = '" & SqlText(TxtOBANK.Text.Trim) & "',[OCITY] = '" & SqlText(cboOcity.Text.Trim) & "'," & _
                                     "[REMARK] = '" & SqlText(TxtREMARK.Text.Trim) & "'" & " WHERE [SRNO] = " & nxtId, True, True, "")
                    DBQuery(structY.Con, "UPDATE CBOOK SET CMONTH = " & GetMon(DtDate.Text, False) & " WHERE [SRNO] = " & nxtId, False, True, "")
                End If
                '===================================================================
                'UPDATE BILL AMOUNT & PARTY
                If xUpdated = True Then
                    ' The linked sale bill is moved only when the party read before the update
                    ' differs from the newly chosen party.
                    If xPartyId <> PartyID Then
                        If xBillId > 0 Then
                            '
                            Dim xAREA As String = GetValue(structC.Con, "SELECT AREA FROM PARTY WHERE SRNO = " & PartyID, True)
                            Dim xCITY As String = GetValue(structC.Con, "SELECT CITY FROM PARTY WHERE SRNO = " & PartyID, True)
                            ' TRADACC, the bill's own PARTY, AMOUNT, BILL number and REMARK are
                            ' read from GSALE before it is changed.
                            Dim xTRADACC As Integer = GetValue(structC.Con, "SELECT TRADACC FROM GSALE WHERE SRNO = " & xBillId, True)
                            Dim xTmpPartyId As Integer = GetValue(structC.Con, "SELECT PARTY FROM GSALE WHERE SRNO = " & xBillId, True)
                            Dim xAMT As Double = GetValue(structC.Con, "SELECT AMOUNT FROM GSALE WHERE SRNO = " & xBillId, True)
                            Dim xREFNO As String = GetValue(structC.Con, "SELECT BILL FROM GSALE WHERE SRNO = " & xBillId, True)
                            Dim xREMARK As String = GetValue(structC.Con, "SELECT REMARK FROM GSALE WHERE SRNO = " & xBillId, True)
                            Dim xREMARK1 As String = ""
                            ' The old effect is removed under the party stored on the bill, not
                            ' under the BBook party read earlier. LedgBackEff is then called for
                            ' this bill.
                            PostEntToBal(xTmpPartyId, DEBIT, SUBTRACT, xAMT)
                            PostEntToBal(xTRADACC, CREDIT, SUBTRACT, xAMT)
                            LedgBackEff(L_GSALE, xBillId)
                            ' The bill is reassigned to the new party, with that party's area and
                            ' city from PARTY.
                            DBQuery(structY.Con, "UPDATE GSALE SET [PARTY] = " & PartyID & _
                                     ", [PARTYNM] = '" & SqlText(CboParty.Text) & _
                                     "', [PARTYAREA] = '" & SqlText(xAREA) & "', [PARTYCT] = '" & SqlText(xCITY) & "' WHERE [SRNO] = " & xBillId, True, True, "")
                            '
                            PostEntToBal(PartyID, DEBIT, ADDITION, xAMT)
                            PostEntToBal(xTRADACC, CREDIT, ADDITION, xAMT)
                            ReDim BARRAY(9)

                            ' The reposted ledger entry is dated from InvoiceDate, and ADATE is
                            ' set to the same value.
                            BARRAY(LDATE) = InvoiceDate.SetDateInSaveFormat
                            BARRAY(LADATE) = BARRAY(LDATE)
                            BARRAY(LDBACC) = PartyID
                            BARRAY(LAMNT) = xAMT
                            BARRAY(LREFNO) = xREFNO
                            BARRAY(LCRACC) = xTRADACC
                            ' xREMARK1 is always empty here, so the remark is the bill's remark
                            ' followed by a space.
                            BARRAY(LREMARK) = xREMARK & " " & xREMARK1
                            BARRAY(LLINK) = xBillId
                            PostToLedg(BARRAY, False, L_GSALE)
                        End If
                    End If
                End If
            End If
            '======================================================================
            AddNewHelpValue(TxtOBANK, BANKLIST)
            AddNewHelpValue(cboOcity, BANKBRANCHLIST)
        Catch ex As Exception
            ' Any exception in the Try shows its description and makes the function return False.
            ' Database writes made before the exception are not reversed here.
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
            IsSaved = False
        End Try
        ' IsSaved is True only if no check or prompt returned early and no exception occurred.
        SaveRecord = IsSaved

    End Function

End Class
End Namespace
