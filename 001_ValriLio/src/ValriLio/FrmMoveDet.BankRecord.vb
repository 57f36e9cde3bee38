' Copies bank-book rows from the structY connection into the StructYD connection. Each source row
' becomes a new BBook row with a fresh SRNO, and its party and bank are remapped through
' InsertParty. The new row is inserted bare and then filled one column group at a time. For
' BCHEQUE_CPAID rows it also gets the row's TDSDET detail, JV records and extra party ids.
' Balances and a ledger entry are then posted on the target side; when ChkRem is checked, the
' source postings are reversed and the source rows deleted. If a row fails before its ledger
' posting completes, its target row and balance postings are removed, the error is shown, and the
' loop goes on to the next row.
Imports myGTOOL.FncDT, myGTOOL.FncGn, myGTOOL.FncPath



Namespace ValriLio
Partial Public Class FrmMoveDet
    Inherits Form

    '#Rgn " Move Ocl "

    Private Function InsertBankRecord(ByVal xCondStr As String)
        ' These hold the target-side ids and are declared outside the loop, so after the loop
        ' xSRNO still holds the id of the last row copied.
        Dim xPRIMSRNO As Integer, xBANK As Integer, xSRNO As Integer

        ' xCondStr is appended right after WHERE, so the caller must pass a complete condition.
        ' The reader stays open on structY for the whole loop and is released only after it.
        structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM BBOOK WHERE " & xCondStr, structY.Con)
        structY.Dr = structY.Cmd.ExecuteReader

        While structY.Dr.Read
            ' Inside this block ".Con" is the destination connection. Reads and source-side
            ' deletes go through structY.
            With StructYD
                ' These per-row flags tell the Catch block how far the row got. xNewRow is the
                ' target row to delete, xPosted says balances were posted, and xDone means the
                ' ledger posting finished, after which nothing is undone.
                Dim xNewRow As Integer = 0, xPosted As Boolean = False, xDone As Boolean = False
                Try

                    xPRIMSRNO = InsertParty(structY.Dr("PARTY"))
                    xBANK = InsertParty(structY.Dr("BANK"))
                    ' The target gets a new SRNO from GetNextId, so the source SRNO is never
                    ' reused. Links to this row must use xSRNO.
                    xSRNO = GetNextId(.Con, "BBook", -1)

                    ' Only the key, bank and FLG are inserted here. Every other column is written
                    ' by the UPDATEs that follow, all keyed on xSRNO.
                    DBQuery(.Con, "INSERT INTO BBook (SRNO,BANK,FLG) VALUES (" _
                    & xSRNO & "," & xBANK & "," & structY.Dr("FLG") & ")", True, True, "")
                    ' This is set only after the INSERT call returns, so the Catch block deletes a
                    ' target row only if one was created.
                    xNewRow = xSRNO
                    DBQuery(.Con, "UPDATE BBook SET [DATE] = '" & SqlText(structY.Dr("DATE")) & "',[ADATE] = '" & SqlText(structY.Dr("ADATE")) & "'," _
                    & "[CHQNO] = '" & SqlText(structY.Dr("CHQNO")) & "',[PARTY] = " & xPRIMSRNO & ",[TYPE] = " & structY.Dr("TYPE") & " ," _
                    & "[PARTYNM] = '" & SqlText(structY.Dr("PARTYNM")) & "',[PARTYPTY] = '" & SqlText(structY.Dr("PARTYPTY")) & "'," _
                    & "[PAMOUNT] = " & structY.Dr("PAMOUNT") & ",[AMOUNT] = " & structY.Dr("AMOUNT") & ",[SLIPNO] = '" & SqlText(structY.Dr("SLIPNO")) & "'," _
                    & "[OBANK] = '" & SqlText(structY.Dr("OBANK")) & "',[OCITY] = '" & SqlText(structY.Dr("OCITY")) & "'," _
                    & "[REMARK] = '" & SqlText(structY.Dr("REMARK")) & "', [CHQTYPEstr] = '" & SqlText(structY.Dr("CHQTYPEstr")) & "', " _
                    & "[CHQTYPE] = " & structY.Dr("CHQTYPE") & " WHERE [SRNO] = " & xSRNO, True, True, "")
                    DBQuery(.Con, "UPDATE BBook SET [RECPTNO] = '" & SqlText(structY.Dr("RECPTNO")) & "' ,[RECPTDT]= '" & SqlText(structY.Dr("RECPTDT")) & "' WHERE [SRNO] = " & xSRNO, True, True, "")
                    DBQuery(.Con, "UPDATE BBook SET EXECNM = '" & SqlText(structY.Dr("EXECNM")) & "' WHERE [SRNO] = " & xSRNO, False, True, "")
                    DBQuery(.Con, "UPDATE BBook SET RCPTNO1 = '" & SqlText(structY.Dr("RCPTNO1")) & "' WHERE [SRNO] = " & xSRNO, False, True, "")
                    DBQuery(.Con, "UPDATE BBook SET [SOFTUPDATE] = " & structY.Dr("SOFTUPDATE") & ",[EASYTAX] = " & structY.Dr("EASYTAX") & ",[EASYVAT] = " & structY.Dr("EASYVAT") & "," _
                                                        & "[ETDSR] = " & structY.Dr("ETDSR") & ",[EASYAUDIT] = " & structY.Dr("EASYAUDIT") & ",[EASYWEALTH] = " & structY.Dr("EASYWEALTH") & "," _
                                                        & "[SERVTAX] = " & structY.Dr("SERVTAX") & ",[EINVEST] = " & structY.Dr("EINVEST") & ",[EASYROC] = " & structY.Dr("EASYROC") & "," _
                                                        & "[EASYCMA] = " & structY.Dr("EASYCMA") & ",[EASYXBRL] = " & structY.Dr("EASYXBRL") & " WHERE [SRNO] = " & xSRNO, True, True, "")
                    DBQuery(.Con, "UPDATE BBook SET [SOFTINSTALL] = " & structY.Dr("SOFTINSTALL") & ",[IEASYTAX] = " & structY.Dr("IEASYTAX") & ",[IEASYVAT] = " & structY.Dr("IEASYVAT") & "," _
                                                        & "[IETDSR] = " & structY.Dr("IETDSR") & ",[IEASYAUDIT] = " & structY.Dr("IEASYAUDIT") & ",[IEASYWEALTH] = " & structY.Dr("IEASYWEALTH") & "," _
                                                        & "[ISERVTAX] = " & structY.Dr("ISERVTAX") & ",[IEINVEST] = " & structY.Dr("IEINVEST") & ",[IEASYROC] = " & structY.Dr("IEASYROC") & "," _
                                                        & "[IEASYCMA] = " & structY.Dr("IEASYCMA") & "," _
                                                        & "[IEASYXBRL] = " & structY.Dr("IEASYXBRL") & " WHERE [SRNO] = " & xSRNO, True, True, "")
                    DBQuery(.Con, "UPDATE BBook SET [SOFTLAN] = " & structY.Dr("SOFTLAN") & ",[LEASYOFFICE] = " & structY.Dr("LEASYOFFICE") & ",[LEASYVAT] = " & structY.Dr("LEASYVAT") & "," _
                                & "[LEINVEST] = " & structY.Dr("LEINVEST") & ",[LCONT] = " & structY.Dr("LCONT") & " WHERE [SRNO] = " & xSRNO, True, True, "")
                    DBQuery(.Con, "UPDATE BBook SET [SOFTSERVICE] = " & structY.Dr("SOFTSERVICE") & ",[SEASYOFFICE] = " & structY.Dr("SEASYOFFICE") & ",[SEASYVAT] = " & structY.Dr("SEASYVAT") & "," _
                                & "[SEINVEST] = " & structY.Dr("SEINVEST") & ",[SREASON] = '" & SqlText(structY.Dr("SREASON")) & "' WHERE [SRNO] = " & xSRNO, True, True, "")
                    DBQuery(.Con, "UPDATE BBook SET [DSC] = " & structY.Dr("DSC") & ",[DSCQTY] = " & structY.Dr("DSCQTY") & " WHERE [SRNO] = " & xSRNO, True, True, "")
                    DBQuery(.Con, "UPDATE BBook SET [OTHER] = " & structY.Dr("OTHER") & ",[OREASON] = '" & SqlText(structY.Dr("OREASON")) & "' WHERE [SRNO] = " & xSRNO, True, True, "")
                    DBQuery(.Con, "UPDATE BBook SET [RECEIVEDBY] = '" & SqlText(structY.Dr("RECEIVEDBY")) & "' WHERE [SRNO] = " & xSRNO, True, True, "")

                    DBQuery(.Con, "UPDATE BBook SET [PAYREMARK] = '" & SqlText(structY.Dr("PAYREMARK")) & "' WHERE [SRNO] = " & xSRNO, False, True, "")
                    DBQuery(.Con, "UPDATE BBook SET [OCLR] = '" & SqlText(structY.Dr("OCLR")) & "',[VCLR] = '" & SqlText(structY.Dr("VCLR")) & "' WHERE [SRNO] = " & xSRNO, False, True, "")

                    ' Only BCHEQUE_CPAID rows carry the challan, TDS and JV data copied below.
                    ' That block has its own swallowing Try, so a failure there still lets the
                    ' balance and ledger posting go ahead.
                    If structY.Dr("FLG") = BCHEQUE_CPAID Then
                        '' NEW

                        Try
                            ' Here Val(...ToString) turns a null or non-numeric value into 0, for
                            ' example Val("") = 0. The earlier UPDATEs concatenate the raw field
                            ' values instead.
                            DBQuery(.Con, "UPDATE BBook SET CHLENT = '" & SqlText(structY.Dr("CHLENT").ToString) & "', CHNO = '" & SqlText(structY.Dr("CHNO").ToString) & "', CHDATE = '" & SqlText(structY.Dr("CHDATE").ToString) & "', CHAMT = " & Val(structY.Dr("CHAMT").ToString) & ",BSRCD = '" & SqlText(structY.Dr("BSRCD").ToString) & "' WHERE [SRNO] = " & xSRNO, False, True, "")
                            DBQuery(.Con, "UPDATE BBOOK SET STYPE = " & Val(structY.Dr("STYPE").ToString) & ",SAMT = " & Val(structY.Dr("SAMT").ToString) & ",STDS = " & Val(structY.Dr("STDS").ToString) & ",SPF = " & Val(structY.Dr("SPF").ToString) & ",SPT = " & Val(structY.Dr("SPT").ToString) & ",SOTH = " & Val(structY.Dr("SOTH").ToString) & ",SNET = " & Val(structY.Dr("SNET").ToString) & ",OAMT = " & Val(structY.Dr("OAMT").ToString) & ",OTDS = " & Val(structY.Dr("OTDS").ToString) & ",ONET = " & Val(structY.Dr("ONET").ToString) & ",OSECT = '" & SqlText(structY.Dr("OSECT").ToString.Trim) & "',SADD1 = " & Val(structY.Dr("SADD1").ToString) & ",SADD2 = " & Val(structY.Dr("SADD2").ToString) & ",SSECT = '" & SqlText(structY.Dr("SSECT").ToString.Trim) & "',TRATE = " & Val(structY.Dr("TRATE").ToString) & " WHERE [SRNO] = " & xSRNO, False, True, "")
                            Dim xTDETID As Integer = 0
                            ' This looks up the TDSDET row linked to the source SRNO. Only the
                            ' first matching row is read and copied.
                            Dim xCmd As New OleDb.OleDbCommand("SELECT * FROM TDSDET WHERE LINK = " & structY.Dr("SRNO"), structY.Con)
                            Dim xDr As OleDb.OleDbDataReader : xDr = xCmd.ExecuteReader : xDr.Read()
                            If xDr.HasRows Then
                                Try
                                    xTDETID = GetNextId(.Con, "TDSDET", -1)
                                    ' The copy gets its own TDSDET id and links to the new BBook
                                    ' row, xSRNO. Its PARTYID and BANKID are set to the remapped
                                    ' ids, not the source ones.
                                    DBQuery(.Con, "INSERT INTO TDSDET (SRNO,LINK) VALUES (" & xTDETID & "," & xSRNO & ")", True, True, "")
                                    DBQuery(.Con, "UPDATE TDSDET SET PNAME = '" & SqlText(xDr("PNAME").ToString) & "',PPAN = '" & SqlText(xDr("PPAN").ToString) & "',PARTYID = " & xPRIMSRNO & ",SECT = '" & SqlText(xDr("SECT").ToString) & "',PAYAMT = " & Val(xDr("PAYAMT").ToString) & ",PAYDATE='" & SqlText(xDr("PAYDATE").ToString) & "',TDSAMT = " & Val(xDr("TDSAMT").ToString) & " WHERE SRNO = " & xTDETID, False, True, "")
                                    DBQuery(.Con, "UPDATE TDSDET SET CHNO = '" & SqlText(xDr("CHNO").ToString) & "',CHDATE = '" & SqlText(xDr("CHDATE").ToString) & "',BSRCD = '" & SqlText(xDr("BSRCD").ToString) & "',CHQNO = '" & SqlText(xDr("CHQNO").ToString) & "',CHQDATE = '" & SqlText(xDr("CHQDATE").ToString) & "',BNAME = '" & SqlText(xDr("BNAME").ToString) & "',BANKID = " & xBANK & ",BBRANCH = '" & SqlText(xDr("BBRANCH").ToString) & "' WHERE SRNO = " & xTDETID, False, True, "")
                                    If ChkRem.Checked Then
                                        ' When ChkRem is checked, the source TDSDET row is deleted
                                        ' through the source connection, before the source BBook
                                        ' row itself is removed further down.
                                        DBQuery(structY.Con, "DELETE FROM TDSDET WHERE SRNO = " & xDr("SRNO"), True, True, "")
                                    End If
                                Catch : End Try
                            End If
                            DisposeCmd(xCmd, xDr, Nothing)
                            Dim xSJVID As Integer = 0, xSJVID1 As Integer = 0, xSTDSID As Integer = 0, xSPFID As Integer = 0, xSPTID As Integer = 0, xSOTHID As Integer = 0, xOTDSID As Integer = 0, xSADD1ID As Integer = 0, xSADD2ID As Integer = 0
                            ' InsertJVRecord receives a WHERE clause selecting the source JV by
                            ' SRNO, plus the new bank row's id. The id it returns replaces the
                            ' source SJVID.
                            If structY.Dr("SJVID") > 0 Then xSJVID = InsertJVRecord(" WHERE SRNO = " & structY.Dr("SJVID"), xSRNO)

                            ' STYPE is compared as text. "1" maps SJVID1 and the six S... party
                            ' ids, and "2" maps only OTDSID. For any other value, or a source id
                            ' that is not above 0, the field stays 0, and that 0 is written back
                            ' below.
                            If structY.Dr("STYPE").ToString = "1" Then
                                If structY.Dr("SJVID1") > 0 Then xSJVID1 = InsertJVRecord(" WHERE SRNO = " & structY.Dr("SJVID1"), xSRNO)
                                If structY.Dr("STDSID") > 0 Then xSTDSID = InsertParty(structY.Dr("STDSID"))
                                If structY.Dr("SPFID") > 0 Then xSPFID = InsertParty(structY.Dr("SPFID"))
                                If structY.Dr("SPTID") > 0 Then xSPTID = InsertParty(structY.Dr("SPTID"))
                                If structY.Dr("SOTHID") > 0 Then xSOTHID = InsertParty(structY.Dr("SOTHID"))
                                If structY.Dr("SADD1ID") > 0 Then xSADD1ID = InsertParty(structY.Dr("SADD1ID"))
                                If structY.Dr("SADD2ID") > 0 Then xSADD2ID = InsertParty(structY.Dr("SADD2ID"))
                            ElseIf structY.Dr("STYPE").ToString = "2" Then
                                If structY.Dr("OTDSID") > 0 Then xOTDSID = InsertParty(structY.Dr("OTDSID"))
                            End If

                            ' This overwrites every id column that still holds a source id with
                            ' its target-side value, or 0 where nothing was mapped.
                            DBQuery(.Con, "UPDATE BBOOK SET OTDSID = " & xOTDSID & ",STDSID = " & xSTDSID & ",SPFID = " & xSPFID & ",SPTID = " & xSPTID & ",SOTHID = " & xSOTHID _
                            & ",SADD1ID = " & xSADD1ID & ",SADD2ID = " & xSADD2ID & ",SJVID = " & xSJVID & ",SJVID1 = " & xSJVID1 _
                            & ",TDETID = " & xTDETID _
                            & " WHERE [SRNO] = " & xSRNO, False, True, "")
                        Catch
                        End Try

                        ' The posting direction follows FLG. For BCHEQUE_CPAID the party is
                        ' debited and the bank credited by PAMOUNT; otherwise the sides are
                        ' swapped.
                        NPostEntToBal(xPRIMSRNO, DEBIT, ADDITION, structY.Dr("PAMOUNT"))
                        NPostEntToBal(xBANK, CREDIT, ADDITION, structY.Dr("PAMOUNT"))
                    Else
                        NPostEntToBal(xPRIMSRNO, CREDIT, ADDITION, structY.Dr("PAMOUNT"))
                        NPostEntToBal(xBANK, DEBIT, ADDITION, structY.Dr("PAMOUNT"))
                    End If
                    xPosted = True
                    Dim xLedgEnt = Nothing
                    ' Object(9) gives ten slots, indexed by the L... constants. Debit and credit
                    ' accounts follow the same FLG rule as the balance postings above. LLINK ties
                    ' the entry to the new row.
                    xLedgEnt = New Object(9) {}
                    xLedgEnt(LDATE) = structY.Dr("DATE")
                    xLedgEnt(LADATE) = structY.Dr("ADATE")
                    xLedgEnt(LDBACC) = IIf(structY.Dr("FLG") = BCHEQUE_CPAID, xPRIMSRNO, xBANK)
                    xLedgEnt(LAMNT) = structY.Dr("PAMOUNT")
                    xLedgEnt(LREFNO) = structY.Dr("CHQNO")
                    xLedgEnt(LCRACC) = IIf(structY.Dr("FLG") = BCHEQUE_CPAID, xBANK, xPRIMSRNO)
                    xLedgEnt(LREMARK) = structY.Dr("REMARK")
                    xLedgEnt(LLINK) = xSRNO
                    NPostToLedg(xLedgEnt, False, L_BANK)
                    ' From here on the target copy is complete. A failure in the source removal
                    ' below leaves the target row and its postings in place.
                    xDone = True
                    If ChkRem.Checked Then
                        If structY.Dr("FLG") = BCHEQUE_CPAID Then
                            ' The reversal uses PostEntToBal with the source row's own PARTY and
                            ' BANK values, not the remapped ids. It is the mirror of the target
                            ' posting, with SUBTRACT in place of ADDITION.
                            PostEntToBal(structY.Dr("PARTY"), DEBIT, SUBTRACT, structY.Dr("PAMOUNT"))
                            PostEntToBal(structY.Dr("BANK"), CREDIT, SUBTRACT, structY.Dr("PAMOUNT"))
                        Else
                            PostEntToBal(structY.Dr("PARTY"), CREDIT, SUBTRACT, structY.Dr("PAMOUNT"))
                            PostEntToBal(structY.Dr("BANK"), DEBIT, SUBTRACT, structY.Dr("PAMOUNT"))
                        End If
                        ' LedgBackEff is called for the source SRNO before its BBook row is
                        ' deleted.
                        LedgBackEff(L_BANK, structY.Dr("SRNO"))
                        DBQuery(structY.Con, "DELETE FROM BBook WHERE [SRNO] = " & structY.Dr("SRNO"), False, True, "")
                    End If
                Catch ex As Exception
                    ' An incomplete target row is removed, with its balance postings reversed.
                    If Not xDone AndAlso xNewRow > 0 Then
                        ' The target-side balance postings are reversed only if they were made.
                        ' The same FLG rule picks the debit and credit sides, so the reversal
                        ' matches the posting exactly.
                        Try
                            If xPosted Then
                                If structY.Dr("FLG") = BCHEQUE_CPAID Then
                                    NPostEntToBal(xPRIMSRNO, DEBIT, SUBTRACT, structY.Dr("PAMOUNT"))
                                    NPostEntToBal(xBANK, CREDIT, SUBTRACT, structY.Dr("PAMOUNT"))
                                Else
                                    NPostEntToBal(xPRIMSRNO, CREDIT, SUBTRACT, structY.Dr("PAMOUNT"))
                                    NPostEntToBal(xBANK, DEBIT, SUBTRACT, structY.Dr("PAMOUNT"))
                                End If
                            End If
                            ' Errors during this cleanup are swallowed, so the original exception
                            ' message is still the one shown.
                            DBQuery(.Con, "DELETE FROM BBook WHERE [SRNO] = " & xNewRow, False, True, "")
                        Catch
                        End Try
                    End If
                    ' The error is reported per row and the While loop carries on with the next
                    ' source row.
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                End Try
            End With
        End While
        DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        ' Returns the SRNO assigned to the last row copied, or 0 when the condition matched no
        ' rows.
        Return xSRNO
    End Function

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal; for example,
    ''' O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal xVal As Object) As String
        ' Concatenating with "" turns the value into a string, and Nothing becomes an empty
        ' string.
        Dim xText As String = "" & xVal
        Return xText.Replace("'", "''")
    End Function

    '#End Rgn


End Class
End Namespace
