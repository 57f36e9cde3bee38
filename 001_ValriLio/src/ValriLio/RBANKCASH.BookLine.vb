' Formats and spools one record of a bank or cash book report, taken from the current row
' structY.Dr, into the print file held in SVar(FHANDLE). AddBLine1 runs once per record in date
' order. Before the record it may print a one-time opening balance, guarded by the shared
' PrnOpFlg, and, when the record's date differs from SVar(CCDATE), a closing or summary line for
' the previous day. It then updates the running balance and the grand and per-day debit and credit
' totals kept in SVar, prints the record in the layout chosen by RScope, and breaks the page once
' the row count passes 58. Crow, Page, Dflag and LDate are passed by reference so their state
' carries over between calls.
Imports ValriLio.Reports

Namespace ValriLio

Partial Public Class RBANKCASH
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' RScope picks the layout. 1 groups lines under day headings with day closings, 2 and 6 are
    ''' date-wise (6 dates records by RcDate), 3 prints only payments, 4 only receipts, 5 prints one
    ''' summary row per day instead of each record, and 7 swaps the two amount columns. Flag equal
    ''' to RBANK matches only the bank transaction codes; any other value also matches the H_ and
    ''' JVH_ codes.
    ''' </summary>
    Public Function AddBLine1(ByRef Crow As Object, ByVal SVar As Object, ByVal RScope As Object, ByVal SScope As Object, ByVal RemScope As Object, _
ByVal HLn As Object, ByRef Page As Object, ByVal Flag As Object, ByRef Dflag As Object, ByVal Plen As Object, ByRef LDate As Object, ByVal UDate1 As Object) As Object

        Dim BPrnLine, PrnOk, Str1, Str3
        Dim FootStr As String = ""

        ' The opening balance needs Plen zero and PrnOpFlg still set, and each branch clears
        ' PrnOpFlg once it prints, so it appears once per run. It is shown only when the start
        ' date SVar(DATE1) is numerically later than UDate1 and the current record is on or after
        ' that start date.
        If Plen = 0 Then
            If PrnOpFlg Then
                If RScope = 2 Then
                    If Val(SVar(DATE1)) > Val(UDate1) And Val(structY.Dr("Date")) >= Val(SVar(DATE1)) Then
                        BPrnLine = GetDMForm(SVar(DATE1))
                        BPrnLine = BPrnLine + Space(1)
                        BPrnLine = BPrnLine + Space(12)           ' Voucher Space
                        BPrnLine = BPrnLine + Space(1)
                        BPrnLine = BPrnLine + Padr("On Starting Date ..Balance : ", 36, " ")

                        ' A positive balance goes in the debit column and into DEBTOT; zero or
                        ' negative goes in the credit column as its absolute value and into
                        ' CRDTOT, so the opening balance is counted in the grand totals. The "-"
                        ' filler is 11 characters, the width of the "99999999.99" mask, which
                        ' keeps the columns aligned. Example: a BALTOT of -150 prints "-" then
                        ' 150.00 and adds 150 to CRDTOT.
                        If SVar(BALTOT) > 0 Then
                            BPrnLine = BPrnLine + plbs.Transform(SVar(BALTOT), "99999999.99")       ' Show Balance
                            SVar(DEBTOT) += Math.Abs(SVar(BALTOT))
                        Else
                            BPrnLine = BPrnLine + Space(10) + "-"
                            BPrnLine = BPrnLine + plbs.Transform(Math.Abs(SVar(BALTOT)), "99999999.99") ' Show Balance
                            SVar(CRDTOT) += Math.Abs(SVar(BALTOT))
                        End If
                        plbs.PrintLine(SVar(FHANDLE), BPrnLine)
                        Crow += 1
                        PrnOpFlg = False
                    End If
                ElseIf RScope = 6 Then
                    ' Same as the date-wise case, but the record's date is read from RcDate.
                    If Val(SVar(DATE1)) > Val(UDate1) And Val(structY.Dr("RcDate")) >= Val(SVar(DATE1)) Then 'RELEASE DATE
                        BPrnLine = GetDMForm(SVar(DATE1))
                        BPrnLine = BPrnLine + Space(1)
                        BPrnLine = BPrnLine + Space(12)           ' Voucher Space
                        BPrnLine = BPrnLine + Space(1)
                        BPrnLine = BPrnLine + Padr("Balance on Starting Date : ", 36, " ")

                        If SVar(BALTOT) > 0 Then
                            BPrnLine = BPrnLine + plbs.Transform(SVar(BALTOT), "99999999.99")       ' Show Balance
                            SVar(DEBTOT) += Math.Abs(SVar(BALTOT))
                        Else
                            BPrnLine = BPrnLine + Space(10) + "-"
                            BPrnLine = BPrnLine + plbs.Transform(Math.Abs(SVar(BALTOT)), "99999999.99") ' Show Balance
                            SVar(CRDTOT) += Math.Abs(SVar(BALTOT))
                        End If
                        plbs.PrintLine(SVar(FHANDLE), BPrnLine)
                        Crow += 1
                        PrnOpFlg = False
                    End If
                ElseIf RScope = 5 Then
                    If Val(SVar(DATE1)) > Val(UDate1) And Val(structY.Dr("Date")) >= Val(SVar(DATE1)) Then
                        ' In the summary layout the opening balance is a table row in the same
                        ' columns as the per-day rows, marked Db or Cr by sign. The grand totals
                        ' are not changed here.
                        BPrnLine = "| "
                        BPrnLine = BPrnLine + dtoc(UDate1, True)             ' Current Date Show
                        BPrnLine = BPrnLine + " | "
                        BPrnLine = BPrnLine + Padr(UDate1, 15, " ")
                        BPrnLine = BPrnLine + " |              |  o/p Balance | "
                        BPrnLine = BPrnLine + plbs.Transform(Math.Abs(SVar(BALTOT)), "999999999.99") + IIf(SVar(BALTOT) > 0, " Db", " Cr") ' Show Balance
                        BPrnLine = BPrnLine + " |"
                        plbs.PrintLine(SVar(FHANDLE), BPrnLine)
                        Crow += 1
                        PrnOpFlg = False
                    End If
                ElseIf RScope = 1 Then
                    If Val(SVar(DATE1)) > Val(UDate1) And Val(structY.Dr("Date")) >= Val(SVar(DATE1)) Then
                        ' A text-only opening line followed by a blank line; each PrintLine is
                        ' counted in Crow.
                        BPrnLine = "OPENING BANK BALANCE ON DATE : " + DtFrom.SetDateInShowFormat(SVar(DATE1), True)
                        BPrnLine = BPrnLine + " IS : "

                        If SVar(BALTOT) > 0 Then
                            BPrnLine = BPrnLine + AllTrim(plbs.Transform(SVar(BALTOT), "9999999999.99") + " Db(+)") ' Show Balance
                        Else
                            BPrnLine = BPrnLine + AllTrim(plbs.Transform(Math.Abs(SVar(BALTOT)), "9999999999.99") + " Cr(-)") ' Show Balance
                        End If
                        plbs.PrintLine(SVar(FHANDLE), BPrnLine)
                        Crow += 1
                        plbs.PrintLine(SVar(FHANDLE), " ")            ' BLANK LINE
                        Crow += 1
                        PrnOpFlg = False
                    End If
                End If
            End If
        End If

        ' A change of date closes the previous day before the current record's amount is counted.
        ' The closing is printed only if the previous day lies within DATE1 to DATE2 and had some
        ' movement; in scope 1 an empty CCDATE on the first record prints nothing.
        If RScope = 1 Then
            If SVar(CCDATE) <> structY.Dr("Date") Then                         '05/05/2008
                If Val(SVar(CCDATE)) >= Val(SVar(DATE1)) And _
                    Val(SVar(CCDATE)) <= Val(SVar(DATE2)) Then
                    If Trim(SVar(CCDATE)) <> "" And ((Trim(SVar(DATEDB)) <> 0) Or _
            (Trim(SVar(DATECR)) <> 0)) Then
                        BPrnLine = Replicate("-", Len(HLn(9)))
                        plbs.PrintLine(SVar(FHANDLE), BPrnLine)
                        Crow += 1
                        ' With Plen nonzero, 33 spaces replace the balance text, which is also 33
                        ' wide (14 for "Day Closing : ", 13 for the mask, 6 for " Db(+)"). The
                        ' day's debit and credit totals therefore stay in the same columns.
                        If Plen = 0 Then
                            BPrnLine = "Day Closing : "
                            BPrnLine = BPrnLine + plbs.Transform(Math.Abs(SVar(BALTOT)), "9999999999.99") + IIf(SVar(BALTOT) > 0, " Db(+)", " Cr(-)")
                        Else
                            BPrnLine = Space(33)
                        End If
                        BPrnLine = BPrnLine + Space(14)
                        BPrnLine = BPrnLine + plbs.Transform(Math.Abs(SVar(DATEDB)), "9999999999.99")
                        BPrnLine = BPrnLine + plbs.Transform(Math.Abs(SVar(DATECR)), "99999999.99")
                        plbs.PrintLine(SVar(FHANDLE), BPrnLine)
                        Crow += 1
                        BPrnLine = Replicate("-", Len(HLn(9)))
                        plbs.PrintLine(SVar(FHANDLE), BPrnLine)
                        Crow += 1
                    End If
                End If
                ' The reset happens whether or not a closing was printed. CCDATE moves to the new
                ' date and the day totals restart at zero. Clearing Dflag makes the next printed
                ' record emit the new day heading.
                SVar(CCDATE) = structY.Dr("Date") : SVar(DATEDB) = 0 : SVar(DATECR) = 0
                Dflag = False
            End If
        ElseIf RScope = 5 Then
            If SVar(CCDATE) <> structY.Dr("Date") Then                         '05/05/2008
                If Val(SVar(CCDATE)) >= Val(SVar(DATE1)) And _
                    Val(SVar(CCDATE)) <= Val(SVar(DATE2)) Then
                    If (SVar(CCDATE) <> "") And _
                ((SVar(DATEDB) <> 0) Or _
                (SVar(DATECR) <> 0)) Then
                        ' The stored date is rendered in display form and parsed back to a Date to
                        ' get its weekday. DayOfWeek counts Sunday as 0, so adding 1 matches
                        ' WeekdayName with Sunday first: Wednesday gives 3 + 1 = 4.
                        Dim tmpDate As Date = GetDateStrInSysFormat(DtFrom.SetDateInShowFormat(SVar(CCDATE), True))
                        BPrnLine = "| "
                        BPrnLine = BPrnLine + DtFrom.SetDateInShowFormat(SVar(CCDATE), True) ' Current Date Show
                        BPrnLine = BPrnLine + " | "
                        BPrnLine = BPrnLine + Padr(WeekdayName(CInt(tmpDate.DayOfWeek) + 1, False, FirstDayOfWeek.Sunday), 15, " ")
                        BPrnLine = BPrnLine + " | "
                        BPrnLine = BPrnLine + plbs.Transform(SVar(DATEDB), "999999999.99")
                        BPrnLine = BPrnLine + " | "
                        BPrnLine = BPrnLine + plbs.Transform(SVar(DATECR), "999999999.99")
                        BPrnLine = BPrnLine + " | "
                        BPrnLine = BPrnLine + plbs.Transform(Math.Abs(SVar(BALTOT)), "999999999.99") + IIf(SVar(BALTOT) > 0, " Db", " Cr") ' Show Balance
                        BPrnLine = BPrnLine + " |"
                        plbs.PrintLine(SVar(FHANDLE), BPrnLine)
                        Crow += 1
                    End If
                End If
                ' Dflag is left alone here because this layout prints no day headings.
                SVar(CCDATE) = structY.Dr("Date") : SVar(DATEDB) = 0 : SVar(DATECR) = 0
            End If
        End If

        ' In the date-wise layout with SScope set, a dotted line carrying the running balance
        ' separates dates. LDate holds the last record's date; the first call only stores it. The
        ' balance shown is BALTOT before this record is added, which is the previous date's
        ' closing balance.
        If SScope And (RScope = 2) Then
            If LDate <> "" Then
                If LDate <> IIf(RScope = 6, structY.Dr("RcDate"), structY.Dr("Date")) Then      '05/05/2008
                    BPrnLine = Replicate("- ", 38) + "-"
                    BPrnLine = BPrnLine + plbs.Transform(Math.Abs(SVar(BALTOT)), "99999999.99") + IIf(SVar(BALTOT) > 0, "+", "-")
                    plbs.PrintLine(SVar(FHANDLE), BPrnLine)
                    Crow += 1
                    LDate = IIf(RScope = 6, structY.Dr("RcDate"), structY.Dr("Date"))
                End If
            Else
                LDate = IIf(RScope = 6, structY.Dr("RcDate"), structY.Dr("Date"))
            End If
        End If

        BPrnLine = ""
        PrnOk = False

        ' The balance is updated before the line is built, so the figure printed later on this
        ' line already includes the record. Amounts are signed, and for bank scope 7 the sign is
        ' reversed. Example: BALTOT 500 and Amount -200 give 300, or 700 under bank scope 7.
        If Flag = RBANK Then
            If RScope <> 7 Then
                SVar(BALTOT) = SVar(BALTOT) + structY.Dr("Amount")
            Else
                SVar(BALTOT) = SVar(BALTOT) - structY.Dr("Amount")
            End If
        Else
            SVar(BALTOT) = SVar(BALTOT) + structY.Dr("Amount")
        End If

        ' Scopes above 1 prefix every line with the record's date, taken from RcDate for scope 6.
        ' Scope 1 shows dates only in its day headings.
        If RScope > 1 Then      ' DATE WISE BACK FEATURE
            BPrnLine = BPrnLine + GetDMForm(IIf(RScope = 6, DtFrom.SetDateInShowFormat(structY.Dr("RcDate"), True), DtFrom.SetDateInShowFormat(structY.Dr("Date"), True)))
            BPrnLine = BPrnLine + Space(1)
        End If

        BPrnLine = BPrnLine + Padr(structY.Dr("ChqNo"), 12, " ")             ' Voucher Space
        BPrnLine = BPrnLine + " " ' NO
        ' The party name comes from PARTY, looked up by the numeric value of the record's Party
        ' field, and is padded to 35 columns.
        BPrnLine = BPrnLine + Padr(GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & Val(structY.Dr("Party").ToString()), True), 35, " ")

        BPrnLine = BPrnLine + " " ' NO
        Select Case RScope
            Case 1, 2, 5, 6

                ' Receipt codes fill the debit column and payment codes the credit column; the
                ' other column gets the 11-character "-" filler. For the totals, any code that is
                ' not a receipt falls into the credit branch.
                If Flag = RBANK Then
                    BPrnLine = BPrnLine + IIf((structY.Dr("Flg") = Transactions.BPAYSLIP_CRECEIVED) Or _
                        (structY.Dr("Flg") = Transactions.JVH_BPAYSLIP), plbs.Transform(structY.Dr("Amount"), "99999999.99"), _
                    Space(10) + "-")

                    BPrnLine = BPrnLine + IIf((structY.Dr("Flg") = Transactions.BCHEQUE_CPAID) Or (structY.Dr("Flg") = Transactions.JVH_BCHEQUE), plbs.Transform(Math.Abs(structY.Dr("Amount")), "99999999.99"), Space(10) + "-")

                    If (structY.Dr("Flg") = Transactions.BPAYSLIP_CRECEIVED) Or (structY.Dr("Flg") = Transactions.JVH_BPAYSLIP) Then
                        SVar(DEBTOT) = SVar(DEBTOT) + structY.Dr("Amount")
                        SVar(DATEDB) = SVar(DATEDB) + structY.Dr("Amount")
                    Else
                        SVar(CRDTOT) = SVar(CRDTOT) + Math.Abs(structY.Dr("Amount"))
                        SVar(DATECR) = SVar(DATECR) + Math.Abs(structY.Dr("Amount"))
                    End If
                Else
                    ' anyflag

                    BPrnLine = BPrnLine + IIf(((structY.Dr("Flg") = Transactions.BPAYSLIP_CRECEIVED)) Or _
                    (structY.Dr("flg") = Transactions.H_BPAYSLIP_CRECEIVED) Or _
                    (structY.Dr("Flg") = Transactions.JVH_CRECEIVED), plbs.Transform(structY.Dr("Amount"), "99999999.99"), _
                    Space(10) + "-")

                    BPrnLine = BPrnLine + IIf((structY.Dr("Flg") = Transactions.BCHEQUE_CPAID) Or (structY.Dr("flg") = Transactions.H_BCHEQUE_CPAID) Or _
                             (structY.Dr("Flg") = Transactions.JVH_CPAID), plbs.Transform(Math.Abs(structY.Dr("Amount")), "99999999.99"), _
                    Space(10) + "-")
                    If (structY.Dr("Flg") = Transactions.BPAYSLIP_CRECEIVED) Or (structY.Dr("flg") = Transactions.H_BPAYSLIP_CRECEIVED) Or _
                             (structY.Dr("Flg") = Transactions.JVH_CRECEIVED) Then
                        SVar(DEBTOT) = SVar(DEBTOT) + structY.Dr("Amount")
                        SVar(DATEDB) = SVar(DATEDB) + structY.Dr("Amount")
                    Else
                        SVar(CRDTOT) = SVar(CRDTOT) + Math.Abs(structY.Dr("Amount"))
                        SVar(DATECR) = SVar(DATECR) + Math.Abs(structY.Dr("Amount"))
                    End If

                End If
                ' Scope 5 only accumulates here. Its output is the per-day row printed when the
                ' date changes.
                If RScope = 5 Then
                    PrnOk = False
                Else
                    PrnOk = True
                End If
            ' Scope 7 puts payments first and receipts second. The bank branch adds payments to
            ' DEBTOT and DATEDB, while the other branch subtracts from the totals.
            Case 7
                PrnOk = True

                If Flag = RBANK Then

                    BPrnLine = BPrnLine + IIf((structY.Dr("Flg") = Transactions.BCHEQUE_CPAID) Or (structY.Dr("Flg") = Transactions.JVH_BCHEQUE), plbs.Transform(Math.Abs(structY.Dr("Amount")), "99999999.99"), _
                    Space(10) + "-")

                    BPrnLine = BPrnLine + IIf((structY.Dr("Flg") = Transactions.BPAYSLIP_CRECEIVED) Or (structY.Dr("Flg") = Transactions.JVH_BPAYSLIP), plbs.Transform(Math.Abs(structY.Dr("Amount")), "99999999.99"), _
                    Space(10) + "-")

                    If (structY.Dr("Flg") = Transactions.BCHEQUE_CPAID) Or (structY.Dr("Flg") = Transactions.JVH_BCHEQUE) Then
                        SVar(DEBTOT) = SVar(DEBTOT) + Math.Abs(structY.Dr("Amount"))
                        SVar(DATEDB) = SVar(DATEDB) + Math.Abs(structY.Dr("Amount"))
                    Else
                        SVar(CRDTOT) = SVar(CRDTOT) + Math.Abs(structY.Dr("Amount"))
                        SVar(DATECR) = SVar(DATECR) + Math.Abs(structY.Dr("Amount"))
                    End If
                Else ' anyflag
                    BPrnLine = BPrnLine + IIf((structY.Dr("Flg") = Transactions.BCHEQUE_CPAID) Or _
                    (structY.Dr("flg") = Transactions.H_BCHEQUE_CPAID) Or _
                             (structY.Dr("Flg") = Transactions.JVH_CPAID), plbs.Transform(Math.Abs(structY.Dr("Amount")), "99999999.99"), _
                    Space(10) + "-")

                    BPrnLine = BPrnLine + IIf((structY.Dr("Flg") = Transactions.BPAYSLIP_CRECEIVED) Or _
                    (structY.Dr("flg") = Transactions.H_BPAYSLIP_CRECEIVED) Or _
                             (structY.Dr("Flg") = Transactions.JVH_CRECEIVED), plbs.Transform(Math.Abs(structY.Dr("Amount")), "99999999.99"), _
                    Space(10) + "-")

                    If (structY.Dr("Flg") = Transactions.BCHEQUE_CPAID) Or (structY.Dr("flg") = Transactions.H_BCHEQUE_CPAID) Or _
                         (structY.Dr("Flg") = Transactions.JVH_CPAID) Then
                        SVar(DEBTOT) = SVar(DEBTOT) - Math.Abs(structY.Dr("Amount"))
                        SVar(DATEDB) = SVar(DATEDB) - Math.Abs(structY.Dr("Amount"))
                    Else
                        SVar(CRDTOT) = SVar(CRDTOT) - Math.Abs(structY.Dr("Amount"))
                        SVar(DATECR) = SVar(DATECR) - Math.Abs(structY.Dr("Amount"))
                    End If
                End If
                ' Appends the running balance with a trailing + or - for its sign.
                If (SScope) And (RScope <> 6) Then
                    BPrnLine = BPrnLine + plbs.Transform(Math.Abs(SVar(BALTOT)), "99999999.99") + IIf(SVar(BALTOT) > 0, "+", "-")
                End If
            ' Only payments are printed, in a 13-character column. Other records leave PrnOk False
            ' and add nothing to the totals.
            Case 3
                If Flag = RBANK Then
                    If (structY.Dr("Flg") = Transactions.BCHEQUE_CPAID) Or (structY.Dr("Flg") = Transactions.JVH_BCHEQUE) Then
                        BPrnLine = BPrnLine + plbs.Transform(Math.Abs(structY.Dr("Amount")), "9999999999.99")
                        SVar(CRDTOT) = SVar(CRDTOT) + Math.Abs(structY.Dr("Amount"))
                        SVar(DATECR) = SVar(DATECR) + Math.Abs(structY.Dr("Amount"))
                        PrnOk = True
                    End If
                Else
                    If (structY.Dr("Flg") = Transactions.BCHEQUE_CPAID) Or (structY.Dr("Flg") = Transactions.H_BCHEQUE_CPAID) Or _
                             (structY.Dr("Flg") = Transactions.JVH_CPAID) Then
                        BPrnLine = BPrnLine + plbs.Transform(Math.Abs(structY.Dr("Amount")), "9999999999.99")
                        SVar(CRDTOT) = SVar(CRDTOT) + Math.Abs(structY.Dr("Amount"))
                        SVar(DATECR) = SVar(DATECR) + Math.Abs(structY.Dr("Amount"))
                        PrnOk = True
                    End If
                End If

            ' Mirrors scope 3 for receipts, which go to the debit totals.
            Case 4
                If Flag = RBANK Then
                    If (structY.Dr("Flg") = Transactions.BPAYSLIP_CRECEIVED) Or (structY.Dr("Flg") = Transactions.JVH_BPAYSLIP) Then
                        BPrnLine = BPrnLine + plbs.Transform(structY.Dr("Amount"), "9999999999.99")
                        SVar(DEBTOT) = SVar(DEBTOT) + structY.Dr("Amount")
                        SVar(DATEDB) = SVar(DATEDB) + structY.Dr("Amount")
                        PrnOk = True
                    End If
                Else
                    If (structY.Dr("Flg") = Transactions.BPAYSLIP_CRECEIVED) Or _
                           (structY.Dr("flg") = Transactions.H_BPAYSLIP_CRECEIVED) Or _
                           (structY.Dr("Flg") = Transactions.JVH_CRECEIVED) Then

                        BPrnLine = BPrnLine + plbs.Transform(structY.Dr("Amount"), "9999999999.99")
                        SVar(DEBTOT) = SVar(DEBTOT) + structY.Dr("Amount")
                        SVar(DATEDB) = SVar(DATEDB) + structY.Dr("Amount")
                        PrnOk = True
                    End If
                End If
        End Select

        If PrnOk Then           ' Print Cash/Bank Related Line
            ' Dflag stays True for the rest of the day, so the heading appears once, above the
            ' first printed record of each date. It is centred to the width of HLn(9) in the form
            ' "Wednesday 05, May", with the day padded to two digits.
            If (RScope = 1) And Not Dflag Then        ' PRINT ONLY DATE IF DATE CHANGED(SHOW ALL VCH UNDER 1ST VCH DATE)
                Dim WeekDay As Date = GetDateStrInSysFormat(DtFrom.SetDateInShowFormat(SVar(CCDATE), True))

                Str3 = PrintModule.BoldOn + PrintModule.UnderOn + Padc(WeekdayName(CInt(WeekDay.DayOfWeek) + 1, False, FirstDayOfWeek.Sunday) + " " + Padl(DateModule.Day(SVar(CCDATE)), 2, "0") + ", " + _
        MonthName(DateModule.Month(SVar(CCDATE)), False), Len(HLn(9))) + PrintModule.UnderOff + PrintModule.BoldOff
                plbs.PrintLine(SVar(FHANDLE), Str3)
                Crow += 1
                plbs.PrintLine(SVar(FHANDLE), Replicate(" ", Len(HLn(9))))
                Crow += 1
                Dflag = True
            End If

            plbs.PrintLine(SVar(FHANDLE), BPrnLine)    'Spool PrnLine
            Crow += 1
            ' The loop runs once, so only the first 35 characters of Remark are printed, in
            ' compressed print inside brackets. The indent is 19 when lines carry a date prefix
            ' and 13 otherwise.
            If RemScope Then
                '10/05/2007
                For Counter As Integer = 1 To 1
                    Str1 = AllTrim(plbs.SubStr(structY.Dr("Remark"), Counter, 35))
                    If Str1 <> "" Then
                        BPrnLine = Space(IIf(RScope > 1, 19, 13)) + "("
                        BPrnLine = BPrnLine + PrintModule.CompOn + Str1 + PrintModule.CompOff
                        BPrnLine = BPrnLine + ")"
                        plbs.PrintLine(SVar(FHANDLE), BPrnLine)        ' Spool PrnLine
                        Crow += 1
                        ' The remark line can push the page past 58 rows, so the page break is
                        ' done here too. Crow is reset before the check below runs.
                        If Crow > 58 Then
                            If RScope <> 1 And RScope <> 5 Then
                                FootStr = MakeFootStr(RScope, SScope, HLn, SVar, Space(54))
                                plbs.PrintLine(SVar(FHANDLE), HLn(9))
                                plbs.PrintLine(SVar(FHANDLE), FootStr)
                            End If
                            plbs.PrintLine(SVar(FHANDLE), HLn(9))
                            plbs.PrintLine(SVar(FHANDLE), "Continue... " + AllTrim(Str(Page)))
                            plbs.PrintLine(SVar(FHANDLE), plbs.DOSPAGEBREAK)
                            Page += 1 : Crow = 1 : PrnBCHead(SVar(FHANDLE), HLn, Crow, False)
                        End If
                    End If
                Next Counter

            End If

            ' Marks that at least one record line has been printed.
            If Not SVar(OKPRINT) Then SVar(OKPRINT) = True
        End If

        ' For scopes other than 1 and 5, a totals footer built by MakeFootStr is printed between
        ' rules. Every scope then prints a rule, "Continue..." with the current page number and a
        ' page break. Finally Page advances, Crow resets to 1 and PrnBCHead reprints the header.
        If Crow > 58 Then
            If RScope <> 1 And RScope <> 5 Then
                FootStr = MakeFootStr(RScope, SScope, HLn, SVar, Space(54))
                plbs.PrintLine(SVar(FHANDLE), HLn(9))
                plbs.PrintLine(SVar(FHANDLE), FootStr)
                Crow += 2
            End If
            plbs.PrintLine(SVar(FHANDLE), HLn(9))
            plbs.PrintLine(SVar(FHANDLE), "Continue... " + AllTrim(Str(Page)))
            plbs.PrintLine(SVar(FHANDLE), plbs.DOSPAGEBREAK)
            Page += 1 : Crow = 1 : PrnBCHead(SVar(FHANDLE), HLn, Crow, False)
        End If
        AddBLine1 = True
    End Function


End Class

End Namespace
