' Renders a trading, profit and loss or balance-sheet statement in one of three layouts chosen by
' RView, either as an HTML report or as fixed-width text lines. When PrintOpt.RdSpec is checked,
' it reads an HTML template into the shared filestr, gathers Dg's rows into placeholder/value
' arrays and hands them to PrintReportArr. Otherwise it builds dash rule lines and a header block
' in BLineArr, then writes debit and credit columns side by side through PrintLine, starting a new
' page after a fixed line count. Headings come from the shared Flag, while balance signs and zero
' tests follow the RFlg parameter.
Namespace ValriLio
Partial Public Class RTRPLBS
    Inherits System.Windows.Forms.Form

#Region "Of Print Function"
    ''' <summary>
    ''' Returns the text width in characters of the rule line the layout used, so callers can size
    ''' other output to match. The HTML branch never assigns TotWidth, so it returns 0 there. DbArr
    ''' and CrArr are changed in place in the two-column text layout.
    ''' </summary>
    Public Function PrintPTArr(Handle, ByVal RView, ByVal DepLev, ByVal DbArr, ByVal CrArr, ByVal DbTot, ByVal CrTot, ByVal RFlg)
        Dim Abst, PTArr(2), FPrintLine, MPrintLine, CompAdd, MainStr
        Dim TotWidth As Double = 00
        Dim PCnt = 1, PageCnt = 1, TotBlnk, I, ChekNo, TH
        Dim BLineArr As Object = New Object(8) {}
        Dim J As Integer

        MainStr = ""

        ' The HTML path takes all its data from Dg's rows and ignores DbArr, CrArr, the totals and
        ' DepLev. The text path works only from the passed arrays.
        If PrintOpt.RdSpec.Checked Then
            If RView = 3 Then
                'Unique 3 Colomn Detailed Report For Balance Sheet
                filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\ACCDBLDET.Html")

                Dim PrintedArray As New ArrayList
                Dim MasterArr As New ArrayList

                ' ColSetArr gets SetArr.Length slots plus one: SetArr(5) has 6 elements, so
                ' ColSetArr has 7. Slot 0 takes the row list, and slots 1 to 6 take the template
                ' tokens for the column cells.
                Dim SetArr(5)
                Dim ColSetArr(SetArr.Length)
                ColSetArr(1) = "?dbacc?"
                ColSetArr(2) = "?dbamt1?"
                ColSetArr(3) = "?dbamt?"
                ColSetArr(4) = "?cracc?"
                ColSetArr(5) = "?cramt1?"
                ColSetArr(6) = "?cramt?"

                ' MasterArr collects placeholder/value pairs for the template. SetReportHead adds
                ' the heading for the statement type, then "?db?" and "?cr?" carry the two side
                ' captions from SetupArr.
                Select Case Flag

                    Case TRADING
                        RPSREG.SetReportHead(MasterArr, SetupArr(STTITLE), True, "", False, False)
                        MasterArr.Add(New Object() {"?db?", SetupArr(STRDEBIT)})
                        MasterArr.Add(New Object() {"?cr?", SetupArr(STRCREDIT)})
                    Case PROLOSS
                        RPSREG.SetReportHead(MasterArr, SetupArr(SPTITLE), True, "", False, False)
                        MasterArr.Add(New Object() {"?db?", SetupArr(SEXPENSE)})
                        MasterArr.Add(New Object() {"?cr?", SetupArr(SINCOME)})
                    Case BLSHEET
                        RPSREG.SetReportHead(MasterArr, SetupArr(SBTITLE), True, "", False, False)
                        MasterArr.Add(New Object() {"?db?", SetupArr(SLIABILITY)})
                        MasterArr.Add(New Object() {"?cr?", SetupArr(SASSET)})
                End Select

                ' Each row becomes one array: debit description and two debit amounts, credit
                ' description and two credit amounts, then the debit and credit type values. The
                ' arrays hold two more elements than there are cell tokens.
                For I = 0 To Dg.RowCount - 1
                    ReDim SetArr(SetArr.Length - 1)
                    'CodeDesc,Debit,Credit
                    ReDim SetArr(7)

                    If IsNothing(Dg.Item("DgDebDes", I).Value) = True Then
                        SetArr(0) = ""
                    Else

                        ' Each space in the cell text is replaced with HtmlSpace(1), and Nothing
                        ' cells become empty strings. The two-column and single-column layouts use
                        ' HtmlSpace(2) instead.
                        SetArr(0) = Replace(Dg.Item("DgDebDes", I).Value, " ", HtmlSpace(1))
                    End If

                    'Customer Amount Deb
                    If IsNothing(Dg.Item("DgDebAmt", I).Value) = True Then
                        SetArr(1) = ""
                    Else
                        SetArr(1) = Replace(Dg.Item("DgDebAmt", I).Value, " ", HtmlSpace(1))
                    End If

                    'Customer Amount Deb
                    If IsNothing(Dg.Item("DgDebAmt1", I).Value) = True Then
                        SetArr(2) = ""
                    Else
                        SetArr(2) = Replace(Dg.Item("DgDebAmt1", I).Value, " ", HtmlSpace(1))
                    End If

                    'Customer Des Cred
                    If IsNothing(Dg.Item("DgCredDes", I).Value) = True Then
                        SetArr(3) = ""
                    Else
                        SetArr(3) = Replace(Dg.Item("DgCredDes", I).Value, " ", HtmlSpace(1))
                    End If

                    'Customer Amount Cred
                    If IsNothing(Dg.Item("DgCredAmt", I).Value) = True Then
                        SetArr(4) = ""
                    Else
                        SetArr(4) = Replace(Dg.Item("DgCredAmt", I).Value, " ", HtmlSpace(1))
                    End If

                    'Customer Amount Cred
                    If IsNothing(Dg.Item("DgCredAmt1", I).Value) = True Then
                        SetArr(5) = ""
                    Else
                        SetArr(5) = Replace(Dg.Item("DgCredAmt1", I).Value, " ", HtmlSpace(1))
                    End If

                    'Customer Type Deb
                    SetArr(6) = Dg.Item("DgDebType", I).Value

                    'Customer Type Cred
                    SetArr(7) = Dg.Item("DgCredType", I).Value

                    PrintedArray.Add(SetArr)
                Next

                ColSetArr(0) = PrintedArray
                ' Array.Clone makes a shallow copy, so the copy still points at the same
                ' PrintedArray list of row arrays. The "STDREC1" key groups the rows with their
                ' column tokens for PrintReportArr.
                MasterArr.Add(New Object() {"STDREC1", ColSetArr.Clone})
                PrintedArray = New ArrayList

                ' PrintReportArr receives the template text and the placeholder pairs and returns
                ' the filled report, which replaces filestr.
                filestr = PrintReportArr(MasterArr, filestr, False)

            ElseIf RView = 2 Then
                'Grouped Summarized Report For Balance Sheet With 2 Colomns
                filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\ACCDBLSUM.Html")

                Dim PrintedArray As New ArrayList
                Dim MasterArr As New ArrayList

                ' SetArr(3) has 4 elements, so ColSetArr has 5 slots: the row list plus four
                ' tokens, one account and one amount per side.
                Dim SetArr(3)
                Dim ColSetArr(SetArr.Length)
                ColSetArr(1) = "?dbacc?"
                ColSetArr(2) = "?dbamt?"
                ColSetArr(3) = "?cracc?"
                ColSetArr(4) = "?cramt?"

                Select Case Flag

                    Case TRADING
                        RPSREG.SetReportHead(MasterArr, SetupArr(STTITLE), True, "", False, False)
                        MasterArr.Add(New Object() {"?db?", SetupArr(STRDEBIT)})
                        MasterArr.Add(New Object() {"?cr?", SetupArr(STRCREDIT)})
                    Case PROLOSS
                        RPSREG.SetReportHead(MasterArr, SetupArr(SPTITLE), True, "", False, False)
                        MasterArr.Add(New Object() {"?db?", SetupArr(SEXPENSE)})
                        MasterArr.Add(New Object() {"?cr?", SetupArr(SINCOME)})
                    Case BLSHEET
                        RPSREG.SetReportHead(MasterArr, SetupArr(SBTITLE), True, "", False, False)
                        MasterArr.Add(New Object() {"?db?", SetupArr(SLIABILITY)})
                        MasterArr.Add(New Object() {"?cr?", SetupArr(SASSET)})
                End Select

                ' Each row holds one description and one amount per side, then the two type
                ' values, in six elements.
                For I = 0 To Dg.RowCount - 1
                    ReDim SetArr(SetArr.Length - 1)
                    'CodeDesc,Debit,Credit
                    ReDim SetArr(5)

                    If IsNothing(Dg.Item("DgDebDes", I).Value) = True Then
                        SetArr(0) = ""
                    Else

                        SetArr(0) = Replace(Dg.Item("DgDebDes", I).Value, " ", HtmlSpace(2))
                    End If

                    'Customer Amount Deb
                    If IsNothing(Dg.Item("DgDebAmt", I).Value) = True Then
                        SetArr(1) = ""
                    Else
                        SetArr(1) = Replace(Dg.Item("DgDebAmt", I).Value, " ", HtmlSpace(2))
                    End If

                    'Customer Des Cred
                    If IsNothing(Dg.Item("DgCredDes", I).Value) = True Then
                        SetArr(2) = ""
                    Else
                        SetArr(2) = Replace(Dg.Item("DgCredDes", I).Value, " ", HtmlSpace(2))
                    End If

                    'Customer Amount Cred
                    If IsNothing(Dg.Item("DgCredAmt", I).Value) = True Then
                        SetArr(3) = ""
                    Else
                        SetArr(3) = Replace(Dg.Item("DgCredAmt", I).Value, " ", HtmlSpace(2))
                    End If

                    'Customer Type Deb
                    SetArr(4) = Dg.Item("DgDebType", I).Value

                    'Customer Type Cred
                    SetArr(5) = Dg.Item("DgCredType", I).Value

                    PrintedArray.Add(SetArr)
                Next

                ColSetArr(0) = PrintedArray
                MasterArr.Add(New Object() {"STDREC1", ColSetArr.Clone})
                PrintedArray = New ArrayList
                ' The filled two-column report replaces filestr in the same way as the detailed
                ' layout.
                filestr = PrintReportArr(MasterArr, filestr, False)
            Else
                filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\ACCSTD.Html")

                Dim PrintedArray As New ArrayList
                Dim MasterArr As New ArrayList

                ' SetArr(2) has 3 elements, so ColSetArr has 4 slots: the row list plus the
                ' account and two amount tokens for the single list.
                Dim SetArr(2)
                Dim ColSetArr(SetArr.Length)
                ColSetArr(1) = "?acc?"
                ColSetArr(2) = "?amt2?"
                ColSetArr(3) = "?amt1?"


                ' This single-list layout adds only the report heading to MasterArr, with no side
                ' captions.
                Select Case Flag

                    Case TRADING
                        RPSREG.SetReportHead(MasterArr, SetupArr(STTITLE), True, "", False, False)
                    Case PROLOSS
                        RPSREG.SetReportHead(MasterArr, SetupArr(SPTITLE), True, "", False, False)
                    Case BLSHEET
                        RPSREG.SetReportHead(MasterArr, SetupArr(SBTITLE), True, "", False, False)
                End Select

                ' Only the debit-side columns of Dg are read here. Each row holds description, two
                ' amounts and type in four elements.
                For I = 0 To Dg.RowCount - 1
                    ReDim SetArr(SetArr.Length - 1)
                    'CodeDesc,Debit,Credit
                    ReDim SetArr(3)

                    If IsNothing(Dg.Item("DgDebDes", I).Value) = True Then
                        SetArr(0) = ""
                    Else
                        SetArr(0) = Replace(Dg.Item("DgDebDes", I).Value, " ", HtmlSpace(2))
                    End If

                    'Customer Amount
                    If IsNothing(Dg.Item("DgDebAmt", I).Value) = True Then
                        SetArr(1) = ""
                    Else
                        SetArr(1) = Replace(Dg.Item("DgDebAmt", I).Value, " ", HtmlSpace(2))
                    End If

                    'Customer Amount
                    If IsNothing(Dg.Item("DgDebAmt1", I).Value) = True Then
                        SetArr(2) = ""
                    Else
                        SetArr(2) = Replace(Dg.Item("DgDebAmt1", I).Value, " ", HtmlSpace(2))
                    End If

                    'Customer Type
                    SetArr(3) = Dg.Item("DgDebType", I).Value

                    PrintedArray.Add(SetArr)
                Next

                ColSetArr(0) = PrintedArray
                MasterArr.Add(New Object() {"STDREC1", ColSetArr.Clone})
                PrintedArray = New ArrayList
                filestr = PrintReportArr(MasterArr, filestr, False)

            End If

        Else

            If RView = 3 Then
                ' The column width grows by 6 for each depth level. With DepLev = 2, Abst = 36 + 6
                ' + 6 - 3 + 11 = 56.
                Abst = 36 + DepLev * 3 + DepLev * 3 - 3 + 11
                FPrintLine = Replicate("-", Abst)
                FPrintLine = FPrintLine + "+"

                FPrintLine = FPrintLine + Replicate("-", 11)

                ' Each half of the rule is Abst dashes, "+", then 11 dashes. Joined with "+-", the
                ' line for DepLev = 2 is 68 + 2 + 68 = 138 characters.
                FPrintLine = FPrintLine + "+-" + FPrintLine

                MPrintLine = Replicate("-", Abst)
                MPrintLine = MPrintLine + "+"

                MPrintLine = MPrintLine + Replicate("-", 11)

                ' MPrintLine repeats the same shape. It closes the table at each page end and
                ' above the totals.
                MPrintLine = MPrintLine + "+-" + MPrintLine

                TotWidth = Len(FPrintLine)

                If DwidthOn <> "" And DwidthOff <> "" Then
                    ' When both double-width codes are set, the company name is centred in half
                    ' the width, 69 for a 138-character line. Otherwise it uses the full width.
                    ' The address, city and PIN lines are always centred at full width.
                    BLineArr(1) = Boldon & DwidthOn & Padc(Upper(AllTrim(CompArr(CNAME))), TotWidth / 2) & DwidthOff & BoldOff
                Else
                    BLineArr(1) = Boldon & Padc(Upper(AllTrim(CompArr(CNAME))), TotWidth) & BoldOff
                End If
                BLineArr(2) = Padc(AllTrim(CompArr(CADD1)), TotWidth)
                BLineArr(3) = Padc(AllTrim(CompArr(CADD2)) & ", " & AllTrim(CompArr(CAREA)), TotWidth)
                BLineArr(4) = Padc(AllTrim(CompArr(CCITY)) & "  " & AllTrim(CompArr(CPIN)), TotWidth)
                BLineArr(5) = Padc(" ", TotWidth)
                Select Case Flag

                    Case TRADING
                        BLineArr(6) = Boldon & Padc("TRADING ACCOUNT", Len(FPrintLine)) & BoldOff
                        ' The gap is the line width minus the combined length of both captions, so
                        ' the caption row equals the rule length. For 138: 5 + 127 + 6 for
                        ' DEBIT/CREDIT, 7 + 125 + 6 for EXPENSE/INCOME, and 11 + 121 + 6 for
                        ' LIABILITIES/ASSETS.
                        BLineArr(8) = "DEBIT" & Space(Len(FPrintLine) - 11) & "CREDIT"
                    Case PROLOSS
                        BLineArr(6) = Boldon & Padc("PROFIT & LOSS ACCOUNT", Len(FPrintLine)) & BoldOff
                        BLineArr(8) = "EXPENSE" & Space(Len(FPrintLine) - 13) & "INCOME"
                    Case BLSHEET
                        BLineArr(6) = Boldon & Padc("BALANCE SHEET", Len(FPrintLine)) & BoldOff
                        BLineArr(8) = "LIABILITIES" & Space(Len(FPrintLine) - 17) & "ASSETS"
                End Select

                BLineArr(7) = Padc(dtoc(StDate, True) + " - " + dtoc(NdDate, True), Len(FPrintLine))

                ' Each side starts as a one-element array. AddFrSubArr appends formatted lines to
                ' it, advancing J, and J is reset to 0 before the credit side. The final flag is
                ' True for the debit side on a balance sheet and True for the credit side
                ' otherwise.
                PTArr(1) = New Object(0) {}
                PTArr(2) = New Object(0) {}
                J = 0
                If DbArr.Count > 0 Then
                    AddFrSubArr(DbArr, J, PTArr(1), DepLev, 3, IIf(RFlg = BLSHEET, True, False))
                End If
                J = 0
                If CrArr.Count > 0 Then
                    AddFrSubArr(CrArr, J, PTArr(2), DepLev, 3, IIf(RFlg = BLSHEET, False, True))
                End If

                ' The longer side sets the number of table rows. If both sides are empty, nothing
                ' is printed at all.
                TotBlnk = Math.Max(PTArr(1).Length, PTArr(2).Length)
                If TotBlnk > 0 Then
                    ' PCnt counts lines on the current page. PrintArray writes the header block
                    ' and advances PCnt, and the rule line adds one more.
                    PrintArray(BLineArr, PCnt)
                    PrintLine(Handle, FPrintLine)
                    PCnt += 1
                    ' Reading starts at index 1 because index 0 is the element created before
                    ' AddFrSubArr ran.
                    For I = 1 To TotBlnk - 1
                        If PTArr(1).Length - 1 >= I Then
                            CompAdd = PTArr(1)(I)
                        Else
                            ' When one side has run out, blanks of width Abst, a bar and 11 blanks
                            ' keep the other column aligned under the rule's "+" positions.
                            CompAdd = Space(Abst)
                            CompAdd = CompAdd + "|"
                            CompAdd = CompAdd + Space(11)
                        End If

                        CompAdd = CompAdd + "| "
                        If PTArr(2).Length - 1 >= I Then
                            CompAdd = CompAdd + PTArr(2)(I)
                        Else
                            CompAdd = CompAdd + Space(Abst)
                            CompAdd = CompAdd + "|"
                            CompAdd = CompAdd + Space(11)
                        End If

                        PrintLine(Handle, CompAdd)
                        PCnt += 1
                        ' After 58 lines the page is closed with the rule, a page number and
                        ' DOSPAGEBREAK. The counter then restarts at 1, and the header and rule
                        ' are reprinted on the new page.
                        If PCnt > 58 Then
                            PrintLine(Handle, MPrintLine)
                            PrintLine(Handle, "Page : " + Transform(PageCnt, "99"))
                            PrintLine(Handle, DOSPAGEBREAK)
                            PCnt = 1
                            PageCnt = PageCnt + 1
                            PrintLine(Handle, " ")
                            PrintArray(BLineArr, PCnt)
                            PrintLine(Handle, FPrintLine)
                            PCnt += 1
                        End If
                    Next
                    PrintLine(Handle, MPrintLine)
                    PCnt += 1
                    ' The totals row prints absolute values, so a negative total appears without
                    ' its sign. Each amount is placed after Abst - 1 blanks.
                    MainStr = Space(Abst - 1)

                    MainStr = MainStr + Transform(Math.Abs(DbTot), "9999999999.99")
                    MainStr = MainStr + "  "

                    MainStr = MainStr + Space(Abst - 1)

                    MainStr = MainStr + Transform(Math.Abs(CrTot), "9999999999.99")
                    PrintLine(Handle, MainStr)
                    PCnt += 1
                    PrintLine(Handle, Replicate("-", Len(MPrintLine)))
                    PCnt += 1
                    ' A page number is printed on the last page only when the report ran onto more
                    ' than one page. Single-page reports carry no page number.
                    If PageCnt > 1 Then
                        PrintLine(Handle, "Page : " + Transform(PageCnt, "99"))
                    End If
                End If

            ElseIf RView = 2 Then

                ' Here Abst is the 35-dash text itself, not a number. Each half is 35 + "+" + 13 =
                ' 49 characters, and joined with "+" the rule is 99 characters wide.
                Abst = Replicate("-", 35)
                FPrintLine = Abst + "+"

                FPrintLine = FPrintLine + Replicate("-", 13)

                FPrintLine = FPrintLine + "+" + FPrintLine

                MPrintLine = Replicate("-", 35)
                MPrintLine = MPrintLine + "+"

                MPrintLine = MPrintLine + Replicate("-", 13)

                MPrintLine = MPrintLine + "+" + MPrintLine

                TotWidth = Len(FPrintLine)

                If DwidthOn <> "" And DwidthOff <> "" Then
                    BLineArr(1) = Boldon & DwidthOn & Padc(Upper(AllTrim(CompArr(CNAME))), TotWidth / 2) & DwidthOff & BoldOff
                Else
                    BLineArr(1) = Boldon & Padc(Upper(AllTrim(CompArr(CNAME))), TotWidth) & BoldOff
                End If
                BLineArr(2) = Padc(AllTrim(CompArr(CADD1)), TotWidth)
                BLineArr(3) = Padc(AllTrim(CompArr(CADD2)) & ", " & AllTrim(CompArr(CAREA)), TotWidth)
                BLineArr(4) = Padc(AllTrim(CompArr(CCITY)) & " " & AllTrim(CompArr(CPIN)), TotWidth)
                BLineArr(5) = Padc(" ", TotWidth)
                Select Case Flag

                    Case TRADING
                        BLineArr(6) = Boldon & Padc("TRADING ACCOUNT", Len(FPrintLine)) & BoldOff
                        BLineArr(8) = "DEBIT" & Space(Len(FPrintLine) - 11) & "CREDIT"
                    Case PROLOSS
                        BLineArr(6) = Boldon & Padc("PROFIT & LOSS ACCOUNT", Len(FPrintLine)) & BoldOff
                        BLineArr(8) = "EXPENSE" & Space(Len(FPrintLine) - 13) & "INCOME"
                    Case BLSHEET
                        BLineArr(6) = Boldon & Padc("BALANCE SHEET", Len(FPrintLine)) & BoldOff
                        BLineArr(8) = "LIABILITIES" & Space(Len(FPrintLine) - 17) & "ASSETS"
                End Select

                BLineArr(7) = Padc(dtoc(StDate, True) + " - " + dtoc(NdDate, True), Len(FPrintLine))
                ' TotBlnk is fixed before zero-balance entries are removed inside the loop. Later
                ' passes can therefore find both sides empty, and that case is handled through
                ' ChekNo.
                TotBlnk = Math.Max(DbArr.Count, CrArr.Count)
                If TotBlnk > 0 Then
                    PrintArray(BLineArr, PCnt)
                    PrintLine(Handle, FPrintLine)
                    PCnt += 1


                    ' ChekNo tracks the row's blank sides: 0 means the debit side was filled, 1
                    ' means only the debit side is blank, and 2 means both sides are blank, so the
                    ' line is skipped.
                    For I = 0 To TotBlnk - 1
                        ChekNo = 0.0
                        MainStr = ""
                        'Described For Avoid Grping 0 Balance Accounts
                        While DbArr.Count - 1 >= I AndAlso (IIf(RFlg = BLSHEET, DbArr(I)(CLBAL) = 0.0, DbArr(I)(DBBAL) = 0.0))
                            DbArr.RemoveAt(I)
                        End While

                        If DbArr.Count - 1 >= I AndAlso (IIf(RFlg = BLSHEET, DbArr(I)(CLBAL) <> 0.0, DbArr(I)(DBBAL) <> 0.0)) Then
                            ' TYPE selects the label source. With 0 the SRNO value itself is
                            ' printed, with 1 the name comes from ACCOUNT and with 2 from PARTY.
                            ' Each label is padded to 35 characters to fill the column.
                            TH = DbArr(I)(TYPE)
                            If TH = 0 Then
                                MainStr = Padr(DbArr(I)(SRNO), 35, " ")
                            ElseIf TH = 1 Then
                                MainStr = Padr(GetValue(structC.Con, "SELECT NAME FROM ACCOUNT WHERE SRNO = " & Val(DbArr(I)(SRNO)), True), 35, " ")
                            ElseIf TH = 2 Then
                                MainStr = Padr(GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & Val(DbArr(I)(SRNO)), True), 35, " ")
                            End If
                            MainStr = MainStr + "|"

                            ' The printed amount is always CLBAL, with its sign flipped on the
                            ' debit side of a balance sheet. For other statements the credit side
                            ' is flipped instead.
                            If RFlg = BLSHEET Then
                                MainStr = MainStr + Transform(-DbArr(I)(CLBAL), "9999999999.99")
                            Else
                                MainStr = MainStr + Transform(DbArr(I)(CLBAL), "9999999999.99")
                            End If

                        Else
                            ChekNo = 1
                            MainStr = Space(35)
                            MainStr = MainStr + "|"
                            MainStr = MainStr + Space(13)
                        End If


                        MainStr = MainStr + "|"

                        ' Zero credit entries are dropped the same way, testing CLBAL for balance
                        ' sheets and CRBAL otherwise.
                        While CrArr.Count - 1 >= I AndAlso (IIf(RFlg = BLSHEET, CrArr(I)(CLBAL) = 0.0, CrArr(I)(CRBAL) = 0.0))
                            CrArr.RemoveAt(I)
                        End While


                        If CrArr.Count - 1 >= I Then
                            Dim Marka As Object

                            Marka = CrArr(I)(TYPE)
                            If Marka = 0 Then
                                MainStr = MainStr + Padr(CrArr(I)(SRNO), 35, " ")
                            ElseIf Marka = 1 Then
                                MainStr = MainStr + Padr(GetValue(structC.Con, "SELECT NAME FROM ACCOUNT WHERE SRNO = " & Val(CrArr(I)(SRNO)), True), 35, " ")
                            ElseIf Marka = 2 Then
                                MainStr = MainStr + Padr(GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & Val(CrArr(I)(SRNO)), True), 35, " ")
                            End If

                            MainStr = MainStr + "|"

                            If RFlg = BLSHEET Then
                                MainStr = MainStr + Transform(CrArr(I)(CLBAL), "9999999999.99")
                            Else
                                MainStr = MainStr + Transform(-CrArr(I)(CLBAL), "9999999999.99")
                            End If
                        Else
                            ' ChekNo becomes 2 only when the debit side was already blank, which
                            ' marks a row with nothing on either side. A blank credit next to a
                            ' filled debit still prints.
                            ChekNo = IIf(ChekNo = 1, 2, 0.0)
                            MainStr = MainStr + Space(35)

                            MainStr = MainStr + "|"

                            MainStr = MainStr + Space(13)
                        End If

                        If ChekNo <> 2 Then
                            PrintLine(Handle, MainStr)
                            PCnt += 1
                        End If
                        ' The page check runs even when the line was skipped. It uses the same
                        ' 58-line limit and header reprint as the detailed layout.
                        If PCnt > 58 Then
                            PrintLine(Handle, MPrintLine)
                            PrintLine(Handle, "Page : " + Transform(PageCnt, "99"))
                            PrintLine(Handle, DOSPAGEBREAK)
                            PCnt = 1
                            PageCnt = PageCnt + 1
                            PrintLine(Handle, " ")
                            PrintArray(BLineArr, PCnt)
                            PrintLine(Handle, FPrintLine)
                            PCnt += 1
                        End If
                    Next
                    PrintLine(Handle, MPrintLine)
                    PCnt += 1
                    MainStr = Space(35)

                    ' The totals use a 14-character picture, one wider than the amounts in the
                    ' rows. Both print as absolute values.
                    MainStr = MainStr + Transform(Math.Abs(DbTot), "99999999999.99")
                    MainStr = MainStr + " "

                    MainStr = MainStr + Space(35)

                    MainStr = MainStr + Transform(Math.Abs(CrTot), "99999999999.99")

                    PrintLine(Handle, MainStr)
                    PCnt += 1
                    PrintLine(Handle, Replicate("-", Len(MPrintLine)))
                    PCnt += 1
                    If PageCnt > 1 Then
                        PrintLine(Handle, "Page : " + Transform(PageCnt, "99"))
                    End If
                End If
            Else

                ' The list layout has no columns. The 77-dash Abst serves as both the width and
                ' the rule line.
                Abst = Replicate("-", 77)
                TotWidth = Len(Abst)

                If DwidthOn <> "" And DwidthOff <> "" Then
                    BLineArr(1) = Boldon & DwidthOn & Padc(Upper(AllTrim(CompArr(CNAME))), TotWidth / 2) & DwidthOff & BoldOff
                Else
                    BLineArr(1) = Boldon & Padc(Upper(AllTrim(CompArr(CNAME))), TotWidth) & BoldOff
                End If
                BLineArr(2) = Padc(AllTrim(CompArr(CADD1)), TotWidth)
                BLineArr(3) = Padc(AllTrim(CompArr(CADD2)) & ", " & AllTrim(CompArr(CAREA)), TotWidth)
                BLineArr(4) = Padc(AllTrim(CompArr(CCITY)) & " " & AllTrim(CompArr(CPIN)), TotWidth)
                BLineArr(5) = Padc(" ", TotWidth)

                Select Case Flag

                    Case TRADING
                        BLineArr(6) = Boldon & Padc("TRADING ACCOUNT", Len(Abst)) & BoldOff
                    Case PROLOSS
                        BLineArr(6) = Boldon & Padc("PROFIT & LOSS ACCOUNT", Len(Abst)) & BoldOff
                    Case BLSHEET
                        BLineArr(6) = Boldon & Padc("BALANCE SHEET", Len(Abst)) & BoldOff
                End Select
                BLineArr(7) = Padc(dtoc(StDate, True) + " - " + dtoc(NdDate, True), Len(Abst))
                ' The caption row is left empty because this layout has no sides.
                BLineArr(8) = ""

                ' Only DbArr is printed here, one CODE value per line padded to 77 characters.
                ' CrArr and both totals are ignored.
                If DbArr.Count > 0 Then
                    PrintArray(BLineArr, PCnt)
                    For I = 0 To DbArr.Count - 1
                        PrintLine(Handle, Padr(DbArr(I)(CODE), Len(Abst), " "))
                        PCnt += 1
                        ' This layout allows 75 lines per page before the page is closed and the
                        ' header is reprinted.
                        If PCnt > 75 Then
                            PrintLine(Handle, Abst)
                            PrintLine(Handle, "Page : " + Transform(PageCnt, "99"))
                            PrintLine(Handle, DOSPAGEBREAK)
                            PCnt = 1
                            PageCnt = PageCnt + 1
                            PrintLine(Handle, " ")
                            PrintArray(BLineArr, PCnt)
                            PrintLine(Handle, Abst)
                            PCnt += 1
                        End If
                    Next
                    If PageCnt > 1 Then
                        PrintLine(Handle, "Page : " + Transform(PageCnt, "99"))
                    End If
                End If
            End If
        End If
        ' TotWidth is 138 for DepLev = 2 in the detailed layout, 99 in the two-column layout, 77
        ' in the list layout and 0 after HTML output.
        Return TotWidth
    End Function
#End Region
End Class
End Namespace
