' Holds shared numeric codes for voucher, ledger-entry, stock-movement and account kinds, maps
' ledger-entry codes to display labels, and copies Account and Party master rows from a source
' connection into a destination connection. The two copy functions read source rows through the
' shared holder structC and check the destination through structY, so they replace whatever
' command and reader those holders held. A copy runs only when the destination table is empty, and
' rows are taken in SRNO order. Optional columns are then set by separate updates whose failures
' are ignored. Any other error shows a message box, and the function returns False.
Imports System.Data.OleDb
Namespace ValriLio
Partial Module Transactions
    ''' <summary>
    ''' Values repeat across groups, for example BPAYSLIP_CRECEIVED, G_IN, ADDITION and DEBIT are
    ''' all 1, so a code only has meaning together with the field or argument it is compared
    ''' against.
    ''' </summary>
    Public ReadOnly BPAYSLIP_CRECEIVED = 1, BCHEQUE_CPAID = 2, H_BPAYSLIP_CRECEIVED = 3, H_BCHEQUE_CPAID = 4
    Public ReadOnly JVH_BPAYSLIP = 5, JVH_BCHEQUE = 6, JVH_CRECEIVED = 7, JVH_CPAID = 8
    Public ReadOnly G_IN = 1, G_OUT = 2
    Public ReadOnly ADDITION = 1, SUBTRACT = 2
    Public ReadOnly DEBIT = 1, CREDIT = 2
    Public ReadOnly D_PARTY = 1, D_ACCOUNT = 2, D_GOODS = 3, D_COMPANY = 4, D_GSTGOODS = 5
    Public ReadOnly ASSET = 1, LIABILITY = 2, TRADDEBIT = 3, TRADCREDIT = 4, EXPENSE = 5, INCOME = 6
    Public ReadOnly T_AGENT = 1, T_BANK = 2, T_CASH = 3, T_CUSTOMER = 4, T_EMPLOYEE = 5, T_EXPENSE = 6, T_INCOME = 7, T_PURCHASE = 8, T_PURCHASERETURN = 9, T_SALES = 10, T_SALESRETURN = 11, T_SHROFF = 12, T_SUPPLIER = 13, T_OTHER = 14, T_TDS = 15, T_EPF = 16, T_PT = 17, T_FIXEDASSET = 18, T_ECOMMOP = 19, T_CAPITALACC = 20, T_TRADEEXPENSE = 21, T_JOBEXPENSE = 22, T_SECUREDLOAN = 23, T_UNSECUREDLOAN = 24, T_TRANSPORTER = 25, T_PARTNER = 26
    ''' <summary>
    ''' The numbering has a gap: no name here uses 3.
    ''' </summary>
    Public ReadOnly LDATE = 1, LCRACC = 2, LAMNT = 4, LREFNO = 5, LDBACC = 6, LREMARK = 7, LADATE = 8, LLINK = 9
    Public ReadOnly L_BANK = 1, L_CASH = 2, L_JOUR = 3, L_PSALE = 4, L_NOTE = 5, L_LR = 6, L_PURCHASE = 7, L_SALE = 8, L_PRET = 9, L_SRET = 10, L_DNOTE = 11, L_CNOTE = 12, L_FM = 13, L_FMEXP = 14, L_GPURCHASE = 15, L_GSALE = 16, L_GEXPENDITURE = 17, L_GADVANCE = 18
    Public ReadOnly CHALL_IN = 1, CHALL_OUT = 2, BILL_IN = 3, BILL_OUT = 4, PROD_IN = 5, PROD_OUT = 6, OTH_IN = 7, OTH_OUT = 8, PROD_CONSUME = 9, OPEN_IN = 10, RET_SALE = 11, RET_PURC = 12, JOB_IN = 13, JOB_OUT = 14
    Public ReadOnly ACCNT = 1, GROUP = 2
    ''' <summary>
    ''' Select Case compares EType with each L_ code in turn. For example, 7 (L_PURCHASE) gives
    ''' "Purchase". Codes without a case return the two-space default. These include L_PSALE,
    ''' L_NOTE, L_FMEXP, L_GADVANCE and any unknown value.
    ''' </summary>
    Public Function GetEType(ByVal EType As Object) As Object
        GetEType = "  "
        Select Case EType
            Case L_BANK
                GetEType = "Bank"
            Case L_CASH
                GetEType = "Cash"
            Case L_JOUR
                GetEType = "JV Jour"
            Case L_PURCHASE
                GetEType = "Purchase"
            Case L_SALE
                GetEType = "Sale"
            Case L_PRET
                GetEType = "PR Purchase Return"
            Case L_SRET
                GetEType = "SR Sales Return"
            Case L_CNOTE
                GetEType = "CN Credit Note"
            Case L_DNOTE
                GetEType = "DN Debit Note"
            Case L_LR
                GetEType = "LR"
            Case L_FM
                GetEType = "FM"
            Case L_GPURCHASE
                GetEType = "GPurchase"
            Case L_GSALE
                GetEType = "GSale"
            Case L_GEXPENDITURE
                GetEType = "Expenditure"
        End Select
    End Function
    Public Function RefreshAccounts(ByRef xSrcCon As OleDbConnection, ByRef xDestCon As OleDbConnection, Optional xFrmId As Integer = 0) As Boolean
        Try
            Dim xF As Integer = Val(GetValue(xSrcCon, "SELECT COUNT(SRNO) FROM Account WHERE FLAG = " & xFrmId, True))
            ' The copy is all-or-nothing on this count. One existing destination row skips the
            ' whole block, and the function still returns True.
            Dim xT As Integer = Val(GetValue(xDestCon, "SELECT COUNT(SRNO) FROM Account", True))
            If xT = 0 Then
                structC.Cmd = New OleDbCommand("SELECT * FROM Account WHERE FLAG = " & xFrmId & " ORDER BY SRNO", xSrcCon)
                structC.Dr = structC.Cmd.ExecuteReader
                Do While structC.Dr.Read
                    Try
                        ' Each source row is looked up by SRNO in the destination, and existing
                        ' SRNOs are skipped, so re-running never inserts duplicates.
                        structY.Cmd = New OleDbCommand("SELECT * FROM Account WHERE SRNO = " & structC.Dr!SRNO, xDestCon)
                        structY.Dr = structY.Cmd.ExecuteReader
                        structY.Dr.Read()
                        If structY.Dr.HasRows = False Then
                            ' Text values have single quotes doubled so they fit inside the SQL
                            ' literals. Numeric fields such as SRNO and SIDE are concatenated as
                            ' they are.
                            DBQuery(xDestCon, "INSERT INTO Account (SRNO,CODE,NAME,SIDE,DCODE) VALUES (" & structC.Dr!SRNO & ",'" & Replace(structC.Dr!CODE.ToString, "'", "''") & "','" & Replace(structC.Dr!NAME.ToString, "'", "''") & "'," & structC.Dr!SIDE & ",'" & Replace(structC.Dr!DCODE.ToString, "'", "''") & "')", True, True, "")
                            ' HEADNM is the source name of the account whose SRNO equals this
                            ' row's HEAD. Prefixing "" turns a missing name into an empty string.
                            DBQuery(xDestCon, "UPDATE Account SET [HEAD] = " & structC.Dr!HEAD & ",HEADNM = '" & Replace("" & GetValue(xSrcCon, "SELECT NAME FROM ACCOUNT WHERE SRNO = " & structC.Dr!HEAD, True), "'", "''") & "',[TYPE]=" & structC.Dr!TYPE & ",[LAST]='" & Replace(structC.Dr!LAST.ToString, "'", "''") & "' WHERE SRNO = " & structC.Dr!SRNO, True, True, "")
                            Try
                                ' FLAG is set in its own Try, so if this update fails, the
                                ' inserted row stays without it and the loop continues.
                                DBQuery(xDestCon, "UPDATE Account SET FLAG = " & structC.Dr!FLAG & " WHERE SRNO = " & structC.Dr!SRNO, False, True, "")
                            Catch
                            End Try
                        End If
                    Catch
                    Finally
                        ' This runs whether or not the row succeeded. The empty Catch above means
                        ' a failing row is dropped and the next source row is read.
                        DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                    End Try
                Loop
                DisposeCmd(structC.Cmd, structC.Dr, Nothing)
            End If
            ' True means no exception escaped, not that any rows were copied.
            RefreshAccounts = True
        Catch
            ' The error text is shown, and the function falls through with its default result of
            ' False.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Function
    Public Function RefreshParty(ByRef xSrcCon As OleDbConnection, ByRef xDestCon As OleDbConnection, Optional xFrmId As Integer = 0) As Boolean
        Try
            Dim xF As Integer = Val(GetValue(xSrcCon, "SELECT COUNT(SRNO) FROM PARTY WHERE FLAG = " & xFrmId, True))
            ' As with accounts, only an empty destination PARTY table is filled.
            Dim xT As Integer = Val(GetValue(xDestCon, "SELECT COUNT(SRNO) FROM PARTY", True))
            If xT = 0 Then
                structC.Cmd = New OleDbCommand("SELECT * FROM PARTY WHERE [FLAG] = " & xFrmId & " ORDER BY SRNO", xSrcCon)
                structC.Dr = structC.Cmd.ExecuteReader
                Do While structC.Dr.Read
                    Try
                        structY.Cmd = New OleDbCommand("SELECT * FROM PARTY WHERE SRNO = " & structC.Dr!SRNO, xDestCon)
                        structY.Dr = structY.Cmd.ExecuteReader
                        structY.Dr.Read()
                        If structY.Dr.HasRows = False Then
                            ' Only the core party columns go in the insert. FLAG, the GST fields
                            ' and group corrections follow in separate guarded updates.
                            DBQuery(xDestCon, "INSERT INTO PARTY (SRNO,NAME,TYPE,PTYPE,DBSIDE,CRSIDE,DBGROUP,CRGROUP) VALUES (" & structC.Dr!SRNO & ",'" & Replace(structC.Dr!NAME.ToString, "'", "''") & "'," & structC.Dr!TYPE & ",'" & Replace(structC.Dr!PTYPE.ToString, "'", "''") & "'," & structC.Dr!DBSIDE & "," & structC.Dr!CRSIDE & ",'" & Replace(structC.Dr!DBGROUP.ToString, "'", "''") & "','" & Replace(structC.Dr!CRGROUP.ToString, "'", "''") & "')", True, True, "")
                            Try
                                DBQuery(xDestCon, "UPDATE PARTY SET [FLAG] = " & structC.Dr!FLAG & " WHERE SRNO = " & structC.Dr!SRNO, False, True, "")
                            Catch
                            End Try
                            Try
                                ' The GST and customer fields are applied together. If this one
                                ' update fails, all four stay unset for the row.
                                DBQuery(xDestCon, "UPDATE PARTY SET GSTNO = '" & Replace(structC.Dr!GSTNO.ToString, "'", "''") & "',GREGTYPE='" & Replace(structC.Dr!GREGTYPE.ToString, "'", "''") & "',GREGID = " & structC.Dr!GREGID & ",CUSTID = '" & Replace(structC.Dr!CUSTID.ToString, "'", "''") & "' WHERE SRNO = " & structC.Dr!SRNO, False, True, "")
                            Catch
                            End Try
                            Try  'Check Db Group For Party Which is Side of Account or End Account Name
                                Dim xidgrp As String = "", xmstgrp As String = ""
                                ' The name is read from the destination ACCOUNT table, so a DBSIDE
                                ' with no matching account there yields an empty string and leaves
                                ' DBGROUP untouched.
                                xidgrp = LCase(Trim(GetValue(xDestCon, "SELECT NAME FROM ACCOUNT WHERE SRNO = " & structC.Dr!DBSIDE, False)))
                                ' The comparison ignores case and surrounding spaces. For example,
                                ' with the account name "Sundry Debtors" and DBGROUP " sundry
                                ' debtors", no update happens. With DBGROUP "Debtors", DBGROUP
                                ' becomes the lowercased "sundry debtors".
                                If xidgrp <> "" And xidgrp <> LCase(structC.Dr!DBGROUP.ToString.Trim) Then
                                    DBQuery(xDestCon, "UPDATE PARTY SET DBGROUP = '" & Replace(xidgrp, "'", "''") & "' WHERE SRNO = " & structC.Dr!SRNO, False, True, "")
                                End If
                                ' CRGROUP follows the same rule using the account named by CRSIDE.
                                xmstgrp = LCase(Trim(GetValue(xDestCon, "SELECT NAME FROM ACCOUNT WHERE SRNO = " & structC.Dr!CRSIDE, False)))
                                If xmstgrp <> "" And xmstgrp <> LCase(structC.Dr!CRGROUP.ToString.Trim) Then
                                    DBQuery(xDestCon, "UPDATE PARTY SET CRGROUP = '" & Replace(xmstgrp, "'", "''") & "' WHERE SRNO = " & structC.Dr!SRNO, False, True, "")
                                End If
                            Catch
                            End Try
                        End If
                    Catch
                    Finally
                        ' This runs even when one of the updates threw, so the destination lookup
                        ' is closed before the next source row.
                        DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                    End Try
                Loop
                DisposeCmd(structC.Cmd, structC.Dr, Nothing)
            End If
            RefreshParty = True
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Function
End Module
End Namespace
