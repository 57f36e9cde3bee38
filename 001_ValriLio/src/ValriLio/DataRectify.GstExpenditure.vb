' Rebuilds the ledger postings and account balances for expenditure documents by replaying every
' row of GEXPENDITURE in SRNO order. It first deletes the earlier ledger lines, the expense TDS
' detail rows and the TDETID links, then walks the rows with one open reader on structY. For each
' row it picks a posting pattern from the GDEFSLPOST setup flag, BCLINK, CATEGORY, RCMITC, ITCVAL
' and BTYPE. Each pattern adds amounts to balances through PostEntToBal and writes ledger lines
' through PostToLedg, using one shared obj buffer. Deductions (TAMT) are posted after the main
' entry, and for some parties a TDSDET row is created and linked back to the document.
Imports System.Data.OleDb
Imports myGtool.GstTool
Imports myGtool.Transactions


Namespace ValriLio
Partial Public Class DataRectify
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Processes every GEXPENDITURE row and adds one to LVal per row read, whether or not the row
    ''' posts anything. The return value is always True, even after an error, so callers cannot use
    ''' it to detect failure.
    ''' </summary>
    Private Function Rct_GExpenditure(ByRef LVal As Integer)
        Try
            ' Ten-slot ledger buffer indexed by the L* constants and reused across all rows and
            ' postings. Only the slots a posting sets are overwritten, so later postings inherit
            ' the other slots. For example, tax lines that change only LCRACC keep EXPENDID as the
            ' debit account.
            Dim obj(9) As Object


            ' Clearing first lets the replay below recreate each expenditure ledger line exactly
            ' once. Without it, rerunning would duplicate lines. The function only adds to
            ' balances and never clears them.
            DBQuery(structY.Con, "DELETE FROM LEDGER WHERE EntType = " & L_GEXPENDITURE, True, True, "")
            ' Removes the expense TDS details so that TDS detail rows are created fresh for 'PE'
            ' parties further down.
            DBQuery(structY.Con, "DELETE FROM TDSDET WHERE PAYTYPE = 'E'", False, True, "")
            ' Resets every document link, so a document whose TDSDET insert is skipped or fails is
            ' left at 0.
            DBQuery(structY.Con, "UPDATE GEXPENDITURE SET TDETID=0", False, True, "")
            LblOpt.Text = "Expenditure Entry"
            LblOpt.Refresh()
            ProgressBar1.Value = 0
            ProgressBar1.Step = 1
            ' Maximum is the row count at this moment, so the bar reaches it when every row has
            ' been read.
            ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(*) FROM GEXPENDITURE", False))

            structY.Cmd = New OleDbCommand("SELECT * FROM [GEXPENDITURE] ORDER BY SRNO", structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader()
            While structY.Dr.Read
                ' Progress and label updates are wrapped so that an overflow of Value or any
                ' display error never interrupts posting.
                Try
                    ProgressBar1.Value += 1
                    lblcount.Text = ProgressBar1.Value & "/" & ProgressBar1.Maximum
                    ProgressBar1.Update()
                    lblcount.Update()
                Catch
                End Try
                ' BCLINK = 0 rows get the full posting. Linked rows go to the Else part, which
                ' posts only their tax, and only when GDEFSLPOST is not "Y".
                If structY.Dr("BCLINK") = 0 Then
                    ' Date, posting date, reference, remark and link back to SRNO are set once per
                    ' row and shared by every ledger line this row writes.
                    obj(LDATE) = structY.Dr("DOCDATE") : obj(LADATE) = obj(LDATE) : obj(LREFNO) = structY.Dr("DOCNO") : obj(LREMARK) = structY.Dr("REMARK").ToString : obj(LLINK) = structY.Dr("SRNO")
                    ' With GDEFSLPOST = "Y", category 2 tax is routed to the reverse-charge output
                    ' accounts. Otherwise input tax accounts are debited as well.
                    If GSetupArr(GDEFSLPOST) = "Y" Then
                        If structY.Dr("CATEGORY") = 2 Then
                            ' When RCMITC = 1, only AMOUNT moves: expense is debited and party
                            ' credited. No tax or round-off is posted.
                            If structY.Dr("RCMITC") = 1 Then
                                PostEntToBal(structY.Dr("EXPENDID"), DEBIT, ADDITION, structY.Dr("AMOUNT"))
                                PostEntToBal(structY.Dr("PARTY"), CREDIT, ADDITION, structY.Dr("AMOUNT"))

                                obj(LDBACC) = structY.Dr("EXPENDID")
                                obj(LCRACC) = structY.Dr("PARTY")
                                obj(LAMNT) = structY.Dr("AMOUNT")
                                PostToLedg(obj, False, L_GEXPENDITURE)
                            Else
                                ' Expense is debited TOTAL while the party is credited AMOUNT +
                                ' RNDOFF and the tax goes to the RC output accounts. Balance
                                ' postings run even for zero tax amounts, but ledger lines further
                                ' down are written only for amounts above zero.
                                PostEntToBal(structY.Dr("EXPENDID"), DEBIT, ADDITION, structY.Dr("TOTAL"))
                                PostEntToBal(structY.Dr("PARTY"), CREDIT, ADDITION, structY.Dr("AMOUNT") + structY.Dr("RNDOFF"))

                                ' BTYPE 2 posts the single IGST amount. Any other BTYPE posts the
                                ' SGST and CGST pair. Cess is posted in both cases.
                                If structY.Dr("BTYPE") = 2 Then
                                    PostEntToBal(RC_OUTPUTIGSTAC, CREDIT, ADDITION, structY.Dr("IAMT"))
                                Else
                                    PostEntToBal(RC_OUTPUTSGSTAC, CREDIT, ADDITION, structY.Dr("SAMT"))
                                    PostEntToBal(RC_OUTPUTCGSTAC, CREDIT, ADDITION, structY.Dr("CAMT"))
                                End If
                                PostEntToBal(RC_OUTPUTCESSAC, CREDIT, ADDITION, structY.Dr("CSAMT"))

                                obj(LDBACC) = structY.Dr("EXPENDID")
                                obj(LCRACC) = structY.Dr("PARTY")
                                obj(LAMNT) = structY.Dr("AMOUNT") + structY.Dr("RNDOFF")
                                ' The first ledger line runs expense to party. The tax lines below
                                ' change only LCRACC, so each keeps EXPENDID as its debit account.
                                PostToLedg(obj, False, L_GEXPENDITURE)

                                If structY.Dr("BTYPE") = 2 Then
                                    If structY.Dr("IAMT") > 0 Then
                                        obj(LCRACC) = RC_OUTPUTIGSTAC
                                        obj(LAMNT) = structY.Dr("IAMT")
                                        PostToLedg(obj, False, L_GEXPENDITURE)
                                    End If
                                Else
                                    If structY.Dr("SAMT") > 0 Then
                                        obj(LCRACC) = RC_OUTPUTSGSTAC
                                        obj(LAMNT) = structY.Dr("SAMT")
                                        PostToLedg(obj, False, L_GEXPENDITURE)
                                    End If
                                    If structY.Dr("CAMT") > 0 Then
                                        obj(LCRACC) = RC_OUTPUTCGSTAC
                                        obj(LAMNT) = structY.Dr("CAMT")
                                        PostToLedg(obj, False, L_GEXPENDITURE)
                                    End If
                                End If
                                If structY.Dr("CSAMT") > 0 Then
                                    obj(LCRACC) = RC_OUTPUTCESSAC
                                    obj(LAMNT) = structY.Dr("CSAMT")
                                    PostToLedg(obj, False, L_GEXPENDITURE)
                                End If
                            End If
                        Else
                            ' Categories other than 2 under this setup post the whole TOTAL from
                            ' expense to party, with no tax split.
                            PostEntToBal(structY.Dr("EXPENDID"), DEBIT, ADDITION, structY.Dr("TOTAL"))
                            PostEntToBal(structY.Dr("PARTY"), CREDIT, ADDITION, structY.Dr("TOTAL"))
                            obj(LDBACC) = structY.Dr("EXPENDID")
                            obj(LCRACC) = structY.Dr("PARTY")
                            obj(LAMNT) = structY.Dr("TOTAL")
                            PostToLedg(obj, False, L_GEXPENDITURE)
                        End If
                    Else
                        If structY.Dr("CATEGORY") = 2 Then
                            ' Without the setup flag, category 2 debits expense and credits party
                            ' by the same AMOUNT + RNDOFF. Each tax amount then appears twice, as
                            ' a debit to the input account and a credit to the RC output account,
                            ' so the tax nets to zero across them.
                            PostEntToBal(structY.Dr("EXPENDID"), DEBIT, ADDITION, structY.Dr("AMOUNT") + structY.Dr("RNDOFF"))
                            PostEntToBal(structY.Dr("PARTY"), CREDIT, ADDITION, structY.Dr("AMOUNT") + structY.Dr("RNDOFF"))

                            If structY.Dr("BTYPE") = 2 Then
                                PostEntToBal(INPUTIGSTAC, DEBIT, ADDITION, structY.Dr("IAMT"))
                                PostEntToBal(RC_OUTPUTIGSTAC, CREDIT, ADDITION, structY.Dr("IAMT"))
                            Else
                                PostEntToBal(INPUTSGSTAC, DEBIT, ADDITION, structY.Dr("SAMT"))
                                PostEntToBal(INPUTCGSTAC, DEBIT, ADDITION, structY.Dr("CAMT"))
                                PostEntToBal(RC_OUTPUTSGSTAC, CREDIT, ADDITION, structY.Dr("SAMT"))
                                PostEntToBal(RC_OUTPUTCGSTAC, CREDIT, ADDITION, structY.Dr("CAMT"))
                            End If
                            PostEntToBal(INPUTCESSAC, DEBIT, ADDITION, structY.Dr("CSAMT"))
                            PostEntToBal(RC_OUTPUTCESSAC, CREDIT, ADDITION, structY.Dr("CSAMT"))

                            obj(LDBACC) = structY.Dr("EXPENDID")
                            obj(LCRACC) = structY.Dr("PARTY")
                            obj(LAMNT) = structY.Dr("AMOUNT") + structY.Dr("RNDOFF")
                            PostToLedg(obj, False, L_GEXPENDITURE)

                            ' Each tax ledger line sets both sides: input account debit, RC output
                            ' account credit. Zero or negative amounts get no line.
                            If structY.Dr("BTYPE") = 2 Then
                                If structY.Dr("IAMT") > 0 Then
                                    obj(LAMNT) = structY.Dr("IAMT")
                                    obj(LDBACC) = INPUTIGSTAC
                                    obj(LCRACC) = RC_OUTPUTIGSTAC
                                    PostToLedg(obj, False, L_GEXPENDITURE)
                                End If
                            Else
                                If structY.Dr("SAMT") > 0 Then
                                    obj(LAMNT) = structY.Dr("SAMT")
                                    obj(LDBACC) = INPUTSGSTAC
                                    obj(LCRACC) = RC_OUTPUTSGSTAC
                                    PostToLedg(obj, False, L_GEXPENDITURE)
                                End If
                                If structY.Dr("CAMT") > 0 Then
                                    obj(LAMNT) = structY.Dr("CAMT")
                                    obj(LDBACC) = INPUTCGSTAC
                                    obj(LCRACC) = RC_OUTPUTCGSTAC
                                    PostToLedg(obj, False, L_GEXPENDITURE)
                                End If
                            End If
                            If structY.Dr("CSAMT") > 0 Then
                                obj(LAMNT) = structY.Dr("CSAMT")
                                obj(LDBACC) = INPUTCESSAC
                                obj(LCRACC) = RC_OUTPUTCESSAC
                                PostToLedg(obj, False, L_GEXPENDITURE)
                            End If
                        Else
                            ' ITCVAL = 4 posts the whole TOTAL to expense with no input tax split.
                            If structY.Dr("ITCVAL") = 4 Then
                                PostEntToBal(structY.Dr("EXPENDID"), DEBIT, ADDITION, structY.Dr("TOTAL"))
                                PostEntToBal(structY.Dr("PARTY"), CREDIT, ADDITION, structY.Dr("TOTAL"))
                                obj(LCRACC) = structY.Dr("PARTY")
                                obj(LDBACC) = structY.Dr("EXPENDID")
                                obj(LAMNT) = structY.Dr("TOTAL")
                                PostToLedg(obj, False, L_GEXPENDITURE)
                            Else
                                ' Otherwise expense takes AMOUNT + RNDOFF, each input tax account
                                ' takes its own amount, and the party is credited TOTAL. The party
                                ' side is one balance posting but several ledger lines.
                                PostEntToBal(structY.Dr("EXPENDID"), DEBIT, ADDITION, structY.Dr("AMOUNT") + structY.Dr("RNDOFF"))

                                If structY.Dr("BTYPE") = 2 Then
                                    PostEntToBal(INPUTIGSTAC, DEBIT, ADDITION, structY.Dr("IAMT"))
                                Else
                                    PostEntToBal(INPUTSGSTAC, DEBIT, ADDITION, structY.Dr("SAMT"))
                                    PostEntToBal(INPUTCGSTAC, DEBIT, ADDITION, structY.Dr("CAMT"))
                                End If
                                PostEntToBal(INPUTCESSAC, DEBIT, ADDITION, structY.Dr("CSAMT"))
                                PostEntToBal(structY.Dr("PARTY"), CREDIT, ADDITION, structY.Dr("TOTAL"))

                                ' Party stays the credit account for all following ledger lines of
                                ' this row. Each tax line below changes only the debit account and
                                ' amount.
                                obj(LCRACC) = structY.Dr("PARTY")
                                obj(LDBACC) = structY.Dr("EXPENDID")
                                obj(LAMNT) = structY.Dr("AMOUNT") + structY.Dr("RNDOFF")
                                PostToLedg(obj, False, L_GEXPENDITURE)

                                If structY.Dr("BTYPE") = 2 Then
                                    If structY.Dr("IAMT") > 0 Then
                                        obj(LDBACC) = INPUTIGSTAC
                                        obj(LAMNT) = structY.Dr("IAMT")
                                        PostToLedg(obj, False, L_GEXPENDITURE)
                                    End If
                                Else
                                    If structY.Dr("SAMT") > 0 Then
                                        obj(LDBACC) = INPUTSGSTAC
                                        obj(LAMNT) = structY.Dr("SAMT")
                                        PostToLedg(obj, False, L_GEXPENDITURE)
                                    End If
                                    If structY.Dr("CAMT") > 0 Then
                                        obj(LDBACC) = INPUTCGSTAC
                                        obj(LAMNT) = structY.Dr("CAMT")
                                        PostToLedg(obj, False, L_GEXPENDITURE)
                                    End If
                                End If
                                If structY.Dr("CSAMT") > 0 Then
                                    obj(LDBACC) = INPUTCESSAC
                                    obj(LAMNT) = structY.Dr("CSAMT")
                                    PostToLedg(obj, False, L_GEXPENDITURE)
                                End If

                            End If

                        End If
                    End If
                    ' Any failure in deduction posting is swallowed, so the row's main posting
                    ' stands and the loop goes on to the next row.
                    Try
                        ' A deduction is posted only when both the amount and the deduction
                        ' account are positive. Categories other than 2, 3 and 4 get no deduction
                        ' posting.
                        If structY.Dr("TAMT") > 0 And structY.Dr("TDSAC") > 0 Then
                            ' Category 3 debits the deduction account and credits the party.
                            ' Categories 2 and 4 further down run the opposite direction.
                            If structY.Dr("CATEGORY") = 3 Then
                                PostEntToBal(structY.Dr("PARTY"), CREDIT, ADDITION, structY.Dr("TAMT"))
                                PostEntToBal(structY.Dr("TDSAC"), DEBIT, ADDITION, structY.Dr("TAMT"))
                                obj(LDBACC) = structY.Dr("TDSAC")
                                obj(LCRACC) = structY.Dr("PARTY")
                                obj(LAMNT) = structY.Dr("TAMT")
                                PostToLedg(obj, False, L_GEXPENDITURE)
                            ElseIf structY.Dr("CATEGORY") = 2 Or structY.Dr("CATEGORY") = 4 Then
                                ' A TDSDET detail row is created only when the party's BALANCE row
                                ' has AUTOTDSAT = "PE". The balance and ledger postings below
                                ' happen either way.
                                If GetValue(structY.Con, "SELECT AUTOTDSAT FROM BALANCE WHERE SRNO = " & structY.Dr("Party"), False) = "PE" Then
                                    Dim TDSSect As String = ""
                                    ' A missing TDSSECT column or an unreadable value leaves
                                    ' TDSSect empty, which triggers the lookup through the party
                                    ' below.
                                    Try
                                        TDSSect = structY.Dr("TDSSECT").ToString
                                    Catch

                                    End Try
                                    Dim TDSPAN As String
                                    Dim PartyTypeId As Integer
                                    Dim SectId As Integer
                                    Try
                                        TDSPAN = GetValue(structC.Con, "SELECT PANO FROM PARTY WHERE SRNO=" & structY.Dr("PARTY"), False)
                                        ' Fallback section: the party's TSECT id selects SECNAME
                                        ' from NPAY on the structM connection. The PAN comes from
                                        ' PARTY on the structC connection.
                                        If TDSSect = "" Then
                                            PartyTypeId = GetValue(structC.Con, "SELECT TSECT FROM PARTY WHERE SRNO=" & structY.Dr("PARTY"), False)
                                            TDSSect = GetValue(structM.Con, "SELECT SECNAME FROM NPAY WHERE SRNO=" & PartyTypeId, False)
                                        End If
                                        ' Allocates the next SRNO for TDSDET on the structY
                                        ' connection, using it both as the new row key and as the
                                        ' link stored on the document.
                                        SectId = GetNextId(structY.Con, "TDSDET", -1)

                                        DBQuery(structY.Con, "INSERT INTO TDSDET (SRNO,PAYTYPE) VALUES (" & SectId & ",'E')", True, True, " SRNO=" & SectId)
                                        ' Text fields have single quotes doubled before being
                                        ' placed in the SQL. PAYAMT records the document TOTAL and
                                        ' TDSAMT records TAMT.
                                        DBQuery(structY.Con, "UPDATE TDSDET SET PNAME = '" & Replace(structY.Dr("PARTYNM").ToString().Trim, "'", "''") & "',PPAN = '" & Replace(TDSPAN, "'", "''") & "',PARTYID = " & structY.Dr("PARTY") & ",SECT = '" & Replace(TDSSect, "'", "''") & "',PAYAMT = " & structY.Dr("TOTAL") & ",PAYDATE='" & structY.Dr("DOCDATE") & "',TDSAMT = " & structY.Dr("TAMT") & " WHERE SRNO = " & SectId, False, True, "")
                                        ' Stores the new detail id on the document, replacing the
                                        ' 0 set at the start of the run.
                                        DBQuery(structY.Con, "UPDATE GEXPENDITURE SET TDETID=" & SectId & " WHERE SRNO = " & structY.Dr("SRNO"), False, True, "")
                                    Catch

                                    End Try
                                End If

                                PostEntToBal(structY.Dr("PARTY"), DEBIT, ADDITION, structY.Dr("TAMT"))
                                PostEntToBal(structY.Dr("TDSAC"), CREDIT, ADDITION, structY.Dr("TAMT"))
                                obj(LDBACC) = structY.Dr("PARTY")
                                obj(LCRACC) = structY.Dr("TDSAC")
                                obj(LAMNT) = structY.Dr("TAMT")
                                PostToLedg(obj, False, L_GEXPENDITURE)
                            End If
                        End If
                    Catch

                    End Try
                Else
                    ' Linked rows (BCLINK not 0) post nothing when GDEFSLPOST is "Y". Otherwise
                    ' only their tax is moved from the expense account to the input tax accounts.
                    If GSetupArr(GDEFSLPOST) <> "Y" Then

                        ' Tax total credited back to expense. With BTYPE = 2, IAMT 18 and CSAMT 2
                        ' give 20. With another BTYPE, SAMT 9, CAMT 9 and CSAMT 1 give 19.
                        Dim TotalVal As Double = IIf(structY.Dr("BTYPE") = 2, structY.Dr("IAMT"), structY.Dr("SAMT") + structY.Dr("CAMT")) + structY.Dr("CSAMT")
                        PostEntToBal(structY.Dr("EXPENDID"), CREDIT, ADDITION, TotalVal)
                        If structY.Dr("BTYPE") = 2 Then
                            PostEntToBal(INPUTIGSTAC, DEBIT, ADDITION, structY.Dr("IAMT"))
                        Else
                            PostEntToBal(INPUTSGSTAC, DEBIT, ADDITION, structY.Dr("SAMT"))
                            PostEntToBal(INPUTCGSTAC, DEBIT, ADDITION, structY.Dr("CAMT"))
                        End If

                        PostEntToBal(INPUTCESSAC, DEBIT, ADDITION, structY.Dr("CSAMT"))
                        ' Shared ledger fields are set here as well, because this branch does not
                        ' pass through the assignment made for unlinked rows.
                        obj(LDATE) = structY.Dr("DOCDATE") : obj(LADATE) = obj(LDATE) : obj(LREFNO) = structY.Dr("DOCNO") : obj(LREMARK) = structY.Dr("REMARK").ToString : obj(LLINK) = structY.Dr("SRNO")
                        ' Expense is the credit side of every tax line for a linked row. Only the
                        ' debit account and amount change per line.
                        obj(LCRACC) = structY.Dr("EXPENDID")
                        If structY.Dr("BTYPE") = 2 Then
                            If structY.Dr("IAMT") > 0 Then
                                obj(LDBACC) = INPUTIGSTAC
                                obj(LAMNT) = structY.Dr("IAMT")
                                PostToLedg(obj, False, L_GEXPENDITURE)
                            End If
                        Else
                            If structY.Dr("SAMT") > 0 Then
                                obj(LDBACC) = INPUTSGSTAC
                                obj(LAMNT) = structY.Dr("SAMT")
                                PostToLedg(obj, False, L_GEXPENDITURE)
                            End If
                            If structY.Dr("CAMT") > 0 Then
                                obj(LDBACC) = INPUTCGSTAC
                                obj(LAMNT) = structY.Dr("CAMT")
                                PostToLedg(obj, False, L_GEXPENDITURE)
                            End If
                        End If
                        If structY.Dr("CSAMT") > 0 Then
                            obj(LDBACC) = INPUTCESSAC
                            obj(LAMNT) = structY.Dr("CSAMT")
                            PostToLedg(obj, False, L_GEXPENDITURE)
                        End If
                        ' Same deduction handling as for unlinked rows, including the optional
                        ' TDSDET creation for 'PE' parties, but reached only when the setup flag
                        ' is not "Y".
                        Try
                            If structY.Dr("TAMT") > 0 And structY.Dr("TDSAC") > 0 Then
                                If structY.Dr("CATEGORY") = 3 Then
                                    PostEntToBal(structY.Dr("PARTY"), CREDIT, ADDITION, structY.Dr("TAMT"))
                                    PostEntToBal(structY.Dr("TDSAC"), DEBIT, ADDITION, structY.Dr("TAMT"))
                                    obj(LDBACC) = structY.Dr("TDSAC")
                                    obj(LCRACC) = structY.Dr("PARTY")
                                    obj(LAMNT) = structY.Dr("TAMT")
                                    PostToLedg(obj, False, L_GEXPENDITURE)
                                ElseIf structY.Dr("CATEGORY") = 2 Or structY.Dr("CATEGORY") = 4 Then
                                    ' Same 'PE' test as above. The TDSDET row, its fields and the
                                    ' document link are built exactly as for unlinked rows.
                                    If GetValue(structY.Con, "SELECT AUTOTDSAT FROM BALANCE WHERE SRNO = " & structY.Dr("Party"), False) = "PE" Then
                                        Dim TDSSect As String = ""
                                        Try
                                            TDSSect = structY.Dr("TDSSECT").ToString
                                        Catch

                                        End Try
                                        Dim TDSPAN As String
                                        Dim PartyTypeId As Integer
                                        Dim SectId As Integer
                                        Try
                                            TDSPAN = GetValue(structC.Con, "SELECT PANO FROM PARTY WHERE SRNO=" & structY.Dr("PARTY"), False)
                                            If TDSSect = "" Then
                                                PartyTypeId = GetValue(structC.Con, "SELECT TSECT FROM PARTY WHERE SRNO=" & structY.Dr("PARTY"), False)
                                                TDSSect = GetValue(structM.Con, "SELECT SECNAME FROM NPAY WHERE SRNO=" & PartyTypeId, False)
                                            End If
                                            SectId = GetNextId(structY.Con, "TDSDET", -1)

                                            DBQuery(structY.Con, "INSERT INTO TDSDET (SRNO,PAYTYPE) VALUES (" & SectId & ",'E')", True, True, " SRNO=" & SectId)
                                            DBQuery(structY.Con, "UPDATE TDSDET SET PNAME = '" & Replace(structY.Dr("PARTYNM").ToString().Trim, "'", "''") & "',PPAN = '" & Replace(TDSPAN, "'", "''") & "',PARTYID = " & structY.Dr("PARTY") & ",SECT = '" & Replace(TDSSect, "'", "''") & "',PAYAMT = " & structY.Dr("TOTAL") & ",PAYDATE='" & structY.Dr("DOCDATE") & "',TDSAMT = " & structY.Dr("TAMT") & " WHERE SRNO = " & SectId, False, True, "")
                                            DBQuery(structY.Con, "UPDATE GEXPENDITURE SET TDETID=" & SectId & " WHERE SRNO = " & structY.Dr("SRNO"), False, True, "")
                                        Catch

                                        End Try
                                    End If

                                    PostEntToBal(structY.Dr("PARTY"), DEBIT, ADDITION, structY.Dr("TAMT"))
                                    PostEntToBal(structY.Dr("TDSAC"), CREDIT, ADDITION, structY.Dr("TAMT"))
                                    obj(LDBACC) = structY.Dr("PARTY")
                                    obj(LCRACC) = structY.Dr("TDSAC")
                                    obj(LAMNT) = structY.Dr("TAMT")
                                    PostToLedg(obj, False, L_GEXPENDITURE)
                                End If
                            End If
                        Catch

                        End Try
                    End If
                End If
                ' Counted for every row read, including linked rows that posted nothing.
                LVal += 1
            End While
            ' Closes the reader and command on the normal path. The Catch below repeats this so
            ' the reader is released after a failure too.
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        Catch ex As Exception
            ' An exception stops the whole loop. Postings already made for earlier rows remain in
            ' place, and the message shows the error's description.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try
        Return True
    End Function

End Class
End Namespace
