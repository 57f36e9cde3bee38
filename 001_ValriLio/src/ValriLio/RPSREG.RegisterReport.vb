' Builds a purchase or sales register and writes it through print helpers to the handle passed in,
' returning the report width. One SQL filter is built over the PURCH or SALE table. RScope 1, 3
' and 4 share headings, a reader loop and footers chosen by scope, while RScope 2 prints a
' 226-column goods detail layout. AddPSLine1 or AddPSLnDet formats each row and shares the header
' array, line counter, DATAARR and the PAYARR or TOTARR accumulators with this function, so those
' arrays are sized and zeroed before each reader loop. The due chart can first walk earlier years'
' databases, printing a foot per year and rolling their totals into YARR before the current year's
' rows.
Namespace ValriLio
Partial Public Class RPSREG
    Inherits Form

    ''' <summary>
    ''' RScope picks the layout: 1 summary, 2 goods detail, 3 due chart, 4 payment list. Only
    ''' element 1 of MArr, AgArr and PsArr is read, and a value of zero or less drops that filter. A
    ''' nonzero IRate adds interest columns and footer figures. NYrs is counted down locally, which
    ''' leaves the caller's value unchanged because it is passed ByVal.
    ''' </summary>
    Function R_Pur_Sal(ByVal MArr, ByVal Flag, ByVal Handle, ByVal RScope, ByVal UDate1, ByVal UDate2, ByVal IRate, ByVal IDays, ByVal AgArr, ByVal NYrs, ByVal PsArr)
        Dim DATAARR() As Object, HEADARR1, SORTARR, TOTAMT, BILLAMT, OKDETAIL, I, YARR, REPWIDTH
        Dim LINCNT, NEWARR, NEWNUM, NEWPAGE, PAGENO, NPAR, PAGENCNT, TOTARR
        Dim COND, PRTTRL, CK, MDBNAM, TOTRECS
        Dim OKDET As Boolean = False
        Dim YRLINE As String = ""

        Dim LOOP1 As Integer, PAYARR
        MDBNAM = "" : OKDETAIL = False
        YARR = Nothing : PAYARR = Nothing : SORTARR = Nothing

        ' Each optional clause ends in AND, so the date range always closes the WHERE. For
        ' example, a purchase run with only AgArr(1) = 5 gives SELECT * FROM PURCH WHERE Agent = 5
        ' AND VAL(Date) >= ... And VAL(Date) <= .... Dates are compared as numbers through VAL.
        Dim QRY As String = "SELECT * FROM " & IIf(Flag = Transactions.T_PURCHASE, "PURCH", "SALE") & " WHERE "
        QRY += IIf(PsArr(1) > 0, "TradAcc = " & PsArr(1) & " AND ", "")
        QRY += IIf(AgArr(1) > 0, "Agent = " & AgArr(1) & " AND ", "")
        QRY += IIf(MArr(1) > 0, " Party = " & MArr(1) & " AND ", "")
        'To and From
        QRY += "VAL(Date) >= " & Val(UDate1) & " And VAL(Date) <= " & Val(UDate2)
        ' RScope 2 takes the Else branch with its own layout, and every other scope shares the
        ' heading, reader and footer code below.
        If RScope <> 2 Then
        LINCNT = 1
        NPAR = 1
        HEADARR1 = New Object(7) {}
        afill(HEADARR1, "", 0)
        If Flag = Transactions.T_PURCHASE Then
            HEADARR1(HEADING1) = "PURCHASE REGISTER : "
        Else
            HEADARR1(HEADING1) = "SALES REGISTER : "
        End If
        Select Case RScope
            Case 1 ''Summary
                HEADARR1(HEADING1) = HEADARR1(HEADING1) + "SUMMARY"
                HEADARR1(COLUMNS) = "Date          Invoice #     Party                                       Amount"
                '                     xx/xx/xx    xxxxxxxxxxxxxx xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx 99,999,999.99
            Case 2 ''GOODS + OTHER FULL DETAIL ##########
                HEADARR1(HEADING1) = HEADARR1(HEADING1) + "WITH GOODS INFORMATION"
                HEADARR1(COLUMNS) = "Sr #   Date   Invoice #     Party                                       Amount    Due Dt            Dt            Delivery Thru'      "
                '                    xx/xx/xx    xxxxxxxxxxxxxx xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx  99,999,999.99 xx/xx/xx      xx/xx/xx xxxxxxxxxxxxxxxxxxxx xxxxxxxxxx xxxxxxxxxx
                '                    xx/xx/xx    xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx
                HEADARR1(COLUMNS1) = "No.                                                                               Dt  Order #       Challan #     Reference #         "
                '                    xx/xx/xx    xxxxxxxxxxxxxx xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx  99,999,999.99 xx/xx/xx      xx/xx/xx xxxxxxxxxxxxxxxxxxxx xxxxxxxxxx xxxxxxxxxx
            Case 3 ''INVOICE DUE AMOUNT CHART
                HEADARR1(HEADING1) = HEADARR1(HEADING1) + "INVOICE DUE AMOUNT CHART"
                If NYrs > 0 Then HEADARR1(HEADING1) = HEADARR1(HEADING1) + " (With Effect of last " & AllTrim(Str(NYrs)) & " Years)"
                If IRate = 0 Then
                    HEADARR1(COLUMNS) = "Sr #   Date   Invoice #     Party                                  Bill Amount  Due Date    Days     Due Amount"
                    '                    xx/xx/xx    xxxxxxxxxxxxxx xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx 99,999,999.99 xx/xx/xx  999 99,999,999.99
                Else
                    HEADARR1(COLUMNS) = "Sr #   Date   Invoice #     Party                                  Bill Amount  Due Date    Days     Due Amount       Interest   Total Amount"
                    '                    xx/xx/xx    xxxxxxxxxxxxxx xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx 99,999,999.99 xx/xx/xx  999     999,999,999.99 999,999,999.99   999,999,999.99
                End If
                ' The answer is passed as OKDET to every AddPSLine1 call, including the calls for
                ' earlier years.
                If MsgBox(" Detail of payments required ? ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    OKDET = True
                End If
                ' The chart uses only the DUEAMT and INTAMT slots. The summary leaves PAYARR as
                ' Nothing, and its footer reads only DATAARR(AMTTOT).
                PAYARR = New Object(2) {}
                PAYARR(DUEAMT) = 0.0
                PAYARR(INTAMT) = 0.0
            Case 4 ''INVOICE PAYMENT LIST
                HEADARR1(HEADING1) = HEADARR1(HEADING1) + "INVOICE PAYMENT LIST"
                If Flag = Transactions.T_PURCHASE Then
                    HEADARR1(COLUMNS) = "Sr #   Date   Invoice #     Party                                  Bill Amount       Discount  Paid Date     Paid Amount  Interest Paid     Total Paid  Due Date    Days     Due Amount"
                    '                    xx/xx/xx    xxxxxxxxxxxxxx xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx  99,999,999.99   99,999.99 xx/xx/xx  9,999,999.99     99,999.99   9,999,999.99 xx/xx/xx  999 99,999,999.99
                Else
                    HEADARR1(COLUMNS) = "Sr #   Date   Invoice #     Party                                  Bill Amount       Discount  Recv Date     Receive Amt  Interest Recv     Total Recv  Due Date    Days     Due Amount"
                    '                    xx/xx/xx    xxxxxxxxxxxxxx xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx  99,999,999.99   99,999.99 xx/xx/xx  9,999,999.99     99,999.99   9,999,999.99 xx/xx/xx  999 99,999,999.99
                End If
                If IRate <> 0 Then
                    HEADARR1(COLUMNS) = HEADARR1(COLUMNS) + "   Interest Amt  Total Due Amt"
                End If
                If MsgBox(" Detail of payments required ? ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    OKDET = True
                End If
                ' Six slots hold running due, interest, discount, bill paid and interest paid
                ' totals, which the payment list footer prints.
                PAYARR = New Object(5) {}
                PAYARR(DUEAMT) = 0.0
                PAYARR(INTAMT) = 0.0
                PAYARR(DISCOUNT) = 0.0
                PAYARR(BILLPAID) = 0.0
                PAYARR(INTPAID) = 0.0
        End Select


        ' The width comes from the column line, so every centred heading and dash rule matches it.
        ' With IRate set, the chart's interest columns widen it.
        REPWIDTH = Len(HEADARR1(COLUMNS))
        ' With DwidthOn set, the company name sits between DwidthOn and DwidthOff and is centred
        ' in half the width, so 80 columns centre it in 40.
        If DwidthOn <> "" Then
            HEADARR1(HEADING) = DwidthOn & Padc(Upper(Padr(CompArr(CNAME), 35, Chr(32)).Trim()), (REPWIDTH / 2)) & DwidthOff
        Else
            HEADARR1(HEADING) = Padc(Upper(Padr(CompArr(CNAME), 35, Chr(32)).Trim()), REPWIDTH)
        End If


        HEADARR1(HEADING1) = Padc(AllTrim(HEADARR1(HEADING1)), REPWIDTH)
        HEADARR1(DATES) = Padc("Report On " & dtoc(DateToday, True) & " For " & DtFrom.Text & " - " & DtTo.Text, REPWIDTH)
        HEADARR1(LINES) = Replicate("-", REPWIDTH)


        ' DATAARR carries the handle, the date range and the running bill total AMTTOT into each
        ' AddPSLine1 call, and the footers print AMTTOT afterwards.
        DATAARR = New Object(7) {}
        DATAARR(OKPRINT) = False
        DATAARR(FHANDLE) = Handle
        DATAARR(DATE1) = UDate1
        DATAARR(DATE2) = UDate2
        DATAARR(AMTTOT) = 0.0

        ' HEADARR1 has eight slots, so NPAR rises by seven here. It is also bumped once per
        ' PRINTLINE and handed to the row and footer routines.
        PrinBHead1(DATAARR(FHANDLE), HEADARR1, LINCNT)
        NPAR += HEADARR1.Length - 1

        '#####
        If RScope = 3 Then
            OKDETAIL = False
            If NYrs > 0 Then
                Dim DAcc As New Tool.MyDatabase
                YARR = New Object(2) {}
                afill(YARR, 0, 0)

                ' With NYrs = 2 the loop visits folder CurrYear - 2 and then CurrYear - 1 under
                ' COMPPATH. A year whose folder is missing is skipped but still counted down.
                Do While NYrs > 0

                    MDBNAM = COMPPATH & "\" & AllTrim(Str(CurrYear - NYrs))

                    If My.Computer.FileSystem.DirectoryExists(MDBNAM) Then
                        ' Each earlier year has its own ACCYEAR.MDB, opened here and disposed
                        ' after its rows, so DAcc is reused for the next year.
                        DAcc.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & MDBNAM & "\ACCYEAR.MDB;Jet OLEDB:Database Password=" & MstrPswd)

                        'clear the Totals
                        afill(PAYARR, 0, 0)
                        BILLAMT = 1 'reset BillAmt Flag
                        ' AMTTOT is snapshotted so the test below can tell whether this year's
                        ' rows added to the bill total.
                        TOTAMT = DATAARR(AMTTOT)

                        YRLINE = "Year " & AllTrim(Str(CurrYear - NYrs))
                        PRINTLINE(DATAARR(FHANDLE), YRLINE)
                        NPAR += 1
                        YRLINE = Replicate("-", Len(YRLINE))
                        PRINTLINE(DATAARR(FHANDLE), YRLINE)
                        NPAR += 1

                        ' With RdSortParty checked, rows are ordered by party then bill, otherwise
                        ' by bill then party. The current-year query uses the same choice.
                        DAcc.Cmd = New OleDb.OleDbCommand(QRY & IIf(RdSortParty.Checked, " ORDER BY PARTY,BILL", " ORDER BY BILL,PARTY"), DAcc.Con)
                        DAcc.Dr = DAcc.Cmd.ExecuteReader
                        Do While DAcc.Dr.Read
                            AddPSLine1(DAcc, BILLAMT, NPAR, DATAARR, RScope, HEADARR1, LINCNT, Flag, SORTARR, PAYARR, IRate, IDays, OKDET)
                        Loop

                        DAcc.DisposeConnection(DAcc)
                        ' The foot puts the due total 97 characters in (65 + 13 + 19 spaces),
                        ' under the Due Amount column. When IRate is nonzero, 14-character figures
                        ' follow for interest and for due plus interest.
                        HEADARR1(FOOT) = Space(65)
                        HEADARR1(FOOT) += Space(13)
                        HEADARR1(FOOT) += Space(19)
                        HEADARR1(FOOT) += Transform(PAYARR(DUEAMT), "99999999999.99")
                        If IRate <> 0 Then
                            HEADARR1(FOOT) += Space(1)
                            HEADARR1(FOOT) += Transform(PAYARR(INTAMT), "99999999999.99")
                            HEADARR1(FOOT) += Space(1)
                            HEADARR1(FOOT) += Transform(PAYARR(INTAMT) + PAYARR(DUEAMT), "99999999999.99")
                        End If
                        ' A year's foot prints only if it left a positive due total or raised
                        ' AMTTOT past the snapshot. That year's PAYARR is then added into YARR and
                        ' cleared, and OKDETAIL records that earlier-year subtotals exist.
                        If PAYARR(DUEAMT) > 0 Or DATAARR(AMTTOT) > TOTAMT Then
                            PrinBFoot1(NPAR, DATAARR(FHANDLE), HEADARR1, LINCNT, True)

                            For LOOP1 = 0 To PAYARR.Length - 1 ''this is found for only 4 & 3 Options
                                YARR(LOOP1) += PAYARR(LOOP1)
                                PAYARR(LOOP1) = 0
                            Next

                            OKDETAIL = True
                        End If
                    End If

                    NYrs -= 1
                Loop

                ' The current-year caption appears only when earlier years were requested,
                ' separating its rows from theirs.
                YRLINE = "Year " & AllTrim(Str(CurrYear))
                PRINTLINE(DATAARR(FHANDLE), YRLINE)
                NPAR += 1
                YRLINE = Replicate("-", Len(YRLINE))
                PRINTLINE(DATAARR(FHANDLE), YRLINE)
                NPAR += 1
            End If

            ' This filter is appended after the earlier-year loop, so only the current-year query
            ' keeps invoices with an open balance (Amount - ClrAmt - Discount > 0) whose Due value
            ' is below today's. The earlier-year queries ran without it.
            QRY = QRY & " AND (Amount - ClrAmt - Discount ) > 0 And (" & Val(DateTodayStr) & " - VAL(Due)) > 0"

            ' This clears totals left by the last earlier year, so the current year starts from
            ' zero.
            afill(PAYARR, 0, 0)

        Else

        End If

        ' BILLAMT is reset to 1 before each reader pass, as in the earlier-year loop.
        BILLAMT = 1
        ''end


        structY.Cmd = New OleDb.OleDbCommand(QRY & IIf(RdSortParty.Checked, " ORDER BY PARTY,BILL", " ORDER BY BILL,PARTY"), structY.Con)
        ' structY supplies the current-year connection. Unlike DAcc it is not disposed here; only
        ' its command and reader are.
        structY.Dr = structY.Cmd.ExecuteReader
        Do While structY.Dr.Read
            AddPSLine1(structY, BILLAMT, NPAR, DATAARR, RScope, HEADARR1, LINCNT, Flag, SORTARR, PAYARR, IRate, IDays, OKDET)
        Loop
        DisposeCmd(structY.Cmd, structY.Dr)


        If RScope = 3 Then
            ' When earlier years were printed, the current year gets its own subtotal foot and its
            ' PAYARR is folded into YARR. The last foot then shows the bill total against YARR's
            ' sums; otherwise the last foot reads PAYARR directly.
            If OKDETAIL Then
                HEADARR1(FOOT) = Space(65)
                HEADARR1(FOOT) += Space(13)
                HEADARR1(FOOT) += Space(19)
                HEADARR1(FOOT) += Transform(PAYARR(DUEAMT), "99999999999.99")
                If IRate <> 0 Then
                    HEADARR1(FOOT) += Space(1)
                    HEADARR1(FOOT) += Transform(PAYARR(INTAMT), "99999999999.99")
                    HEADARR1(FOOT) += Space(1)
                    HEADARR1(FOOT) += Transform(PAYARR(INTAMT) + PAYARR(DUEAMT), "99999999999.99")
                End If

                PrinBFoot1(NPAR, DATAARR(FHANDLE), HEADARR1, LINCNT, True)

                For LOOP1 = 1 To PAYARR.Length - 1
                    YARR(LOOP1) += PAYARR(LOOP1)
                    PAYARR(LOOP1) = 0
                Next

                ' The 13-character bill total takes the place of the 13 spaces, so the due figures
                ' stay at the same 97-character offset as in the per-year feet.
                HEADARR1(FOOT) = Space(65)
                HEADARR1(FOOT) += Transform(DATAARR(AMTTOT), "9999999999.99")
                HEADARR1(FOOT) += Space(19)
                HEADARR1(FOOT) += Transform(YARR(DUEAMT), "99999999999.99")
                If IRate <> 0 Then
                    HEADARR1(FOOT) += Space(1)
                    HEADARR1(FOOT) += Transform(YARR(INTAMT), "99999999999.99")
                    HEADARR1(FOOT) += Space(1)
                    HEADARR1(FOOT) += Transform(YARR(INTAMT) + YARR(DUEAMT), "99999999999.99")

                End If
            Else
                HEADARR1(FOOT) = Space(65)
                HEADARR1(FOOT) += Transform(DATAARR(AMTTOT), "9999999999.99")
                HEADARR1(FOOT) += Space(19)
                HEADARR1(FOOT) += Transform(PAYARR(DUEAMT), "99999999999.99")
                If IRate <> 0 Then
                    HEADARR1(FOOT) += Space(1)
                    HEADARR1(FOOT) += Transform(PAYARR(INTAMT), "99999999999.99")
                    HEADARR1(FOOT) += Space(1)
                    HEADARR1(FOOT) += Transform(PAYARR(INTAMT) + PAYARR(DUEAMT), "99999999999.99")
                End If
            End If

        ElseIf RScope = 4 Then
            ' The payment list foot holds the bill total, discount, 13 blanks under the paid date,
            ' paid, interest paid, and their sum. After 19 blanks comes due, plus interest columns
            ' when IRate is nonzero.
            HEADARR1(FOOT) = Space(65)
            HEADARR1(FOOT) += Transform(DATAARR(AMTTOT), "9999999999.99")
            HEADARR1(FOOT) += Space(1)
            HEADARR1(FOOT) += Transform(PAYARR(DISCOUNT), "99999999999.99")
            HEADARR1(FOOT) += Space(13)
            HEADARR1(FOOT) += Transform(PAYARR(BILLPAID), "99999999999.99")
            HEADARR1(FOOT) += Space(1)
            HEADARR1(FOOT) += Transform(PAYARR(INTPAID), "99999999999.99")
            HEADARR1(FOOT) += Space(1)
            HEADARR1(FOOT) += Transform(PAYARR(BILLPAID) + PAYARR(INTPAID), "99999999999.99")
            HEADARR1(FOOT) += Space(19)
            HEADARR1(FOOT) += Transform(PAYARR(DUEAMT), "99999999999.99")
            If IRate <> 0 Then
                HEADARR1(FOOT) += Space(1)
                HEADARR1(FOOT) += Transform(PAYARR(INTAMT), "99999999999.99")
                HEADARR1(FOOT) += Space(1)
                HEADARR1(FOOT) += Transform(PAYARR(INTAMT) + PAYARR(DUEAMT), "99999999999.99")
            End If
        Else
            ' The summary foot carries only the bill total.
            HEADARR1(FOOT) = Space(65)
            HEADARR1(FOOT) += Transform(DATAARR(AMTTOT), "9999999999.99")
        End If
        ' The last foot passes False, while the subtotal feet above pass True.
        PrinBFoot1(NPAR, DATAARR(FHANDLE), HEADARR1, LINCNT, False)
    Else 'Case 2
        ' The goods detail layout is fixed at 226 columns and fills header slots 1 to 7 directly.
        ' NPAR starts at 0 and PAGENCNT at 1 for the first page.
        LINCNT = 1
        NPAR = 0
        PAGENCNT = 1 '## (As its a fresh Page)
        OKDETAIL = False
        REPWIDTH = 226
        HEADARR1 = New Object(7) {}

        If DwidthOn <> "" Then
            HEADARR1(1) = DwidthOn & Padc(CompArr(CNAME), REPWIDTH / 2) & DwidthOff
        Else
            HEADARR1(1) = Padc(CompArr(CNAME), REPWIDTH)
        End If

        HEADARR1(2) = Padc(IIf(Flag = Transactions.T_PURCHASE, "PURCHASE REGISTER", "SALES REGISTER"), REPWIDTH)
        ' Dates here are formatted from UDate1 and UDate2, while the other layouts show the DtFrom
        ' and DtTo text.
        HEADARR1(3) = Padc("Report On " & dtoc(DateToday, True) & " For " & DtFrom.SetDateInShowFormat(UDate1, True) & " - " & DtFrom.SetDateInShowFormat(UDate2, True), REPWIDTH)
        HEADARR1(4) = ""
        HEADARR1(5) = Replicate("-", REPWIDTH)
        ' Captions from SetupArr are padded to fixed widths (8 for SPM1, 5 for SPM2, 10 for the
        ' rest), so the data columns line up whatever the labels say.
        HEADARR1(6) = "Sr# Date  Bill No      Party                  Agent            # " & Padr(SetupArr(SPM1), 8, " "c) & "  Goods/Items   " & Padl(AllTrim(SetupArr(SPM2)), 5, " "c) & " " & Padl(AllTrim(SetupArr(SPM3)), 10, " "c) & "      Rate   Goods Amt   Discount       Taxes " & Padl(AllTrim(SetupArr(SCH1)), 10, " "c) & " " & Padl(AllTrim(SetupArr(SCH2)), 10, " "c) & " " & Padl(AllTrim(SetupArr(SCH3)), 10, " "c) & " " & Padl(AllTrim(SetupArr(SCH4)), 10, " "c) & " " & Padl(AllTrim(SetupArr(SCH5)), 10, " "c) & "   rnd    Bill Amount"
        HEADARR1(7) = Replicate("-", REPWIDTH)
        ' Both 18-slot arrays start at zero. At the end TOTARR prints as the page total and, on
        ' multi-page runs, is added into NEWARR before NEWARR prints.
        TOTARR = New Object(17) {}
        NEWARR = New Object(17) {}
        afill(TOTARR, 0, 0)
        afill(NEWARR, 0, 0)


        structY.Cmd = New OleDb.OleDbCommand(QRY & IIf(RdSortParty.Checked, " ORDER BY PARTY,BILL", " ORDER BY BILL,PARTY"), structY.Con)
        structY.Dr = structY.Cmd.ExecuteReader
        'Amount in TOTARR(INtheGoodDetail), NetAmount in TOTARR/newARR(PossibleNetAmountHere)
        '                                             THE SAME IS FIRST CALCULATED AND THEN PRINTED

        Do While structY.Dr.Read
            AddPSLnDet(1, OKDETAIL, structY, HEADARR1, LINCNT, NPAR, NEWARR, TOTARR, PAGENCNT, Flag, REPWIDTH)
            'so far its all data in TOTARR
        Loop
        DisposeCmd(structY.Cmd, structY.Dr)

        'Now print the Totals
        If OKDETAIL Then
            ' The closing totals are written only when AddPSLnDet set OKDETAIL.
            PRINTLINE(Handle, Replicate("-", 226))
            PrintPgTot(1, Handle, TOTARR)

            ' On a single page the page total is the whole total, so NEWARR prints only when
            ' PAGENCNT exceeds 1. Slot 0 is not summed.
            If PAGENCNT > 1 Then
                'Print the NEWARR
                For NEWPAGE = 1 To TOTARR.Length - 1
                    NEWARR(NEWPAGE) += TOTARR(NEWPAGE)
                    TOTARR(NEWPAGE) = 0
                Next
                PRINTLINE(Handle, Replicate("Í", 226))
                PrintPgTot(1, Handle, NEWARR)
            End If
            PRINTLINE(Handle, Replicate("Í", 226))
            PRINTLINE(Handle, "Page : " & AllTrim(Str(PAGENCNT)))
            ' DOSPAGEBREAK closes the last page after its page number.
            PRINTLINE(Handle, DOSPAGEBREAK)
        End If
    End If
        ' Callers get the column-line width, or 226 for the goods detail layout.
        Return REPWIDTH
    End Function

End Class
End Namespace
