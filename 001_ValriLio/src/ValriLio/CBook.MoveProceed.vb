' Copies ticked cash-book entries from the source connections (structY, structC) to the target
' connections (StructCopyY, StructCopyC), then optionally deletes the originals. CBook and Balance
' rows live on the Y connections and PARTY rows on the C connections. For each entry, the handler
' reads the source row, maps or creates its party in the target, and inserts a new CBook row with
' a fresh SRNO and the bank chosen in ComboBox2. It then posts balance and ledger effects and
' checks that the copy exists. The grid's DgRCFLAG ticks are the shared record of outcome: a
' failed, declined or unconfirmed entry has its tick cleared, so only verified entries reach the
' deletion pass.
Imports System.Data.OleDb
Imports ValriLio.Tool
Imports ValriLio.Transactions
Namespace ValriLio
    Partial Public Class CBook
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Makes a value usable inside a single-quoted SQL literal. Nothing and DBNull become an
        ''' empty string, and every quote is doubled. For example, O'Neil becomes O''Neil.
        ''' </summary>
        Private Shared Function SqlTextOf(ByVal value As Object) As String
            ' This check must come first, because CStr on DBNull throws.
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return CStr(value).Replace("'", "''")
        End Function

        ''' <summary>
        ''' Runs the move in two passes over the grid. The first pass copies and verifies each
        ''' ticked entry. The second pass, which is optional, reverses and deletes the source rows
        ''' that stayed ticked.
        ''' </summary>
        Private Sub btnMoveProceed_Click(sender As System.Object, e As System.EventArgs) Handles btnMoveProceed.Click
            ' Counts the ticked rows only to decide whether to continue and to show the total in
            ' the confirmation prompt.
            Dim Count As Integer = 0
            Dim J As Integer
            For J = 0 To DGrdLst.RowCount - 1
                If DGrdLst.Rows(J).Cells(DgRCFLAG.Name).Value = True Then Count = Count + 1
            Next
            If Count = 0 Then
                MsgBox("No record is selected to Move !", MsgBoxStyle.Information)
                ' With nothing ticked, the handler goes back through btnMoveBack_Click instead of
                ' leaving the form in move mode.
                btnMoveBack_Click(sender, e)
                Exit Sub
            End If
            If MsgBox("Total " & Count & " record is select !" & vbCrLf & "Would you like to Proceed ?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
            Dim SQL1 As String = ""
            Dim QRYOK As Boolean = False
            Dim Cnt As Integer = 0
            Dim MovedSrno As Integer
            Dim CntCKPT As Integer = 0
            ' Reads the target bank's SRNO from the combo text starting at character 104, which is
            ' 1-based in Mid. For example, 103 padding characters followed by "12" gives 12. If
            ' the text is shorter than 104 characters, Mid returns an empty string and Val returns
            ' 0.
            Dim Newbank As Integer = Val(Mid(ComboBox2.Text, 104))
            For I As Integer = 0 To DGrdLst.RowCount - 1
                ' Only ticked rows are processed, and only those flagged BPAYSLIP_CRECEIVED or
                ' BCHEQUE_CPAID. Other ticked rows keep their tick but are skipped here and again
                ' in the deletion pass.
                If DGrdLst.Rows(I).Cells(DgRCFLAG.Name).Value = True Then
                    If DGrdLst.Rows(I).Cells(DgFLG.Name).Value = BPAYSLIP_CRECEIVED _
                    Or DGrdLst.Rows(I).Cells(DgFLG.Name).Value = BCHEQUE_CPAID Then
                        ' The reader stays open on structY.Con for the whole entry. All writes
                        ' therefore go through the other connections.
                        structY.Cmd = New OleDbCommand("SELECT * FROM CBOOK WHERE SRNO = " & DGrdLst.Rows(I).Cells(DgSRNO.Name).Value, structY.Con)
                        structY.Dr = structY.Cmd.ExecuteReader
                        Dim Newparty As Integer
                        Dim PCODE As Integer
                        While structY.Dr.Read
                            Try
                                ' These values are reset for every record so that nothing carries
                                ' over from the previous one. This matters most for MovedSrno: if
                                ' a record is declined, MovedSrno stays 0, and the check below
                                ' then looks for SRNO 0 instead of the previous record's copy.
                                Newparty = 0
                                PCODE = 0
                                MovedSrno = 0
                                ' When closeconC is False, the party SRNO is reused unchanged.
                                ' When it is True, the party must be matched in the target PARTY
                                ' table, first by PCODE and then by exact NAME.
                                If Not closeconC Then
                                    Newparty = structY.Dr("PARTY")
                                Else
                                    ' Reads the source party's PCODE so the party can be matched
                                    ' by code. A PCODE of 0 skips the code lookup.
                                    PCODE = GetValue(structC.Con, "SELECT PCODE FROM PARTY WHERE SRNO = " & structY.Dr("PARTY"), True)
                                    If PCODE > 0 Then Newparty = GetValue(StructCopyC.Con, "SELECT SRNO FROM PARTY WHERE PCODE = " & PCODE, True)
                                    ' The name lookup is a fallback, used only when the PCODE
                                    ' match gave no SRNO.
                                    If Newparty <= 0 Then Newparty = GetValue(StructCopyC.Con, "SELECT SRNO FROM PARTY WHERE NAME = '" & SqlTextOf(structY.Dr("PARTYNM")) & "'", True)
                                End If
                                QRYOK = True
                                ' With chkConfirm ticked, every entry needs its own Yes. Answering
                                ' No skips all writes for that entry, and it later fails
                                ' verification.
                                If chkConfirm.Checked = True Then
                                    If MsgBox("CASH ENTRY OF RS. " & structY.Dr("PAMOUNT") & " RECEIVED FROM '" & structY.Dr("PARTYNM") & "' DATED '" & SetDateInShowFormat(structY.Dr("DATE")) & "' IS MOVING TO " & vbCrLf & "'" & padright(ComboBox1.Text, 100, " "c).Trim & "'" & vbCrLf & "ARE YOU SURE ?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                                        QRYOK = False
                                    End If
                                End If
                                If QRYOK Then
                                    ' Newparty is still 0 here if no match was found, or if the
                                    ' source PARTY value itself was 0. In that case the party is
                                    ' copied from structC into the target as a new row.
                                    If Newparty = 0 Then
                                        structC.Cmd = New OleDbCommand("SELECT * FROM PARTY WHERE SRNO = " & structY.Dr("PARTY"), structC.Con)
                                        structC.Dr = structC.Cmd.ExecuteReader
                                        structC.Dr.Read()
                                        ' If the source party row is missing, Newparty stays 0.
                                        ' The entry is then still written with PARTY 0 and posted
                                        ' against account 0.
                                        If structC.Dr.HasRows Then
                                            ' The new party's SRNO comes from GetNextId on the
                                            ' target PARTY table. The same number is used as the
                                            ' key of its Balance row.
                                            Newparty = GetNextId(StructCopyC.Con, "Party", -1)
                                            ' A Balance row is created only if none exists with
                                            ' that SRNO, so running this again does not add a
                                            ' duplicate.
                                            If GetValue(StructCopyY.Con, "SELECT SRNO FROM Balance WHERE SRNO = " & Newparty, True) = 0 Then
                                                DBQuery(StructCopyY.Con, "INSERT INTO Balance (SRNO) VALUES (" & Newparty & ")", True, True, " SRNO=" & Newparty)
                                            End If
                                            ' The INSERT sets only the key columns. The UPDATE
                                            ' below then fills the remaining columns of that same
                                            ' row.
                                            DBQuery(StructCopyC.Con, _
                                                    "INSERT INTO PARTY (SRNO,NAME,TYPE,PTYPE,DBSIDE,CRSIDE,DBGROUP,CRGROUP) VALUES (" & Newparty & ",'" & _
                                                            SqlTextOf(structC.Dr("NAME")) & "'," & structC.Dr("TYPE") & ",'" & SqlTextOf(structC.Dr("PTYPE")) & "'," & _
                                                            "" & structC.Dr("DBSIDE") & "," & structC.Dr("CRSIDE") & ",'" & _
                                                            SqlTextOf(structC.Dr("DBGROUP")) & "','" & SqlTextOf(structC.Dr("CRGROUP")) & "')", True, _
                                                            True, " SRNO=" & Newparty)
                                            ' SQL1 is rebuilt from scratch for each new party.
                                            ' Text columns pass through SqlTextOf, while numeric
                                            ' columns such as MARK, TYPE, CHNO and CHQPAD are
                                            ' concatenated as they are.
                                            SQL1 = "UPDATE Party SET MARK=" & structC.Dr("MARK") & _
                                                    ",NAME='" & SqlTextOf(structC.Dr("NAME")) & "',TYPE = " & structC.Dr("TYPE") & _
                                                    ",CHNO=" & structC.Dr("CHNO") & ""
                                            SQL1 += ",PERSON='" & SqlTextOf(structC.Dr("PERSON")) & "',ADD1='" & SqlTextOf(structC.Dr("ADD1")) & "',ADD2='" & SqlTextOf(structC.Dr("ADD2")) & "'"
                                            SQL1 += ",DBSIDE=" & structC.Dr("DBSIDE") & ",CRSIDE=" & structC.Dr("CRSIDE") & ""
                                            SQL1 += ",BUILDNO = '" & SqlTextOf(structC.Dr("BUILDNO")) & "'"
                                            SQL1 += ",AREA='" & SqlTextOf(structC.Dr("AREA")) & "',CITY='" & SqlTextOf(structC.Dr("CITY")) & "',PIN='" & SqlTextOf(structC.Dr("PIN")) & "'"
                                            SQL1 += ",STDCODE = '" & SqlTextOf(structC.Dr("STDCODE")) & "',PHONE='" & SqlTextOf(structC.Dr("PHONE")) & "'"
                                            SQL1 += ",FAX='" & SqlTextOf(structC.Dr("FAX")) & "',TELEX='" & SqlTextOf(structC.Dr("TELEX")) & "'"
                                            SQL1 += ",PAGER='" & SqlTextOf(structC.Dr("PAGER")) & "',EMAIL='" & SqlTextOf(structC.Dr("EMAIL")) & "'"
                                            SQL1 += ",PANO = '" & SqlTextOf(structC.Dr("PANO")) & "',TAN = '" & SqlTextOf(structC.Dr("TAN")) & "'"
                                            SQL1 += ",STDT = '" & SqlTextOf(structC.Dr("STDT")) & "',STNO = '" & SqlTextOf(structC.Dr("STNO")) & "'"
                                            SQL1 += ",CSTDT = '" & SqlTextOf(structC.Dr("CSTDT")) & "',CSTNO = '" & SqlTextOf(structC.Dr("CSTNO")) & "'"
                                            SQL1 += ",REMARK = '" & SqlTextOf(structC.Dr("REMARK")) & "',PTYPE = '" & SqlTextOf(structC.Dr("PTYPE")) & "'"
                                            SQL1 += ",DBGROUP ='" & SqlTextOf(structC.Dr("DBGROUP")) & "', CRGROUP ='" & SqlTextOf(structC.Dr("CRGROUP")) & "'"
                                            SQL1 += ",REGKEY ='" & SqlTextOf(structC.Dr("REGKEY")) & "', ACTKEY ='" & SqlTextOf(structC.Dr("ACTKEY")) & "'"
                                            SQL1 += ",CHQPAD = " & structC.Dr("CHQPAD") & ",EXCISEDT = '" & SqlTextOf(structC.Dr("EXCISEDT")) & "'"
                                            SQL1 += ",EXCISENO = '" & SqlTextOf(structC.Dr("EXCISENO")) & "',BRANCH = '" & SqlTextOf(structC.Dr("BRANCH")) & "'"
                                            SQL1 += ",SERVTAXDT = '" & SqlTextOf(structC.Dr("SERVTAXDT")) & "',SERVTAXNO = '" & SqlTextOf(structC.Dr("SERVTAXNO")) & "'"
                                            SQL1 += ",ISCLOSE = '" & SqlTextOf(structC.Dr("ISCLOSE")) & "',CLOSEYR = '" & SqlTextOf(structC.Dr("CLOSEYR")) & "'"
                                            SQL1 &= " WHERE SRNO=" & Newparty
                                            DBQuery(StructCopyC.Con, SQL1, True, True, "")
                                            ' Copies the party's TYPE, name and PTYPE into its
                                            ' target Balance row so that the two tables agree.
                                            DBQuery(StructCopyY.Con, "UPDATE Balance SET [TYPE] = " & structC.Dr("TYPE") & ",[PARTYNM] = '" & SqlTextOf(structC.Dr("NAME")) & "',[PARTYPTY] = '" & SqlTextOf(structC.Dr("PTYPE")) & "' WHERE SRNO=" & Newparty, True, True, "")
                                            ' These columns are set one statement at a time inside
                                            ' a swallowed Try. If one statement fails, the rest of
                                            ' the block is skipped, but the move itself continues.
                                            Try
                                                DBQuery(StructCopyC.Con, "UPDATE Party SET STATE='" & SqlTextOf(structC.Dr("STATE")) & "',CUSTID = '" & SqlTextOf(structC.Dr("CUSTID")) & "',GSTNO = '" & SqlTextOf(structC.Dr("GSTNO")) & "' WHERE SRNO = " & Newparty, False, True, "")
                                                DBQuery(StructCopyY.Con, "UPDATE Balance SET GSTNO = '" & SqlTextOf(structC.Dr("GSTNO")) & "' WHERE SRNO = " & Newparty, False, True, "")
                                                DBQuery(StructCopyC.Con, "UPDATE Party SET GREGID=" & structC.Dr("GREGID") & ", GREGTYPE='" & SqlTextOf(structC.Dr("GREGTYPE")) & "' WHERE SRNO = " & Newparty, False, True, "")
                                                DBQuery(StructCopyC.Con, "UPDATE Party SET COUNTRY='" & SqlTextOf(structC.Dr("COUNTRY")) & "' WHERE SRNO = " & Newparty, False, True, "")
                                                ' Val on ToString turns DBNull into 0, so both
                                                ' columns always receive a number.
                                                DBQuery(StructCopyC.Con, "UPDATE PARTY SET BLOASST = " & Val(structC.Dr("BLOASST").ToString) & ",DEPRATE = " & Val(structC.Dr("DEPRATE").ToString) & " WHERE SRNO=" & Newparty, False, True, "")
                                                ' Unlike SqlTextOf, this also trims the text before
                                                ' doubling quotes.
                                                DBQuery(StructCopyC.Con, "UPDATE PARTY SET TRANSDET = '" & structC.Dr("TRANSDET").ToString.Trim.Replace("'", "''") & "' WHERE SRNO=" & Newparty, False, True, "")
                                                DBQuery(StructCopyC.Con, "UPDATE PARTY SET DISCRATE = '" & structC.Dr("DISCRATE").ToString.Trim.Replace("'", "''") & "' WHERE SRNO=" & Newparty, False, True, "")
                                                DBQuery(StructCopyC.Con, "UPDATE PARTY SET PCODE = " & structC.Dr("PCODE") & " WHERE SRNO=" & Newparty, False, True, "")
                                            Catch : End Try
                                            Cnt += 1
                                        End If
                                        ' Closes the source party reader. This must happen before
                                        ' the next entry reuses structC.Cmd and structC.Dr.
                                        DisposeCmd(structC.Cmd, structC.Dr, Nothing)
                                    End If
                                    ' The copy always gets a fresh SRNO from the target CBook
                                    ' table. The source SRNO is not kept. The new id is later
                                    ' stored as the ledger link and used for verification.
                                    MovedSrno = GetNextId(StructCopyY.Con, "CBook", -1)
                                    ' FLG is taken from OptionFlag, not from the source row. A
                                    ' receipt and a payment moved in the same run therefore both
                                    ' get the same flag.
                                    DBQuery(StructCopyY.Con, "INSERT INTO CBook (SRNO,BANK,FLG) VALUES (" & _
                                            MovedSrno & "," & Newbank & "," & OptionFlag & ")", True, True, " SRNO=" & MovedSrno)
                                    ' Fills in the row that was just inserted. BANK and PARTY use
                                    ' the mapped values, not the source values.
                                    DBQuery(StructCopyY.Con, _
                                                "UPDATE CBook SET [DATE] = '" & structY.Dr("DATE") & "'," & _
                                                "[CHQNO] = '" & SqlTextOf(structY.Dr("CHQNO")) & "'," & _
                                                "[BANK] = " & Newbank & ",[PARTY] = " & Newparty & ",[TYPE] = " & structY.Dr("TYPE") & " ," & _
                                                "[PARTYNM] = '" & SqlTextOf(structY.Dr("PARTYNM")) & "',[PARTYPTY] = '" & SqlTextOf(structY.Dr("PARTYPTY")) & "'," & _
                                                "[PAMOUNT] = " & structY.Dr("PAMOUNT") & ", [AMOUNT] = " & structY.Dr("AMOUNT") & "," & _
                                                "[REMARK] = '" & SqlTextOf(structY.Dr("REMARK")) & "'" & _
                                                " WHERE [SRNO] = " & MovedSrno, True, True, "")
                                    ' These optional columns are written in separate statements
                                    ' from the main UPDATE.
                                    DBQuery(StructCopyY.Con, "UPDATE CBOOK SET [TAXTYPE] = " & structY.Dr("TAXTYPE") & ", [EXECNM] = '" & SqlTextOf(structY.Dr("EXECNM")) & "', [DSCQTY] = '" & SqlTextOf(structY.Dr("DSCQTY")) & "', [RCPTNO1] = '" & SqlTextOf(structY.Dr("RCPTNO1")) & "' WHERE [SRNO] = " & MovedSrno, False, True, "")
                                    DBQuery(StructCopyY.Con, "UPDATE CBOOK SET [FXSALE] = " & structY.Dr("FXSALE") & " WHERE [SRNO]=" & MovedSrno, False, True, "")
                                    DBQuery(StructCopyY.Con, "UPDATE CBOOK SET [CMONTH] = " & structY.Dr("CMONTH") & " WHERE [SRNO]=" & MovedSrno, False, True, "")
                                    ' EXTYPE and BTYPE come from the form's combo boxes, not from
                                    ' the source row. SelectedIndex is -1 when nothing is
                                    ' selected.
                                    DBQuery(StructCopyY.Con, "UPDATE CBOOK SET EXTYPE = " & CboEXType.SelectedIndex & ",BTYPE = " & CboBTYPE.SelectedIndex & " WHERE SRNO=" & MovedSrno, False, True, "")
                                    ' Product and licence columns are copied only under these
                                    ' flags. If any statement in the block throws, the remaining
                                    ' statements are skipped and the move continues.
                                    If IsGARROLINAccountant Or IsGARROLINFlag Or IsVelvetiaCall Then
                                        Try
                                            DBQuery(StructCopyY.Con, "UPDATE cBook SET [SOFTUPDATE] = " & structY.Dr("SOFTUPDATE") & ",[EASYTAX] = " & structY.Dr("EASYTAX") & ",[EASYVAT] = " & structY.Dr("EASYVAT") & "," & _
                                                "[ETDSR] = " & structY.Dr("ETDSR") & ",[EASYAUDIT] = " & structY.Dr("EASYAUDIT") & ",[EASYWEALTH] = " & structY.Dr("EASYWEALTH") & "," & _
                                                "[SERVTAX] = " & structY.Dr("SERVTAX") & ",[EINVEST] = " & structY.Dr("EINVEST") & ",[EASYROC] = " & structY.Dr("EASYROC") & "," & _
                                                "[EASYCMA] = " & structY.Dr("EASYCMA") & ",[EASYXBRL] = " & structY.Dr("EASYXBRL") & _
                                                " WHERE [SRNO] = " & MovedSrno, True, True, "")
                                            DBQuery(StructCopyY.Con, "UPDATE cBook SET [SOFTINSTALL] = " & structY.Dr("SOFTINSTALL") & ",[IEASYTAX] = " & structY.Dr("IEASYTAX") & ",[IEASYVAT] = " & structY.Dr("IEASYVAT") & "," & _
                                                "[IETDSR] = " & structY.Dr("IETDSR") & ",[IEASYAUDIT] = " & structY.Dr("IEASYAUDIT") & ",[IEASYWEALTH] = " & structY.Dr("IEASYWEALTH") & "," & _
                                                "[ISERVTAX] = " & structY.Dr("ISERVTAX") & ",[IEINVEST] = " & structY.Dr("IEINVEST") & ",[IEASYROC] = " & structY.Dr("IEASYROC") & "," & _
                                                "[IEASYCMA] = " & structY.Dr("IEASYCMA") & "," & _
                                                "[IEASYXBRL] = " & structY.Dr("IEASYXBRL") & _
                                                " WHERE [SRNO] = " & MovedSrno, True, True, "")
                                            DBQuery(StructCopyY.Con, "UPDATE cBook SET [SOFTLAN] = " & structY.Dr("SOFTLAN") & ",[LEASYOFFICE] = " & structY.Dr("LEASYOFFICE") & ",[LEASYVAT] = " & structY.Dr("LEASYVAT") & ",[LEINVEST] = " & structY.Dr("LEINVEST") & ",[LCONT] = " & structY.Dr("LCONT") & " WHERE [SRNO] = " & MovedSrno, True, True, "")
                                            DBQuery(StructCopyY.Con, "UPDATE cBook SET [SOFTSERVICE] = " & structY.Dr("SOFTSERVICE") & ",[SEASYOFFICE] = " & structY.Dr("SEASYOFFICE") & ",[SEASYVAT] = " & structY.Dr("SEASYVAT") & ",[SEINVEST] = " & structY.Dr("SEINVEST") & ",[SREASON] = '" & SqlTextOf(structY.Dr("SREASON")) & "' WHERE [SRNO] = " & MovedSrno, True, True, "")
                                            ' This statement writes DSCQTY again as a number,
                                            ' after it was set as text above.
                                            DBQuery(StructCopyY.Con, "UPDATE cBook SET [DSC] = " & structY.Dr("DSC") & ",[DSCQTY] = " & structY.Dr("DSCQTY") & " WHERE [SRNO] = " & MovedSrno, True, True, "")
                                            DBQuery(StructCopyY.Con, "UPDATE cBook SET [OTHER] = " & structY.Dr("OTHER") & ",[OREASON] = '" & SqlTextOf(structY.Dr("OREASON")) & "' WHERE [SRNO] = " & MovedSrno, True, True, "")
                                            DBQuery(StructCopyY.Con, "UPDATE cBook SET [RECEIVEDBY] = '" & SqlTextOf(structY.Dr("RECEIVEDBY")) & "' WHERE [SRNO] = " & MovedSrno, True, True, "")
                                            DBQuery(StructCopyY.Con, "UPDATE cBook SET [PAYREMARK] = '" & SqlTextOf(structY.Dr("PAYREMARK")) & "' WHERE [SRNO] = " & MovedSrno, False, True, "")
                                            DBQuery(StructCopyY.Con, "UPDATE cBook SET [OCLR] = '" & SqlTextOf(structY.Dr("OCLR")) & "',[VCLR] = '" & SqlTextOf(structY.Dr("VCLR")) & "' WHERE [SRNO] = " & MovedSrno, False, True, "")
                                            ' GCLR has its own Try, so a failure here does not
                                            ' skip the CYEAR and later statements.
                                            Try
                                                DBQuery(StructCopyY.Con, "UPDATE cBook SET [GCLR] = '" & SqlTextOf(structY.Dr("GCLR")) & "' WHERE [SRNO] = " & MovedSrno, False, True, "")
                                            Catch ex As Exception
                                            End Try
                                            DBQuery(StructCopyY.Con, "UPDATE CBook SET [CYEAR] = " & structY.Dr("CYEAR") & " WHERE [SRNO] = " & MovedSrno, False, True, "")
                                            DBQuery(StructCopyY.Con, "UPDATE CBook SET [NOTUPDATE] = '" & SqlTextOf(structY.Dr("NOTUPDATE")) & "', [NEEDTOCHECK] = '" & SqlTextOf(structY.Dr("NEEDTOCHECK")) & "' WHERE [SRNO] = " & MovedSrno, False, True, "")
                                            DBQuery(StructCopyY.Con, "UPDATE cBook SET [ESRNO] = " & structY.Dr("ESRNO") & ",[ESET] = '" & SqlTextOf(structY.Dr("ESET")) & "' WHERE [SRNO] = " & MovedSrno, True, True, "")
                                            DBQuery(StructCopyY.Con, "UPDATE cBook SET [VSRNO] = " & structY.Dr("VSRNO") & ",[VSET] = '" & SqlTextOf(structY.Dr("VSET")) & "' WHERE [SRNO] = " & MovedSrno, True, True, "")
                                            DBQuery(StructCopyY.Con, "UPDATE cBook SET [VLCONT] = " & structY.Dr("VLCONT") & " WHERE [SRNO] = " & MovedSrno, True, True, "")
                                            DBQuery(StructCopyY.Con, "UPDATE cBook SET [ASRNO] = '" & SqlTextOf(structY.Dr("ASRNO")) & "' WHERE [SRNO] = " & MovedSrno, False, True, "")
                                            DBQuery(StructCopyY.Con, "UPDATE cBook SET [GSRNO] = '" & SqlTextOf(structY.Dr("GSRNO")) & "' WHERE [SRNO] = " & MovedSrno, False, True, "")
                                        Catch : End Try
                                    End If
                                    ' OptionFlag sets the direction of the posting. Amounts go
                                    ' through Math.Abs, so the sign in the source row is ignored.
                                    ' For example, with BCHEQUE_CPAID and an AMOUNT of -500, the
                                    ' party is debited 500 and the bank is credited 500. Any other
                                    ' flag reverses the two sides.
                                    If OptionFlag = BCHEQUE_CPAID Then
                                        PostEntToBalCon(Newparty, DEBIT, ADDITION, Math.Abs(structY.Dr("AMOUNT")), StructCopyY.Con)
                                        PostEntToBalCon(Newbank, CREDIT, ADDITION, Math.Abs(structY.Dr("AMOUNT")), StructCopyY.Con)
                                    Else
                                        PostEntToBalCon(Newparty, CREDIT, ADDITION, Math.Abs(structY.Dr("AMOUNT")), StructCopyY.Con)
                                        PostEntToBalCon(Newbank, DEBIT, ADDITION, Math.Abs(structY.Dr("AMOUNT")), StructCopyY.Con)
                                    End If
                                    ' Builds the ten-slot ledger record that PostToLedgCon
                                    ' consumes. Each slot is indexed by an L-constant, and the
                                    ' debit and credit accounts follow the same rule as the
                                    ' balance posting.
                                    Dim ArrLedg = Nothing
                                    ArrLedg = New Object(9) {}
                                    ArrLedg(LDATE) = structY.Dr("DATE")
                                    ArrLedg(LADATE) = ""
                                    ArrLedg(LDBACC) = IIf(OptionFlag = BCHEQUE_CPAID, Newparty, Newbank)
                                    ArrLedg(LAMNT) = Math.Abs(structY.Dr("AMOUNT"))
                                    ArrLedg(LREFNO) = structY.Dr("CHQNO")
                                    ArrLedg(LCRACC) = IIf(OptionFlag = BCHEQUE_CPAID, Newbank, Newparty)
                                    ArrLedg(LREMARK) = structY.Dr("REMARK")
                                    ' LLINK ties the ledger entry to the new CBook SRNO, not the
                                    ' source SRNO.
                                    ArrLedg(LLINK) = MovedSrno
                                    ' The party connection passed to PostToLedgCon follows
                                    ' closeconC: the source party table when parties were reused
                                    ' unchanged, the target party table when they were mapped.
                                    If Not closeconC Then
                                        PostToLedgCon(ArrLedg, False, L_CASH, structC.Con, StructCopyY.Con)
                                    Else
                                        PostToLedgCon(ArrLedg, False, L_CASH, StructCopyC.Con, StructCopyY.Con)
                                    End If
                                End If
                            Catch
                                ' A step that failed leaves the record only partly moved, so its
                                ' tick is cleared and the deletion loop below keeps the original.
                                DGrdLst.Rows(I).Cells(DgRCFLAG.Name).Value = False
                                Continue While
                            End Try
                            ' A record counts as moved only if the copy holds row MovedSrno with the
                            ' same party name, date and PAMOUNT. Otherwise its tick is cleared so
                            ' the deletion loop below leaves the original alone.
                            If GetValue(StructCopyY.Con, "SELECT COUNT(*) FROM CBOOK WHERE SRNO = " & MovedSrno & " AND PARTYNM = '" & SqlTextOf(structY.Dr("PARTYNM")) & "' AND DATE = '" & structY.Dr("DATE") & "' AND PAMOUNT = " & structY.Dr("PAMOUNT"), True) > 0 Then
                                ' CntCKPT counts verified copies. It controls whether the deletion
                                ' pass runs and sets the total in the final message.
                                CntCKPT += 1
                            Else
                                DGrdLst.Rows(I).Cells(DgRCFLAG.Name).Value = False
                            End If
                        End While
                        ' Closes the source CBook reader before the next grid row reuses
                        ' structY.Cmd and structY.Dr.
                        DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                    End If
                End If
            Next
            ' Deletion runs only if the user asked for removal and at least one copy was verified.
            ' Rows still ticked at this point are the verified ones, except for ticked rows with
            ' other flags.
            If chkRemoved.Checked = True And CntCKPT > 0 Then
                For I As Integer = 0 To DGrdLst.RowCount - 1
                    If DGrdLst.Rows(I).Cells(DgRCFLAG.Name).Value = True Then
                        ' This repeats the flag filter from the move pass. It keeps ticked rows
                        ' that were never copied from being deleted.
                        If DGrdLst.Rows(I).Cells(DgFLG.Name).Value = BPAYSLIP_CRECEIVED _
                    Or DGrdLst.Rows(I).Cells(DgFLG.Name).Value = BCHEQUE_CPAID Then
                            ' CBookID is assigned before CBookReverseEff runs and is used by the
                            ' DELETE that follows. The reversal has to come before the row is
                            ' removed.
                            CBookID = DGrdLst.Rows(I).Cells(DgSRNO.Name).Value
                            CBookReverseEff()
                            DBQuery(structY.Con, "DELETE FROM CBook WHERE SRNO = " & CBookID, True, True, "")
                        End If
                    End If
                Next
                ' Reloads the grid so that deleted rows disappear. It runs only when deletion ran.
                FillGrid()
            End If
            MsgBox("Total " & CntCKPT & " records moved", MsgBoxStyle.Information)
            ' Leaves move mode whatever the outcome, including when nothing was moved.
            BtnMBack_Click(sender, e)
        End Sub
    End Class
End Namespace
