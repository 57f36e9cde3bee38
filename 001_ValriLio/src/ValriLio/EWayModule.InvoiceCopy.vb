' Copies one invoice row from a sale or purchase table into a row of an e-way bill table, creating
' that target row first when no target id is given. The source row is read once through a single
' OleDb reader, and every target column is then written by a series of UPDATE statements on the
' shared connection structY.Con, each keyed by the same target TABID. The statements are grouped
' into document, party, totals, vehicle and invoice-link blocks, each wrapped in its own Try, so a
' failure in one block still lets the others write. Company details from CompArr fill the side of
' the bill that belongs to the company, and the other party comes from the Recepient or Supplier
' master, or from the invoice itself when no master record is read.
Imports System.Data.OleDb
Imports EXCEL = Microsoft.Office.Interop.Excel
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Schema
Namespace ValriLio
Partial Module EWayModule

    ''' <summary>
    ''' Returns the target TABID that was written: the passed RetTabId, or a newly allocated id when
    ''' RetTabId is 0. TabId is matched against the SRNO column of CurMainTable, and the GSALE and
    ''' GPURCH names select which party block runs.
    ''' </summary>
    Function CopyInvoice2EWayBill(TabId As Integer, CurMainTable As String, CurDataTable As String,
                                  TarMainTable As String, TarDataTable As String,
                                  Optional RetTabId As Integer = 0) As Integer
        Dim SqlStr As String = ""
        Try
            ' Only the first row that the reader returns is used; later rows with the same SRNO
            ' are ignored.
            Dim CmbCmd As New OleDbCommand("SELECT * FROM " & CurMainTable & " Where SRNO=" & TabId, structY.Con)
            Dim CmbRd As OleDbDataReader = CmbCmd.ExecuteReader
            CmbRd.Read()
            ' When the source has no row, nothing is inserted or updated, and the function returns
            ' RetTabId unchanged, which is 0 if the caller passed none.
            If CmbRd.HasRows Then
                ' A nonzero RetTabId overwrites an existing target row in place. A zero one
                ' inserts a new row holding only TABID and ASSID, which every UPDATE below then
                ' fills.
                If RetTabId = 0 Then
                    RetTabId = GetNextId(structY.Con, TarMainTable)
                    DBQuery(structY.Con, "INSERT INTO " & TarMainTable & " (TABID,ASSID) VALUES(" & RetTabId & "," & CompanyID & ")", True, True)
                End If
                ' Each block swallows its own errors with an empty Catch. Updates already run stay
                ' in the target row, and the later blocks still run.
                Try 'For Sale/Purchase INFO
                    Dim SubSuptypeId As Integer = 0
                    ' The title is upper-cased but not trimmed, so "export" matches the Export
                    ' branch while " Export" with a leading space falls through to Supply. If the
                    ' lookup throws, the id stays 0.
                    Try
                        If CmbRd.Item("LBLTITLE").ToString.ToUpper = "EXPORT" Then
                            SubSuptypeId = GetSubSupplyTypeId("Export")
                        ElseIf CmbRd.Item("LBLTITLE").ToString.ToUpper = "IMPORT" Then
                            SubSuptypeId = GetSubSupplyTypeId("Import")
                        Else
                            SubSuptypeId = GetSubSupplyTypeId("Supply")
                        End If
                    Catch
                    End Try

                    SqlStr = "UPDATE " & TarMainTable & " SET "
                    ' Val keeps only the leading number of the text, so "12abc" becomes 12 and an
                    ' empty field becomes 0. Single quotes in the bill number are doubled so the
                    ' text literal stays intact.
                    SqlStr &= "DOCNO = '" & CmbRd.Item("BILL").ToString.Trim.Replace("'", "''") & "',DOCDATE = " & Val(CmbRd.Item("DATE").ToString.Trim) & ","
                    SqlStr &= "DOCDATESTR = '" & SetDateInShowFormat(CmbRd.Item("DATE").ToString.Trim) & "',"
                    ' SUPTYPE is "O" only for GSALE; every other source table name gives "I".
                    SqlStr &= "SUBSUPTYPEID=" & SubSuptypeId & ",SUPTYPE='" & IIf(CurMainTable = "GSALE", "O", "I") & "',"
                    SqlStr &= "DOCTYPE='Tax Invoice',"
                    SqlStr &= "CMONTH=" & Val(CmbRd.Item("CMONTH").ToString.Trim)

                    SqlStr &= " WHERE Tabid=" & RetTabId
                    DBQuery(structY.Con, SqlStr, True, True)

                    SqlStr = "UPDATE " & TarMainTable & " SET "
                    ' The e-bill date is written both as a number via Val and as the stored text,
                    ' with quotes doubled in the text.
                    SqlStr &= "EBILLDATE=" & Val(CmbRd.Item("EREFDATE").ToString.Trim) & ",EBILLDATESTR='" & CmbRd.Item("EREFDATESTR").ToString.Trim.Replace("'", "''") & "',"
                    SqlStr &= "EBILLNO='" & CmbRd.Item("EREFNO").ToString.Trim.Replace("'", "''") & "'"
                    SqlStr &= " WHERE Tabid=" & RetTabId
                    DBQuery(structY.Con, SqlStr, True, True)
                    'Sale Entry If 
                    DBQuery(structY.Con, "UPDATE " & TarMainTable & " SET INVTABID=" & TabId & " WHERE TABID=" & RetTabId, False, True)
                Catch
                End Try

                Try 'For Party INFO
                    Dim PTABID As Integer = 0
                    Dim IfSameAsPartySale As Boolean = False
                    Dim PSameMsg As Boolean = False
                    ' If the invoice party and consignee share a GSTIN or a name, the party id is
                    ' used and the party's own fields become the fallback below. Otherwise the
                    ' consignee id and fields are used. For example, equal GSTINs with different
                    ' names still select PARTYID.
                    If CmbRd.Item("PGSTIN").ToString = CmbRd.Item("CGSTIN").ToString Or CmbRd.Item("PNAME").ToString = CmbRd.Item("CNAME").ToString Then
                        PTABID = CInt(Val(CmbRd.Item("PARTYID")))
                        IfSameAsPartySale = True
                    Else
                        PTABID = CInt(Val(CmbRd.Item("CONSID")))
                    End If
                    ' Only GSALE and GPURCH are handled; any other source table skips party
                    ' details entirely.
                    Select Case CurMainTable
                        Case "GSALE" 'Sale
                            SqlStr = "UPDATE " & TarMainTable & " SET "
                            ' For a sale the company is the P side. Appending "" turns a Nothing
                            ' array entry into an empty string before Replace is called on it.
                            SqlStr &= "PGSTIN = '" & (CompArr(CGSTNO) & "").Replace("'", "''") & "',"
                            SqlStr &= "PSTATE = '" & (CompArr(CSTATE) & "").Replace("'", "''") & "',PSTATECODE = " & CompArr(CSTATECODE) & ","
                            SqlStr &= "PNAME = '" & (CompArr(CNAME) & "").Replace("'", "''") & "',PADD1= '" & (CompArr(CADD1) & "").Replace("'", "''") & "',"
                            SqlStr &= "PADD2 = '" & (CompArr(CADD2) & "").Replace("'", "''") & "',PCITY= '" & (CompArr(CCITY) & "").Replace("'", "''") & "',"
                            SqlStr &= "PPIN= " & Val(CompArr(CPIN))
                            SqlStr &= " WHERE Tabid = " & RetTabId

                            DBQuery(structY.Con, SqlStr, True, True)

                            Try
                                ' An id of 0 falls back to the Recepient record with the invoice
                                ' party's GSTIN, or the consignee's GSTIN when the two differ.
                                If PTABID = 0 Then
                                    PTABID = CInt(GetValue(structY.Con, "SELECT TABID FROM Recepient WHERE GSTNO='" & CmbRd.Item(IIf(IfSameAsPartySale, "PGSTIN", "CGSTIN").ToString).ToString.Replace("'", "''") & "'", True))
                                End If
                                ' The master record fills the C side. Its state code comes from
                                ' GetStateCode on the state name rather than from a stored code.
                                Dim PCmd As New OleDbCommand("SELECT * FROM Recepient WHERE TABID=" & PTABID, structY.Con)
                                Dim PRd As OleDbDataReader = PCmd.ExecuteReader
                                If PRd.Read Then
                                    PSameMsg = True
                                    SqlStr = "UPDATE " & TarMainTable & " SET "
                                    SqlStr &= "CNAME = '" & PRd.Item("NAME").ToString.Trim.Replace("'", "''") & "',CGSTIN = '" & PRd.Item("GSTNO").ToString.Trim.Replace("'", "''") & "',"
                                    SqlStr &= "CSTATE = '" & PRd.Item("STATE").ToString.Trim.Replace("'", "''") & "',CSTATECODE = " & GetStateCode(PRd.Item("STATE").ToString.Trim) & ","
                                    SqlStr &= "CADD1= '" & PRd.Item("ADD1").ToString.Trim.Replace("'", "''") & "',CADD2 = '" & PRd.Item("ADD2").ToString.Trim.Replace("'", "''") & "',"
                                    SqlStr &= "CCITY= '" & PRd.Item("CITY").ToString.Trim.Replace("'", "''") & "',CPIN=" & Val(PRd.Item("PIN").ToString.Trim)
                                    SqlStr &= " WHERE Tabid = " & RetTabId

                                    DBQuery(structY.Con, SqlStr, True, True)
                                End If
                                ' DisposeCmd is skipped if the reader or the UPDATE throws,
                                ' because the Catch below jumps past it.
                                DisposeCmd(PCmd, PRd, Nothing)
                            Catch
                            End Try

                            ' The fallback runs when no master row was read, or when the lookup
                            ' threw before PSameMsg was set. An exception raised after PSameMsg
                            ' became True suppresses it.
                            If PSameMsg = False Then
                                If IfSameAsPartySale Then 'IF PARTY SAME THEN BILL IN OUR APPLICATION SELECTED PARTY
                                    SqlStr = "UPDATE " & TarMainTable & " SET "
                                    SqlStr &= "CNAME = '" & CmbRd.Item("PNAME").ToString.Trim.Replace("'", "''") & "',CGSTIN = '" & CmbRd.Item("PGSTIN").ToString.Trim.Replace("'", "''") & "',"
                                    SqlStr &= "CSTATE = '" & CmbRd.Item("PSTATE").ToString.Trim.Replace("'", "''") & "',CSTATECODE = " & Val(CmbRd.Item("PSTATECODE").ToString.Trim) & ","
                                    ' Invoice rows supply no address here, so the address lines
                                    ' are blanked and the PIN is set to 0.
                                    SqlStr &= "CADD1= '',CADD2 = '',"
                                    SqlStr &= "CCITY= '',CPIN= 0"
                                    SqlStr &= " WHERE Tabid = " & RetTabId

                                    DBQuery(structY.Con, SqlStr, True, True)
                                Else 'If IMPORT EXPORT THEN BILL IN OUT THEN ADD THE CURRENT CONSIGN 
                                    SqlStr = "UPDATE " & TarMainTable & " SET "
                                    SqlStr &= "CNAME = '" & CmbRd.Item("CNAME").ToString.Trim.Replace("'", "''") & "',CGSTIN = '" & CmbRd.Item("CGSTIN").ToString.Trim.Replace("'", "''") & "',"
                                    SqlStr &= "CSTATE = '" & CmbRd.Item("CSTATE").ToString.Trim.Replace("'", "''") & "',CSTATECODE = " & Val(CmbRd.Item("CSTATECODE").ToString.Trim) & ","
                                    SqlStr &= "CADD1= '',CADD2 = '',"
                                    SqlStr &= "CCITY= '',CPIN= 0"
                                    SqlStr &= " WHERE Tabid = " & RetTabId

                                    DBQuery(structY.Con, SqlStr, True, True)
                                End If
                            End If

                        ' Purchase mirrors the sale block: the company becomes the C side, and the
                        ' Supplier master fills the P side.
                        Case "GPURCH" 'Purchase
                            SqlStr = "UPDATE " & TarMainTable & " SET "
                            SqlStr &= "CGSTIN = '" & (CompArr(CGSTNO) & "").Replace("'", "''") & "',"
                            SqlStr &= "CSTATE = '" & (CompArr(CSTATE) & "").Replace("'", "''") & "',CSTATECODE = " & CompArr(CSTATECODE) & ","
                            SqlStr &= "CNAME = '" & (CompArr(CNAME) & "").Replace("'", "''") & "',CADD1= '" & (CompArr(CADD1) & "").Replace("'", "''") & "',"
                            SqlStr &= "CADD2 = '" & (CompArr(CADD2) & "").Replace("'", "''") & "',CCITY= '" & (CompArr(CCITY) & "").Replace("'", "''") & "',"
                            SqlStr &= "CPIN= " & Val(CompArr(CPIN))
                            SqlStr &= " WHERE Tabid = " & RetTabId

                            DBQuery(structY.Con, SqlStr, True, True)

                            Try
                                If PTABID = 0 Then
                                    ' Unlike the sale branch, the Supplier fallback lookup always
                                    ' uses the invoice PGSTIN, whichever id was chosen above.
                                    PTABID = CInt(GetValue(structY.Con, "SELECT TABID FROM Supplier WHERE GSTNO='" & CmbRd.Item("PGSTIN").ToString.Replace("'", "''") & "'", True))
                                End If
                                Dim PCmd As New OleDbCommand("SELECT * FROM Supplier WHERE TABID=" & PTABID, structY.Con)
                                Dim PRd As OleDbDataReader = PCmd.ExecuteReader
                                If PRd.Read Then
                                    PSameMsg = True
                                    SqlStr = "UPDATE " & TarMainTable & " SET "
                                    SqlStr &= "PNAME = '" & PRd.Item("NAME").ToString.Trim.Replace("'", "''") & "',PGSTIN = '" & PRd.Item("GSTNO").ToString.Trim.Replace("'", "''") & "',"
                                    SqlStr &= "PSTATE = '" & PRd.Item("STATE").ToString.Trim.Replace("'", "''") & "',PSTATECODE = " & GetStateCode(PRd.Item("STATE").ToString.Trim) & ","
                                    SqlStr &= "PADD1= '" & PRd.Item("ADD1").ToString.Trim.Replace("'", "''") & "',PADD2 = '" & PRd.Item("ADD2").ToString.Trim.Replace("'", "''") & "',"
                                    SqlStr &= "PCITY= '" & PRd.Item("CITY").ToString.Trim.Replace("'", "''") & "',PPIN=" & Val(PRd.Item("PIN").ToString.Trim)
                                    SqlStr &= " WHERE Tabid = " & RetTabId

                                    DBQuery(structY.Con, SqlStr, True, True)
                                End If
                                DisposeCmd(PCmd, PRd, Nothing)
                            Catch
                            End Try

                            ' The same fallback rules as the sale block apply, writing into the P
                            ' columns.
                            If PSameMsg = False Then
                                If IfSameAsPartySale Then 'IF PARTY SAME THEN BILL IN OUR APPLICATION SELECTED PARTY
                                    SqlStr = "UPDATE " & TarMainTable & " SET "
                                    SqlStr &= "PNAME = '" & CmbRd.Item("PNAME").ToString.Trim.Replace("'", "''") & "',PGSTIN = '" & CmbRd.Item("PGSTIN").ToString.Trim.Replace("'", "''") & "',"
                                    SqlStr &= "PSTATE = '" & CmbRd.Item("PSTATE").ToString.Trim.Replace("'", "''") & "',PSTATECODE = " & Val(CmbRd.Item("PSTATECODE").ToString.Trim) & ","
                                    SqlStr &= "PADD1= '',PADD2 = '',"
                                    SqlStr &= "PCITY= '',PPIN= 0"
                                    SqlStr &= " WHERE Tabid = " & RetTabId

                                    DBQuery(structY.Con, SqlStr, True, True)
                                Else 'If IMPORT EXPORT THEN BILL IN OUT THEN ADD THE CURRENT CONSIGN 
                                    SqlStr = "UPDATE " & TarMainTable & " SET "
                                    SqlStr &= "PNAME = '" & CmbRd.Item("CNAME").ToString.Trim.Replace("'", "''") & "',PGSTIN = '" & CmbRd.Item("CGSTIN").ToString.Trim.Replace("'", "''") & "',"
                                    SqlStr &= "PSTATE = '" & CmbRd.Item("CSTATE").ToString.Trim.Replace("'", "''") & "',PSTATECODE = " & Val(CmbRd.Item("CSTATECODE").ToString.Trim) & ","
                                    SqlStr &= "PADD1= '',PADD2 = '',"
                                    SqlStr &= "PCITY= '',PPIN= 0"
                                    SqlStr &= " WHERE Tabid = " & RetTabId
                                    DBQuery(structY.Con, SqlStr, True, True)
                                End If
                            End If

                    End Select
                Catch
                End Try

                Try
                    SqlStr = ""

                    SqlStr = "UPDATE " & TarMainTable & " SET "
                    ' All totals are copied through Val, so a non-numeric or empty field becomes
                    ' its leading number or 0 instead of stopping the block.
                    SqlStr &= "GSCOUNT = " & Val(CmbRd.Item("GSCOUNT").ToString.Trim) & ","
                    SqlStr &= "RNDOFTYPE = " & Val(CmbRd.Item("RNDOFTYPE").ToString.Trim) & ",RNDOF = " & Val(CmbRd.Item("RNDOF").ToString.Trim) & ","
                    SqlStr &= "TOTALVAL = " & Val(CmbRd.Item("TOTALVAL").ToString.Trim) & ",TOTALDISC = " & Val(CmbRd.Item("TOTALDISC").ToString.Trim) & ","
                    SqlStr &= "NETVAL = " & Val(CmbRd.Item("NETVAL").ToString.Trim) & ",TOTALSGST = " & Val(CmbRd.Item("TOTALSGST").ToString.Trim) & ","
                    SqlStr &= "TOTALCGST = " & Val(CmbRd.Item("TOTALCGST").ToString.Trim) & ",TOTALIGST = " & Val(CmbRd.Item("TOTALIGST").ToString.Trim) & ","
                    SqlStr &= "TOTALCESS = " & Val(CmbRd.Item("TOTALCESS").ToString.Trim) & ","
                    SqlStr &= "GOODSVAL = " & Val(CmbRd.Item("GOODSVAL").ToString.Trim) & ","
                    SqlStr &= "TADDVAL = " & Val(CmbRd.Item("TADDVAL").ToString.Trim)
                    SqlStr &= " WHERE Tabid = " & RetTabId

                    DBQuery(structY.Con, SqlStr, True, True)
                Catch
                End Try

                Try
                    SqlStr = "UPDATE " & TarMainTable & " SET "
                    ' The vehicle type is kept in its own block, so a missing VEHICLETYPE column
                    ' in the source affects only this write.
                    SqlStr &= "VEHICLETYPE='" & CmbRd.Item("VEHICLETYPE").ToString.Trim.Replace("'", "''") & "'"
                    SqlStr &= " WHERE Tabid = " & RetTabId

                    DBQuery(structY.Con, SqlStr, True, True)
                Catch
                End Try

                Try
                    ' Only SAINVMAST and PUINVMAST map to a flag; for any other source table,
                    ' including GSALE and GPURCH, INVFLAG is written as an empty string.
                    Dim INVFLAG As String = ""
                    Select Case CurMainTable
                        Case "SAINVMAST" : INVFLAG = "S"
                        Case "PUINVMAST" : INVFLAG = "P"
                    End Select
                    SqlStr = "UPDATE " & TarMainTable & " SET "
                    ' This overwrites the INVTABID set earlier from TabId with the source row's
                    ' own TABID column. Because it runs last, its value is the one that remains.
                    SqlStr &= "INVFLAG='" & INVFLAG & "',INVTABID=" & CmbRd.Item("TABID").ToString
                    SqlStr &= " WHERE Tabid = " & RetTabId

                    DBQuery(structY.Con, SqlStr, True, True)
                Catch
                End Try
            End If
            ' The source reader stays open until every block has finished, because each block
            ' reads its values from CmbRd.
            DisposeCmd(CmbCmd, CmbRd, Nothing)
        Catch ex As Exception
            ' Errors that no block catches, such as a failure of the source query, GetNextId or
            ' the INSERT, are shown here, and execution then continues to the return.
            MsgBox(Err.Description, vbCritical, Err.Source)
        Finally

        End Try
        ' After an outer error this may still be a freshly allocated id whose row was only partly
        ' written.
        Return RetTabId
    End Function

End Module
End Namespace
