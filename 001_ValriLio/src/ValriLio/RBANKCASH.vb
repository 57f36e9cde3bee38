' Builds an HTML bank or cash book report by filling a template file with rows read from BBOOK
' (when Flag equals RBANK) or CBOOK, one section for each entry of BankArr from index 1, and
' appends the text to the shared filestr. RScope picks the template and title and decides which
' records are queried and how rows are laid out: a daily book with day headings (1), a statement
' (2), paid-only (3) and received-only (4) listings, a per-day summary (5), a statement by
' clearing date (6) and pending uncleared items (7). For each bank, the OkToPrint array carries
' the running balance, the debit and credit totals and the per-day totals while a reader walks the
' records in date order. Records dated before the start date only feed those totals. Rows are
' collected in lists and rendered through PrintReportArr or GetReportDetail using placeholder
' tokens. Scope 6 ends by calling itself with scope 7, so the pending list follows after a page
' break.
Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class RBANKCASH
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the rendered report text, or an empty string when no template file exists for
    ''' RScope. As a side effect, it appends the text to filestr. SScope adds running-balance rows
    ''' to scope 2 and switches templates for scopes 2 and 6. RemScope adds remarks under the party
    ''' name. UDate1 is compared with the start date to decide where the opening balance comes from.
    ''' PrArr holds party codes from index 1.
    ''' </summary>
    Private Function SpecBankState(ByVal BankArr, ByVal Flag, ByVal Handle, ByVal RScope, ByVal SScope,
                              ByVal RemScope, ByVal UDate1, ByVal UDate2, ByVal PrArr) As String
        ' The template name is chosen together with the title. For example, RScope 2 with SScope
        ' True reads BANKCASHRSTAT.HTML, and with SScope False it reads BANKCASHSTAT.HTML.
        Dim ReportFile As String = BLANKREPORTPATH & "\"
        Dim Title As String = "", BankRec As String = ""
        Select Case RScope
            Case 1
                ReportFile &= "BANKCASHDAY.HTML"
                Title = IIf(Flag = RBANK, "DAILY BANK BALANCE BOOK", "DAILY CASH BALANCE BOOK")
            Case 2
                ReportFile += "BANKCASH" & IIf(SScope, "R", "") & "STAT" & ".HTML"
                Title = IIf(Flag = RBANK, "BANK STATEMENT", "CASH STATEMENT")
            Case 3
                ReportFile &= "BANKCASH.HTML"
                Title = IIf(Flag = RBANK, "CHEQUE BOOK", "CASH PAID BOOK")
            Case 4
                ReportFile &= "BANKCASH.HTML"
                Title = IIf(Flag = RBANK, "PAY-IN-SLIP BOOK", "CASH RECEIVED BOOK")
            Case 5
                ReportFile &= "BANKCASHSUM.HTML"
                Title = "DAY BALANCE SUMMARY STATEMENT"
            Case 6
                ReportFile += "BANK" & IIf(SScope, "R", "") & "TRAN" & ".HTML"
                Title = "STATEMENT AS PER BANK TRANSACTION"
            Case 7
                ReportFile &= "BANKTRAN.HTML"
                Title = "PENDING CHEQUES/DRAFTS"
            ' Any other scope builds a name with no base part. The function only continues if a
            ' file with that exact name exists; otherwise BankRec stays empty and nothing is added
            ' to filestr.
            Case Else
                ReportFile &= ".HTML"
        End Select
        If My.Computer.FileSystem.FileExists(ReportFile) Then
            Dim Cnt As Integer = 0, BankBalan As Double = 0.0, BankArrList As New ArrayList, TempArrList1 As New ArrayList
            ' Result1 has upper bound 5, so each row has six cells. Final is declared with upper
            ' bound Result1.Length, so it has seven slots: slot 0 receives the row list, and slots
            ' 1 to 6 hold the six cell placeholders in column order.
            Dim Result1(5) As Object, Result As Object(), Final(Result1.Length) As Object, BankHead As String = ""
            ' lPartyFlg is the number of selected party codes when the party box has text, and 0
            ' otherwise. Opening, closing and day-closing balance text is produced only when it is
            ' 0, because a balance filtered to some parties would not match the account.
            Dim TempHead As String = "", lPartyFlg = IIf(TxtParty.Text <> "", PrArr.LENGTH - 1, 0), FlagTime As Boolean = False, PrintFlag As Boolean = False
            Dim DayArrList As New ArrayList, TempResult(1) As Object
            BankRec = My.Computer.FileSystem.ReadAllText(ReportFile)
            ' Header tokens are substituted first, so the table block extracted below already
            ' carries the title and column captions.
            RPSREG.SetReportHead(BankArrList, Title, True, "", False, False)
            BankArrList.Add(New Object() {"?pcno?", IIf(Flag = RBANK, "Cheque", "Voucher")})
            ' Balance-style scopes caption the two amount columns as deposit/withdrawal or
            ' received/payment. Scope 7 uses Less/Add, and the listing scopes use Amount for both.
            If RScope = 1 Or RScope = 2 Or RScope = 5 Or RScope = 6 Then
                BankArrList.Add(New Object() {"?pdbbal?", IIf(Flag = RBANK, "Deposit", "Received")})
                BankArrList.Add(New Object() {"?pcrbal?", IIf(Flag = RBANK, "Withdrawal", "Payment")})
            Else
                BankArrList.Add(New Object() {"?pdbbal?", IIf(RScope = 7, "Less", "Amount")})
                BankArrList.Add(New Object() {"?pcrbal?", IIf(RScope = 7, "Add", "Amount")})
            End If
            BankRec = PrintReportArr(BankArrList, BankRec)
            ' Result(1) is the row template between the BANKDET markers. Result(2) and Result(3)
            ' are the text before and after it, and they wrap all bank sections at the end.
            Result = GetHtmTableInfo("<BANKDET>", "</BANKDET>", BankRec)
            ' TempResult pairs the day-heading list in slot 0 with the ?dt? token, the same way
            ' Final pairs rows with cell tokens.
            TempResult(1) = "?dt?"
            Final(1) = "?dt?"
            Final(2) = "?cno?"
            Final(3) = "?part?"
            Final(4) = "?dbbal?"
            Final(5) = "?crbal?"
            Final(6) = "?rbal?"
            ' One pass per bank code. All per-bank lists and totals are recreated at the top, so
            ' nothing carries over from the previous bank except the shared connection objects.
            For Cnt = 1 To BankArr.length - 1
                BankArrList = New ArrayList : TempArrList1 = New ArrayList
                ' PrnOpFlg is not declared here. It is reset for every bank so that each bank gets
                ' at most one opening-balance row from the reader loop.
                FlagTime = False : PrintFlag = False : PrnOpFlg = True : TempHead = ""
                ' OkToPrint holds per-bank state under the named index constants. DEBTOT and
                ' CRDTOT are the debit and credit totals for the section, BALTOT is the signed
                ' running balance, DATEDB and DATECR are the totals of the current day, and CCDATE
                ' is the date of the day being grouped.
                Dim OkToPrint(10)
                OkToPrint(OKPRINT) = False
                OkToPrint(FHANDLE) = Handle : OkToPrint(CCDATE) = ""
                ' The report range comes from the DtFrom and DtTo pickers in save format. All
                ' later date comparisons apply Val to these strings and to the stored Date and
                ' RCDate fields.
                OkToPrint(DATE1) = DtFrom.SetDateInSaveFormat
                OkToPrint(DATE2) = DtTo.SetDateInSaveFormat
                OkToPrint(DEBTOT) = 0 : OkToPrint(CRDTOT) = 0
                OkToPrint(BALTOT) = 0 : OkToPrint(DATEDB) = 0
                OkToPrint(DATECR) = 0
                ' Every balance starts from the bank's OPBAL. Later branches either print it as an
                ' opening row or only add it to BALTOT.
                BankBalan = GetValue(structY.Con, "SELECT OPBAL FROM BALANCE WHERE SRNO = " & BankArr(Cnt), True)
                ' The caption is the first 45 characters of the bank text box, so the same text
                ' heads every bank section.
                BankArrList.Add(New Object() {"?bank?", AllTrim(SubStr(txtBank.Text, 1, 45))})

                If lPartyFlg = 0 Then
                    ' An explicit opening row is built here only when the range starts exactly at
                    ' UDate1. When the start is later, the opening is derived inside the reader
                    ' loop from BALTOT after the earlier records have been added.
                    If (OkToPrint(DATE1) = UDate1) And (RScope = 1 Or RScope = 2 Or RScope = 6) Then
                        ' A positive OPBAL counts as a debit and a negative one as a credit. A
                        ' zero OPBAL touches neither total and, through the check below, produces
                        ' no row.
                        If BankBalan > 0 Then
                            OkToPrint(DEBTOT) += Math.Abs(BankBalan)
                        ElseIf BankBalan < 0 Then
                            OkToPrint(CRDTOT) += Math.Abs(BankBalan)
                        End If
                        OkToPrint(BALTOT) += BankBalan
                        If OkToPrint(BALTOT) <> 0 Then
                            ' Each row needs a fresh six-slot array because TempArrList1 keeps a
                            ' reference to it. Reusing one array would make every stored row show
                            ' the last values written.
                            Result1 = New Object(Result1.Length - 1) {}
                            Dim TempDate As String = GetValue(structY.Con, "SELECT OPDATE FROM BALANCE WHERE SRNO=" & BankArr(Cnt), False)
                            Result1(0) = DtFrom.SetDateInShowFormat(TempDate, True)
                            Result1(1) = ""
                            Result1(2) = "OPENING BALANCE "
                            If BankBalan > 0 Then
                                Result1(2) = "<B>" & Result1(2) & "(debit)" & "</B>"
                                Result1(3) = Transform(Math.Abs(BankBalan), "99999999.99")
                                Result1(4) = "-"
                            ElseIf BankBalan < 0 Then
                                Result1(2) = "<B>" & Result1(2) & "(credit)" & "</B>"
                                Result1(3) = "-"
                                Result1(4) = Transform(Math.Abs(BankBalan), "99999999.99")
                            End If
                            ' The running-balance cell is the difference of the debit and credit
                            ' totals, not BALTOT. For example, DEBTOT 500 and CRDTOT 800 give 300
                            ' with the suffix cr.
                            Result1(5) = Transform(Math.Abs(OkToPrint(DEBTOT) - OkToPrint(CRDTOT)), "99999999.99") & IIf(OkToPrint(DEBTOT) - OkToPrint(CRDTOT) > 0, "db", "cr")
                            TempArrList1.Add(Result1)
                            ' For the daily book, the opening row is flushed as its own BANKREC1
                            ' block at once, so that it comes before the first day heading and
                            ' that day's rows.
                            If RScope = 1 Then
                                Final(0) = TempArrList1
                                ' Clone is a shallow copy that keeps the current list in slot 0.
                                ' This works because Final(0) is later replaced by a new list
                                ' rather than changed, so earlier blocks keep their rows.
                                BankArrList.Add(New Object() {"BANKREC1", Final.Clone()})
                                TempArrList1 = New ArrayList
                            End If
                        End If
                    ElseIf RScope = 7 Then
                        If rdB2C.Checked Then
                            ' The actual balance is the sum of all amounts cleared on or before
                            ' DtTo, meaning RCDate is non-zero and not later than DATE2. OPBAL is
                            ' then added to it.
                            OkToPrint(BALTOT) = Val(GetValue(structY.Con, "SELECT SUM(AMOUNT) FROM BBOOK WHERE ([BANK] = " & BankArr(Cnt) & " OR [Party] = " & BankArr(Cnt) & ")" &
                                                       IIf(lPartyFlg = 0, "", " AND [PARTY] = " & PrArr(1)) &
                                                       " AND VAL([RCDate]) > 0 AND VAL([RCDate]) <= " &
                                                       Val(OkToPrint(DATE2)), True))
                            OkToPrint(BALTOT) += Val(GetValue(structY.Con, "SELECT OPBAL FROM BALANCE WHERE [SRNO] = " & BankArr(Cnt), True))
                            If OkToPrint(BALTOT) <> 0 Then
                                Result1 = New Object(Result1.Length - 1) {}
                                Result1(0) = ""
                                Result1(1) = ""
                                Result1(2) = "Actual Bank Closing Balance "
                                ' A non-positive balance goes in the fourth cell and CRDTOT, and a
                                ' positive one in the third cell and DEBTOT, so the totals start
                                ' from this balance.
                                If OkToPrint(BALTOT) <= 0 Then
                                    Result1(2) = "<B>" & Result1(2) & "(debit)" & "</B>"
                                    Result1(3) = "-"
                                    Result1(4) = Transform(Math.Abs(OkToPrint(BALTOT)), "99999999.99")
                                    OkToPrint(CRDTOT) += Math.Abs(OkToPrint(BALTOT))
                                Else
                                    Result1(2) = "<B>" & Result1(2) & "(credit)" & "</B>"
                                    Result1(3) = Transform(Math.Abs(OkToPrint(BALTOT)), "99999999.99")
                                    Result1(4) = "-"
                                    OkToPrint(DEBTOT) += Math.Abs(OkToPrint(BALTOT))
                                End If
                                Result1(5) = ""
                                TempArrList1.Add(Result1)
                            End If
                        Else
                            ' The non-B2C pending report starts from the stored CLBAL rather than
                            ' from OPBAL.
                            BankBalan = GetValue(structY.Con, "SELECT CLBAL FROM BALANCE WHERE SRNO = " & BankArr(Cnt), True)
                            If BankBalan > 0 Then
                                OkToPrint(DEBTOT) += Math.Abs(BankBalan)
                            ElseIf BankBalan < 0 Then
                                OkToPrint(CRDTOT) += Math.Abs(BankBalan)
                            End If
                            OkToPrint(BALTOT) += BankBalan
                            If OkToPrint(BALTOT) <> 0 Then
                                Result1 = New Object(Result1.Length - 1) {}
                                Result1(0) = ""
                                Result1(1) = ""
                                Result1(2) = "Balance as per Bank Book "
                                If BankBalan > 0 Then
                                    Result1(2) = "<B>" & Result1(2) & "(debit)" & "</B>"
                                    Result1(3) = Transform(Math.Abs(BankBalan), "99999999.99")
                                    Result1(4) = "-"
                                ElseIf BankBalan < 0 Then
                                    Result1(2) = "<B>" & Result1(2) & "(credit)" & "</B>"
                                    Result1(3) = "-"
                                    Result1(4) = Transform(Math.Abs(BankBalan), "99999999.99")
                                End If
                                ' The note tells the reader that the following rows are the
                                ' uncleared items that explain the difference from the bank's own
                                ' balance.
                                Result1(2) &= "<BR>Cheque/Draft issued/deposited but yet not Cleared.."
                                Result1(5) = Transform(Math.Abs(OkToPrint(DEBTOT) - OkToPrint(CRDTOT)), "99999999.99") & IIf(OkToPrint(DEBTOT) - OkToPrint(CRDTOT) > 0, "db", "cr")
                                TempArrList1.Add(Result1)
                            End If
                        End If
                    Else
                        ' Statements that print their opening later (scopes 1, 2 and 6 starting
                        ' after UDate1), as well as scopes 3, 4 and 5, only seed BALTOT with OPBAL
                        ' here.
                        OkToPrint(BALTOT) += BankBalan
                    End If
                End If

                ' The summary report shows OPBAL as the first balance line when the range starts
                ' at UDate1. A zero OPBAL is still shown, with the suffix Cr.
                If OkToPrint(DATE1) = UDate1 And RScope = 5 Then
                    Result1 = New Object(Result1.Length - 1) {}
                    Result1(0) = "" : Result1(1) = ""
                    Result1(2) = "Opening Balance"
                    Result1(3) = "" : Result1(4) = ""
                    Result1(5) = Transform(Math.Abs(BankBalan), "999999999.99") + IIf(BankBalan > 0, " Db", " Cr")
                    TempArrList1.Add(Result1)
                End If
                Dim WhereCondition As String = ""
                ' The party filter is added to the SQL only when the single-party option is
                ' checked. For example, PrArr holding 12 and 15 after slot 0 gives " AND (PARTY=12
                ' OR PARTY=15)".
                If RdSingleP.Checked Then
                    If lPartyFlg = 1 Then
                        WhereCondition = " AND PARTY=" & PrArr(1)
                    ElseIf lPartyFlg > 1 Then
                        WhereCondition = " AND ("
                        For J As Integer = 1 To PrArr.Length - 1
                            WhereCondition += IIf(J > 1, " OR ", "") & "PARTY=" & PrArr(J)
                        Next
                        WhereCondition &= ")"
                    End If
                End If
                If Flag = RBANK Then
                    ' Bank-book records match when the bank is either the BANK or the Party of the
                    ' entry, so transfers where this bank is the counterparty are included.
                    cmdstr = "SELECT * FROM BBOOK WHERE ([BANK] = " & BankArr(Cnt) & " OR [Party] = " & BankArr(Cnt) & ")" & WhereCondition
                    ' The order of cases matters: 3 and 4 take the full date range before Is < 6
                    ' catches 1, 2 and 5. Those scopes read everything up to DtTo so that earlier
                    ' records can build the balance.
                    Select Case RScope
                        Case 3, 4
                            cmdstr &= " AND VAL([Date]) >= " & Val(OkToPrint(DATE1)) & " And Val([Date]) <= " & Val(OkToPrint(DATE2))
                        Case Is < 6
                            cmdstr &= " AND VAL([Date]) <= " & Val(OkToPrint(DATE2))
                        Case 6
                            ' The clearing-date statement reads only records cleared on or before
                            ' DtTo.
                            cmdstr &= " AND VAL([RCDate]) > 0 AND VAL([RCDate]) <= " & Val(OkToPrint(DATE2))
                        Case 7
                            ' Pending items are entered by DtTo but either not cleared by then or
                            ' never cleared (RCDate zero).
                            cmdstr &= " AND VAL([Date]) <= " & Val(OkToPrint(DATE2)) & " AND (VAL([RCDate]) > " & Val(OkToPrint(DATE2)) & " OR VAL([RCDATE])=0)"
                    End Select
                    If RScope = 7 And rdB2C.Checked Then
                        ' Ordering by FLG first groups issued and received cheques, which the
                        ' TmpFlg check in the loop relies on to insert one subheading per group.
                        cmdstr &= " ORDER BY FLG,DATE,BANK,SLIPNO"
                    ElseIf RScope = 6 Then
                        cmdstr &= " ORDER BY RCDATE,BANK,FLG,SLIPNO"
                    Else
                        cmdstr &= " ORDER BY DATE,BANK,FLG,SLIPNO"
                    End If
                Else
                    If RScope = 3 Or RScope = 4 Then
                        ' Cash-book records are matched only on the BANK column. Listings use the
                        ' full range, and the other scopes read from the beginning so the balance
                        ' builds up.
                        cmdstr = "SELECT * FROM CBOOK WHERE [BANK] = " & BankArr(Cnt) & WhereCondition & " AND VAL([Date]) >= " & Val(OkToPrint(DATE1)) & " AND VAL([Date]) <= " & Val(OkToPrint(DATE2)) & " ORDER BY BANK,DATE,FLG"
                    Else
                        cmdstr = "SELECT * FROM CBOOK WHERE [BANK] = " & BankArr(Cnt) & WhereCondition & " AND VAL([Date]) <= " & Val(OkToPrint(DATE2)) & " ORDER BY BANK,DATE,FLG"
                    End If
                End If

                ' Starting at -1 ensures that the first record read always opens a group heading
                ' in the B2C pending report.
                Dim TmpFlg As Integer = -1
                ' The reader is kept on the shared structY command and is released by DisposeCmd
                ' after the loop. The party-name lookups inside the loop use the separate structC
                ' connection.
                structY.Cmd = New OleDbCommand(cmdstr, structY.Con) : structY.Dr = structY.Cmd.ExecuteReader
                While structY.Dr.Read
                    If RScope = 7 And rdB2C.Checked And TmpFlg <> structY.Dr("flg") Then
                        Result1 = New Object(Result1.Length - 1) {}
                        Result1(0) = "" : Result1(1) = "" : Result1(2) = "<B>" + _
                        IIf(structY.Dr("flg") = BCHEQUE_CPAID, "Cheque(s) Issued :", "Cheque(s) Received :") + "</B>" : Result1(3) = "" : Result1(4) = "" : Result1(5) = ""
                        TempArrList1.Add(Result1)
                        TmpFlg = structY.Dr("flg")
                    End If
                    ' An exception while handling a record ends work on that record only. Any
                    ' totals already changed before the failure remain in effect.
                    Try
                        ' The daily book adds a day heading once per day group. FlagTime marks
                        ' that the heading for CCDATE has been added, and a day change clears it.
                        If RScope = 1 And Not FlagTime Then
                            ' For a new day, the heading is added on the read after the day
                            ' starts, or after the loop if the day had only one record. Either
                            ' way, it is added before that day's rows are flushed to BANKREC1.
                            If Val(OkToPrint(DATE1)) >= Val(UDate1) And Val(structY.Dr("Date")) >= Val(OkToPrint(DATE1)) Then
                                If OkToPrint(CCDATE).ToString.Trim = "" Then
                                    OkToPrint(CCDATE) = structY.Dr("Date")
                                End If
                                Dim SDate As Date = Nothing
                                Try
                                    ' The stored date is first converted to show format before
                                    ' parsing. If that fails, the raw stored value is parsed.
                                    SDate = DateModule.GetDateStrInSysFormat(DtFrom.SetDateInShowFormat(OkToPrint(CCDATE), True))
                                Catch
                                    SDate = DateModule.GetDateStrInSysFormat(OkToPrint(CCDATE))
                                End Try
                                ' DayOfWeek counts from Sunday as 0 and WeekdayName from Sunday as 1, hence the +1.
                                DayArrList.Add("<b>" & WeekdayName(SDate.DayOfWeek + 1, False, FirstDayOfWeek.Sunday) & " " & _
                                                       Padl(DateModule.Day(OkToPrint(CCDATE)), 2, "0") & ", " & _
                                                       MonthName(DateModule.Month(OkToPrint(CCDATE))) & "</b>")
                                TempResult(0) = DayArrList
                                BankArrList.Add(New Object() {"DATEPART", TempResult.Clone()})
                                DayArrList = New ArrayList
                                FlagTime = True
                            End If
                            FlagTime = True
                        End If
                        If lPartyFlg = 0 Then
                            If PrnOpFlg Then
                                Select Case RScope
                                    Case 2, 6
                                        ' When the range starts after UDate1, the first record on
                                        ' or after DtFrom triggers the opening row. At that point
                                        ' BALTOT holds OPBAL plus every earlier record, and not
                                        ' yet this one.
                                        If Val(OkToPrint(DATE1)) > Val(UDate1) And IIf(RScope = 2, Val(structY.Dr("Date")), Val(structY.Dr("RcDate"))) >= Val(OkToPrint(DATE1)) Then
                                            Result1 = New Object(Result1.Length - 1) {}
                                            Result1(0) = "" : Result1(1) = "" : Result1(2) = IIf(RScope = 2, "<B>Opening Balance as on </B>" & DtFrom.SetDateInShowFormat(OkToPrint(DATE1), True), "Balance on Starting Date :")
                                            If OkToPrint(BALTOT) > 0 Then
                                                Result1(3) = Transform(OkToPrint(BALTOT), "99999999.99")
                                                Result1(4) = "-"
                                            Else
                                                Result1(3) = "-"
                                                Result1(4) = Transform(Math.Abs(OkToPrint(BALTOT)), "99999999.99")
                                            End If
                                            Result1(5) = ""
                                            OkToPrint(DEBTOT) = 0 : OkToPrint(CRDTOT) = 0
                                            ' The totals restart from the opening balance so that
                                            ' the running-balance cell begins there. For example,
                                            ' BALTOT -250 gives CRDTOT 250 and DEBTOT 0.
                                            If OkToPrint(BALTOT) > 0 Then OkToPrint(DEBTOT) = Math.Abs(OkToPrint(BALTOT)) Else OkToPrint(CRDTOT) = Math.Abs(OkToPrint(BALTOT))
                                            TempArrList1.Add(Result1)
                                            PrnOpFlg = False
                                        End If
                                    Case 5
                                        ' The summary report gets the same late opening row, dated
                                        ' DtFrom, with the balance shown only in the last cell.
                                        If Val(OkToPrint(DATE1)) > Val(UDate1) And Val(structY.Dr("Date")) >= Val(OkToPrint(DATE1)) Then
                                            Result1 = New Object(Result1.Length - 1) {}
                                            Result1(0) = DtFrom.SetDateInShowFormat(OkToPrint(DATE1), True)
                                            Result1(1) = ""
                                            Result1(2) = "Opening Balance"
                                            Result1(3) = "" : Result1(4) = ""
                                            Result1(5) = Transform(Math.Abs(OkToPrint(BALTOT)), "999999999.99") + IIf(OkToPrint(BALTOT) > 0, " Db", " Cr")
                                            TempArrList1.Add(Result1)
                                            PrnOpFlg = False
                                        End If
                                    Case 1
                                        ' The daily book puts its late opening balance as a
                                        ' sentence in the party cell.
                                        If Val(OkToPrint(DATE1)) > Val(UDate1) And Val(structY.Dr("Date")) >= Val(OkToPrint(DATE1)) Then
                                            Result1 = New Object(Result1.Length - 1) {}
                                            Result1(0) = "" : Result1(1) = "" : Result1(2) = "OPENING BANK BALANCE ON DATE " & DtFrom.SetDateInShowFormat(OkToPrint(DATE1), True) & " IS "
                                            If OkToPrint(BALTOT) > 0 Then
                                                Result1(2) += Transform(OkToPrint(BALTOT), "9999999999.99") & " Db(+)"
                                            Else
                                                Result1(2) += Transform(Math.Abs(OkToPrint(BALTOT)), "9999999999.99") & " Cr(-)"
                                            End If
                                            Result1(4) = "" : Result1(5) = ""
                                            TempArrList1.Add(Result1)
                                            PrnOpFlg = False
                                        End If
                                End Select
                            End If
                        End If
                        If RScope = 1 Then
                            ' A change of date closes the previous day. The closing shows BALTOT
                            ' before the current record is added, which is the balance at the end
                            ' of the previous day. A block is flushed only when that day lies
                            ' inside the range and had some debit or credit.
                            If OkToPrint(CCDATE) <> structY.Dr("Date") Then
                                If Val(OkToPrint(CCDATE)) >= Val(OkToPrint(DATE1)) And Val(OkToPrint(CCDATE)) <= Val(OkToPrint(DATE2)) Then
                                    If Trim(OkToPrint(CCDATE)) <> "" And (Trim(OkToPrint(DATEDB)) <> 0 Or Trim(OkToPrint(DATECR)) <> 0) Then
                                        Result1 = New Object(Result1.Length - 1) {}
                                        Result1(0) = "" : Result1(1) = ""
                                        If lPartyFlg = 0 Then
                                            Result1(2) = "Day Closing : " & Transform(Math.Abs(OkToPrint(BALTOT)), "9999999999.99") + IIf(OkToPrint(BALTOT) > 0, " Db(+)", " Cr(-)")
                                        Else
                                            Result1(2) = ""
                                        End If
                                        Result1(3) = Transform(Math.Abs(OkToPrint(DATEDB)), "9999999999.99")
                                        Result1(4) = Transform(Math.Abs(OkToPrint(DATECR)), "99999999.99")
                                        Result1(5) = ""
                                        TempArrList1.Add(Result1)
                                        Final(0) = TempArrList1
                                        BankArrList.Add(New Object() {"BANKREC1", Final.Clone()})
                                        TempArrList1 = New ArrayList
                                    End If
                                End If
                                ' Days before DtFrom still move CCDATE forward and clear the day
                                ' totals, but produce no rows.
                                OkToPrint(CCDATE) = structY.Dr("Date") : OkToPrint(DATEDB) = 0 : OkToPrint(DATECR) = 0 : FlagTime = False
                            End If
                        ElseIf RScope = 5 Then
                            ' The summary report writes one row per closed day: the date, the
                            ' weekday, the day's debit and credit totals, and the balance up to
                            ' that day.
                            If OkToPrint(CCDATE) <> structY.Dr("Date") Then
                                If Val(OkToPrint(CCDATE)) >= Val(OkToPrint(DATE1)) And Val(OkToPrint(CCDATE)) <= Val(OkToPrint(DATE2)) Then
                                    If OkToPrint(CCDATE) <> "" And (OkToPrint(DATEDB) <> 0 Or OkToPrint(DATECR) <> 0) Then
                                        Dim SDate As Date = DateModule.GetDateStrInSysFormat(DtFrom.SetDateInShowFormat(OkToPrint(CCDATE), True))
                                        Result1 = New Object(Result1.Length - 1) {}
                                        Result1(0) = DtFrom.SetDateInShowFormat(OkToPrint(CCDATE), True) : Result1(1) = ""
                                        Result1(2) = WeekdayName(SDate.DayOfWeek + 1, False, FirstDayOfWeek.Sunday)
                                        Result1(3) = Transform(OkToPrint(DATEDB), "999999999.99")
                                        Result1(4) = Transform(OkToPrint(DATECR), "999999999.99")
                                        Result1(5) = Transform(Math.Abs(OkToPrint(BALTOT)), "999999999.99") + IIf(OkToPrint(BALTOT) > 0, " Db", " Cr")
                                        TempArrList1.Add(Result1)
                                    End If
                                End If
                                OkToPrint(CCDATE) = structY.Dr("Date") : OkToPrint(DATEDB) = 0 : OkToPrint(DATECR) = 0
                            End If
                        End If
                        ' IIf evaluates both of its arguments, so both Date and RcDate are read
                        ' here and in similar lines, whichever scope is active.
                        If IIf(RScope = 6, structY.Dr("RcDate"), structY.Dr("Date")) >= Val(OkToPrint(DATE1)) Then
                            ' With SScope in scope 2, a row holding only the balance is inserted
                            ' whenever the date changes. It carries the balance at the end of the
                            ' previous date, because BALTOT is updated after this check.
                            If SScope And RScope = 2 Then
                                If TempHead <> "" Then
                                    If TempHead <> IIf(RScope = 6, structY.Dr("RcDate"), structY.Dr("Date")) Then
                                        Result1 = New Object(Result1.Length - 1) {}
                                        Result1(0) = "" : Result1(1) = "" : Result1(2) = "" : Result1(3) = ""
                                        Result1(4) = "" : Result1(5) = Transform(Math.Abs(OkToPrint(BALTOT)), "99999999.99") + IIf(OkToPrint(BALTOT) > 0, "+", "-")
                                        TempArrList1.Add(Result1)
                                        TempHead = IIf(RScope = 6, structY.Dr("RcDate"), structY.Dr("Date"))
                                    End If
                                Else
                                    TempHead = IIf(RScope = 6, structY.Dr("RcDate"), structY.Dr("Date"))
                                End If
                            End If
                        End If
                        ' BALTOT takes the signed Amount of every record read, including records
                        ' before DtFrom and records not displayed, so opening and closing rows
                        ' always reflect the full history up to DtTo.
                        If Flag = RBANK Then
                            If RScope <> 7 Then
                                OkToPrint(BALTOT) += structY.Dr("Amount")
                            Else
                                OkToPrint(BALTOT) += structY.Dr("Amount")
                            End If
                        Else
                            OkToPrint(BALTOT) += structY.Dr("Amount")
                        End If
                        Result1 = New Object(Result1.Length - 1) {}
                        ' The daily book leaves the date cell empty because the date appears in
                        ' the day heading.
                        If RScope > 1 Then
                            Result1(0) = IIf(RScope = 6, DtFrom.SetDateInShowFormat(structY.Dr("RcDate"), True), DtFrom.SetDateInShowFormat(structY.Dr("Date"), True))
                        Else
                            Result1(0) = ""
                        End If
                        Result1(1) = structY.Dr("ChqNo").ToString
                        ' The party cell is filled from the PARTY table by the record's Party
                        ' code, looked up separately for each record.
                        Result1(2) = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & structY.Dr("Party"), True)
                        ' A zero amount marks the entry as cancelled, shown in red after the party
                        ' name.
                        If structY.Dr("Amount") = 0 Then
                            Result1(2) &= "<font color=" & """#FF0000""> (CANCELLED)" & "</font>"
                        End If
                        Try
                            If Flag = RBANK Then
                                ' Linked bank entries also show a second name from BANK1. If the
                                ' column is missing or the lookup fails, only this extra line is
                                ' skipped.
                                If structY.Dr("BLINK") > 0 Then Result1(2) += IIf(Result1(2) <> "", "<BR>", "") & GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & structY.Dr("BANK1"), True)
                            End If
                        Catch
                        End Try
                        If RemScope And structY.Dr("Remark").ToString.Trim <> "" Then
                            Result1(2) &= "<br> <i>" & structY.Dr("Remark").ToString.Trim & "</i>"
                        End If
                        ' In the balance scopes, pay-in and received flags go to the debit cell as
                        ' the stored amount, while cheque and paid flags go to the credit cell as
                        ' an absolute value. Each is added to both the section and day totals.
                        Select Case RScope
                            Case 1, 2, 5, 6
                                If Flag = RBANK Then
                                    Result1(3) = IIf(structY.Dr("Flg") = BPAYSLIP_CRECEIVED Or structY.Dr("Flg") = _
                                                               JVH_BPAYSLIP, Transform(structY.Dr("Amount"), "99999999.99"), "-")
                                    Result1(4) = IIf(structY.Dr("Flg") = BCHEQUE_CPAID Or _
                                                                structY.Dr("Flg") = JVH_BCHEQUE, _
                                                                Transform(Math.Abs(structY.Dr("Amount")), "99999999.99"), "-")
                                    If structY.Dr("Flg") = BPAYSLIP_CRECEIVED Or structY.Dr("Flg") = _
                                            JVH_BPAYSLIP Then
                                        OkToPrint(DEBTOT) += structY.Dr("Amount")
                                        OkToPrint(DATEDB) += structY.Dr("Amount")
                                    Else
                                        OkToPrint(CRDTOT) += Math.Abs(structY.Dr("Amount"))
                                        OkToPrint(DATECR) += Math.Abs(structY.Dr("Amount"))
                                    End If
                                Else
                                    Result1(3) = IIf(structY.Dr("Flg") = BPAYSLIP_CRECEIVED Or structY.Dr("flg") = H_BPAYSLIP_CRECEIVED Or structY.Dr("Flg") = _
                                                               JVH_CRECEIVED, Transform(structY.Dr("Amount"), "99999999.99"), "-")
                                    Result1(4) = IIf(structY.Dr("Flg") = BCHEQUE_CPAID Or structY.Dr("flg") = H_BCHEQUE_CPAID Or _
                                                                structY.Dr("Flg") = JVH_CPAID, _
                                                                Transform(Math.Abs(structY.Dr("Amount")), "99999999.99"), "-")
                                    If structY.Dr("Flg") = BPAYSLIP_CRECEIVED Or structY.Dr("flg") = H_BPAYSLIP_CRECEIVED Or structY.Dr("Flg") = _
                                            JVH_CRECEIVED Then
                                        OkToPrint(DEBTOT) += structY.Dr("Amount")
                                        OkToPrint(DATEDB) += structY.Dr("Amount")
                                    Else
                                        OkToPrint(CRDTOT) += Math.Abs(structY.Dr("Amount"))
                                        OkToPrint(DATECR) += Math.Abs(structY.Dr("Amount"))
                                    End If
                                End If
                                Result1(5) = Transform(Math.Abs(OkToPrint(DEBTOT) - OkToPrint(CRDTOT)), "99999999.99") & IIf(OkToPrint(DEBTOT) - OkToPrint(CRDTOT) > 0, "db", "cr")
                                ' The summary report keeps the totals but hides individual
                                ' entries. The other scopes show only entries dated on or after
                                ' DtFrom, measured by clearing date in scope 6.
                                If RScope = 5 Then
                                    PrintFlag = False
                                ElseIf IIf(RScope = 6, structY.Dr("RcDate"), structY.Dr("Date")) >= Val(OkToPrint(DATE1)) Then
                                    TempArrList1.Add(Result1)
                                    PrintFlag = True
                                End If
                            ' For pending items, issued cheques fill the first amount column
                            ' (Less) and received items fill the second (Add), reversing the
                            ' columns used for balance scopes.
                            Case 7
                                PrintFlag = True
                                If Flag = RBANK Then
                                    Result1(3) = IIf(structY.Dr("Flg") = BCHEQUE_CPAID Or _
                                                                structY.Dr("Flg") = JVH_BCHEQUE, _
                                                                Transform(Math.Abs(structY.Dr("Amount")), "99999999.99"), "-")
                                    Result1(4) = IIf(structY.Dr("Flg") = BPAYSLIP_CRECEIVED Or structY.Dr("Flg") = _
                                                              JVH_BPAYSLIP, Transform(structY.Dr("Amount"), "99999999.99"), "-")
                                    If structY.Dr("Flg") = BCHEQUE_CPAID Or structY.Dr("Flg") = JVH_BCHEQUE Then
                                        OkToPrint(DEBTOT) += Math.Abs(structY.Dr("Amount"))
                                        OkToPrint(DATEDB) += Math.Abs(structY.Dr("Amount"))
                                    Else
                                        OkToPrint(CRDTOT) += Math.Abs(structY.Dr("Amount"))
                                        OkToPrint(DATECR) += Math.Abs(structY.Dr("Amount"))
                                    End If
                                Else
                                    Result1(3) = IIf(structY.Dr("Flg") = BCHEQUE_CPAID Or structY.Dr("flg") = H_BCHEQUE_CPAID Or _
                                                               structY.Dr("Flg") = JVH_CPAID, _
                                                               Transform(Math.Abs(structY.Dr("Amount")), "99999999.99"), "-")
                                    Result1(4) = IIf(structY.Dr("Flg") = BPAYSLIP_CRECEIVED Or structY.Dr("flg") = H_BPAYSLIP_CRECEIVED Or _
                                                               structY.Dr("Flg") = JVH_CRECEIVED, _
                                                               Transform(structY.Dr("Amount"), "99999999.99"), "-")
                                    If structY.Dr("Flg") = BCHEQUE_CPAID Or structY.Dr("flg") = H_BCHEQUE_CPAID Or structY.Dr("Flg") = JVH_CPAID Then
                                        OkToPrint(DEBTOT) -= Math.Abs(structY.Dr("Amount"))
                                        OkToPrint(DATEDB) -= Math.Abs(structY.Dr("Amount"))
                                    Else
                                        OkToPrint(CRDTOT) -= Math.Abs(structY.Dr("Amount"))
                                        OkToPrint(DATECR) -= Math.Abs(structY.Dr("Amount"))
                                    End If
                                End If
                                ' The running balance is shown on a pending row only when SScope
                                ' is set. The nested call from scope 6 passes False for it.
                                If SScope And RScope <> 6 Then
                                    Result1(5) = Transform(Math.Abs(OkToPrint(BALTOT)), "99999999.99") + IIf(OkToPrint(BALTOT) > 0, "+", "-")
                                Else
                                    Result1(5) = ""
                                End If
                                TempArrList1.Add(Result1)
                            ' The paid listing shows only cheque and paid flags. Other records are
                            ' still read and added to BALTOT but produce no row.
                            Case 3
                                If Flag = RBANK Then
                                    If structY.Dr("Flg") = BCHEQUE_CPAID Or structY.Dr("Flg") = JVH_BCHEQUE Then
                                        Result1(3) = Transform(Math.Abs(structY.Dr("Amount")), "9999999999.99")
                                        Result1(4) = ""
                                        Result1(5) = ""
                                        TempArrList1.Add(Result1)
                                        OkToPrint(CRDTOT) += Math.Abs(structY.Dr("Amount"))
                                        OkToPrint(DATECR) += Math.Abs(structY.Dr("Amount"))
                                        PrintFlag = True
                                    End If
                                Else
                                    If structY.Dr("Flg") = BCHEQUE_CPAID Or structY.Dr("Flg") = H_BCHEQUE_CPAID Or structY.Dr("Flg") = JVH_CPAID Then
                                        Result1(3) = Transform(Math.Abs(structY.Dr("Amount")), "9999999999.99")
                                        Result1(4) = ""
                                        Result1(5) = ""
                                        TempArrList1.Add(Result1)
                                        OkToPrint(CRDTOT) += Math.Abs(structY.Dr("Amount"))
                                        OkToPrint(DATECR) += Math.Abs(structY.Dr("Amount"))
                                        PrintFlag = True
                                    End If
                                End If
                            ' The received listing shows only pay-in and received flags, with the
                            ' amount as stored.
                            Case 4
                                If Flag = RBANK Then
                                    If structY.Dr("Flg") = BPAYSLIP_CRECEIVED Or structY.Dr("Flg") = JVH_BPAYSLIP Then
                                        Result1(3) = Transform(structY.Dr("Amount"), "9999999999.99")
                                        Result1(4) = ""
                                        Result1(5) = ""
                                        TempArrList1.Add(Result1)
                                        OkToPrint(DEBTOT) += structY.Dr("Amount")
                                        OkToPrint(DATEDB) += structY.Dr("Amount")
                                        PrintFlag = True
                                    End If
                                Else
                                    If structY.Dr("Flg") = BPAYSLIP_CRECEIVED Or structY.Dr("flg") = H_BPAYSLIP_CRECEIVED Or structY.Dr("Flg") = JVH_CRECEIVED Then
                                        Result1(3) = Transform(structY.Dr("Amount"), "9999999999.99")
                                        Result1(4) = ""
                                        Result1(5) = ""
                                        TempArrList1.Add(Result1)
                                        OkToPrint(DEBTOT) += structY.Dr("Amount")
                                        OkToPrint(DATEDB) += structY.Dr("Amount")
                                        PrintFlag = True
                                    End If
                                End If
                        End Select
                    Catch
                    End Try
                End While
                DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                ' The last day of the daily book receives its heading here if no further record
                ' was read after that day started. A date that cannot be formatted leaves the
                ' heading list empty rather than stopping the report.
                If RScope = 1 And Not FlagTime Then
                    If OkToPrint(CCDATE).ToString.Trim <> "" Then
                        Dim SDate As Date = DateModule.GetDateStrInSysFormat(DtFrom.SetDateInShowFormat(OkToPrint(CCDATE), True))
                        Try
                            DayArrList.Add("<b>" & WeekdayName(SDate.DayOfWeek + 1, False, FirstDayOfWeek.Sunday) & " " & _
                                                   Padl(DateModule.Day(OkToPrint(CCDATE)), 2, "0") & ", " & _
                                                   MonthName(DateModule.Month(OkToPrint(CCDATE))) & "</b>")
                        Catch
                        End Try
                    End If
                    TempResult(0) = DayArrList
                    BankArrList.Add(New Object() {"DATEPART", TempResult.Clone()})
                    DayArrList = New ArrayList
                End If
                ' The final day's closing is written even if that day had no movement. Its balance
                ' is then added to the opposite total so that both sides are equal, for example
                ' DEBTOT 900 and BALTOT 200 give CRDTOT plus 200.
                If RScope = 1 And OkToPrint(CCDATE) <> "" Then
                    Result1 = New Object(Result1.Length - 1) {}
                    Result1(0) = "" : Result1(1) = ""
                    If lPartyFlg = 0 Then
                        Result1(2) = "Day Closing : " & Transform(Math.Abs(OkToPrint(BALTOT)), "9999999999.99") + IIf(OkToPrint(BALTOT) > 0, " Db(+)", " Cr(-)")
                    Else
                        Result1(2) = ""
                    End If
                    Result1(3) = Transform(Math.Abs(OkToPrint(DATEDB)), "9999999999.99")
                    Result1(4) = Transform(Math.Abs(OkToPrint(DATECR)), "99999999.99")
                    Result1(5) = "" : TempArrList1.Add(Result1)
                    If lPartyFlg = 0 Then
                        If OkToPrint(BALTOT) > 0 Then OkToPrint(CRDTOT) += OkToPrint(BALTOT) Else OkToPrint(DEBTOT) += Math.Abs(OkToPrint(BALTOT))
                    End If
                End If
                ' Closes the last date group of the running-balance statement with the final
                ' balance.
                If SScope And RScope = 2 Then
                    If TempHead <> "" Then
                        Result1 = New Object(Result1.Length - 1) {}
                        Result1(0) = "" : Result1(1) = "" : Result1(2) = "" : Result1(3) = ""
                        Result1(4) = "" : Result1(5) = Transform(Math.Abs(OkToPrint(BALTOT)), "99999999.99") + IIf(OkToPrint(BALTOT) > 0, "+", "-")
                        TempArrList1.Add(Result1)
                    End If
                End If
                ' Writes the summary row for the last day, which the date-change check in the loop
                ' never reaches.
                If RScope = 5 And OkToPrint(CCDATE) <> "" Then
                    Dim SDate As Date = DateModule.GetDateStrInSysFormat(DtFrom.SetDateInShowFormat(OkToPrint(CCDATE), True))
                    Result1 = New Object(Result1.Length - 1) {}
                    Result1(0) = DtFrom.SetDateInShowFormat(OkToPrint(CCDATE), True) : Result1(1) = ""
                    Result1(2) = WeekdayName(SDate.DayOfWeek + 1, False, FirstDayOfWeek.Sunday)
                    Result1(3) = Transform(OkToPrint(DATEDB), "999999999.99")
                    Result1(4) = Transform(OkToPrint(DATECR), "999999999.99")
                    Result1(5) = Transform(Math.Abs(OkToPrint(BALTOT)), "999999999.99") + IIf(OkToPrint(BALTOT) > 0, " Db", " Cr")
                    TempArrList1.Add(Result1)
                End If
                Select Case RScope
                    Case 2, 6, 7
                        Dim PrintFlg As Boolean = True
                        ' The B2C pending report ends with the book balance, since it started from
                        ' the actual bank balance. PrintFlg then suppresses the generic closing
                        ' row.
                        If RScope = 7 AndAlso rdB2C.Checked Then
                            PrintFlg = False
                            ' Like the closing row below, this appears only when at least one
                            ' total is positive.
                            If OkToPrint(DEBTOT) > 0 Or OkToPrint(CRDTOT) > 0 Then
                                Result1 = New Object(Result1.Length - 1) {}
                                Result1(0) = "" : Result1(1) = "" : Result1(2) = "Balance as per Bank Book "
                                If OkToPrint(BALTOT) > 0 Then
                                    Result1(2) = "<B>" & Result1(2) & "(debit)" & "</B>"
                                    Result1(3) = Transform(Math.Abs(OkToPrint(BALTOT)), "99999999.99") : Result1(4) = "-"
                                ElseIf OkToPrint(BALTOT) < 0 Then
                                    Result1(2) = "<B>" & Result1(2) & "(credit)" & "</B>"
                                    Result1(3) = "-" : Result1(4) = Transform(Math.Abs(OkToPrint(BALTOT)), "99999999.99")
                                End If
                                Result1(2) &= "<BR>Cheque/Draft issued/deposited but yet not Cleared.."
                                Result1(5) = Transform(Math.Abs(OkToPrint(DEBTOT) - OkToPrint(CRDTOT)), "99999999.99") & IIf(OkToPrint(DEBTOT) - OkToPrint(CRDTOT) > 0, "db", "cr")
                                TempArrList1.Add(Result1)
                            End If
                        End If
                        If PrintFlg Then
                            ' The closing balance is placed on the opposite side and added to that
                            ' total, so the totals row balances. For example, DEBTOT 1000, CRDTOT
                            ' 700 and BALTOT 300 put 300 in the credit cell and give 1000 on both
                            ' sides.
                            If OkToPrint(DEBTOT) > 0 Or OkToPrint(CRDTOT) > 0 Then
                                Result1 = New Object(Result1.Length - 1) {}
                                Result1(0) = "" : Result1(1) = "" : Result1(2) = IIf(RScope = 7, "Actual Bank Closing Balance ", "CLOSING BALANCE ")
                                If OkToPrint(BALTOT) > 0 Then
                                    Result1(2) = "<B>" & Result1(2) & "(debit)" & "</B>"
                                    Result1(3) = "-" : Result1(4) = Transform(OkToPrint(BALTOT), "99999999.99") : OkToPrint(CRDTOT) += OkToPrint(BALTOT)
                                Else
                                    Result1(2) = "<B>" & Result1(2) & "(credit)" & "</B>"
                                    Result1(3) = Transform(Math.Abs(OkToPrint(BALTOT)), "99999999.99") : Result1(4) = "-"
                                    OkToPrint(DEBTOT) += Math.Abs(OkToPrint(BALTOT))
                                End If
                                Result1(5) = ""
                                TempArrList1.Add(Result1)
                            End If
                        End If
                End Select
                ' The remaining rows become the last block of this bank section. TempArrList1 is
                ' then reused to hold the totals row.
                Final(0) = TempArrList1
                BankArrList.Add(New Object() {"BANKREC1", Final.Clone()})
                TempArrList1 = New ArrayList
                ' The daily book is rendered from the alternating day headings and row blocks. The
                ' other scopes are rendered by PrintReportArr with the row template.
                If RScope = 1 Then
                    BankHead &= GetReportDetail(BankArrList, Result(1), "DATEPART", "BANKREC1", False, "")
                Else
                    ' The listing and statement scopes add a totals row: the larger of the two
                    ' totals in both amount columns, then the absolute balance with a + or - sign.
                    If RScope <> 1 And RScope <> 5 Then
                        TempArrList1.Add(New Object() {Transform(Math.Max(OkToPrint(DEBTOT), OkToPrint(CRDTOT)), "99999999.99"), _
                                                       Transform(Math.Max(OkToPrint(DEBTOT), OkToPrint(CRDTOT)), "99999999.99"), _
                                                       Transform(Math.Abs(OkToPrint(BALTOT)), "99999999.99") & IIf(OkToPrint(BALTOT) > 0, "+", "-")})
                        BankArrList.Add(New Object() {"TOTROW", New Object() {TempArrList1, "?tdbbal?", "?tcrbal?", "?trbal?"}})
                    End If
                    BankHead &= PrintReportArr(BankArrList, Result(1))
                End If
            Next
            ' The text before the table block, all bank sections, and the text after the block are
            ' joined into the report for this call.
            BankRec = Result(2) & BankHead & Result(3)
            If RScope = 6 Then
                ' After the clearing-date statement, a page break is added and the pending-items
                ' report is run for the same banks and dates. The remarks setting for that nested
                ' call comes from ChkRemarks.
                filestr += BankRec & "<br>" & PAGEBREAK
                filestr &= SpecBankState(BankArr, Flag, Handle, 7, False, ChkRemarks.Checked, UDate1, UDate2, PrArr)
            Else
                filestr &= BankRec
            End If
        End If
        ' Returns only this call's report. For scope 6, the pending part added to filestr is not
        ' included in the return value.
        SpecBankState = BankRec
    End Function
End Class
End Namespace
