' Re-points every reference to one party account (FAcc) at another (TAcc) within one group of
' transaction tables chosen by Flag. It also refreshes the copied name, type, area, city and GST
' columns from the target party's master row. Updt_M_Acc reads that PARTY row through structC.Con
' and then issues UPDATE statements through DBQuery on structY.Con, building each text literal
' with SqlText. In the flags that copy text in separate statements, those text updates filter on
' FAcc, so they must run before the id columns are moved to TAcc.
Imports System.Data.OleDb

Namespace ValriLio
Partial Module Transactions


    ''' <summary>
    ''' Flag picks the table group: 1 BBOOK, 2 CBOOK, 3 JOUR, 4 PURCH plus IPAID, 5 SALE plus IPAID,
    ''' 6 LEDGER, 7 PRET, 8 SRET, and 9 the G-prefixed tables. A Flag outside 1 to 9 matches no
    ''' Case, so nothing is changed. For example, FAcc 15, TAcc 42 and Flag 3 read party 42 and copy
    ''' its TYPE, NAME and PTYPE into JOUR rows whose ACC or CRACC is 15. Those columns are then set
    ''' to 42.
    ''' </summary>
    Public Function Updt_M_Acc(ByVal FAcc As Integer, ByVal TAcc As Integer, Flag As Integer) As Boolean
        Dim Cmd As OleDbCommand
        Dim RS As OleDbDataReader
        ' The lookup is on TAcc, not FAcc, so the text copied into the transaction rows comes from
        ' the target account's master row.
        Cmd = New OleDbCommand("SELECT * FROM PARTY WHERE SRNO = " & TAcc, structC.Con)
        RS = Cmd.ExecuteReader

        ' Read moves to the first matching row, which every RS(...) access below depends on; if
        ' several rows share the SRNO, only the first is used. HasRows is false when no PARTY row
        ' has SRNO = TAcc, and then nothing is updated.
        RS.Read()
        If RS.HasRows = True Then
            Select Case Flag
                ' In BBOOK only rows with PARTY = FAcc get the copied TYPE, name and party type;
                ' BANK and the other id columns are only renumbered. The text update has to come
                ' first, because after PARTY is renumbered no row still has PARTY = FAcc.
                Case 1
                    'party master correction
                    DBQuery(structY.Con, "UPDATE [BBOOK] SET [TYPE] = " & RS("TYPE") & ",[PARTYNM] = '" & SqlText(RS("NAME")) & "',[PARTYPTY] = '" & SqlText(RS("PTYPE")) & "' WHERE PARTY=" & FAcc)
                    DBQuery(structY.Con, "UPDATE BBOOK SET PARTY = " & TAcc & " WHERE PARTY = " & FAcc)
                    DBQuery(structY.Con, "UPDATE BBOOK SET BANK  = " & TAcc & " WHERE BANK  = " & FAcc)
                    DBQuery(structY.Con, "UPDATE BBOOK SET OTDSID = " & TAcc & " WHERE OTDSID = " & FAcc)
                    DBQuery(structY.Con, "UPDATE BBOOK SET STDSID = " & TAcc & " WHERE STDSID = " & FAcc)
                    DBQuery(structY.Con, "UPDATE BBOOK SET SPFID = " & TAcc & " WHERE SPFID = " & FAcc)
                    DBQuery(structY.Con, "UPDATE BBOOK SET SPTID = " & TAcc & " WHERE SPTID = " & FAcc)
                    DBQuery(structY.Con, "UPDATE BBOOK SET SOTHID = " & TAcc & " WHERE SOTHID = " & FAcc)
                    DBQuery(structY.Con, "UPDATE BBOOK SET SADD1ID = " & TAcc & " WHERE SADD1ID = " & FAcc)
                    DBQuery(structY.Con, "UPDATE BBOOK SET SADD2ID = " & TAcc & " WHERE SADD2ID = " & FAcc)

                ' Same pattern as Flag 1 applied to CBOOK, over the same set of id columns.
                Case 2
                    DBQuery(structY.Con, "UPDATE [CBOOK] SET [TYPE] = " & RS("TYPE") & ",[PARTYNM] = '" & SqlText(RS("NAME")) & "',[PARTYPTY] = '" & SqlText(RS("PTYPE")) & "' WHERE PARTY=" & FAcc)
                    'correction in cash book
                    DBQuery(structY.Con, "UPDATE CBOOK SET PARTY = " & TAcc & " WHERE PARTY = " & FAcc)
                    DBQuery(structY.Con, "UPDATE CBOOK SET BANK  = " & TAcc & " WHERE BANK  = " & FAcc)
                    DBQuery(structY.Con, "UPDATE CBOOK SET OTDSID = " & TAcc & " WHERE OTDSID = " & FAcc)
                    DBQuery(structY.Con, "UPDATE CBOOK SET STDSID = " & TAcc & " WHERE STDSID = " & FAcc)
                    DBQuery(structY.Con, "UPDATE CBOOK SET SPFID = " & TAcc & " WHERE SPFID = " & FAcc)
                    DBQuery(structY.Con, "UPDATE CBOOK SET SPTID = " & TAcc & " WHERE SPTID = " & FAcc)
                    DBQuery(structY.Con, "UPDATE CBOOK SET SOTHID = " & TAcc & " WHERE SOTHID = " & FAcc)
                    DBQuery(structY.Con, "UPDATE CBOOK SET SADD1ID = " & TAcc & " WHERE SADD1ID = " & FAcc)
                    DBQuery(structY.Con, "UPDATE CBOOK SET SADD2ID = " & TAcc & " WHERE SADD2ID = " & FAcc)

                Case 3
                    ' Debit and credit sides are refreshed separately, so a journal row whose ACC
                    ' and CRACC both equal FAcc gets both sets of columns. The renumbering of ACC
                    ' and CRACC follows, for the same ordering reason as in BBOOK.
                    DBQuery(structY.Con, "UPDATE [JOUR] SET [ACCTYPE] = " & RS("TYPE") & ",[DPARTYNM] = '" & SqlText(RS("NAME")) & "',[DPARTYTY] = '" & SqlText(RS("PTYPE")) & "' WHERE ACC=" & FAcc)
                    DBQuery(structY.Con, "UPDATE [JOUR] SET [CRACCTYPE] = " & RS("TYPE") & ",[CPARTYNM] = '" & SqlText(RS("NAME")) & "',[CPARTYTY] = '" & SqlText(RS("PTYPE")) & "' WHERE CRACC=" & FAcc)
                    'correction in journal Account
                    DBQuery(structY.Con, "UPDATE JOUR SET   ACC = " & TAcc & " WHERE   ACC = " & FAcc)
                    DBQuery(structY.Con, "UPDATE JOUR SET CRACC = " & TAcc & " WHERE CRACC = " & FAcc)

                ' The three text updates filter on FAcc and come before the three id moves, so a
                ' row naming FAcc as party, trade account and agent gets all three names before
                ' renumbering. Party rows also receive AREA and CITY. The IPAID change is limited
                ' to FLAG = 1 rows, so BOPTID in FLAG 2 rows is left for Flag 5.
                Case 4
                    'Trade and Agent trading account
                    DBQuery(structY.Con, "UPDATE [PURCH] SET [TRADENM] = '" & SqlText(RS("NAME")) & "' WHERE TRADACC=" & FAcc)
                    'correction to purchase
                    DBQuery(structY.Con, "UPDATE [PURCH] SET [PARTYNM] = '" & SqlText(RS("NAME")) & "',[PARTYAREA] = '" & SqlText(RS("AREA")) & "',[PARTYCT]='" & SqlText(RS("CITY")) & "' WHERE PARTY=" & FAcc)
                    DBQuery(structY.Con, "UPDATE [PURCH] SET [AGENTNM] = '" & SqlText(RS("NAME")) & "' WHERE AGENT=" & FAcc)
                    DBQuery(structY.Con, "UPDATE PURCH SET PARTY   = " & TAcc & " WHERE PARTY   = " & FAcc)
                    DBQuery(structY.Con, "UPDATE PURCH SET TRADACC = " & TAcc & " WHERE TRADACC = " & FAcc)
                    DBQuery(structY.Con, "UPDATE PURCH SET AGENT   = " & TAcc & " WHERE AGENT   = " & FAcc)
                    'correction into bachat when purchase party
                    DBQuery(structY.Con, "UPDATE IPAID SET [BOPTID] = " & TAcc & " WHERE FLAG = 1 AND BOPTID = " & FAcc)

                Case 5
                    ' Mirrors Flag 4 on SALE, with the IPAID change limited to FLAG = 2 rows.
                    DBQuery(structY.Con, "UPDATE [SALE] SET [TRADENM] = '" & SqlText(RS("NAME")) & "' WHERE TRADACC=" & FAcc)
                    DBQuery(structY.Con, "UPDATE [SALE] SET [PARTYNM] = '" & SqlText(RS("NAME")) & "',[PARTYAREA] = '" & SqlText(RS("AREA")) & "',[PARTYCT]='" & SqlText(RS("CITY")) & "' WHERE PARTY=" & FAcc)
                    DBQuery(structY.Con, "UPDATE [SALE] SET [AGENTNM] = '" & SqlText(RS("NAME")) & "' WHERE AGENT=" & FAcc)
                    'correction to sale
                    DBQuery(structY.Con, "UPDATE SALE SET PARTY   = " & TAcc & " WHERE PARTY   = " & FAcc)
                    DBQuery(structY.Con, "UPDATE SALE SET TRADACC = " & TAcc & " WHERE TRADACC = " & FAcc)
                    DBQuery(structY.Con, "UPDATE SALE SET AGENT   = " & TAcc & " WHERE AGENT   = " & FAcc)
                    'correction into bachat when Sale party
                    DBQuery(structY.Con, "UPDATE IPAID SET [BOPTID] = " & TAcc & " WHERE FLAG = 2 AND BOPTID = " & FAcc)

                ' LEDGER receives name and party type but no TYPE column; the debit side is keyed
                ' by DBACC rather than ACC.
                Case 6
                    'ledger account correction i.e on return of this day
                    DBQuery(structY.Con, "UPDATE [LEDGER] SET [DPARTYNM] = '" & SqlText(RS("NAME")) & "',[DPARTYTY] = '" & SqlText(RS("PTYPE")) & "' WHERE DBACC=" & FAcc)
                    DBQuery(structY.Con, "UPDATE [LEDGER] SET [CPARTYNM] = '" & SqlText(RS("NAME")) & "',[CPARTYTY] = '" & SqlText(RS("PTYPE")) & "' WHERE CRACC=" & FAcc)
                    DBQuery(structY.Con, "UPDATE LEDGER SET DBACC = " & TAcc & " WHERE DBACC = " & FAcc)
                    DBQuery(structY.Con, "UPDATE LEDGER SET CRACC = " & TAcc & " WHERE CRACC = " & FAcc)

                ' Flags 7 and 8 repeat the PURCH pattern on PRET and SRET, without any IPAID
                ' change.
                Case 7
                    'purchase return area
                    'Trade and Agent trading account
                    DBQuery(structY.Con, "UPDATE [PRET] SET [TRADENM] = '" & SqlText(RS("NAME")) & "' WHERE TRADACC=" & FAcc)
                    'correction to purchase return
                    DBQuery(structY.Con, "UPDATE [PRET] SET [PARTYNM] = '" & SqlText(RS("NAME")) & "',[PARTYAREA] = '" & SqlText(RS("AREA")) & "',[PARTYCT]='" & SqlText(RS("CITY")) & "' WHERE PARTY=" & FAcc)
                    DBQuery(structY.Con, "UPDATE [PRET] SET [AGENTNM] = '" & SqlText(RS("NAME")) & "' WHERE AGENT=" & FAcc)
                    DBQuery(structY.Con, "UPDATE PRET SET PARTY   = " & TAcc & " WHERE PARTY   = " & FAcc)
                    DBQuery(structY.Con, "UPDATE PRET SET TRADACC = " & TAcc & " WHERE TRADACC = " & FAcc)
                    DBQuery(structY.Con, "UPDATE PRET SET AGENT   = " & TAcc & " WHERE AGENT   = " & FAcc)

                Case 8
                    'sale return Area
                    'Trade and agent account
                    DBQuery(structY.Con, "UPDATE [SRET] SET [TRADENM] = '" & SqlText(RS("NAME")) & "' WHERE TRADACC=" & FAcc)
                    'correction to sale return
                    DBQuery(structY.Con, "UPDATE [SRET] SET [PARTYNM] = '" & SqlText(RS("NAME")) & "',[PARTYAREA] = '" & SqlText(RS("AREA")) & "',[PARTYCT]='" & SqlText(RS("CITY")) & "' WHERE PARTY=" & FAcc)
                    DBQuery(structY.Con, "UPDATE [SRET] SET [AGENTNM] = '" & SqlText(RS("NAME")) & "' WHERE AGENT=" & FAcc)
                    DBQuery(structY.Con, "UPDATE SRET SET PARTY   = " & TAcc & " WHERE PARTY   = " & FAcc)
                    DBQuery(structY.Con, "UPDATE SRET SET TRADACC = " & TAcc & " WHERE TRADACC = " & FAcc)
                    DBQuery(structY.Con, "UPDATE SRET SET AGENT   = " & TAcc & " WHERE AGENT   = " & FAcc)

                ' Unlike the other flags, each statement here sets the id and the copied text in
                ' one UPDATE, so the statements do not depend on each other's order. GST numbers
                ' go only into the PGSTNO, SGSTNo and CGSTNo columns. Agent columns in GADVNDET,
                ' GGOODDET and GNINVOICE are renumbered without a name. Every call here passes
                ' False as a second argument to DBQuery, which the other flags do not.
                Case 9
                    'All other Details
                    'gadvance
                    DBQuery(structY.Con, "UPDATE [GADVANCE] SET PARTY=" & TAcc & ",[PARTYNM] = '" & SqlText(RS("NAME")) & "',[PARTYAREA] = '" & SqlText(RS("AREA")) & "',[PARTYCT]='" & SqlText(RS("CITY")) & "' WHERE PARTY=" & FAcc, False)
                    'GADVNDET
                    DBQuery(structY.Con, "UPDATE [GADVNDET] SET PARTY=" & TAcc & ",[PARTYNM] = '" & SqlText(RS("NAME")) & "' WHERE PARTY=" & FAcc, False)
                    DBQuery(structY.Con, "UPDATE [GADVNDET] SET AGENT = " & TAcc & " WHERE AGENT=" & FAcc, False)
                    'delchal
                    DBQuery(structY.Con, "UPDATE [GDELCHAL] SET PARTY=" & TAcc & ",[PARTYNM] = '" & SqlText(RS("NAME")) & "',[PARTYAREA] = '" & SqlText(RS("AREA")) & "',[PARTYCT]='" & SqlText(RS("CITY")) & "',[PGSTNO]='" & SqlText(RS("GSTNO")) & "' WHERE PARTY=" & FAcc, False)
                    'gexpen
                    DBQuery(structY.Con, "UPDATE [GEXPENDITURE] SET EXPENDID=" & TAcc & ",[EXPENDNM] = '" & SqlText(RS("NAME")) & "' WHERE EXPENDID=" & FAcc, False)
                    DBQuery(structY.Con, "UPDATE [GEXPENDITURE] SET PARTY=" & TAcc & ",[PARTYNM] = '" & SqlText(RS("NAME")) & "',[PARTYAREA] = '" & SqlText(RS("AREA")) & "',[PARTYCT]='" & SqlText(RS("CITY")) & "',[PGSTNO]='" & SqlText(RS("GSTNO")) & "' WHERE PARTY=" & FAcc, False)
                    'goodissue
                    DBQuery(structY.Con, "UPDATE [GGOODDET] SET PARTY=" & TAcc & ",[PARTYNM] = '" & SqlText(RS("NAME")) & "' WHERE PARTY=" & FAcc, False)
                    DBQuery(structY.Con, "UPDATE [GGOODDET] SET AGENT = " & TAcc & " WHERE AGENT=" & FAcc, False)
                    'ginvpaid
                    DBQuery(structY.Con, "UPDATE [GINVPAID] SET SUPID=" & TAcc & ",[SUPNM] = '" & SqlText(RS("NAME")) & "' WHERE SUPID=" & FAcc, False)
                    DBQuery(structY.Con, "UPDATE [GINVPAID] SET CUSTID=" & TAcc & ",[CUSTNM] = '" & SqlText(RS("NAME")) & "' WHERE CUSTID=" & FAcc, False)
                    'gjobwork
                    DBQuery(structY.Con, "UPDATE [GJOBWORK] SET PARTY=" & TAcc & ",[PARTYNM] = '" & SqlText(RS("NAME")) & "',[PARTYAREA] = '" & SqlText(RS("AREA")) & "',[PARTYCT]='" & SqlText(RS("CITY")) & "',[PGSTNO]='" & SqlText(RS("GSTNO")) & "' WHERE PARTY=" & FAcc, False)
                    'gnoggooddet
                    DBQuery(structY.Con, "UPDATE [GNGOODDET] SET SUPID=" & TAcc & ",[SUPNM] = '" & SqlText(RS("NAME")) & "' WHERE SUPID=" & FAcc, False)
                    DBQuery(structY.Con, "UPDATE [GNGOODDET] SET CUSTID=" & TAcc & ",[CUSTNM] = '" & SqlText(RS("NAME")) & "' WHERE CUSTID=" & FAcc, False)
                    'ginvoice
                    DBQuery(structY.Con, "UPDATE [GNINVOICE] SET SUPID=" & TAcc & ",[SUPNM] = '" & SqlText(RS("NAME")) & "',[SGSTNo]='" & SqlText(RS("GSTNO")) & "' WHERE SUPID=" & FAcc, False)
                    DBQuery(structY.Con, "UPDATE [GNINVOICE] SET CUSTID=" & TAcc & ",[CUSTNM] = '" & SqlText(RS("NAME")) & "',[CGSTNo]='" & SqlText(RS("GSTNO")) & "' WHERE CUSTID=" & FAcc, False)
                    DBQuery(structY.Con, "UPDATE [GNINVOICE] SET AGENT = " & TAcc & " WHERE AGENT=" & FAcc, False)
                    'gordform
                    DBQuery(structY.Con, "UPDATE [GOrdForm] SET PARTY=" & TAcc & ",[PARTYNM] = '" & SqlText(RS("NAME")) & "',[PGSTNO]='" & SqlText(RS("GSTNO")) & "' WHERE PARTY=" & FAcc, False)
                    'gordgoods
                    DBQuery(structY.Con, "UPDATE [GOrdGoods] SET PARTY=" & TAcc & ",[PARTYNM] = '" & SqlText(RS("NAME")) & "' WHERE PARTY=" & FAcc, False)
                    'gpurch
                    DBQuery(structY.Con, "UPDATE [GPURCH] SET TRADACC = " & TAcc & ",[TRADENM] = '" & SqlText(RS("NAME")) & "' WHERE TRADACC=" & FAcc, False)
                    DBQuery(structY.Con, "UPDATE [GPURCH] SET PARTY=" & TAcc & ",[PARTYNM] = '" & SqlText(RS("NAME")) & "',[PARTYAREA] = '" & SqlText(RS("AREA")) & "',[PARTYCT]='" & SqlText(RS("CITY")) & "',[PGSTNO]='" & SqlText(RS("GSTNO")) & "' WHERE PARTY=" & FAcc, False)
                    DBQuery(structY.Con, "UPDATE [GPURCH] SET AGENT=" & TAcc & ",[AGENTNM] = '" & SqlText(RS("NAME")) & "' WHERE AGENT=" & FAcc, False)
                    'gsale
                    DBQuery(structY.Con, "UPDATE [GSALE] SET TRADACC = " & TAcc & ",[TRADENM] = '" & SqlText(RS("NAME")) & "' WHERE TRADACC=" & FAcc, False)
                    DBQuery(structY.Con, "UPDATE [GSALE] SET PARTY=" & TAcc & ",[PARTYNM] = '" & SqlText(RS("NAME")) & "',[PARTYAREA] = '" & SqlText(RS("AREA")) & "',[PARTYCT]='" & SqlText(RS("CITY")) & "',[PGSTNO]='" & SqlText(RS("GSTNO")) & "' WHERE PARTY=" & FAcc, False)
                    DBQuery(structY.Con, "UPDATE [GSALE] SET AGENT=" & TAcc & ",[AGENTNM] = '" & SqlText(RS("NAME")) & "' WHERE AGENT=" & FAcc, False)
                    'gqtydet
                    DBQuery(structY.Con, "UPDATE [GQTYDET] SET PARTY=" & TAcc & ",[PARTYNM] = '" & SqlText(RS("NAME")) & "' WHERE PARTY=" & FAcc, False)
            End Select
        End If
        ' The reader stays open until here because the cases read RS fields throughout. No Try
        ' block surrounds the updates, so an exception from DBQuery leaves the function before
        ' this line.
        Call DisposeCmd(Cmd, RS)
        ' The result is True whether or not the PARTY row was found or Flag matched a case, so
        ' callers cannot use it to tell that nothing changed.
        Return True
    End Function

    ''' <summary>
    ''' Converts a field to text and doubles each single quote so the value stays inside its quoted
    ''' SQL literal; for example A'B becomes A''B. Convert.ToString turns DBNull into an empty
    ''' string, so a null master field writes empty text rather than failing.
    ''' </summary>
    Private Function SqlText(ByVal Value As Object) As String
        Return Replace(Convert.ToString(Value), "'", "''")
    End Function

End Module
End Namespace
