' Builds an interest statement for a list of parties. Output is either an HTML report filled from
' a template file or plain text sent line by line to a dot-matrix print handle, in a summary or a
' detail layout. For each party id in MArr, starting at index 1, it opens a date-ordered Ledger
' reader on structY, gets an array from GenCombInt, and passes that array to IntrstCal. In
' cumulative mode the array goes over one element at a time, otherwise whole. The signed amounts
' IntrstCal returns are added into TotDay, positive meaning receivable, which feeds the closing
' total and the form labels.
Namespace ValriLio
Partial Public Class RINTCAL
    Inherits Form

    ''' <summary>
    ''' Handle is the print target given to PrintLine and IntrstCal. MArr holds party ids, with slot
    ''' 0 never read. PrnFlag reaches IntrstCal only in the dot-matrix paths. RScope 1 selects the
    ''' summary and any other value the detail. RType goes only to GenCombInt. The return value is
    ''' DispStr, whose meaning depends on the branch taken.
    ''' </summary>
    Public Function StIntGet(ByVal Handle, ByVal MArr, ByVal PrnFlag, ByVal RScope, ByVal RType)
        Dim DispStr, SNo, Days, TotDay, Coutstg As Object
        Dim CumIntRec As Object
        Dim CumIntPay As Object
        Dim Repdetail As String = ""
        Dim PrnStr As Object
        Dim Tarr() As Object
        ' Filled by IntrstCal in the HTML summary, with the receivable part at index 1 and the
        ' payable part at index 2; IntArr has the same shape for the dot-matrix summary, though
        ' its contents are not read here.
        Dim Uarr() As Double
        Dim IntArr() As Double
        Dim CAmt As ArrayList

        ' The date range appears in the HTML headings only when the manual range option is chosen;
        ' otherwise the heading detail stays empty.
        If RdManual.Checked = True Then
            Repdetail = "From " & DtFrom.Text & " to " & DtTo.Text
        End If

        ' DispStr stays 0 for both HTML paths, so callers get 0 back unless a dot-matrix branch
        ' overwrites it.
        DispStr = 0
        TotDay = 0.0
        CumIntRec = 0.0
        CumIntPay = 0.0
        ' Tarr(2) is set before each cumulative IntrstCal call and is True only on the array's
        ' last element; with three elements it goes False, False, True.
        ReDim Tarr(2)
        Dim RepArr As ArrayList
        Dim RepArr1 As ArrayList
        Dim ArrArr(), ArrArr1() As Object

        If PrintOpt.RdSpec.Checked = True Then
            ' RScope 2 loads INTCALDET.Html, and any other value loads INTCAL.Html, even though
            ' only RScope 1 takes the summary branch below.
            filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\" & "INTCAL" & IIf(RScope = 2, "DET", "") & ".Html")
            RepArr = New ArrayList
            RepArr1 = New ArrayList

            If RScope = 1 Then 'Summary

                ReDim ArrArr(2)
                ' ArrArr1 has one more slot than a row: index 0 holds the row list and indexes 1
                ' onward hold the placeholder names each row column fills.
                ReDim ArrArr1(UBound(ArrArr) + 1)

                RPSREG.SetReportHead(RepArr, "INTEREST CHART", False, Repdetail, False, False)

                ArrArr1(1) = "?acc?"
                ArrArr1(2) = "?irec?"
                ArrArr1(3) = "?ipay?"
                ReDim Uarr(2)
                ' The Ledger reader for the party stays open across that party's IntrstCal calls
                ' and is disposed before the next party opens its own.
                For SNo = 1 To MArr.Length - 1


                    structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM Ledger WHERE DbAcc = " & Val(MArr(SNo)) & _
                                                         " ORDER BY (DATE)", structY.Con)
                    structY.Dr = structY.Cmd.ExecuteReader

                    Coutstg = GenCombInt(MArr(SNo), D_PARTY, RType)

                    ' In the HTML summary both modes skip a party whose array has one element or
                    ' fewer; only the dot-matrix cumulative paths call IntrstCal for every element
                    ' regardless of length.
                    If chkCumm.Checked = True Then
                        Dim PartyArr As New ArrayList
                        If Coutstg.Length > 1 Then
                            For I As Integer = 0 To Coutstg.Length - 1
                                Tarr(2) = IIf(I = Coutstg.Length - 1, True, False)
                                ' Uarr is overwritten by each call, so the receive and pay totals
                                ' are added right after every slice rather than once per party.
                                Days = IntrstCal(Handle, MArr(SNo), D_PARTY, Coutstg(I), False, , RScope, PartyArr, Uarr, Tarr)
                                TotDay += Days
                                CumIntRec += Uarr(1)
                                CumIntPay += Uarr(2)
                            Next
                        End If
                        ' Each party starts an empty list, as IntrstCal carries a balance in only
                        ' when the list already holds rows; its rows then join the table's list.
                        RepArr1.AddRange(PartyArr)
                    Else
                        ' Here the whole array goes in one call, and rows land straight in the
                        ' table's shared list RepArr1.
                        If Coutstg.Length > 1 Then   'to get details of pending int of party
                            Days = IntrstCal(Handle, MArr(SNo), D_PARTY, Coutstg, False, , RScope, RepArr1, Uarr)
                            TotDay += Days
                            CumIntRec += Uarr(1)
                            CumIntPay += Uarr(2)
                        End If
                    End If

                    DisposeCmd(structY.Cmd, structY.Dr)


                Next

                ' ReDim without Preserve gives a fresh three-element array, so the totals row is a
                ' new object with a blank account cell followed by the receive and pay sums.
                ReDim ArrArr(ArrArr.Length - 1)
                ArrArr(0) = ""
                ArrArr(1) = Transform(CumIntRec, "9999999999.99")
                ArrArr(2) = Transform(CumIntPay, "9999999999.99")

                RepArr1.Add(ArrArr)

                ' Math.Abs drops the sign, and the word carries it: a TotDay of -125.5 is shown as
                ' 125.5 formatted, followed by (payment); a total of exactly 0 also reads
                ' (payment).
                RepArr.Add(New Object() {"?tint?", Transform(Math.Abs(TotDay), "9999999999.99") & IIf(TotDay > 0, " (receive)", " (payment)")})
                ArrArr1(0) = RepArr1
                ' The clone means the added entry keeps its own copy of ArrArr1's slots, so later
                ' changes to ArrArr1's slots do not reach it.
                RepArr.Add(New Object() {"INTREC1", CType(ArrArr1.Clone, Object)})
                filestr = PrintReportArr(RepArr, filestr)
            Else
                'Detail
                ReDim ArrArr(7)
                ReDim ArrArr1(UBound(ArrArr) + 1)
                Dim LinStr As String = ""


                ' Eight placeholders match the eight detail columns each IntrstCal row is expected
                ' to supply, in this order.
                ArrArr1(1) = "?dt?"
                ArrArr1(2) = "?camt?"
                ArrArr1(3) = "?fdt?"
                ArrArr1(4) = "?tdt?"
                ArrArr1(5) = "?hamt?"
                ArrArr1(6) = "?day?"
                ArrArr1(7) = "?irec?"
                ArrArr1(8) = "?ipay?"

                ' RepArr is still the empty list from above, so this pass only fills whatever the
                ' template needs without any values before the repeating block is cut out.
                filestr = PrintReportArr(RepArr, filestr)

                ' arrStr(1) is the block between the INTDET tags, repeated once per party;
                ' arrStr(2) and arrStr(3) are the text before and after it, rejoined at the end.
                Dim arrStr As Object = GetHtmTableInfo("<INTDET>", "</INTDET>", filestr)

                For PNo As Integer = 1 To MArr.Length - 1

                    ' Fresh lists per party keep one party's rows and heading values out of the
                    ' next party's block.
                    RepArr1 = New ArrayList
                    RepArr = New ArrayList

                    RPSREG.SetReportHead(RepArr, "INTEREST CALCULATION", False, Repdetail, False, False)
                    structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM Ledger WHERE DbAcc = " & Val(MArr(PNo)) & _
                                                             " ORDER BY (DATE)", structY.Con)
                    structY.Dr = structY.Cmd.ExecuteReader
                    Coutstg = GenCombInt(MArr(PNo), D_PARTY, RType)


                    ' In cumulative detail the account block is produced for every party, even
                    ' when IntrstCal is never called and the total is 0; the non-cumulative path
                    ' emits a block only when the array has more than one element.
                    If chkCumm.Checked = True Then

                        Days = 0

                        RepArr.Add(New Object() {"?acc?", GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & _
                                       Val(MArr(PNo)), True)})

                        If Coutstg.Length > 1 Then   'to get details of pending int of party
                            For I As Integer = 0 To Coutstg.Length - 1
                                Tarr(2) = IIf(I = Coutstg.Length - 1, True, False)
                                ' RepArr1 is shared across one party's slices, so each slice after
                                ' the first sees the rows already added; no Uarr is passed because
                                ' only the returned total is used.
                                Days += IntrstCal(Handle, MArr(PNo), D_PARTY, Coutstg(I), False, , RScope, RepArr1, , Tarr)
                            Next
                        End If

                        TotDay += Days

                        ArrArr1(0) = RepArr1
                        RepArr.Add(New Object() {"INTREC1", CType(ArrArr1.Clone, Object)})
                        ' Unlike the summary, a zero party total reads (receive) here, since the
                        ' test is Days >= 0.
                        RepArr.Add(New Object() {"?tint?", Transform(Math.Abs(Days), "9999999999.99") & IIf(Days >= 0, " (receive)", " (payment)")})


                        ' Each rendered party block is followed by a page break, so every party
                        ' starts on a new page of the HTML output.
                        LinStr = LinStr & PrintReportArr(RepArr, arrStr(1)) & vbCrLf

                        LinStr += vbCrLf + PAGEBREAK

                    Else
                        If Coutstg.Length > 1 Then   'to get details of pending int of party

                            RepArr.Add(New Object() {"?acc?", GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & _
                                       Val(MArr(PNo)), True)})

                            Days = IntrstCal(Handle, MArr(PNo), D_PARTY, Coutstg, False, , RScope, RepArr1)
                            TotDay += Days
                            ArrArr1(0) = RepArr1
                            RepArr.Add(New Object() {"INTREC1", CType(ArrArr1.Clone, Object)})
                            RepArr.Add(New Object() {"?tint?", Transform(Math.Abs(Days), "9999999999.99") & IIf(Days >= 0, " (receive)", " (payment)")})
                            LinStr = LinStr & PrintReportArr(RepArr, arrStr(1)) & vbCrLf
                            LinStr += vbCrLf + PAGEBREAK
                        End If
                    End If


                    DisposeCmd(structY.Cmd, structY.Dr)


                Next

                ' The template's head and tail are kept and only the repeating block is replaced
                ' by the concatenated party blocks.
                filestr = arrStr(2) & LinStr & arrStr(3)

            End If
        Else  'Dot Matrix

            If RScope = 1 Then 'summary
                ' Prints the column heading and stores its result as the value returned for the
                ' dot-matrix summary.
                DispStr = PrnIntHead(Handle, Crow, Page)


                For SNo = 1 To MArr.Length - 1
                    structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM Ledger WHERE DbAcc = " & Val(MArr(SNo)) & _
                                                         " ORDER BY (DATE)", structY.Con)
                    structY.Dr = structY.Cmd.ExecuteReader
                    Coutstg = GenCombInt(MArr(SNo), D_PARTY, RType)

                    If chkCumm.Checked = True Then
                        ' PDays is this party's own amount; TotDay keeps the grand total for the
                        ' closing line and the form labels.
                        Dim PDays As Double = 0
                        ' A fresh list per party gives IntrstCal an empty list at the start of
                        ' that party's slices.
                        CAmt = New ArrayList
                        ReDim IntArr(2)
                        For I As Integer = 0 To Coutstg.Length - 1
                            Tarr(2) = IIf(I = Coutstg.Length - 1, True, False)
                            Days = IntrstCal(Handle, MArr(SNo), D_PARTY, Coutstg(I), PrnFlag, , RScope, CAmt, IntArr, Tarr)
                            PDays += Days
                        Next
                        TotDay += PDays
                        CAmt = New ArrayList

                        PrnStr = Padr(GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " &
                                              Val(MArr(SNo)), True), 35, " "c)

                        PrnStr = PrnStr + Space(2)

                        ' A positive total goes into the receive column right after the name; zero
                        ' or negative is pushed right past that column and preceded by a dash,
                        ' landing in the payment column.
                        If PDays > 0 Then
                            PrnStr = PrnStr + Transform(Math.Abs(PDays), "9999999999.99")
                            CumIntRec = CumIntRec + Math.Abs(PDays)
                        Else

                            PrnStr = PrnStr + Space(12)
                            PrnStr = PrnStr + "-"
                            PrnStr = PrnStr + Space(2)
                            PrnStr = PrnStr + Transform(Math.Abs(PDays), "9999999999.99")
                            CumIntPay = CumIntPay + Math.Abs(PDays)
                        End If

                        PrintLine(Handle, PrnStr)
                        Crow = Crow + 1

                        ' After 58 printed rows a rule and page break are sent, Crow restarts at
                        ' 1, Page increases, and the heading is printed again, so these shared
                        ' counters carry across calls.
                        If Crow > 58 Then
                            PrintLine(Handle, Replicate("Ä", 65))
                            PrintLine(Handle, DOSPAGEBREAK)
                            Crow = 1
                            Page = Page + 1
                            PrnIntHead(Handle, Crow, Page)
                        End If
                    Else
                        If Coutstg.Length > 1 Then   'to get details of pending int of party
                            ' RScope is passed as the literal 1 here, and no row list or Uarr goes
                            ' along, so only the returned amount is used.
                            Days = IntrstCal(Handle, MArr(SNo), D_PARTY, Coutstg, PrnFlag, , 1)
                            TotDay += Days

                            PrnStr = Padr(GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " &
                                                  Val(MArr(SNo)), True), 35, " "c)

                            PrnStr = PrnStr + Space(2)

                            If Days > 0 Then
                                PrnStr = PrnStr + Transform(Math.Abs(Days), "9999999999.99")
                                CumIntRec = CumIntRec + Math.Abs(Days)
                            Else

                                PrnStr = PrnStr + Space(12)
                                PrnStr = PrnStr + "-"
                                PrnStr = PrnStr + Space(2)
                                PrnStr = PrnStr + Transform(Math.Abs(Days), "9999999999.99")
                                CumIntPay = CumIntPay + Math.Abs(Days)
                            End If

                            PrintLine(Handle, PrnStr)
                            Crow = Crow + 1

                            If Crow > 58 Then
                                PrintLine(Handle, Replicate("_", 65))
                                PrintLine(Handle, DOSPAGEBREAK)
                                Crow = 1
                                Page = Page + 1
                                PrnIntHead(Handle, Crow, Page)
                            End If
                        End If
                    End If


                    DisposeCmd(structY.Cmd, structY.Dr)
                Next

                ' The footer prints a rule, the two column sums aligned under their columns, then
                ' the net annual amount with its direction, each separated by rules.
                PrintLine(Handle, Replicate("_", 65))
                Crow = Crow + 1

                PrnStr = Space(35)
                PrnStr = PrnStr + Space(2)
                PrnStr = PrnStr + Transform(CumIntRec, "9999999999.99")
                PrnStr = PrnStr + Space(2)
                PrnStr = PrnStr + Transform(CumIntPay, "9999999999.99")
                PrintLine(Handle, PrnStr)
                PrintLine(Handle, Replicate("_", 65))
                PrnStr = "Annual Interest Amount : "
                PrnStr = PrnStr + Transform(Math.Abs(TotDay), "9999999999.99")
                PrnStr = PrnStr + (" (" + IIf(TotDay > 0, "receive", "payment") + ")")
                PrintLine(Handle, PrnStr)
                PrintLine(Handle, Replicate("_", 65))

                PrintLine(Handle, DOSPAGEBREAK)
            Else

                'DETAIL REPORT
                Dim Ledger_ As Object = New Object(9) {}

                ' Ledger_ holds the heading lines IntrstCal receives for the detail print; slot 0
                ' is never set, and slots 7 and 8 are the two column title rows.
                Ledger_(7) = "Tran.         Current  From    To            Holding             Interest      Interest"
                Ledger_(8) = "Date           Amount  Date    Date           Amount  Days        Receive       Payment"
                ' The width of the second title row sets the centring width for every heading line
                ' and becomes the value returned.
                DispStr = Len(Ledger_(8))

                ' With double-width codes the company name uses half the width, since each
                ' character prints twice as wide.
                If DwidthOn <> "" Then
                    Ledger_(1) = DwidthOn & Padc(Upper(CompArr(CNAME)), DispStr / 2) & DwidthOff
                Else
                    Ledger_(1) = Padc(Upper(CompArr(CNAME)), DispStr)
                End If

                Ledger_(2) = Padc("INTEREST CALCULATION", DispStr)
                Ledger_(3) = Padc("Report On " & dtoc(DateToday, True) & " For " & dtoc(StDate, True) & " - " & dtoc(NdDate, True), DispStr)
                Ledger_(4) = Padc(" ", DispStr)
                Ledger_(5) = " "
                Ledger_(6) = Replicate("_", DispStr)
                Ledger_(9) = Replicate("_", DispStr)


                For SNo = 1 To MArr.Length - 1

                    structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM Ledger WHERE DbAcc = " & Val(MArr(SNo)) & _
                                                         " ORDER BY (DATE)", structY.Con)
                    structY.Dr = structY.Cmd.ExecuteReader

                    Coutstg = GenCombInt(MArr(SNo), D_PARTY, RType)

                    If chkCumm.Checked = True Then
                        ' One list per party is shared by that party's slices, and each returned
                        ' amount goes straight into the grand total.
                        Dim CumArr As New ArrayList
                        For I As Integer = 0 To Coutstg.Length - 1
                            Tarr(2) = IIf(I = Coutstg.Length - 1, True, False)
                            TotDay += IntrstCal(Handle, MArr(SNo), D_PARTY, Coutstg(I), PrnFlag, Ledger_, RScope, CumArr, , Tarr)
                        Next
                    Else
                        If Coutstg.Length > 1 Then   'to get details of pending int of party
                            Days = IntrstCal(Handle, MArr(SNo), D_PARTY, Coutstg, PrnFlag, Ledger_, 1)
                            TotDay += Days
                        End If
                    End If

                    DisposeCmd(structY.Cmd, structY.Dr)
                Next

                ' The grand total line is printed only in cumulative mode; the non-cumulative
                ' detail ends after the last party.
                If chkCumm.Checked = True Then
                    PrnStr = "Annual Interest Amount : "
                    PrnStr = PrnStr + Transform(Math.Abs(TotDay), "9999999999.99")
                    PrnStr = PrnStr + (" (" + IIf(TotDay > 0, "receive", "payment") + ")")
                    PrintLine(Handle, PrnStr)
                End If

            End If
        End If

        ' Labels on the form show the grand total with its direction, whatever output path was
        ' taken; a total of 0 is shown as payable.
        LblIntrTot.Text = "Annual Interest " & IIf(TotDay > 0, "receivable", "payable")

        LblTotal.Text = Transform(Math.Abs(TotDay), "9999999999.99")

        Return DispStr
    End Function

End Class

End Namespace
