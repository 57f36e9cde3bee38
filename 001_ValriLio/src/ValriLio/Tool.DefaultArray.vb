' Loads one SCHDEF row into the shared SDefaultArr array through SetDetaultArr, then fills in and
' writes back slots 37 to 50 when they hold zero. Slots 1 to 36 are copied straight from the row.
' Slots 37 to 50 are copied in their own guarded block, so a missing column stops that copy
' without ending the call. For each of slots 37 to 50 still at zero, an SRNO is looked up in
' ACCOUNT by a fixed account name and stored back into the same SCHDEF row. When no row comes
' back, the array is handed to PrintModule.afill instead.
Imports ACCOUNTSCODE.plemain
Imports ACCOUNTSCODE.pledbcon
Imports ACCOUNTSCODE.plesystem
Imports ACCOUNTSCODE.plesms
Imports ACCOUNTSCODE.plessql
Imports ACCOUNTSCODE.plescheme

Namespace ValriLio
Partial Module Tool
#Region "VRIABLE AND CONSTANT DECLARTION"

#End Region

#Region "FUNCTION TO SET DEFAULT ARRAY"
    ''' <summary>
    ''' Fills SDefaultArr from SCHDEF for the given connection; xFrmId selects the row only when
    ''' OptFlag equals COMMONMASTER. Returns True whenever it finishes, so callers cannot tell from
    ''' the result whether a row was found.
    ''' </summary>
    Public Function SetDetaultArr(ByVal OptFlag As Integer, ByVal xMastCon As OleDb.OleDbConnection, Optional ByVal xFrmId As Integer = 0) As Boolean
        Dim xMastCmd As OleDb.OleDbCommand
        ' Under COMMONMASTER the row is picked by SRNO = xFrmId, e.g. xFrmId 3 gives "WHERE SRNO =
        ' 3"; with the default 0 the query asks for SRNO 0.
        If OptFlag = COMMONMASTER Then
            xMastCmd = New OleDb.OleDbCommand("SELECT * FROM SCHDEF WHERE SRNO = " & xFrmId, xMastCon)
        Else
            ' Without COMMONMASTER every SCHDEF row is selected, but only the first one returned
            ' is read below.
            xMastCmd = New OleDb.OleDbCommand("SELECT * FROM SCHDEF", xMastCon)
        End If

        Dim ZMastRdr As OleDb.OleDbDataReader = xMastCmd.ExecuteReader
        Dim xFlag As String
        ' Only one Read is made, so later rows are ignored; HasRows then decides whether the row
        ' is copied or the array is handed to PrintModule.afill.
        ZMastRdr.Read()
        If ZMastRdr.HasRows = True Then
            ' The slot-to-column order is fixed: each pair of slots takes the two columns that
            ' share a prefix, e.g. slots 1 and 2 take ADBDEF and ACRDEF. Slot 0 is not set here.
            SDefaultArr(1) = ZMastRdr.Item("ADBDEF")
            SDefaultArr(2) = ZMastRdr.Item("ACRDEF")
            SDefaultArr(3) = ZMastRdr.Item("BDBDEF")
            SDefaultArr(4) = ZMastRdr.Item("BCRDEF")
            SDefaultArr(5) = ZMastRdr.Item("CDBDEF")
            SDefaultArr(6) = ZMastRdr.Item("CCRDEF")
            SDefaultArr(7) = ZMastRdr.Item("CUDBDEF")
            SDefaultArr(8) = ZMastRdr.Item("CUCRDEF")
            SDefaultArr(9) = ZMastRdr.Item("EDBDEF")
            SDefaultArr(10) = ZMastRdr.Item("ECRDEF")
            SDefaultArr(11) = ZMastRdr.Item("EXDBDEF")
            SDefaultArr(12) = ZMastRdr.Item("EXCRDEF")
            SDefaultArr(13) = ZMastRdr.Item("IDBDEF")
            SDefaultArr(14) = ZMastRdr.Item("ICRDEF")
            SDefaultArr(15) = ZMastRdr.Item("PDBDEF")
            SDefaultArr(16) = ZMastRdr.Item("PCRDEF")
            SDefaultArr(17) = ZMastRdr.Item("PRDBDEF")
            SDefaultArr(18) = ZMastRdr.Item("PRCRDEF")
            SDefaultArr(19) = ZMastRdr.Item("SDBDEF")
            SDefaultArr(20) = ZMastRdr.Item("SCRDEF")
            SDefaultArr(21) = ZMastRdr.Item("SRDBDEF")
            SDefaultArr(22) = ZMastRdr.Item("SRCRDEF")
            SDefaultArr(23) = ZMastRdr.Item("SUDBDEF")
            SDefaultArr(24) = ZMastRdr.Item("SUCRDEF")
            SDefaultArr(25) = ZMastRdr.Item("SHDBDEF")
            SDefaultArr(26) = ZMastRdr.Item("SHCRDEF")
            SDefaultArr(27) = ZMastRdr.Item("ODBDEF")
            SDefaultArr(28) = ZMastRdr.Item("OCRDEF")
            SDefaultArr(29) = ZMastRdr.Item("TDBDEF")
            SDefaultArr(30) = ZMastRdr.Item("TCRDEF")
            SDefaultArr(31) = ZMastRdr.Item("EPDBDEF")
            SDefaultArr(32) = ZMastRdr.Item("EPCRDEF")
            SDefaultArr(33) = ZMastRdr.Item("PTDBDEF")
            SDefaultArr(34) = ZMastRdr.Item("PTCRDEF")
            SDefaultArr(35) = ZMastRdr.Item("FDBDEF")
            SDefaultArr(36) = ZMastRdr.Item("FCRDEF")
            ' Columns for slots 37 to 50 are read under their own Try. An exception here, such as
            ' a column the table lacks, ends the copying at that point and is discarded. Any slots
            ' not yet reached keep whatever they held before the call.
            Try
                SDefaultArr(37) = ZMastRdr.Item("ECDBDEF")
                SDefaultArr(38) = ZMastRdr.Item("ECCRDEF")
                SDefaultArr(39) = ZMastRdr.Item("CPDBDEF")
                SDefaultArr(40) = ZMastRdr.Item("CPCRDEF")

                SDefaultArr(41) = ZMastRdr.Item("TEDBDEF")
                SDefaultArr(42) = ZMastRdr.Item("TECRDEF")

                SDefaultArr(43) = ZMastRdr.Item("JEDBDEF")
                SDefaultArr(44) = ZMastRdr.Item("JECRDEF")

                SDefaultArr(45) = ZMastRdr.Item("SLDBDEF")
                SDefaultArr(46) = ZMastRdr.Item("SLCRDEF")

                SDefaultArr(47) = ZMastRdr.Item("ULDBDEF")
                SDefaultArr(48) = ZMastRdr.Item("ULCRDEF")

                SDefaultArr(49) = ZMastRdr.Item("TRDBDEF")
                SDefaultArr(50) = ZMastRdr.Item("TRCRDEF")
            Catch
            End Try

            ' Each slot from 37 to 50 that is still zero is given an ACCOUNT SRNO found by name,
            ' and that value is written to the matching SCHDEF column of the row just read. An
            ' exception anywhere in this block skips every repair after it without being reported.
            Try
                ' Under COMMONMASTER the account lookups are limited to FLAG equal to this row's
                ' SRNO; e.g. SRNO 3 turns the first lookup into "...NAME='Sundry debtors' AND
                ' FLAG=3". Otherwise the lookups search the whole ACCOUNT table.
                xFlag = IIf(OptFlag = COMMONMASTER, " AND FLAG=" & ZMastRdr.Item("SRNO"), "")
                If SDefaultArr(37) = 0 Then
                    SDefaultArr(37) = GetValue(xMastCon, "SELECT SRNO FROM ACCOUNT WHERE NAME='Sundry debtors'" & xFlag, False)
                    ' The update runs even when the lookup also returned zero, so the stored
                    ' column may stay at zero.
                    DBQuery(xMastCon, "UPDATE SCHDEF SET ECDBDEF=" & SDefaultArr(37) & " WHERE SRNO=" & ZMastRdr.Item("SRNO"), False, True, "")
                End If
                If SDefaultArr(38) = 0 Then
                    SDefaultArr(38) = GetValue(xMastCon, "SELECT SRNO FROM ACCOUNT WHERE NAME='Sundry creditors'" & xFlag, False)
                    DBQuery(xMastCon, "UPDATE SCHDEF SET ECCRDEF=" & SDefaultArr(38) & " WHERE SRNO=" & ZMastRdr.Item("SRNO"), False, True, "")
                End If
                ' If 'Proprietors fund' gives 0, 'Asset' is tried next. For example, if the first
                ' lookup gives 0 and 'Asset' gives 5, slot 39 and CPDBDEF both become 5.
                If SDefaultArr(39) = 0 Then
                    SDefaultArr(39) = GetValue(xMastCon, "SELECT SRNO FROM ACCOUNT WHERE NAME='Proprietors fund'" & xFlag, False)
                    If SDefaultArr(39) = 0 Then
                        SDefaultArr(39) = GetValue(xMastCon, "SELECT SRNO FROM ACCOUNT WHERE NAME='Asset'" & xFlag, False)
                    End If
                    DBQuery(xMastCon, "UPDATE SCHDEF SET CPDBDEF=" & SDefaultArr(39) & " WHERE SRNO=" & ZMastRdr.Item("SRNO"), False, True, "")
                End If
                If SDefaultArr(40) = 0 Then
                    SDefaultArr(40) = GetValue(xMastCon, "SELECT SRNO FROM ACCOUNT WHERE NAME='Liabilities'" & xFlag, False)
                    DBQuery(xMastCon, "UPDATE SCHDEF SET CPCRDEF=" & SDefaultArr(40) & " WHERE SRNO=" & ZMastRdr.Item("SRNO"), False, True, "")
                End If

                If SDefaultArr(41) = 0 Then
                    SDefaultArr(41) = GetValue(xMastCon, "SELECT SRNO FROM ACCOUNT WHERE NAME='Trading-Debit'" & xFlag, False)
                    DBQuery(xMastCon, "UPDATE SCHDEF SET TEDBDEF=" & SDefaultArr(41) & " WHERE SRNO=" & ZMastRdr.Item("SRNO"), False, True, "")
                End If

                If SDefaultArr(42) = 0 Then
                    SDefaultArr(42) = GetValue(xMastCon, "SELECT SRNO FROM ACCOUNT WHERE NAME='Trading-Credit'" & xFlag, False)
                    DBQuery(xMastCon, "UPDATE SCHDEF SET TECRDEF=" & SDefaultArr(42) & " WHERE SRNO=" & ZMastRdr.Item("SRNO"), False, True, "")
                End If

                ' Slots 43 and 44 use the same 'Trading-Debit' and 'Trading-Credit' lookups as
                ' slots 41 and 42, but they write to JEDBDEF and JECRDEF.
                If SDefaultArr(43) = 0 Then
                    SDefaultArr(43) = GetValue(xMastCon, "SELECT SRNO FROM ACCOUNT WHERE NAME='Trading-Debit'" & xFlag, False)
                    DBQuery(xMastCon, "UPDATE SCHDEF SET JEDBDEF=" & SDefaultArr(43) & " WHERE SRNO=" & ZMastRdr.Item("SRNO"), False, True, "")
                End If

                If SDefaultArr(44) = 0 Then
                    SDefaultArr(44) = GetValue(xMastCon, "SELECT SRNO FROM ACCOUNT WHERE NAME='Trading-Credit'" & xFlag, False)
                    DBQuery(xMastCon, "UPDATE SCHDEF SET JECRDEF=" & SDefaultArr(44) & " WHERE SRNO=" & ZMastRdr.Item("SRNO"), False, True, "")
                End If

                If SDefaultArr(45) = 0 Then
                    SDefaultArr(45) = GetValue(xMastCon, "SELECT SRNO FROM ACCOUNT WHERE NAME='Asset'" & xFlag, False)
                    DBQuery(xMastCon, "UPDATE SCHDEF SET SLDBDEF=" & SDefaultArr(45) & " WHERE SRNO=" & ZMastRdr.Item("SRNO"), False, True, "")
                End If

                ' 'Secured loan' is tried first, then 'Liabilities'. The same two-step order is
                ' used for 'Unsecured loan' in slot 48 and for the sundry accounts in slots 49 and
                ' 50.
                If SDefaultArr(46) = 0 Then
                    SDefaultArr(46) = GetValue(xMastCon, "SELECT SRNO FROM ACCOUNT WHERE NAME='Secured loan'" & xFlag, False)
                    If SDefaultArr(46) = 0 Then SDefaultArr(46) = GetValue(xMastCon, "SELECT SRNO FROM ACCOUNT WHERE NAME='Liabilities'" & xFlag, False)
                    DBQuery(xMastCon, "UPDATE SCHDEF SET SLCRDEF=" & SDefaultArr(46) & " WHERE SRNO=" & ZMastRdr.Item("SRNO"), False, True, "")
                End If

                If SDefaultArr(47) = 0 Then
                    SDefaultArr(47) = GetValue(xMastCon, "SELECT SRNO FROM ACCOUNT WHERE NAME='Asset'" & xFlag, False)
                    DBQuery(xMastCon, "UPDATE SCHDEF SET ULDBDEF=" & SDefaultArr(47) & " WHERE SRNO=" & ZMastRdr.Item("SRNO"), False, True, "")
                End If

                If SDefaultArr(48) = 0 Then
                    SDefaultArr(48) = GetValue(xMastCon, "SELECT SRNO FROM ACCOUNT WHERE NAME='Unsecured loan'" & xFlag, False)
                    If SDefaultArr(48) = 0 Then SDefaultArr(48) = GetValue(xMastCon, "SELECT SRNO FROM ACCOUNT WHERE NAME='Liabilities'" & xFlag, False)
                    DBQuery(xMastCon, "UPDATE SCHDEF SET ULCRDEF=" & SDefaultArr(48) & " WHERE SRNO=" & ZMastRdr.Item("SRNO"), False, True, "")
                End If

                If SDefaultArr(49) = 0 Then
                    SDefaultArr(49) = GetValue(xMastCon, "SELECT SRNO FROM ACCOUNT WHERE NAME='Sundry debtors'" & xFlag, False)
                    If SDefaultArr(49) = 0 Then SDefaultArr(49) = GetValue(xMastCon, "SELECT SRNO FROM ACCOUNT WHERE NAME='Asset'" & xFlag, False)
                    DBQuery(xMastCon, "UPDATE SCHDEF SET TRDBDEF=" & SDefaultArr(49) & " WHERE SRNO=" & ZMastRdr.Item("SRNO"), False, True, "")
                End If

                If SDefaultArr(50) = 0 Then
                    SDefaultArr(50) = GetValue(xMastCon, "SELECT SRNO FROM ACCOUNT WHERE NAME='Sundry creditors'" & xFlag, False)
                    If SDefaultArr(50) = 0 Then SDefaultArr(50) = GetValue(xMastCon, "SELECT SRNO FROM ACCOUNT WHERE NAME='Liabilities'" & xFlag, False)
                    DBQuery(xMastCon, "UPDATE SCHDEF SET TRCRDEF=" & SDefaultArr(50) & " WHERE SRNO=" & ZMastRdr.Item("SRNO"), False, True, "")
                End If
            Catch
            End Try
        Else
            ' With no SCHDEF row, SDefaultArr is passed to PrintModule.afill with two zero
            ' arguments, and nothing is written to the database.
            PrintModule.afill(SDefaultArr, 0, 0)
        End If
        ' This runs only after the last use of ZMastRdr.Item("SRNO") in the update statements, so
        ' the reader stays available for those updates. It is reached on both the found and
        ' not-found paths.
        DisposeCmd(xMastCmd, ZMastRdr, Nothing)
        Return True
    End Function
#End Region

End Module
End Namespace
