' Rebuilds ledger and balance postings from cash-book and journal records, and removes TDS and
' journal-linked cash rows whose related records are gone. Each routine walks a table through the
' shared structY.Cmd and structY.Dr reader on structY.Con. While that reader is open, it runs
' lookups and deletes through GetValue and DBQuery on the same connection. Postings fill ValArr
' slots for PostToLedg and make a matching debit and credit call to PostEntToBal. The routines
' share structY.Cmd and structY.Dr, so they must run one after another, never interleaved.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Namespace ValriLio
Partial Public Class DataRectify
    Inherits System.Windows.Forms.Form

#Region "Price Rectification "

    ''' <summary>
    ''' Deletes TDSDET rows whose linked records no longer exist. A row with LINK &gt; 0 and CHLTYPE
    ''' B or C is dropped when BBOOK or CBOOK has no SRNO equal to LINK. Separately, by PAYTYPE B,
    ''' C, P or E, it is dropped when BBOOK, CBOOK, GPURCH or GEXPENDITURE has no row whose TDETID
    ''' equals its SRNO. Other CHLTYPE or PAYTYPE values leave the row alone.
    ''' </summary>
    Sub UpdtTDSDetail()
        Dim IID As Integer = 0

        Try
            structY.Cmd = New OleDbCommand("SELECT * FROM TDSDET ORDER BY SRNO", structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            While structY.Dr.Read()
                ' Errors on one row are swallowed so the scan goes on with the next row. A row
                ' already deleted by the LINK check still goes through the PAYTYPE check.
                Try
                    If structY.Dr("LINK") > 0 Then
                        If structY.Dr("CHLTYPE") = "B" Then
                            If GetValue(structY.Con, "SELECT COUNT(SRNO) FROM BBOOK WHERE SRNO = " & structY.Dr("LINK"), True) = 0 Then
                                DBQuery(structY.Con, "DELETE FROM TDSDET WHERE SRNO = " & structY.Dr("SRNO"), True, True, "")
                            End If
                        ElseIf structY.Dr("CHLTYPE") = "C" Then
                            If GetValue(structY.Con, "SELECT COUNT(SRNO) FROM CBOOK WHERE SRNO = " & structY.Dr("LINK"), True) = 0 Then
                                DBQuery(structY.Con, "DELETE FROM TDSDET WHERE SRNO = " & structY.Dr("SRNO"), True, True, "")
                            End If
                        End If
                    End If
                    If structY.Dr("PAYTYPE") = "B" Then
                        IID = GetValue(structY.Con, "SELECT SRNO FROM BBOOK WHERE TDETID= " & structY.Dr("SRNO"), True)
                        If IID = 0 Then
                            DBQuery(structY.Con, "DELETE FROM TDSDET WHERE SRNO = " & structY.Dr("SRNO"), True, True, "")
                        Else
                        End If

                    ElseIf structY.Dr("PAYTYPE") = "C" Then
                        IID = GetValue(structY.Con, "SELECT SRNO FROM CBOOK WHERE TDETID = " & structY.Dr("SRNO"), True)
                        If IID = 0 Then
                            DBQuery(structY.Con, "DELETE FROM TDSDET WHERE SRNO = " & structY.Dr("SRNO"), True, True, "")
                        Else
                        End If
                    ElseIf structY.Dr("PAYTYPE") = "P" Then
                        IID = GetValue(structY.Con, "SELECT SRNO FROM GPURCH WHERE TDETID = " & structY.Dr("SRNO"), True)
                        If IID = 0 Then
                            DBQuery(structY.Con, "DELETE FROM TDSDET WHERE SRNO = " & structY.Dr("SRNO"), True, True, "")
                        Else
                        End If
                    ElseIf structY.Dr("PAYTYPE") = "E" Then
                        IID = GetValue(structY.Con, "SELECT SRNO FROM GEXPENDITURE WHERE TDETID = " & structY.Dr("SRNO"), True)
                        If IID = 0 Then
                            DBQuery(structY.Con, "DELETE FROM TDSDET WHERE SRNO = " & structY.Dr("SRNO"), True, True, "")
                        Else
                        End If
                    End If
                Catch

                End Try
            End While
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        Catch
        End Try

    End Sub

#End Region


    ''' <summary>
    ''' Re-posts cash receipts and payments from CBOOK to the ledger and to account balances, then
    ''' deletes journal-type CBOOK rows whose Jour row is gone. LVal rises once for each row
    ''' actually posted, and the function returns True once both passes end.
    ''' </summary>
    Function Rct_CashUpDt(ByRef LVal As Integer)
        Dim ValArr(9) ' temp array val list 
        Dim vBQry As Boolean = 0

        LblOpt.Text = "Cash Transaction(s)"
        LblOpt.Refresh()

        ProgressBar1.Value = 0
        ProgressBar1.Step = 1
        ' The maximum uses the same filter as the reader below, so the bar fills exactly at the
        ' last row.
        ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(*) FROM CBOOK WHERE Flg = " & BPAYSLIP_CRECEIVED & " OR FLG = " & BCHEQUE_CPAID, False))

        structY.Cmd = New OleDbCommand("SELECT * FROM CBOOK WHERE Flg = " & BPAYSLIP_CRECEIVED & " OR FLG = " & BCHEQUE_CPAID & " ORDER BY SRNO", structY.Con)
        structY.Dr = structY.Cmd.ExecuteReader
        Try

        While structY.Dr.Read()

            Try 'update progress bar by 1 
                ProgressBar1.Value += 1
                lblcount.Text = ProgressBar1.Value & "/" & ProgressBar1.Maximum
                ProgressBar1.Update()
                lblcount.Update()
            Catch
            End Try

            If structY.Dr("Flg") = BPAYSLIP_CRECEIVED Or structY.Dr("Flg") = BCHEQUE_CPAID Then
                vBQry = True
                ' A cash row that a GEXPENDITURE entry already references through CLINK is not
                ' posted here.
                vBQry = IIf(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GEXPENDITURE WHERE CLINK = " & structY.Dr("SRNO"), True) > 0, False, True)
                If vBQry = True Then
                    'for Cash Ledger
                    ValArr(LDATE) = structY.Dr("Date")
                    ValArr(LADATE) = structY.Dr("ADate")
                    ' The ledger always gets a positive amount, and the sign of Amount only picks
                    ' the sides. For Amount = 500, Bank is debited and Party credited with 500;
                    ' for Amount = -500, Party is debited and Bank credited with 500.
                    ValArr(LAMNT) = Math.Abs(structY.Dr("Amount"))
                    ValArr(LREFNO) = structY.Dr("ChqNo")
                    ValArr(LREMARK) = structY.Dr("Remark")
                    ValArr(LLINK) = structY.Dr("SRNO")
                    ValArr(LDBACC) = IIf(structY.Dr("Amount") > 0, structY.Dr("Bank"), structY.Dr("Party"))
                    ValArr(LCRACC) = IIf(structY.Dr("Amount") > 0, structY.Dr("Party"), structY.Dr("Bank"))
                    'post entry to ledger 
                    PostToLedg(ValArr, True, L_CASH)
                    ' Balance sides follow the flag, not the sign of Amount. A receipt credits
                    ' Party and debits Bank, and a payment does the reverse, each by the absolute
                    ' amount.
                    If structY.Dr("Flg") = BPAYSLIP_CRECEIVED Then
                        'post entry to balance
                        PostEntToBal(structY.Dr("Party"), CREDIT, ADDITION, Math.Abs(structY.Dr("Amount")))
                        PostEntToBal(structY.Dr("Bank"), DEBIT, ADDITION, Math.Abs(structY.Dr("Amount")))
                    ElseIf structY.Dr("Flg") = BCHEQUE_CPAID Then
                        'post entry to balance
                        PostEntToBal(structY.Dr("Party"), DEBIT, ADDITION, Math.Abs(structY.Dr("Amount")))
                        PostEntToBal(structY.Dr("Bank"), CREDIT, ADDITION, Math.Abs(structY.Dr("Amount")))
                    End If
                    'Update TDS Entry

                    Try

                        ' Only payments get a TDS journal update, and a failure there does not
                        ' stop the posting or the count.
                        If structY.Dr("Flg") = BCHEQUE_CPAID Then UpdtTDSJVEntry("CBOOK")
                    Catch
                    End Try


                    ' Update Rectified Status
                    LVal += 1
                End If
            End If

            ' Runs for every row read, whether posted or skipped, filling a CMONTH of 0 with the
            ' month GetMon derives from DATE.
            Try
                If structY.Dr("CMONTH") = 0 Then
                    DBQuery(structY.Con, "UPDATE CBOOK SET CMONTH = " & GetMon(structY.Dr("DATE").ToString, True) & " WHERE [SRNO] = " & structY.Dr("SRNO"), False, True, "")
                End If
            Catch
            End Try

        End While
        Finally
        ' Releases the shared reader before the second pass reuses structY.Cmd and structY.Dr.
        DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try

        ' delete unwanted JV entries

        Try

            Dim vAprove As Boolean = 0
            ' Errors anywhere in this cleanup pass are swallowed, so a failure ends it silently
            ' and the function still returns True.
            structY.Cmd = New OleDbCommand("SELECT * FROM CBOOK WHERE Flg = " & JVH_CRECEIVED & " OR FLG = " & JVH_CPAID & " ORDER BY SRNO", structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader

            While structY.Dr.Read()

                vAprove = True
                ' CHQNO holds the Jour SRNO. The row is kept only if the trimmed CHQNO is not
                ' empty and that Jour row exists.
                If structY.Dr("CHQNO").ToString.Trim.Length > 0 Then If GetValue(structY.Con, "SELECT SRNO FROM Jour WHERE SRNO = " & Val(structY.Dr("CHQNO").ToString.Trim), True) > 0 Then vAprove = False
                If vAprove = True Then
                    DBQuery(structY.Con, "DELETE FROM CBOOK WHERE SRNO = " & structY.Dr("SRNO"), True, True, "")
                End If

            End While
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)

        Catch
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Rebuilds all journal postings. It first removes every LEDGER row of type L_JOUR so a rerun
    ''' does not duplicate them, then posts each Jour voucher. Multi-item vouchers are split into
    ''' their JOURM lines. LVal rises once per Jour row, however many lines it has.
    ''' </summary>
    Function Rct_JourUpDt(ByRef LVal As Integer)
        Dim ValArr(9) ' temp array val list 
        ' delete before redo
        DBQuery(structY.Con, "DELETE FROM LEDGER WHERE EntType = " & L_JOUR, True, True, "")

        'items not found in Journal Whole
        LblOpt.Text = "Journal Voucher Entry"
        LblOpt.Refresh()


        ProgressBar1.Value = 0
        ProgressBar1.Step = 1
        ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(*) FROM Jour", False))

        structY.Cmd = New OleDbCommand("SELECT * FROM Jour ORDER BY SRNO", structY.Con)
        structY.Dr = structY.Cmd.ExecuteReader
        Try

        While structY.Dr.Read()

            Try 'update progress bar by 1 
                ProgressBar1.Value += 1
                lblcount.Text = ProgressBar1.Value & "/" & ProgressBar1.Maximum
                ProgressBar1.Update()
                lblcount.Update()
            Catch
            End Try

            ' JOPT1 is compared as text against 1; any other value takes the single-line branch.
            If structY.Dr("JOPT1").ToString = 1 Then 'multi item JV
                ' A separate command and reader are needed because structY.Dr is still open on
                ' Jour. Each JOURM line is posted with LLINK set to the parent Jour SRNO, so all
                ' lines of one voucher share that link.
                Dim ScdCmd As OleDbCommand = New OleDbCommand("SELECT * FROM JOURM WHERE [JLINK] = " & structY.Dr("SRNO") & " ORDER BY [DATE]", structY.Con)
                Dim SDr As OleDbDataReader = ScdCmd.ExecuteReader
                Try
                While SDr.Read
                    ValArr(LDATE) = SDr("Date")
                    ValArr(LADATE) = SDr("Date")
                    ValArr(LDBACC) = SDr("Acc")
                    ValArr(LAMNT) = SDr("Amount")
                    ValArr(LREFNO) = SDr("JvNo")
                    ValArr(LCRACC) = SDr("CrAcc")
                    ValArr(LREMARK) = SDr("Remark")

                    ValArr(LLINK) = structY.Dr("SRNO")
                    'post entry to ledger 
                    PostToLedg(ValArr, 0, L_JOUR)

                    'post entry to balance
                    PostEntToBal(SDr("Acc"), DEBIT, ADDITION, SDr("Amount"))
                    PostEntToBal(SDr("CrAcc"), CREDIT, ADDITION, SDr("Amount"))


                End While
                Finally
                ' Closes the JOURM reader even when posting fails, before the next Jour row opens
                ' another.
                DisposeCmd(ScdCmd, SDr, Nothing)
                End Try
            Else
                ' Single-line voucher: the Jour row itself supplies the accounts and amount.
                ' Amount is used as stored, without Math.Abs, with Acc always debited and CrAcc
                ' credited.
                ValArr(LDATE) = structY.Dr("Date")
                ValArr(LADATE) = structY.Dr("Date")
                ValArr(LDBACC) = structY.Dr("Acc")
                ValArr(LAMNT) = structY.Dr("Amount")
                ValArr(LREFNO) = structY.Dr("JvNo")
                ValArr(LCRACC) = structY.Dr("CrAcc")
                ValArr(LREMARK) = structY.Dr("Remark")
                ValArr(LLINK) = structY.Dr("SRNO")
                'post entry to ledger 
                PostToLedg(ValArr, 0, L_JOUR)
                'post entry to balance
                PostEntToBal(structY.Dr("Acc"), DEBIT, ADDITION, structY.Dr("Amount"))
                PostEntToBal(structY.Dr("CrAcc"), CREDIT, ADDITION, structY.Dr("Amount"))
            End If

            ' Update Rectified Status
            LVal += 1

        End While
        Finally
        DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try

        Return True
    End Function

End Class
End Namespace
