' Copies every record that involves one chosen account from the open year data on structY.Con into
' the data files of another company picked from a list. It opens structCD on that company's
' ACCDATA.mdb and structYD on its CurrYear ACCYEAR.mdb, then works in order through TDSDET
' bank-book rows, cash-book rows, journal rows, purchases and sales. For each source row, the
' account ids are passed through InsertParty and the returned ids are written into a new target
' row whose SRNO comes from GetNextId. Cash-book (for two FLG values), purchase and sale rows are
' also posted to target balances and the ledger. When ChkRem is checked, those postings are
' reversed on the source side and the source rows are deleted.
Imports System.Data.OleDb
Imports ValriLio.Transactions


Namespace ValriLio
Partial Public Class FrmMoveDet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole transfer in one pass with no transaction, so rows already written to the
    ''' target stay there if a later step fails. The bank-book, cash-book, purchase and sale
    ''' sections each have their own Try, so an error in one shows a message and the next section
    ''' still runs.
    ''' </summary>
    Private Sub BtnProceed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim COMPID As Integer
        ' PARTY, BANK, TRADACC and AGENT hold ids returned by InsertParty and are reused by every
        ' section. They are reassigned for each row before use.
        Dim K, W, LINKID1, LINKID2 As Integer
        Dim PARTY, BANK, TRADACC, AGENT As Integer
        Dim Cmd As OleDbCommand
        Dim Dr As OleDbDataReader

        ' Both combos must have text before anything is opened; each failed check returns focus to
        ' the empty combo.
        If CboAcc.Text.Trim = "" Then
            MsgBox("PLEASE SELECT ACCOUNT NAME !", MsgBoxStyle.Information)
            CboAcc.Focus()
            Exit Sub
        ElseIf CboCmpList.Text.Trim = "" Then
            MsgBox("PLEASE SELECT COMPANY FROM THE LIST !", MsgBoxStyle.Information)
            CboCmpList.Focus()
            Exit Sub
        End If
        ' Val reads only a leading number from the trimmed SubStr result and gives 0 if there is
        ' none. The company folder checked next is therefore named by that number.
        COMPID = Val(SubStr(CboCmpList.Text, 83, 0).Trim)
        ' The transfer runs only when the target company already has a year database for CurrYear;
        ' otherwise the message at the end of the handler is shown and nothing is opened.
        If My.Computer.FileSystem.FileExists(DATAPATH + "\" & COMPID & "\" & CurrYear & "\ACCYEAR.mdb") = True Then
            ' Both target databases are opened with the same MstrPswd password. Company-level and
            ' year-level data live in separate files under DATAPATH\COMPID.
            structCD.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0" _
                    & ";Data Source=" & DATAPATH & "\" & COMPID & "\ACCDATA.mdb;Jet OLEDB:Database Password=" & MstrPswd)
            structYD.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0" _
                    & ";Data Source=" & DATAPATH & "\" & COMPID & "\" & CurrYear & "\ACCYEAR.mdb;Jet OLEDB:Database Password=" & MstrPswd)
            ' The account to move is identified by the last element of CboAcc.HelpValues. Every
            ' query below filters on this id.
            Dim CURID As Integer = CboAcc.HelpValues(CboAcc.HelpValues.Length - 1)
            'BANKBOOK
            Try
                W = 0
                ' TDSDET rows are read from the source connection where the account appears as
                ' either party or bank.
                Cmd = New OleDbCommand("SELECT * FROM TDSDET WHERE PARTYID = " & CURID & " OR BANKID = " & CURID, structY.Con)
                Dr = Cmd.ExecuteReader
                Do While Dr.Read
                    Try
                        PARTY = InsertParty(Dr("PARTYID"))
                        BANK = InsertParty(Dr("BANKID"))
                        ' Rows with a positive LINK are not copied here; InsertBankRecord receives
                        ' a condition selecting SRNO equal to that LINK. Only rows with LINK of 0
                        ' or less are copied column by column below.
                        If Dr("LINK") > 0 Then
                            K = InsertBankRecord("SRNO=" & Dr("LINK"))
                        Else
                            ' A new SRNO is taken from the target table. A row holding only SRNO
                            ' and LINK 0 is inserted first, and the remaining columns are filled
                            ' by the two UPDATEs keyed on that SRNO.
                            W = GetNextId(structYD.Con, "TDSDET", -1)
                            DBQuery(structYD.Con, "INSERT INTO TDSDET (SRNO,LINK) VALUES (" & W & ",0)")
                            ' Text values have single quotes doubled so they can sit inside SQL
                            ' string literals. PAYAMT and TDSAMT go through Val, so empty or
                            ' non-numeric text is written as 0.
                            DBQuery(structYD.Con, "UPDATE TDSDET SET PNAME = '" & Dr("PNAME").ToString.Replace("'", "''") & "',PPAN = '" & Dr("PPAN").ToString.Replace("'", "''") & "',PARTYID = " & PARTY & ",SECT = '" & Dr("SECT").ToString.Replace("'", "''") & "',PAYAMT = " & Val(Dr("PAYAMT").ToString) & ",PAYDATE='" & Dr("PAYDATE").ToString & "',TDSAMT = " & Val(Dr("TDSAMT").ToString) & " WHERE SRNO = " & W, False)
                            DBQuery(structYD.Con, "UPDATE TDSDET SET CHNO = '" & Dr("CHNO").ToString.Replace("'", "''") & "',CHDATE = '" & Dr("CHDATE").ToString & "',BSRCD = '" & Dr("BSRCD").ToString.Replace("'", "''") & "',CHQNO = '" & Dr("CHQNO").ToString.Replace("'", "''") & "',CHQDATE = '" & Dr("CHQDATE").ToString & "',BNAME = '" & Dr("BNAME").ToString.Replace("'", "''") & "',BANKID = " & BANK & ",BBRANCH = '" & Dr("BBRANCH").ToString.Replace("'", "''") & "' WHERE SRNO = " & W, False)
                            ' Only the unlinked rows copied in this branch are deleted from the
                            ' source here.
                            If ChkRem.Checked = True Then
                                DBQuery(structY.Con, "DELETE FROM TDSDET WHERE SRNO = " & Dr("SRNO"))
                            End If
                        End If
                    Catch
                        MsgBox("ERR/BBOOK/" & Err.Description, MsgBoxStyle.Critical)
                    End Try
                Loop
                DisposeCmd(Cmd, Dr)
                ' After the reader is released, InsertBankRecord is called once more with a
                ' condition matching the account as PARTY or BANK.
                InsertBankRecord(" PARTY = " & CURID & " OR BANK = " & CURID)
            Catch
                MsgBox("ERR/BBOOK/" & Err.Description, MsgBoxStyle.Critical)
            End Try
            'CASHBOOK
            Try
                ' Each following section reuses the shared structY.Cmd and structY.Dr fields. They
                ' are handed to DisposeCmd at the end of each section before the next section
                ' reassigns them.
                structY.Cmd = New OleDbCommand("SELECT * FROM CBOOK WHERE PARTY = " & CURID & " OR BANK = " & CURID, structY.Con)
                structY.Dr = structY.Cmd.ExecuteReader
                Do While structY.Dr.Read
                    PARTY = InsertParty(structY.Dr("PARTY"))
                    BANK = InsertParty(structY.Dr("BANK"))
                    ' LINKID2 is the new cash-book SRNO in the target. It is also the link stored
                    ' in the ledger entry and passed to InsertJVRecord for this row's journal
                    ' entries.
                    LINKID2 = GetNextId(structYD.Con, "CBook", -1)
                    DBQuery(structYD.Con, "INSERT INTO CBook (SRNO,BANK,FLG) VALUES (" & LINKID2 & "," & BANK & "," & structY.Dr("FLG") & ")")

                    ' DATE, TYPE and other reserved-looking column names are bracketed. The date
                    ' is written as the quoted text of the source value.
                    DBQuery(structYD.Con, "UPDATE CBook SET [DATE] = '" & structY.Dr("DATE") & "'," _
                            & "[CHQNO] = '" & structY.Dr("CHQNO").ToString.Replace("'", "''") & "',[BANK] = " & BANK & ",[PARTY] = " & PARTY & ",[TYPE] = " & structY.Dr("TYPE") & " ," _
                            & "[PARTYNM] = '" & structY.Dr("PARTYNM").ToString.Replace("'", "''") & "',[PARTYPTY] = '" & structY.Dr("PARTYPTY").ToString.Replace("'", "''") & "',[PAMOUNT] = " & structY.Dr("PAMOUNT") & "," _
                            & "[AMOUNT] = " & structY.Dr("AMOUNT") & "," _
                            & "[REMARK] = '" & structY.Dr("REMARK").ToString.Replace("'", "''") & "'" _
                            & " WHERE [SRNO] = " & LINKID2)

                    ' EXECNM and RCPTNO1 are written in separate statements after the main UPDATE.
                    DBQuery(structYD.Con, "UPDATE CBOOK SET EXECNM = '" & structY.Dr("EXECNM").ToString.Replace("'", "''") & "' WHERE [SRNO] = " & LINKID2, False)
                    DBQuery(structYD.Con, "UPDATE CBOOK SET RCPTNO1 = '" & structY.Dr("RCPTNO1").ToString.Replace("'", "''") & "' WHERE [SRNO] = " & LINKID2, False)
                    ' Only these two FLG values get balance and ledger postings. Rows with any
                    ' other FLG are copied, and deleted from the source when ChkRem is checked,
                    ' without being posted.
                    If structY.Dr("FLG") = BCHEQUE_CPAID Or structY.Dr("FLG") = BPAYSLIP_CRECEIVED Then
                        ' For BCHEQUE_CPAID the party is debited and the bank credited; the other
                        ' flag posts the reverse. For example, PAMOUNT 500 adds 500 to the party's
                        ' debit and 500 to the bank's credit.
                        If structY.Dr("FLG") = BCHEQUE_CPAID Then
                            Try
                                ' All split-detail ids start at 0, so any id that is not mapped
                                ' below is written to the target as 0.
                                Dim SJVID As Integer = 0, SJVID1 As Integer = 0, STDSID As Integer = 0, SPFID As Integer = 0, SPTID As Integer = 0, SOTHID As Integer = 0, OTDSID As Integer = 0, SADD1ID As Integer = 0, SADD2ID As Integer = 0
                                If structY.Dr("SJVID") > 0 Then
                                    ' Journal entries referenced by the source row are copied with
                                    ' InsertJVRecord, linked to LINKID2. The returned id replaces
                                    ' the source SJVID.
                                    SJVID = InsertJVRecord(" WHERE SRNO = " & structY.Dr("SJVID"), LINKID2)
                                End If
                                ' STYPE "1" maps SJVID1 and the six split account ids, and STYPE
                                ' "2" maps only OTDSID. Any other STYPE leaves them all at 0 while
                                ' the amounts are still copied.
                                If structY.Dr("STYPE").ToString = "1" Then
                                    If structY.Dr("SJVID1") > 0 Then
                                        SJVID1 = InsertJVRecord(" WHERE SRNO = " & structY.Dr("SJVID1"), LINKID2)
                                    End If
                                    If structY.Dr("STDSID") > 0 Then STDSID = InsertParty(structY.Dr("STDSID"))
                                    If structY.Dr("SPFID") > 0 Then SPFID = InsertParty(structY.Dr("SPFID"))
                                    If structY.Dr("SPTID") > 0 Then SPTID = InsertParty(structY.Dr("SPTID"))
                                    If structY.Dr("SOTHID") > 0 Then SOTHID = InsertParty(structY.Dr("SOTHID"))
                                    If structY.Dr("SADD1ID") > 0 Then SADD1ID = InsertParty(structY.Dr("SADD1ID"))
                                    If structY.Dr("SADD2ID") > 0 Then SADD2ID = InsertParty(structY.Dr("SADD2ID"))
                                ElseIf structY.Dr("STYPE").ToString = "2" Then
                                    If structY.Dr("OTDSID") > 0 Then OTDSID = InsertParty(structY.Dr("OTDSID"))
                                End If
                                ' The Catch below is empty, so a failure anywhere in the split
                                ' copy is ignored and the balance and ledger posting still run.
                                DBQuery(structYD.Con, "UPDATE CBOOK SET STYPE = " & Val(structY.Dr("STYPE").ToString) & ",OTDSID = " & OTDSID & ",STDSID = " & STDSID & ",SPFID = " & SPFID & ",SPTID = " & SPTID & ",SOTHID = " & SOTHID & ",SAMT = " & structY.Dr("SAMT").ToString() & ",STDS = " & structY.Dr("STDS").ToString() & ",SPF = " & structY.Dr("SPF").ToString() & ",SPT = " & structY.Dr("SPT").ToString() & ",SOTH = " & structY.Dr("SOTH").ToString() & ",SNET = " & structY.Dr("SNET").ToString() & ",OAMT = " & structY.Dr("OAMT").ToString() & ",OTDS = " & structY.Dr("OTDS").ToString() & ",ONET = " & structY.Dr("ONET").ToString() & ",OSECT = '" & structY.Dr("OSECT").ToString().Replace("'", "''") & "',SADD1ID = " & SADD1ID & ",SADD2ID = " & SADD2ID & ",SADD1 = " & structY.Dr("SADD1") & ",SADD2 = " & structY.Dr("SADD2") & ",SJVID = " & SJVID & ",SJVID1 = " & SJVID1 & ",SSECT = '" & structY.Dr("SSECT").ToString.Replace("'", "''") & "',TRATE = " & structY.Dr("TRATE") & " WHERE [SRNO] = " & LINKID2, False)
                            Catch

                            End Try
                            ' The postings use the mapped target ids held in PARTY and BANK.
                            NPostEntToBal(PARTY, DEBIT, ADDITION, structY.Dr("PAMOUNT"))
                            NPostEntToBal(BANK, CREDIT, ADDITION, structY.Dr("PAMOUNT"))
                        Else
                            NPostEntToBal(PARTY, CREDIT, ADDITION, structY.Dr("PAMOUNT"))
                            NPostEntToBal(BANK, DEBIT, ADDITION, structY.Dr("PAMOUNT"))
                        End If

                        ' The ledger entry is a 10-element array indexed by the L* constants. Its
                        ' debit and credit accounts follow the same FLG rule as the balance
                        ' postings above.
                        Dim LEDG As Object = Nothing
                        LEDG = New Object(9) {}
                        LEDG(LDATE) = structY.Dr("DATE")
                        ' Cash-book ledger entries get an empty LADATE, while purchase and sale
                        ' entries copy the bill date into it.
                        LEDG(LADATE) = ""
                        LEDG(LDBACC) = IIf(structY.Dr("FLG") = BCHEQUE_CPAID, PARTY, BANK)
                        LEDG(LAMNT) = structY.Dr("PAMOUNT")
                        LEDG(LREFNO) = structY.Dr("CHQNO")
                        LEDG(LCRACC) = IIf(structY.Dr("FLG") = BCHEQUE_CPAID, BANK, PARTY)
                        LEDG(LREMARK) = structY.Dr("REMARK")
                        LEDG(LLINK) = LINKID2
                        NPostToLedg(LEDG, False, L_CASH)
                        ' The reversal uses the source row's own PARTY and BANK ids rather than
                        ' the mapped ones. It mirrors the debit and credit sides with SUBTRACT,
                        ' then LedgBackEff clears the L_CASH entries for the source SRNO.
                        If ChkRem.Checked = True Then
                            If structY.Dr("FLG") = BCHEQUE_CPAID Then
                                PostEntToBal(structY.Dr("PARTY"), DEBIT, SUBTRACT, structY.Dr("PAMOUNT"))
                                PostEntToBal(structY.Dr("BANK"), CREDIT, SUBTRACT, structY.Dr("PAMOUNT"))
                            Else
                                PostEntToBal(structY.Dr("PARTY"), CREDIT, SUBTRACT, structY.Dr("PAMOUNT"))
                                PostEntToBal(structY.Dr("BANK"), DEBIT, SUBTRACT, structY.Dr("PAMOUNT"))
                            End If
                            LedgBackEff(L_CASH, structY.Dr("SRNO"))
                        End If
                    End If
                    ' This delete covers every copied cash-book row, whatever its FLG.
                    If ChkRem.Checked = True Then
                        DBQuery(structY.Con, "DELETE FROM CBook WHERE [SRNO] = " & structY.Dr("SRNO"), False)
                    End If
                Loop
                DisposeCmd(structY.Cmd, structY.Dr)
            Catch
                DisposeCmd(structY.Cmd, structY.Dr)
                MsgBox("ERR/CBOOK/" & Err.Description, MsgBoxStyle.Critical)
            End Try
            ' Journal rows not tied to a cash-book row (BCSRNO = 0) where the account is on either
            ' side are copied with link 0. Unlike the sections around it, this call is not inside
            ' a Try.
            InsertJVRecord(" WHERE BCSRNO = 0 AND (ACC = " & CURID & " OR CRACC = " & CURID & ")", 0)
            'PURCHASE
            Try
                ' Purchases are matched when the account is the trading account, the party or the
                ' agent.
                structY.Cmd = New OleDbCommand("SELECT * FROM PURCH WHERE TRADACC = " & CURID & " OR PARTY = " & CURID & " OR AGENT = " & CURID, structY.Con)
                structY.Dr = structY.Cmd.ExecuteReader
                Do While structY.Dr.Read
                    TRADACC = InsertParty(structY.Dr("TRADACC"))
                    PARTY = InsertParty(structY.Dr("PARTY"))
                    AGENT = InsertParty(structY.Dr("AGENT"))
                    LINKID1 = GetNextId(structYD.Con, "PURCH", -1)
                    ' The row is created with SRNO and STATUS only. The long UPDATE then copies
                    ' the bill fields, with numeric columns concatenated unquoted and text columns
                    ' quote-doubled.
                    DBQuery(structYD.Con, "INSERT INTO PURCH (SRNO,STATUS) VALUES (" & LINKID1 & "," & structY.Dr("STATUS") & ")")
                    DBQuery(structYD.Con, "UPDATE PURCH SET [DATE] = '" & structY.Dr("DATE") & "',[BILL] = '" & structY.Dr("BILL").ToString.Replace("'", "''") & "'," _
                            & "[TRADACC] = " & TRADACC & ",[PARTY] = " & PARTY & ",[AGENT]=" & AGENT & "," _
                            & "[TRADENM] = '" & structY.Dr("TRADENM").ToString.Replace("'", "''") & "',[PARTYNM] = '" & structY.Dr("PARTYNM").ToString.Replace("'", "''") & "',[AGENTNM]='" & structY.Dr("AGENTNM").ToString.Replace("'", "''") & "'," _
                            & "[PARTYAREA] = '" & structY.Dr("PARTYAREA").ToString.Replace("'", "''") & "'," _
                            & "[PARTYCT] = '" & structY.Dr("PARTYCT").ToString.Replace("'", "''") & "'," _
                            & "[GBTYPE] = '" & structY.Dr("GBTYPE").ToString.Replace("'", "''") & "',[CH_BILL] = " & structY.Dr("CH_BILL") & "," _
                            & "[BTYPE] = " & structY.Dr("BTYPE") & ",[BTYPESTR] = '" & structY.Dr("BTYPESTR").ToString.Replace("'", "''") & "'," _
                            & "[TAXES] = " & structY.Dr("TAXES") & ",[TAXESTR] = '" & structY.Dr("TAXESTR").ToString.Replace("'", "''") & "'," _
                            & "[UNDER] = " & structY.Dr("UNDER") & ",[UNDERSTR] = '" & structY.Dr("UNDERSTR").ToString.Replace("'", "''") & "'," _
                            & "[REMARK] = '" & structY.Dr("REMARK").ToString.Replace("'", "''") & "',[REMARK1] = '" & structY.Dr("REMARK1").ToString.Replace("'", "''") & "'," _
                            & "[ORDNO] = '" & structY.Dr("ORDNO").ToString.Replace("'", "''") & "',[ORDDT] = '" & structY.Dr("ORDDT") & "'," _
                            & "[CHNO] = '" & structY.Dr("CHNO").ToString.Replace("'", "''") & "',[CHDATE] = '" & structY.Dr("CHDATE") & "'," _
                            & "[DELTHRU] = '" & structY.Dr("DELTHRU").ToString.Replace("'", "''") & "',[DELREF] = '" & structY.Dr("DELREF").ToString.Replace("'", "''") & "'," _
                            & "[DUE] = '" & structY.Dr("DUE") & "'," _
                            & "[AFORM] = '" & structY.Dr("AFORM").ToString.Replace("'", "''") & "',[NFORM] = '" & structY.Dr("NFORM").ToString.Replace("'", "''") & "'," _
                            & "[DFORM] = '" & structY.Dr("DFORM").ToString.Replace("'", "''") & "',[SFORM] = " & structY.Dr("SFORM") & "," _
                            & "[DISCV] = " & structY.Dr("DISCV") & ",[DISCP] = " & structY.Dr("DISCP") & "," _
                            & "[DISCA] = " & structY.Dr("DISCA") & ",[LSTP] = " & structY.Dr("LSTP") & "," _
                            & "[LSTA] = " & structY.Dr("LSTA") & ",[EXCISEP] = " & structY.Dr("EXCISEP") & "," _
                            & "[EXCISEA] = " & structY.Dr("EXCISEA") & ",[A1] = " & structY.Dr("A1") & "," _
                            & "[B1] = " & structY.Dr("B1") & ",[C1] = " & structY.Dr("C1") & "," _
                            & "[D1] = " & structY.Dr("D1") & ",[E1] = " & structY.Dr("E1") & "," _
                            & "[A] = " & structY.Dr("A") & ",[B] = " & structY.Dr("B") & "," _
                            & "[C] = " & structY.Dr("C") & ",[D] = " & structY.Dr("D") & "," _
                            & "[E] = " & structY.Dr("E") & ",[EXPP] = " & structY.Dr("EXPP") & "," _
                            & "[S1]=" & structY.Dr("S1") & ", [S2]=" & structY.Dr("S2") & ", " _
                            & "[RNDOFF] = " & structY.Dr("RNDOFF") & ",[AMOUNT] = " & structY.Dr("AMOUNT") & "" _
                            & " WHERE [SRNO] = " & LINKID1)
                    ' Further columns are written by separate UPDATEs on the same SRNO after the
                    ' main one.
                    DBQuery(structYD.Con, "UPDATE PURCH SET [INVCTYPE] = " & structY.Dr("INVCTYPE") & ", [INVCTYPESTR] = '" & structY.Dr("INVCTYPESTR").ToString.Replace("'", "''") & "', [OINVCTYPE] = '" & structY.Dr("OINVCTYPE").ToString.Replace("'", "''") & "',[AMTAFTDISC] = " & structY.Dr("AMTAFTDISC") & ", [AMTWITHTAX] = " & structY.Dr("AMTWITHTAX") & " WHERE [SRNO] = " & LINKID1)
                    DBQuery(structYD.Con, "UPDATE PURCH SET [S3] = " & structY.Dr("S3") & ", [S4] = " & structY.Dr("S4") & ", [S5] = " & structY.Dr("S5") & ", [S6] = " & structY.Dr("S6") & " WHERE [SRNO] = " & LINKID1)
                    DBQuery(structYD.Con, "UPDATE PURCH SET [S7] = " & structY.Dr("S7") & ", [S8] = " & structY.Dr("S8") & " WHERE [SRNO] = " & LINKID1)
                    ' OPTFLAG and S9/S10 are written inside an empty Catch, so a failure there is
                    ' ignored. If the OPTFLAG update fails, S9 and S10 are skipped but posting
                    ' continues.
                    Try
                        DBQuery(structYD.Con, "UPDATE PURCH SET OPTFLAG = " & Val(structY.Dr("OPTFLAG").ToString) & " WHERE [SRNO] = " & LINKID1, False)
                        DBQuery(structYD.Con, "UPDATE PURCH SET [S9] = " & structY.Dr("S9") & ", [S10] = " & structY.Dr("S10") & " WHERE [SRNO] = " & LINKID1, False)
                    Catch
                    End Try
                    ' A purchase debits the trading account and credits the party. For example,
                    ' AMOUNT 1,200 adds 1,200 to TRADACC's debit and 1,200 to PARTY's credit.
                    NPostEntToBal(TRADACC, DEBIT, ADDITION, structY.Dr("AMOUNT"))
                    NPostEntToBal(PARTY, CREDIT, ADDITION, structY.Dr("AMOUNT"))
                    Dim LEDG As Object = Nothing
                    LEDG = New Object(9) {}
                    LEDG(LDATE) = structY.Dr("DATE")
                    ' LADATE is set to the bill date.
                    LEDG(LADATE) = LEDG(LDATE)
                    LEDG(LDBACC) = TRADACC
                    LEDG(LAMNT) = structY.Dr("AMOUNT")
                    LEDG(LREFNO) = structY.Dr("BILL")
                    LEDG(LCRACC) = PARTY
                    ' The ledger remark joins REMARK and REMARK1 with a space between them.
                    LEDG(LREMARK) = structY.Dr("REMARK") & " " & structY.Dr("REMARK1")
                    LEDG(LLINK) = LINKID1
                    NPostToLedg(LEDG, False, L_PURCHASE)
                    ' Goods lines are copied from the source SRNO to the new LINKID1 as BILL_IN,
                    ' using the mapped party and agent ids.
                    InsertGoodsDet(structY.Dr("SRNO"), BILL_IN, LINKID1, PARTY, AGENT)
                    ' The reversal passes the source ids with the same sides as the posting and
                    ' SUBTRACT. It then clears the source L_PURCHASE ledger entries before
                    ' deleting the source bill.
                    If ChkRem.Checked = True Then
                        PostEntToBal(structY.Dr("TRADACC"), DEBIT, SUBTRACT, structY.Dr("AMOUNT"))
                        PostEntToBal(structY.Dr("PARTY"), CREDIT, SUBTRACT, structY.Dr("AMOUNT"))
                        LedgBackEff(L_PURCHASE, structY.Dr("SRNO"))
                        DBQuery(structY.Con, "DELETE FROM PURCH WHERE [SRNO] = " & structY.Dr("SRNO"), False)
                    End If
                Loop
                DisposeCmd(structY.Cmd, structY.Dr)
            Catch
                ' An error ends the purchase loop at the failing row and shows the message; later
                ' rows are not copied.
                MsgBox("ERR/PURCH/" & Err.Description, MsgBoxStyle.Critical)
            End Try

            'SALE
            Try
                ' Sales follow the purchase steps, but the party is debited and the trading
                ' account credited, and goods are copied as BILL_OUT.
                structY.Cmd = New OleDbCommand("SELECT * FROM SALE WHERE TRADACC = " & CURID & " OR PARTY = " & CURID & " OR AGENT = " & CURID, structY.Con)
                structY.Dr = structY.Cmd.ExecuteReader
                Do While structY.Dr.Read
                    TRADACC = InsertParty(structY.Dr("TRADACC"))
                    PARTY = InsertParty(structY.Dr("PARTY"))
                    AGENT = InsertParty(structY.Dr("AGENT"))
                    LINKID1 = GetNextId(structYD.Con, "SALE", -1)
                    DBQuery(structYD.Con, "INSERT INTO SALE (SRNO,STATUS) VALUES (" & LINKID1 & "," & structY.Dr("STATUS") & ")")
                    DBQuery(structYD.Con, "UPDATE SALE SET [DATE] = '" & structY.Dr("DATE") & "',[BILL] = '" & structY.Dr("BILL").ToString.Replace("'", "''") & "'," _
                            & "[TRADACC] = " & TRADACC & ",[PARTY] = " & PARTY & ",[AGENT]=" & AGENT & "," _
                            & "[TRADENM] = '" & structY.Dr("TRADENM").ToString.Replace("'", "''") & "',[PARTYNM] = '" & structY.Dr("PARTYNM").ToString.Replace("'", "''") & "',[AGENTNM]='" & structY.Dr("AGENTNM").ToString.Replace("'", "''") & "'," _
                            & "[PARTYAREA] = '" & structY.Dr("PARTYAREA").ToString.Replace("'", "''") & "'," _
                            & "[PARTYCT] = '" & structY.Dr("PARTYCT").ToString.Replace("'", "''") & "'," _
                            & "[GBTYPE] = '" & structY.Dr("GBTYPE").ToString.Replace("'", "''") & "',[CH_BILL] = " & structY.Dr("CH_BILL") & "," _
                            & "[BTYPE] = " & structY.Dr("BTYPE") & ",[BTYPESTR] = '" & structY.Dr("BTYPESTR").ToString.Replace("'", "''") & "'," _
                            & "[TAXES] = " & structY.Dr("TAXES") & ",[TAXESTR] = '" & structY.Dr("TAXESTR").ToString.Replace("'", "''") & "'," _
                            & "[UNDER] = " & structY.Dr("UNDER") & ",[UNDERSTR] = '" & structY.Dr("UNDERSTR").ToString.Replace("'", "''") & "'," _
                            & "[REMARK] = '" & structY.Dr("REMARK").ToString.Replace("'", "''") & "',[REMARK1] = '" & structY.Dr("REMARK1").ToString.Replace("'", "''") & "'," _
                            & "[ORDNO] = '" & structY.Dr("ORDNO").ToString.Replace("'", "''") & "',[ORDDT] = '" & structY.Dr("ORDDT") & "'," _
                            & "[CHNO] = '" & structY.Dr("CHNO").ToString.Replace("'", "''") & "',[CHDATE] = '" & structY.Dr("CHDATE") & "'," _
                            & "[DELTHRU] = '" & structY.Dr("DELTHRU").ToString.Replace("'", "''") & "',[DELREF] = '" & structY.Dr("DELREF").ToString.Replace("'", "''") & "'," _
                            & "[DUE] = '" & structY.Dr("DUE") & "'," _
                            & "[AFORM] = '" & structY.Dr("AFORM").ToString.Replace("'", "''") & "',[NFORM] = '" & structY.Dr("NFORM").ToString.Replace("'", "''") & "'," _
                            & "[DFORM] = '" & structY.Dr("DFORM").ToString.Replace("'", "''") & "',[SFORM] = " & structY.Dr("SFORM") & "," _
                            & "[DISCV] = " & structY.Dr("DISCV") & ",[DISCP] = " & structY.Dr("DISCP") & "," _
                            & "[DISCA] = " & structY.Dr("DISCA") & ",[LSTP] = " & structY.Dr("LSTP") & "," _
                            & "[LSTA] = " & structY.Dr("LSTA") & ",[EXCISEP] = " & structY.Dr("EXCISEP") & "," _
                            & "[EXCISEA] = " & structY.Dr("EXCISEA") & ",[A1] = " & structY.Dr("A1") & "," _
                            & "[B1] = " & structY.Dr("B1") & ",[C1] = " & structY.Dr("C1") & "," _
                            & "[D1] = " & structY.Dr("D1") & ",[E1] = " & structY.Dr("E1") & "," _
                            & "[A] = " & structY.Dr("A") & ",[B] = " & structY.Dr("B") & "," _
                            & "[C] = " & structY.Dr("C") & ",[D] = " & structY.Dr("D") & "," _
                            & "[E] = " & structY.Dr("E") & ",[EXPP] = " & structY.Dr("EXPP") & "," _
                            & "[S1]=" & structY.Dr("S1") & ", [S2]=" & structY.Dr("S2") & ", " _
                            & "[RNDOFF] = " & structY.Dr("RNDOFF") & ",[AMOUNT] = " & structY.Dr("AMOUNT") & "" _
                            & " WHERE [SRNO] = " & LINKID1)
                    DBQuery(structYD.Con, "UPDATE SALE SET [INVCTYPE] = " & structY.Dr("INVCTYPE") & ", [INVCTYPESTR] = '" & structY.Dr("INVCTYPESTR").ToString.Replace("'", "''") & "', [OINVCTYPE] = '" & structY.Dr("OINVCTYPE").ToString.Replace("'", "''") & "',[AMTAFTDISC] = " & structY.Dr("AMTAFTDISC") & ", [AMTWITHTAX] = " & structY.Dr("AMTWITHTAX") & " WHERE [SRNO] = " & LINKID1)
                    DBQuery(structYD.Con, "UPDATE SALE SET [S3] = " & structY.Dr("S3") & ", [S4] = " & structY.Dr("S4") & ", [S5] = " & structY.Dr("S5") & ", [S6] = " & structY.Dr("S6") & " WHERE [SRNO] = " & LINKID1)
                    ' BOPT is read back from the new target row, since no UPDATE above writes it.
                    ' A value of 1 is changed to 2, and any other value is left as it is.
                    If Val(GetValue(structYD.Con, "SELECT BOPT FROM SALE WHERE SRNO = " & LINKID1)) = 1 Then
                        DBQuery(structYD.Con, "UPDATE SALE SET BOPT = 2 WHERE SRNO = " & LINKID1, False)
                    End If
                    ' GFLAG is written as a quoted string, without quote doubling.
                    DBQuery(structYD.Con, "UPDATE SALE SET GFLAG = '" & structY.Dr("GFLAG") & "' WHERE [SRNO] = " & LINKID1)
                    DBQuery(structYD.Con, "UPDATE SALE SET [S7] = " & structY.Dr("S7") & ", [S8] = " & structY.Dr("S8") & " WHERE [SRNO] = " & LINKID1)
                    Try
                        DBQuery(structYD.Con, "UPDATE SALE SET OPTFLAG = " & Val(structY.Dr("OPTFLAG").ToString) & " WHERE [SRNO] = " & LINKID1, False)
                        DBQuery(structYD.Con, "UPDATE SALE SET [S9] = " & structY.Dr("S9") & ", [S10] = " & structY.Dr("S10") & " WHERE [SRNO] = " & LINKID1, False)
                    Catch
                    End Try
                    ' For example, a sale of AMOUNT 800 adds 800 to PARTY's debit and 800 to
                    ' TRADACC's credit.
                    NPostEntToBal(PARTY, DEBIT, ADDITION, structY.Dr("AMOUNT"))
                    NPostEntToBal(TRADACC, CREDIT, ADDITION, structY.Dr("AMOUNT"))
                    Dim LEDG As Object = Nothing
                    LEDG = New Object(9) {}
                    LEDG(LDATE) = structY.Dr("DATE")
                    LEDG(LADATE) = LEDG(LDATE)
                    LEDG(LDBACC) = PARTY
                    LEDG(LAMNT) = structY.Dr("AMOUNT")
                    LEDG(LREFNO) = structY.Dr("BILL")
                    LEDG(LCRACC) = TRADACC
                    LEDG(LREMARK) = structY.Dr("REMARK") & " " & structY.Dr("REMARK1")
                    LEDG(LLINK) = LINKID1
                    NPostToLedg(LEDG, False, L_SALE)
                    ' BILL_OUT marks these goods lines as outgoing, in contrast to BILL_IN for
                    ' purchases.
                    InsertGoodsDet(structY.Dr("SRNO"), BILL_OUT, LINKID1, PARTY, AGENT)
                    ' The reversal mirrors the sale posting on the source ids, clears the source
                    ' L_SALE ledger entries and deletes the source bill.
                    If ChkRem.Checked = True Then
                        PostEntToBal(structY.Dr("PARTY"), DEBIT, SUBTRACT, structY.Dr("AMOUNT"))
                        PostEntToBal(structY.Dr("TRADACC"), CREDIT, SUBTRACT, structY.Dr("AMOUNT"))
                        LedgBackEff(L_SALE, structY.Dr("SRNO"))
                        DBQuery(structY.Con, "DELETE FROM SALE WHERE [SRNO] = " & structY.Dr("SRNO"), False)
                    End If
                Loop
                DisposeCmd(structY.Cmd, structY.Dr)
            Catch
                MsgBox("ERR/SALE/" & Err.Description, MsgBoxStyle.Critical)
            End Try
            ' Only the two target connections are closed; the source connection on structY.Con
            ' stays open.
            structYD.Con.Close() : structCD.Con.Close()
            ' This message is shown even when section errors were reported above.
            MsgBox("ACCOUNT DETAIL TRANSFERRED SUCCESSFULLY ...", MsgBoxStyle.Information)
            CboAcc.Focus()
        Else
            ' Reached when the target company has no ACCYEAR.mdb for CurrYear; no connection was
            ' opened and no data was copied.
            MsgBox("ACCOUNT DETAIL NOT AVAILABLE !", MsgBoxStyle.Information)
            CboCmpList.Focus()
        End If
    End Sub
End Class
End Namespace
