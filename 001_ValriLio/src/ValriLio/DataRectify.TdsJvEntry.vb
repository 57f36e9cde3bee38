' Reposts the TDS and deduction journal entries for the row held in Tool.structY.Dr, but only when
' that row already points at earlier journal vouchers through SJVID or SJVID1. The old entries are
' undone first. Their amounts are subtracted from balances through PostEntToBal, LedgBackEff backs
' out their ledger effect, and their Jour rows are deleted, along with their JourM rows when STYPE
' is 1. New Jour rows are then built from the row's deduction fields and posted to balances and
' ledgers. Their serial numbers are written back to SJVID and SJVID1 so that a later call can undo
' them in the same way.
#Region "Imports"

Imports System.Data.OleDb
Imports myTOOL

#End Region

Namespace ValriLio
Partial Public Class DataRectify
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' xTBName names the table whose SJVID and SJVID1 are rewritten at the end. Every exception is
    ''' caught and dropped by the empty Catch, so if a step fails, the steps that already ran stay
    ''' in effect.
    ''' </summary>
    Private Function UpdtTDSJVEntry(Optional ByVal xTBName As String = "BBOOK") As Integer
        Try
            ' The whole body, including the new postings, runs only when the row has at least one
            ' JV id. With both ids at 0, nothing is reversed, posted or saved.
            If Tool.structY.Dr("SJVID") > 0 Or Tool.structY.Dr("SJVID1") > 0 Then
                Dim dbCmd As OleDbCommand
                Dim dbdr As OleDbDataReader
                Dim CONN As OleDbConnection


                ' xDJV carries the old entry's DJVNO into the new Jour rows and the ledger
                ' reference. It stays 0 when no old row is read.
                Dim xDJV As Integer = 0
                ' if Stype = 2 then reverse the entry recorded in Jour, if Stype = 1 then reverse and delete the entries recorded in JourM
                If Tool.structY.Dr("STYPE") = 2 Then
                    dbCmd = New OleDbCommand("SELECT * FROM JOUR WHERE SRNO = " & Tool.structY.Dr("SJVID"), Tool.structY.Con)
                    dbdr = dbCmd.ExecuteReader()
                    Try
                    dbdr.Read()
                    ' SRNO picks one Jour entry, so only the first row is used. When no row
                    ' matches, nothing is reversed.
                    If dbdr.HasRows Then
                        xDJV = Val(dbdr("DJVNO"))
                        ' Reverse the Ledger balance of entries recorded in Jour
                        PostEntToBal(dbdr("ACC"), DEBIT, SUBTRACT, dbdr("AMOUNT"))
                        PostEntToBal(dbdr("CRACC"), CREDIT, SUBTRACT, dbdr("AMOUNT"))
                    End If
                    Finally
                    ' CONN is set to Nothing before it is passed, so the shared Tool.structY.Con
                    ' is not the connection handed to DisposeCmd.
                    CONN = Nothing
                    DisposeCmd(dbCmd, dbdr, CONN)
                    End Try
                ElseIf Tool.structY.Dr("STYPE") = 1 Then
                    ' Matching on both JV ids reverses the detail rows of the first and the second
                    ' voucher in one pass.
                    dbCmd = New OleDbCommand("SELECT * FROM JOURM WHERE JLINK = " & Tool.structY.Dr("SJVID") & IIf(Tool.structY.Dr("SJVID1") > 0, " OR JLINK = " & Tool.structY.Dr("SJVID1"), ""), Tool.structY.Con)
                    dbdr = dbCmd.ExecuteReader()
                    Try
                    While dbdr.Read

                        ' Only rows linked to SJVID supply the voucher number, and the last such
                        ' row read wins. Rows linked to SJVID1 are reversed but leave xDJV
                        ' unchanged.
                        If Tool.structY.Dr("SJVID") = dbdr("JLINK") Then xDJV = Val(dbdr("DJVNO"))
                        ' Reverse the Ledger balance of entries recorded in JourM
                        PostEntToBal(dbdr("ACC"), DEBIT, SUBTRACT, dbdr("AMOUNT"))
                        PostEntToBal(dbdr("CRACC"), CREDIT, SUBTRACT, dbdr("AMOUNT"))
                    End While
                    Finally
                    CONN = Nothing
                    DisposeCmd(dbCmd, dbdr, CONN)
                    End Try
                    ' The delete runs only after the Finally block has disposed the reader. It
                    ' uses the same JLINK condition as the select, so exactly the reversed rows
                    ' are removed.
                    DBQuery(Tool.structY.Con, "DELETE FROM JourM WHERE JLINK = " & Tool.structY.Dr("SJVID") & IIf(Tool.structY.Dr("SJVID1") > 0, " OR JLINK = " & Tool.structY.Dr("SJVID1"), ""), True, True, "")
                End If


                ' The ledger effect is backed out separately for each voucher id, and before the
                ' Jour rows with those SRNOs are deleted below.
                LedgBackEff(L_JOUR, Tool.structY.Dr("SJVID"))
                If Tool.structY.Dr("SJVID1") > 0 Then
                    LedgBackEff(L_JOUR, Tool.structY.Dr("SJVID1"))
                End If

                ' Now delete the entries from Jour


                DBQuery(Tool.structY.Con, "DELETE FROM Jour WHERE SRNO = " & Tool.structY.Dr("SJVID") & IIf(Tool.structY.Dr("SJVID1") > 0, " OR SRNO = " & Tool.structY.Dr("SJVID1"), ""), True, True, "")
                ' lngNextSRNO and lngNextSRNO1 stay 0 when no new entry is made. Those zeros are
                ' what get saved to SJVID and SJVID1 at the end. On the STYPE 2 path, SJVID1 is
                ' always reset to 0.
                Dim xTDSAmt As Double
                Dim lngNextSRNO, lngNextSRNO1 As Integer
                Dim xTDSData(3), xTDSData1(3) As String
                xTDSAmt = 0
                lngNextSRNO = 0
                lngNextSRNO1 = 0

                ' Update JV entries for TDS, if TDS is entered
                ' if Stype = 2 then insert the TDS entry in Jour

                If Tool.structY.Dr("STYPE") = 2 Then
                    xTDSAmt = Tool.structY.Dr("OTDS")
                    ' For STYPE 2, a single Jour row is made: the party is debited and the OTDSID
                    ' account is credited with OTDS. It is made only when both the account id and
                    ' the amount are positive.
                    If Tool.structY.Dr("OTDSID") > 0 And xTDSAmt > 0 Then
                        xTDSData(0) = Tool.structY.Dr("PARTYNM")
                        xTDSData(1) = Tool.structY.Dr("PARTYPTY")
                        xTDSData(2) = Tool.structY.Dr("TYPE")
                        xTDSData(3) = Tool.structY.Dr("PARTY")
                        ' The credit account's details come from the PARTY table over
                        ' Tool.structC.Con, which is not the connection the Jour rows are written
                        ' on. Each field is fetched by its own query.
                        xTDSData1(0) = GetValue(Tool.structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & Tool.structY.Dr("OTDSID"), True)
                        xTDSData1(1) = GetValue(Tool.structC.Con, "SELECT PTYPE FROM PARTY WHERE SRNO = " & Tool.structY.Dr("OTDSID"), True)
                        xTDSData1(2) = GetValue(Tool.structC.Con, "SELECT TYPE FROM PARTY WHERE SRNO = " & Tool.structY.Dr("OTDSID"), True)
                        xTDSData1(3) = Tool.structY.Dr("OTDSID")
                        ' The row is created with only its new SRNO and then filled by an UPDATE
                        ' keyed on that SRNO. BCSRNO ties it back to the source row.
                        lngNextSRNO = GetNextId(Tool.structY.Con, "Jour", -1)

                        ' insert in Jour
                        DBQuery(Tool.structY.Con, "INSERT INTO Jour (SRNO) VALUES (" & lngNextSRNO & ")", True, False, " SRNO = " & lngNextSRNO)
                        DBQuery(Tool.structY.Con, "UPDATE Jour SET [LINK] = " & lngNextSRNO & "," & _
                            "[JVNO] = '" & lngNextSRNO & "'," & _
                            "[DATE] = '" & Tool.structY.Dr("DATE").ToString() & "'," & _
                            "[DJVNO] = '" & xDJV & "'," & _
                            "[CRACC] = " & Tool.structY.Dr("OTDSID") & ",[ACC] = " & Tool.structY.Dr("PARTY") & "," & _
                            "[ACCTYPE] = " & Tool.structY.Dr("TYPE") & " ," & _
                            "[CRACCTYPE] = " & T_TDS & "," & _
                            "[AMOUNT] = " & xTDSAmt & "," & _
                            "[DPARTYNM] = '" & Tool.structY.Dr("PARTYNM").ToString().Replace("'", "''") & "'," & _
                            "[DPARTYTY] = '" & Tool.structY.Dr("PARTYPTY").ToString().Replace("'", "''") & "'," & _
                            "[CPARTYNM] = '" & xTDSData1(0).Replace("'", "''") & "',[CPARTYTY] = 'TDS'," & _
                            "[REMARK] = '" & Tool.structY.Dr("Remark").ToString().Replace("'", "''") & "'," & _
                            "[JOPT1] = 0, [JOPT2] = 0" & _
                            " WHERE [SRNO] = " & lngNextSRNO, True, True, "")
                        ' Set BCSRNO - CR A/c

                        DBQuery(Tool.structY.Con, "UPDATE Jour SET BCSRNO = " & Tool.structY.Dr("SRNO") & _
                            " WHERE [SRNO] = " & lngNextSRNO, False, True, "")
                        ' These postings mirror the reversal above, adding where it subtracted,
                        ' and they use the same debit and credit accounts as the Jour row.
                        PostEntToBal(Tool.structY.Dr("PARTY"), DEBIT, ADDITION, xTDSAmt)
                        PostEntToBal(Tool.structY.Dr("OTDSID"), CREDIT, ADDITION, xTDSAmt)

                        ' Pass ledger entries for TDS
                        Dim xLgEntry As Object
                        ' The ten slots are filled through the L-prefixed index constants. LLINK
                        ' points the ledger entry at the new Jour row.
                        xLgEntry = New Object(9) {}
                        xLgEntry(LDATE) = Tool.structY.Dr("DATE")
                        xLgEntry(LADATE) = ""
                        xLgEntry(LDBACC) = Tool.structY.Dr("PARTY")
                        xLgEntry(LAMNT) = xTDSAmt
                        xLgEntry(LREFNO) = xDJV
                        xLgEntry(LCRACC) = Tool.structY.Dr("OTDSID")
                        xLgEntry(LREMARK) = Tool.structY.Dr("Remark")
                        xLgEntry(LLINK) = lngNextSRNO
                        PostToLedg(xLgEntry, False, L_JOUR)

                    End If
                Else

                    ' Update JV entries for TDS, if TDS is entered
                    xTDSAmt = Tool.structY.Dr("STDS") + Tool.structY.Dr("SPF") + Tool.structY.Dr("SPT") + Tool.structY.Dr("SOTH")

                    ' This branch covers every STYPE other than 2. The four deductions are summed
                    ' into one header amount. For example, STDS 100 and SPF 20 with the rest 0
                    ' give a header of 120 that debits the party, as long as at least one of the
                    ' four ids is positive.
                    If (Tool.structY.Dr("STDSID") > 0 Or Tool.structY.Dr("SPFID") > 0 Or Tool.structY.Dr("SPTID") > 0 Or Tool.structY.Dr("SOTHID") > 0) And xTDSAmt > 0 Then
                        xTDSData(0) = Tool.structY.Dr("PARTYNM")
                        xTDSData(1) = Tool.structY.Dr("PARTYPTY")
                        xTDSData(2) = Tool.structY.Dr("TYPE")
                        xTDSData(3) = Tool.structY.Dr("PARTY")
                        lngNextSRNO = GetNextId(Tool.structY.Con, "Jour", -1)


                        ' insert in Jour
                        DBQuery(Tool.structY.Con, "INSERT INTO Jour (SRNO) VALUES (" & lngNextSRNO & ")", True, False, " SRNO = " & lngNextSRNO)
                        ' The header row leaves CRACC at 0 and sets JOPT1 and JOPT2 to 1. The
                        ' credit side is carried by the detail calls that follow.
                        DBQuery(Tool.structY.Con, "UPDATE Jour SET [LINK] = " & lngNextSRNO & "," & _
                            "[JVNO] = '" & lngNextSRNO & "'," & _
                            "[DATE] = '" & Tool.structY.Dr("DATE").ToString() & "'," & _
                            "[DJVNO] = '" & xDJV & "'," & _
                            "[CRACC] = 0,[ACC] = " & Tool.structY.Dr("PARTY") & "," & _
                            "[ACCTYPE] = " & Tool.structY.Dr("TYPE") & " ," & _
                            "[CRACCTYPE] = 0,[AMOUNT] = " & xTDSAmt & "," & _
                            "[DPARTYNM] = '" & Tool.structY.Dr("PARTYNM").ToString().Replace("'", "''") & "'," & _
                            "[DPARTYTY] = '" & Tool.structY.Dr("PARTYPTY").ToString().Replace("'", "''") & "'," & _
                            "[CPARTYNM] = '',[CPARTYTY] = ''," & _
                            "[REMARK] = '" & Tool.structY.Dr("Remark").ToString().Replace("'", "''") & "'," & _
                            "[JOPT1] = 1, [JOPT2] = 1" & _
                            " WHERE [SRNO] = " & lngNextSRNO, True, True, "")

                        ' Set BCSRNO - DR A/c

                        DBQuery(Tool.structY.Con, "UPDATE Jour SET BCSRNO = " & Tool.structY.Dr("SRNO") & _
                            " WHERE [SRNO] = " & lngNextSRNO, False, True, "")


                        ' Each call receives its own deduction account and amount, linked to the
                        ' header's SRNO, with the party data in xTDSData. In the example, the four
                        ' amounts are 100, 20, 0 and 0.
                        UpdtJVEntry(xTDSData, Tool.structY.Dr("STDSID"), Tool.structY.Dr("STDS"), lngNextSRNO, Transactions.CREDIT, xDJV)
                        UpdtJVEntry(xTDSData, Tool.structY.Dr("SPFID"), Tool.structY.Dr("SPF"), lngNextSRNO, Transactions.CREDIT, xDJV)
                        UpdtJVEntry(xTDSData, Tool.structY.Dr("SPTID"), Tool.structY.Dr("SPT"), lngNextSRNO, Transactions.CREDIT, xDJV)
                        UpdtJVEntry(xTDSData, Tool.structY.Dr("SOTHID"), Tool.structY.Dr("SOTH"), lngNextSRNO, Transactions.CREDIT, xDJV)
                    End If
                    ' The additions are handled the opposite way. For example, SADD1 50 and SADD2
                    ' 30 give a header that credits the party with 80. That header gets its own
                    ' SRNO, which is stored later as SJVID1.
                    xTDSAmt = Tool.structY.Dr("SADD1") + Tool.structY.Dr("SADD2")

                    If (Tool.structY.Dr("SADD1ID") > 0 Or Tool.structY.Dr("SADD2ID") > 0) And xTDSAmt > 0 Then

                        xTDSData1(0) = Tool.structY.Dr("PARTYNM")
                        xTDSData1(1) = Tool.structY.Dr("PARTYPTY")
                        xTDSData1(2) = Tool.structY.Dr("TYPE")
                        xTDSData1(3) = Tool.structY.Dr("PARTY")
                        lngNextSRNO1 = GetNextId(Tool.structY.Con, "Jour", -1)

                        ' insert in Jour

                        DBQuery(Tool.structY.Con, "INSERT INTO Jour (SRNO) VALUES (" & lngNextSRNO1 & ")", True, False, " SRNO = " & lngNextSRNO1)
                        ' Here ACC is 0 and the party is the credit account, with JOPT1 set to 1
                        ' and JOPT2 set to 0. The debit side comes from the detail calls.
                        DBQuery(Tool.structY.Con, "UPDATE Jour SET [LINK] = " & lngNextSRNO1 & "," & _
                            "[JVNO] = '" & lngNextSRNO1 & "'," & _
                            "[DATE] = '" & Tool.structY.Dr("DATE").ToString() & "'," & _
                            "[DJVNO] = '" & xDJV & "'," & _
                            "[CRACC] = " & Tool.structY.Dr("PARTY") & ",[ACC] = 0," & _
                            "[ACCTYPE] = 0 ," & _
                            "[CRACCTYPE] = " & Tool.structY.Dr("TYPE") & ",[AMOUNT] = " & xTDSAmt & "," & _
                            "[DPARTYNM] = '',[DPARTYTY] = ''," & _
                            "[CPARTYNM] = '" & Tool.structY.Dr("PARTYNM").ToString().Replace("'", "''") & "',[CPARTYTY] = '" & Tool.structY.Dr("PARTYPTY").ToString().Replace("'", "''") & "'," & _
                            "[REMARK] = '" & Tool.structY.Dr("Remark").ToString().Replace("'", "''") & "'," & _
                            "[JOPT1] = 1, [JOPT2] = 0" & _
                            " WHERE [SRNO] = " & lngNextSRNO1, True, True, "")

                        ' Set BCSRNO - CR A/c

                        DBQuery(Tool.structY.Con, "UPDATE Jour SET BCSRNO = " & Tool.structY.Dr("SRNO") & _
                            " WHERE [SRNO] = " & lngNextSRNO1, False, True, "")
                        ' The addition accounts are posted as debits against the credit header.
                        ' This is the reverse of the CREDIT calls used for the deductions.
                        UpdtJVEntry(xTDSData1, Tool.structY.Dr("SADD1ID"), Tool.structY.Dr("SADD1"), lngNextSRNO1, Transactions.DEBIT, xDJV)
                        UpdtJVEntry(xTDSData1, Tool.structY.Dr("SADD2ID"), Tool.structY.Dr("SADD2"), lngNextSRNO1, Transactions.DEBIT, xDJV)
                    End If
                End If

                ' Save BBOOK BJV entry number so that in case of modifications, it can be deleted

                DBQuery(Tool.structY.Con, "UPDATE " & xTBName & " SET SJVID = " & lngNextSRNO & ",SJVID1 = " & lngNextSRNO1 & " WHERE SRNO = " & Tool.structY.Dr("SRNO"), True, True, "")
            End If
        Catch

        End Try
    End Function

End Class
End Namespace
