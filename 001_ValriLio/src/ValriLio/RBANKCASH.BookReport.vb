' Prints a bank or cash book report for one account as fixed-width text lines sent to an open
' print handle. R_Bank_Gen builds a twelve-slot header array and prints it with PrnBCHead. It then
' prints an opening figure, reads the matching book rows through OleDb, and passes each row to
' AddBLine1 along with a shared state array of totals and dates. After the rows it prints day,
' closing and footer lines from those totals. The page counter on plbs is advanced, and the row
' counter on plbs is reset to 1 at the end.
Imports System.Data.OleDb

Namespace ValriLio
    Partial Public Class RBANKCASH
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' RScope picks the layout: 1 daily balance, 2 statement, 3 paid, 4 received, 5 day
        ''' summary, 6 reconciled transactions, 7 pending cheques. When Flag equals RBANK the bank
        ''' wording and BBOOK are used; any other Flag gives the cash wording and CBOOK. The result
        ''' is the width of the column header line.
        ''' </summary>
        Public Function R_Bank_Gen(BCode, Flag, Handle, RScope, SScope, RemScope _
                                 , UDate1, UDate2, PrArr)
            Dim String1 As String = ""
            Dim String2 As String = ""
            Dim ChqFlag As Boolean = False
            Dim ChqFlag1 = False
            Dim mDate = 0

            ' bbb holds the header lines in slots 1 to 11. Slot 10 is the column caption, and
            ' slots 9 and 11 are rules of the same width.
            Dim bbb = New Object(11) {},
                j, tmpfoot As String,
                I As Object,
                CUField As Double,
                Party

            ' Filling every slot with an empty string first means slots that are never assigned
            ' below hold "" rather than Nothing.
            PrintModule.afill(bbb, "")
            ' When the party box has text, Party is PrArr's length minus one; otherwise it is
            ' zero. Nonzero means the report is restricted to one party.
            Party = IIf((TxtParty.Text <> ""), PrArr.length - 1, 0)
            Select Case RScope
                Case 5
                    bbb(10) = "| Date       | Day             |      Deposit |   Withdrawal |  Day Balance    |"
                Case 1
                    If Flag = RBANK Then
                        bbb(10) = "Cheque #     Particulars                             Deposit Withdrawal"
                    Else
                        bbb(10) = "Voucher#     Particulars                            Received    Payment"
                    End If
                Case 2, 6
                    If Flag = RBANK Then
                        bbb(10) = "Date  Cheque #     Particulars                             Deposit Withdrawal"
                    Else
                        bbb(10) = "Date  Voucher#     Particulars                            Received    Payment"
                    End If
                Case 3
                    If Flag = RBANK Then
                        bbb(10) = "Date  Cheque #     Particulars                                Amount"
                    Else
                        bbb(10) = "Date  Voucher#     Particulars                                Amount"
                    End If
                Case 4
                    If Flag = RBANK Then
                        bbb(10) = "Date  Cheque #     Particulars                                Amount"
                    Else
                        bbb(10) = "Date  Voucher#     Particulars                                Amount"
                    End If

                Case 7
                    bbb(10) = "Date  Cheque #     Particulars                                Less        Add"

            End Select

            ' Only statement layouts with SScope set gain a running balance column, and it widens
            ' the header before the width is measured.
            If SScope And (RScope = 2 Or RScope = 6) Then
                bbb(10) = bbb(10) + "     Balance"
            End If
            I = Len(bbb(10))
            bbb(9) = Replicate("-", I)
            bbb(11) = Replicate("-", I)
            ' Double-width print codes make each character take two columns, so the company name
            ' is centred in half the width to line up with the other lines.
            If PrintModule.DwidthOn.Trim() <> "" Then
                bbb(1) = " " + PrintModule.DwidthOn + Padc(Upper(CompArr(CNAME)), CInt(I / 2)) + PrintModule.DwidthOff
            Else
                bbb(1) = Padc(Upper(AllTrim(CompArr(CNAME))), I)
            End If

            bbb(2) = Padc(AllTrim(CompArr(CADD1)) + "," + AllTrim(CompArr(CADD2)), I)
            bbb(3) = Padc(AllTrim(CompArr(CAREA)) + "," + AllTrim(CompArr(CCITY)) + "-" + AllTrim(CompArr(CPIN)), I)
            bbb(4) = " "


            Select Case RScope

                Case 1
                    bbb(5) = IIf(Flag = RBANK, "DAILY BANK BALANCE BOOK", "DAILY CASH BALANCE BOOK")
                Case 2

                    bbb(5) = IIf(Flag = RBANK, "BANK STATEMENT", "CASH STATEMENT")
                Case 3
                    bbb(5) = IIf(Flag = RBANK, "CHEQUE BOOK", "CASH PAID BOOK")
                Case 4
                    bbb(5) = IIf(Flag = RBANK, "PAY-IN-SLIP BOOK", "CASH RECEIVED BOOK")
                Case 5
                    bbb(5) = "DAY BALANCE SUMMARY STATEMENT"
                Case 6
                    bbb(5) = "STATEMENT AS PER BANK TRANSACTION"
                Case 7
                    bbb(5) = "PENDING CHEQUES/DRAFTS"

            End Select
            ' The bold and underline codes are added around the title before centring, so they
            ' count toward the padding width.
            bbb(5) = Boldon + Padc(UnderOn + bbb(5) + UnderOff, I) + BoldOff
            bbb(6) = Padc("Report On " + dtoc(DateToday, True) + " For " + DtFrom.SetDateInShowFormat(UDate1, True) + " - " + DtTo.SetDateInShowFormat(UDate2, True), I)
            bbb(7) = Padc(" ", I)
            bbb(8) = Padc(AllTrim(SubStr(txtBank.Text, 1, 45)), I)

            ' Form8s is the state shared with AddBLine1 and MakeFootStr. Because an array is a
            ' reference type, changes AddBLine1 makes to its slots, such as CCDATE and the totals,
            ' are seen here after the read loop.
            Dim Form8s(10) As Object


            Form8s(OKPRINT) = False
            Form8s(FHANDLE) = Handle
            Form8s(CCDATE) = ""
            Form8s(DATE1) = UDate1
            Form8s(DATE2) = UDate2
            Form8s(DEBTOT) = 0
            Form8s(CRDTOT) = 0
            Form8s(BALTOT) = 0
            Form8s(DATEDB) = 0
            Form8s(DATECR) = 0

            PrnBCHead(Form8s(FHANDLE), bbb, plbs.Crow, True)

            ' The opening balance is signed: positive is debit and negative is credit. Accounts
            ' are matched by SRNO against the numeric value of BCode.
            CUField = GetValue(structY.Con, "SELECT OPBAL FROM BALANCE WHERE SRNO = " & Val(BCode), True)
            ' tmpfoot gets the same party test as Party. It later decides whether the queries add
            ' a party filter and whether a day closing figure is shown.
            tmpfoot = IIf(TxtParty.Text <> "", PrArr.length - 1, 0)
            Dim OBal = " "
            If (Party = 0) Then
                ' DATE1 was just set to UDate1, so at this point only RScope decides whether the
                ' opening balance line is printed.
                If ((Form8s(DATE1) = UDate1) And (RScope = 1 Or RScope = 2 Or RScope = 6)) Then
                    If CUField > 0 Then
                        Form8s(DEBTOT) = Form8s(DEBTOT) + Math.Abs(CUField)
                    ElseIf CUField < 0 Then
                        Form8s(CRDTOT) = Form8s(CRDTOT) + Math.Abs(CUField)
                    End If
                    Form8s(BALTOT) = Form8s(BALTOT) + CUField
                    If Form8s(BALTOT) <> 0 Then
                        PrintLine(Form8s(FHANDLE), " ")
                        plbs.Crow = plbs.Crow + 1
                        ' The indent is 13 for the daily book and 19 for the other layouts, to
                        ' match where their particulars column starts.
                        OBal = Space(IIf(RScope = 1, 13, 19)) + "OPENING BALANCE "
                        If CUField > 0 Then
                            OBal = OBal + Padr("(debit)", 20, " ")
                            OBal = OBal + (Transform(CUField, "99999999.99"))


                        Else
                            OBal = OBal + Padr("(credit)", 20, " ")
                            ' A credit amount is pushed right by 10 spaces and a minus sign so
                            ' that it falls under the second amount column rather than the first.
                            OBal = OBal + Space(10) + "-"
                            OBal = OBal + Transform(Math.Abs(CUField), "99999999.99")

                        End If

                        PrintLine(Form8s(FHANDLE), OBal)

                        plbs.Crow = plbs.Crow + 1
                        PrintLine(Form8s(FHANDLE), " ")
                        plbs.Crow = plbs.Crow + 1

                    End If
                ElseIf RScope = 7 Then
                    ' The pending cheques layout starts from the book's closing balance instead of
                    ' the opening one, and lists uncleared items under it.
                    CUField = GetValue(structY.Con, "SELECT CLBAL FROM BALANCE WHERE SRNO = " & Val(BCode), True)
                    If CUField > 0 Then
                        Form8s(DEBTOT) = Form8s(DEBTOT) + Math.Abs(CUField)
                    ElseIf CUField < 0 Then
                        Form8s(CRDTOT) = Form8s(CRDTOT) + Math.Abs(CUField)
                    End If
                    Form8s(BALTOT) = Form8s(BALTOT) + CUField
                    If Form8s(BALTOT) <> 0 Then
                        PrintLine(Form8s(FHANDLE), "")
                        plbs.Crow = plbs.Crow + 1
                        OBal = Space(IIf(RScope = 1, 13, 19)) + "Balance as per Bank Book "
                        If CUField > 0 Then
                            OBal = OBal + Padr("(debit)", 11, " ")
                            OBal = OBal + (Transform(CUField, "99999999.99"))


                        Else
                            OBal = OBal + Padr("(credit)", 11, " ")
                            OBal = OBal + Space(10) + "-"
                            OBal = OBal + Transform(Math.Abs(CUField), "99999999.99")

                        End If
                        PrintLine(Form8s(FHANDLE), OBal)

                        plbs.Crow = plbs.Crow + 1
                        PrintLine(Form8s(FHANDLE), " ")
                        plbs.Crow = plbs.Crow + 1
                        PrintLine(Form8s(FHANDLE), "Cheque/Draft issued/deposited but yet not Cleared..")
                        plbs.Crow = plbs.Crow + 1
                        PrintLine(Form8s(FHANDLE), "")
                        plbs.Crow = plbs.Crow + 1
                    End If
                Else
                    ' Layouts 3, 4 and 5 print no opening line, but the balance still seeds BALTOT
                    ' so later running figures include it.
                    Form8s(BALTOT) = Form8s(BALTOT) + CUField
                End If
            End If
            ' WeekdayName counts from 1 with Sunday first, while DayOfWeek counts from 0 with
            ' Sunday as 0, hence the +1. A zero balance is labelled Cr.
            If (Form8s(DATE1) = UDate1) And (RScope = 5) Then
                String2 = "| "
                String2 = String2 + dtoc(StDate, True)
                String2 = String2 + " | "
                String2 = String2 + Padr(WeekdayName(StDate.DayOfWeek + 1, False, FirstDayOfWeek.Sunday), 15)
                String2 = String2 + " |              |  o/p Balance | "
                String2 = String2 + (Transform(Math.Abs(CUField), "999999999.99")) + If(CUField > 0, " Db", " Cr")
                String2 = String2 + " |"

                PrintLine(Form8s(FHANDLE), String2)
                plbs.Crow = plbs.Crow + 1

            End If

            ChqFlag = False
            If Flag = RBANK Then
                ' A bank row matches when the account is either the bank or the party side. With a
                ' party chosen, it must also have PrArr(1) as its party.
                cmdstr = "SELECT * FROM BBOOK WHERE ([BANK] = " & Val(BCode) & " OR [Party] = " & Val(BCode) & ")" & If(tmpfoot = 0, "", " AND [PARTY] = " & Val(PrArr(1)))
                Select Case RScope
                    ' Dates are compared through VAL as numbers, so stored dates must grow
                    ' numerically with time for these ranges to be chronological. Layouts below 6
                    ' take every entry up to UDate2.
                    Case Is < 6
                        cmdstr = cmdstr & " AND VAL([Date]) <= " & Val(UDate2)
                    ' The reconciled layout keeps only rows whose clearing date is set and on or
                    ' before UDate2.
                    Case 6
                        cmdstr = cmdstr & " AND VAL([RCDate]) > 0 AND VAL([RCDate]) <= " & Val(UDate2)
                    ' Pending items are those dated by UDate2 that are either uncleared (RCDate 0)
                    ' or cleared after UDate2.
                    Case 7
                        cmdstr = cmdstr & " AND VAL([Date]) <= " & Val(UDate2) & " AND (VAL([RCDate]) = 0 OR VAL([RCDate]) > " & Val(UDate2) & ")"
                End Select
                cmdstr = cmdstr & " ORDER BY DATE,BANK,FLG,SLIPNO"
            Else
                ' Cash rows match on BANK alone and are ordered by account first, then date.
                cmdstr = "SELECT * FROM CBOOK WHERE [BANK] = " & Val(BCode) & If(tmpfoot = 0, "", " AND [PARTY] = " & Val(PrArr(1))) & " AND VAL([Date]) <= " & Val(UDate2) & " ORDER BY BANK,DATE,FLG"
            End If

            structY.Cmd = New OleDbCommand(cmdstr, structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader()
            ' Each row is printed and accumulated by AddBLine1, which receives the same Form8s
            ' array, page counters and flags on every call.
            While (structY.Dr.Read())
                AddBLine1(plbs.Crow, Form8s, RScope, SScope, RemScope _
                                    , bbb, plbs.Page, Flag, ChqFlag, tmpfoot, String1, UDate1)
            End While
            Call DisposeCmd(structY.Cmd, structY.Dr, Nothing)

            ' CCDATE starts empty, so the day closing is printed only if AddBLine1 recorded a
            ' date.
            If RScope = 1 And Form8s(CCDATE) <> "" Then

                String2 = Replicate("-", Len(bbb(9)))

                PrintLine(Form8s(FHANDLE), String2)
                plbs.Crow = plbs.Crow + 1
                If tmpfoot = 0 Then
                    String2 = "Day Closing : "
                    CUField = Math.Abs(Form8s(BALTOT))
                    String2 = String2 + Transform(CUField, "9999999999.99") + If(Form8s(BALTOT) > 0, " Db(+)", " Cr(-)")
                Else
                    ' "Day Closing : " is 14 characters, the amount is 13, and the suffix is 6, so
                    ' 33 spaces keep the day totals in the same columns when a party filter hides
                    ' the balance.
                    String2 = Space(33)
                End If

                String2 = String2 + Space(14)
                CUField = Math.Abs(Form8s(DATEDB))
                String2 = String2 + Transform(CUField, "9999999999.99")
                CUField = Math.Abs(Form8s(DATECR))
                String2 = String2 + Transform(CUField, "99999999.99")


                PrintLine(Form8s(FHANDLE), String2)
                plbs.Crow = plbs.Crow + 1
                ' The closing balance is added to the opposite side so the footer totals agree.
                ' For example, with DEBTOT 1000, CRDTOT 400 and BALTOT 600, CRDTOT becomes 1000.
                If tmpfoot = 0 Then
                    If Form8s(BALTOT) > 0 Then
                        Form8s(CRDTOT) = Form8s(CRDTOT) + Form8s(BALTOT)
                    Else
                        Form8s(DEBTOT) = Form8s(DEBTOT) + Math.Abs(Form8s(BALTOT))
                    End If
                End If
            End If

            ' This balance line is printed only when String1 is not empty after the read loop.
            If SScope And RScope = 2 Then
                If String1 <> "" Then
                    ' Thirty-eight "- " pairs plus a final dash give a 77-character dotted lead-in
                    ' before the signed balance.
                    String2 = Replicate("- ", 38) + "-"
                    String2 = String2 + Transform(Math.Abs(Form8s(BALTOT)), "99999999.99") + If(Form8s(BALTOT) > 0, "+", "-")
                    PrintLine(Form8s(FHANDLE), String2)
                    plbs.Crow = plbs.Crow + 1
                End If
            End If

            If RScope = 5 And Form8s(CCDATE) <> "" Then
                ' The stored CCDATE is converted to show format and then back to a Date so that
                ' its weekday can be named.
                Dim oDate As Date = GetDateStrInSysFormat(DtFrom.SetDateInShowFormat(Form8s(CCDATE), True))

                String1 = "| "
                String1 = String1 + DtFrom.SetDateInShowFormat(Form8s(CCDATE), True)
                String1 = String1 + " | "
                String1 = String1 + Padr(WeekdayName(oDate.DayOfWeek + 1, False, FirstDayOfWeek.Sunday), 15)
                String1 = String1 + " | "
                String1 = String1 + Transform(Form8s(DATEDB), "999999999.99")
                String1 = String1 + " | "
                String1 = String1 + Transform(Form8s(DATECR), "999999999.99")
                String1 = String1 + " | "
                String1 = String1 + (Transform(Math.Abs(Form8s(BALTOT)), "999999999.99")) + If(Form8s(BALTOT) > 0, " Db", " Cr")
                String1 = String1 + " |"

                PrintLine(Form8s(FHANDLE), String1)
                plbs.Crow = plbs.Crow + 1


            End If


            ' Closing balances go in the column opposite their side: a debit balance in the second
            ' column, a credit balance in the first. They are added to the opposite total, as in
            ' the day closing above.
            If RScope = 2 Or RScope = 6 Then
                PrintLine(Form8s(FHANDLE), "")
                plbs.Crow = plbs.Crow + 1
                OBal = Space(19) + "CLOSING BALANCE "
                If Form8s(BALTOT) > 0 Then
                    OBal = OBal + Padr("(debit)", 20, " ")
                    OBal = OBal + Space(10) + "-"
                    OBal = OBal + Transform(Form8s(BALTOT), "99999999.99")
                    Form8s(CRDTOT) = Form8s(CRDTOT) + Form8s(BALTOT)
                Else
                    OBal = OBal + Padr("(credit)", 20, " ")
                    OBal = OBal + Transform(Math.Abs(Form8s(BALTOT)), "99999999.99")
                    Form8s(DEBTOT) = Form8s(DEBTOT) + Math.Abs(Form8s(BALTOT))

                End If
                PrintLine(Form8s(FHANDLE), OBal)
                plbs.Crow = plbs.Crow + 1
                PrintLine(Form8s(FHANDLE), "")
                plbs.Crow = plbs.Crow + 1
            ElseIf RScope = 7 Then
                PrintLine(Form8s(FHANDLE), "")
                plbs.Crow = plbs.Crow + 1
                OBal = Space(19) + "Actual Bank Closing Balance "
                If Form8s(BALTOT) > 0 Then
                    OBal = OBal + Padr("(debit)", 8, " ")
                    OBal = OBal + Space(10) + "-"
                    OBal = OBal + Transform(Form8s(BALTOT), "99999999.99")
                    Form8s(CRDTOT) = Form8s(CRDTOT) + Form8s(BALTOT)
                Else
                    OBal = OBal + Padr("(credit)", 8, " ")
                    OBal = OBal + Transform(Math.Abs(Form8s(BALTOT)), "99999999.99")
                    Form8s(DEBTOT) = Form8s(DEBTOT) + Math.Abs(Form8s(BALTOT))

                End If
                PrintLine(Form8s(FHANDLE), OBal)
                plbs.Crow = plbs.Crow + 1
                PrintLine(Form8s(FHANDLE), "")
                plbs.Crow = plbs.Crow + 1
            End If

            ' Layouts with column totals get a footer line built by MakeFootStr between two rules,
            ' three rows in all. The daily and day-summary layouts get just one rule.
            If RScope <> 1 And RScope <> 5 Then
                j = MakeFootStr(RScope, SScope, bbb, Form8s, Space(54))
                PrintLine(Handle, bbb(9))

                PrintLine(Handle, j)
                PrintLine(Handle, bbb(9))
                plbs.Crow = plbs.Crow + 3
            Else
                PrintLine(Handle, bbb(9))
                plbs.Crow = plbs.Crow + 1
            End If

            ' Printing the page number ends the page, so the page counter is advanced and the row
            ' counter is reset for the next output.
            PrintLine(Handle, "Page : " + AllTrim(Str(plbs.Page)))
            plbs.Crow = plbs.Crow + 1

            plbs.Page = plbs.Page + 1


            plbs.Crow = 1

            ' The header width is returned; the printed lines are the real output.
            R_Bank_Gen = I

        End Function

    End Class

End Namespace
