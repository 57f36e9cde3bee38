' Deletes a month's or quarter's rows from a main table, along with the linked rows of a sub
' table, over the shared connection StructM.Con. It first builds a SELECT with the same month
' filter it will later delete by, reads each matching row's TABID and deletes sub-table rows whose
' linkField equals it. Only then does it delete the main rows, so children are found while their
' parents still exist. The months covered depend on AssTypeFlag, AssRetPeriod, CurrYear, xGoFlag
' and CMonth, and retQuery is ANDed on as an extra filter. All errors are swallowed, so a failed
' step ends the sub silently.
Partial Module GSTR2BImp

    Public Sub DeleteSalePur4Month(ByVal CMonth As Integer, ByVal MainTabStr As String, ByVal SubTabStr As String, ByVal linkField As String, Optional ByVal retQuery As String = "", Optional ByVal xGoFlag As Boolean = False, Optional ByVal xVG1IIF As Boolean = False)
        Dim StrV1Flag As String = ""
        Dim QStr As String

        ' StrV1Flag is appended only on the Case Else paths; the branch for AssTypeFlag 3 or 9
        ' never adds it.
        If xVG1IIF = True Then StrV1Flag = " AND GSTR1IFF<>'Y'"
        Try
            QStr = ""
            ' The same decision tree is repeated below for the DELETE statements; both must change
            ' together, or children of one set of rows would be removed while a different set of
            ' parents is deleted.
            Select Case AssTypeFlag
                Case 3, 9
                    Select Case CMonth
                        ' CMonth 13 to 16 each pick a three-month group; with retQuery "X=1" this
                        ' gives "SELECT * FROM t WHERE CMONTH IN (4,5,6) AND X=1". Any other
                        ' CMonth leaves QStr empty in this branch.
                        Case 13 : QStr = "SELECT * FROM " & MainTabStr & " WHERE CMONTH IN (4,5,6)" & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                        Case 14 : QStr = "SELECT * FROM " & MainTabStr & " WHERE CMONTH IN (7,8,9)" & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                        Case 15 : QStr = "SELECT * FROM " & MainTabStr & " WHERE CMONTH IN (10,11,12)" & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                        Case 16 : QStr = "SELECT * FROM " & MainTabStr & " WHERE CMONTH IN (1,2,3)" & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                    End Select
                Case Else
                    ' CMonth 20 uses retQuery as the whole filter, with no month condition at all.
                    If CMonth = 20 Then
                        QStr = "SELECT * FROM " & MainTabStr & " WHERE " & retQuery & StrV1Flag
                    Else
                        ' In Q period, CMonth 3, 6, 9 and 12 select the whole three-month group
                        ' unless xGoFlag is True, which narrows it to that one month; e.g. CMonth
                        ' 9, CurrYear 2020, xGoFlag False gives CMONTH IN (7,8,9).
                        If AssRetPeriod = "Q" Then
                            Select Case CMonth
                                Case 6
                                    If xGoFlag = True Then
                                        QStr = "SELECT * FROM " & MainTabStr & " WHERE CMONTH=" & CMonth & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                                    Else
                                        QStr = "SELECT * FROM " & MainTabStr & " WHERE CMONTH IN (4,5,6)" & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                                    End If
                                Case 7
                                    If CurrYear = 2017 Then QStr = "SELECT * FROM " & MainTabStr & " WHERE CMONTH=7" & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                                Case 9
                                    If CurrYear = 2017 Then
                                        ' For CurrYear 2017 the group for month 9 is (8,9) rather
                                        ' than (7,8,9), and xGoFlag is not consulted.
                                        QStr = "SELECT * FROM " & MainTabStr & " WHERE CMONTH IN (8,9)" & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                                    Else
                                        If xGoFlag = True Then
                                            QStr = "SELECT * FROM " & MainTabStr & " WHERE CMONTH=" & CMonth & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                                        Else
                                            QStr = "SELECT * FROM " & MainTabStr & " WHERE CMONTH IN (7,8,9)" & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                                        End If
                                    End If
                                Case 12
                                    If xGoFlag = True Then
                                        QStr = "SELECT * FROM " & MainTabStr & " WHERE CMONTH=" & CMonth & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                                    Else
                                        QStr = "SELECT * FROM " & MainTabStr & " WHERE CMONTH IN (10,11,12)" & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                                    End If
                                Case 3
                                    If xGoFlag = True Then
                                        QStr = "SELECT * FROM " & MainTabStr & " WHERE CMONTH=" & CMonth & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                                    Else
                                        QStr = "SELECT * FROM " & MainTabStr & " WHERE CMONTH IN (1,2,3)" & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                                    End If
                                Case 4
                                Case 5
                                Case 8
                            End Select
                        Else
                            QStr = "SELECT * FROM " & MainTabStr & " WHERE CMONTH=" & CMonth & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                        End If
                        ' Fallback for months 1, 2, 4, 5, 7, 8, 10 and 11 when no case filled
                        ' QStr, e.g. CMonth 8 gives "CMONTH=8". Outside Q period QStr is already
                        ' set, so this has no effect there.
                        If QStr = "" And (CMonth = 1 Or CMonth = 2 Or (CMonth = 4 Or CMonth = 5) Or (CMonth = 7 Or CMonth = 8) Or (CMonth = 10 Or CMonth = 11)) Then QStr = "SELECT * FROM " & MainTabStr & " WHERE CMONTH=" & CMonth & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                        QStr = QStr & StrV1Flag
                    End If


            End Select


            ' Sub-table rows are deleted only when a link column is given; with linkField "" the
            ' main rows are deleted without touching any children.
            If linkField <> "" Then
                Dim cmd As OleDb.OleDbCommand = Nothing
                Dim reader As OleDb.OleDbDataReader = Nothing
                Try
                    ' This read must happen before the main-table deletes below, because
                    ' afterwards the parent rows and their TABID values are gone.
                    cmd = New OleDb.OleDbCommand(QStr, StructM.Con)
                    reader = cmd.ExecuteReader
                    Do While reader.Read
                        Try
                            ' Each parent's TABID is concatenated unquoted as the link value; a
                            ' failure for one parent is ignored and the loop moves on to the next.
                            myGTOOL.MDBTool.DBQuery(StructM.Con, "DELETE FROM " & SubTabStr & " WHERE " & linkField & "=" & reader.Item("TABID"), True)
                        Catch
                        End Try

                    Loop
                Finally
                    ' Finally disposes the command and reader whether the read completes or
                    ' throws.
                    If Not IsNothing(cmd) Then cmd.Dispose()
                    If Not IsNothing(reader) Then reader.Dispose()
                End Try
            End If

            ' Deletes the main rows with filters that mirror the SELECT branches above, case for
            ' case.
            Select Case AssTypeFlag
                Case 3, 9
                    Select Case CMonth
                        Case 13 : myGTOOL.MDBTool.DBQuery(StructM.Con, "DELETE FROM " & MainTabStr & " WHERE CMONTH IN (4,5,6) " & IIf(retQuery.Trim = "", "", " AND " & retQuery), True)
                        Case 14 : myGTOOL.MDBTool.DBQuery(StructM.Con, "DELETE FROM " & MainTabStr & " WHERE  CMONTH IN (7,8,9)" & IIf(retQuery.Trim = "", "", " AND " & retQuery), True)
                        Case 15 : myGTOOL.MDBTool.DBQuery(StructM.Con, "DELETE FROM " & MainTabStr & " WHERE CMONTH IN (10,11,12)" & IIf(retQuery.Trim = "", "", " AND " & retQuery), True)
                        Case 16 : myGTOOL.MDBTool.DBQuery(StructM.Con, "DELETE FROM " & MainTabStr & " WHERE CMONTH IN (1,2,3)" & IIf(retQuery.Trim = "", "", " AND " & retQuery), True)
                    End Select
                Case Else
                    If CMonth = 20 Then
                        myGTOOL.MDBTool.DBQuery(StructM.Con, "DELETE FROM " & MainTabStr & " WHERE " & retQuery & StrV1Flag, True)
                    Else
                        ' QStr is reset so the SELECT text built earlier cannot carry into the
                        ' DELETE when no case below matches.
                        QStr = ""
                        If AssRetPeriod = "Q" Then
                            Select Case CMonth
                                Case 6
                                    If xGoFlag = True Then
                                        QStr = "DELETE FROM " & MainTabStr & " WHERE CMONTH=" & CMonth & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                                    Else
                                        QStr = "DELETE FROM " & MainTabStr & " WHERE CMONTH IN (4,5,6)" & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                                    End If
                                Case 7
                                    If CurrYear = 2017 Then QStr = "DELETE FROM " & MainTabStr & " WHERE CMONTH=7" & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                                Case 9
                                    If CurrYear = 2017 Then
                                        QStr = "DELETE FROM " & MainTabStr & " WHERE CMONTH IN (8,9)" & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                                    Else
                                        If xGoFlag = True Then
                                            QStr = "DELETE FROM " & MainTabStr & " WHERE CMONTH=" & CMonth & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                                        Else
                                            QStr = "DELETE FROM " & MainTabStr & " WHERE CMONTH IN (7,8,9)" & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                                        End If
                                    End If
                                Case 12
                                    If xGoFlag = True Then
                                        QStr = "DELETE FROM " & MainTabStr & " WHERE CMONTH=" & CMonth & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                                    Else
                                        QStr = "DELETE FROM " & MainTabStr & " WHERE CMONTH IN (10,11,12)" & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                                    End If
                                Case 3
                                    If xGoFlag = True Then
                                        QStr = "DELETE FROM " & MainTabStr & " WHERE CMONTH=" & CMonth & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                                    Else
                                        QStr = "DELETE FROM " & MainTabStr & " WHERE CMONTH IN (1,2,3)" & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                                    End If
                                Case 4
                                Case 5
                                Case 8
                            End Select
                            If QStr = "" And (CMonth = 1 Or CMonth = 2 Or (CMonth = 4 Or CMonth = 5) Or (CMonth = 7 Or CMonth = 8) Or (CMonth = 10 Or CMonth = 11)) Then QStr = "DELETE FROM " & MainTabStr & " WHERE CMONTH=" & CMonth & IIf(retQuery.Trim = "", "", " AND " & retQuery)
                            QStr = QStr & StrV1Flag
                            myGTOOL.MDBTool.DBQuery(StructM.Con, QStr, True)
                        Else
                            ' Outside Q period only the given month is deleted, plus StrV1Flag
                            ' when set.
                            myGTOOL.MDBTool.DBQuery(StructM.Con, "DELETE FROM " & MainTabStr & " WHERE CMONTH=" & CMonth & IIf(retQuery.Trim = "", "", " AND " & retQuery) & StrV1Flag, True)
                        End If
                    End If
                    ' Runs after every Case Else path, including CMonth 20, and removes rows whose
                    ' CMONTH is 0 regardless of retQuery or StrV1Flag; the branch for AssTypeFlag
                    ' 3 or 9 never reaches it.
                    myGTOOL.MDBTool.DBQuery(StructM.Con, "DELETE FROM " & MainTabStr & " WHERE CMONTH=0", False)
            End Select


        Catch
        End Try
    End Sub


End Module
