' Builds the stock reports from the form's controls: it reads the date range, the report type and
' the goods and party picks, then either fills an HTML template or prints plain text lines. On the
' template route each report is an HDRROW list of placeholder/value pairs; a record list (PSREC)
' inside it holds one object array per row, and PrintReportArr merges the list into the template
' text held in filestr. Goods detail, lot-wise and non-summary closing stock go to SpecPrnPagSRegs
' or PrnPagSRegs. The other reports read subgoods or gooddet through shared command and reader
' fields, and each reader is closed with Tool.DisposeCmd once its rows are read.
Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class RSTKREG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks one report from RegFlag and the print option, then produces it. It always returns
    ''' True, so the caller cannot tell from the result whether a report failed.
    ''' </summary>
    Public Function R_StkReg()
        Dim e, f, i
        Dim argvA(2)
        Dim GoodsID(1) As Double
        Dim CompID(1) As Double
        Dim PartyID(1) As Double
        Dim total, Ci, v, TotAmt, n, Wdth
        Dim OpBaln = Nothing
        Dim Ei As Integer

        ' argvA(0) is left unused. Index 1 holds the from-date and index 2 the to-date, both in
        ' save format. The gooddet filter and the delegated printers take them in that order.
        argvA(1) = DtFrom.SetDateInSaveFormat
        argvA(2) = DtTo.SetDateInSaveFormat
        ' Maps the report radio buttons to RegFlag: I/O register 1, summary 2, summary with
        ' breakup 3, goods stock detail 4, lot-wise 5, closing stock 6. If none is checked it
        ' falls back to 1.
        Dim RegFlag = IIf(RdGIOReg.Checked, 1, IIf(RdStkSumm.Checked, 2, IIf(RdStkSummBrk.Checked, 3, IIf(RdGoodStockDet.Checked, 4, IIf(RdLotWise.Checked, 5, IIf(RdClStock.Checked, 6, 1))))))
        ' StckOpt 1 means the closing-stock summary, which is built here. StckOpt 2 hands closing
        ' stock to the page printers.
        Dim StckOpt = IIf(RdClSummary.Checked, 1, 2)
        i = 1
        e = 1
        f = 1
        ' Only index 1 of the PartyID and GoodsID arrays is used below, as the single SRNO value
        ' in every filter.
        PartyID = TxtPartyNm.SetHelpIDArr(False)
        GoodsID = TxtGoodsNm.SetHelpIDArr(False)
        ' A checked RdSpec sends output to the HTML template route. Otherwise the report is
        ' printed as fixed-width text lines.
        If PrintOpt.RdSpec.Checked Then
            Select Case RegFlag
                Case 6
                    If StckOpt = 2 Then
                        n = SpecPrnPagSRegs(Me.Handle, GoodsID, PartyID, argvA, RegFlag)
                    Else
                        ' The rate basis runs from 1 to 5: lowest 2, highest 3, latest 4, master
                        ' 5, anything else 1.
                        Dim RSVal As Integer = IIf(RdLowest.Checked, 2, IIf(RdHighest.Checked, 3, IIf(RdLatest.Checked, 4, IIf(RdMaster.Checked, 5, 1))))
                        filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\STKCLOSE.Html")
                        Dim HDRROW = New ArrayList
                        Dim PSREC = New ArrayList
                        Dim hdf(6)
                        ' hdf has 7 cells (0–6), so cols0 gets 8 slots. Slot 0 is later given the
                        ' record list, and slots 1–7 name the template placeholders for
                        ' hdf(0)–hdf(6) in order.
                        Dim cols0(hdf.Length)
                        cols0.SetValue("?gn?", 1)
                        cols0.SetValue("?ost?", 2)
                        cols0.SetValue("?purc?", 3)
                        cols0.SetValue("?sale?", 4)
                        cols0.SetValue("?st?", 5)
                        cols0.SetValue("?prc?", 6)
                        cols0.SetValue("?amt?", 7)
                        TotAmt = 0
                        RPSREG.SetReportHead(HDRROW, "CLOSING STOCK STATEMENT", False, "", False, False)
                        ' With no goods name typed, every subgoods row is read. Otherwise only the
                        ' row whose SRNO equals GoodsID(1) is read.
                        Cmd = New OleDbCommand("SELECT * FROM subgoods" & IIf(TxtGoodsNm.Text.Trim <> "", " WHERE SRNO = " & GoodsID(1), ""), Tool.structY.Con)
                        Dr = Cmd.ExecuteReader
                        Dim Stval As Double, rate As Double
                        While Dr.Read
                            rate = 0
                            Stval = 0
                            ' Bases 1–4 pass the row's SRNO, OpRate and PurRate to GPurch_Rate,
                            ' and the rate is then rounded to 2 places away from zero (12.345
                            ' becomes 12.35). Basis 5 uses PurRate as stored.
                            If RSVal < 5 Then
                                GPurch_Rate(RSVal, Dr("Srno"), rate, Dr("OpRate"), Dr("PurRate"))
                                rate = Math.Round(rate, 2, MidpointRounding.AwayFromZero)
                            Else
                                rate = Dr("PurRate")
                            End If
                            ' Closing stock is opening plus every inward field minus every outward
                            ' field. For example, OpBal 10, Purchase 5, Sret 1, Sale 4 and Pret 2
                            ' give 10 + 5 + 1 − 4 − 2 = 10.
                            Stval = Dr("OpBal") + Dr("Purchase") + Dr("Produce") + Dr("OthPurch") + Dr("Sret") - Dr("Sale") - Dr("Consume") - Dr("OthSale") - Dr("Pret")
                            ' Items with nothing in stock are left out of both the rows and
                            ' TotAmt.
                            If Stval = 0 Then Continue While
                            ' ReDim without Preserve gives each row a fresh array. Without it
                            ' every PSREC entry would point to the same array and show the last
                            ' item's values.
                            ReDim hdf(hdf.Length - 1)
                            hdf(0) = Padr(Dr("GNAME"), 25, " ")
                            hdf(1) = Transform(Dr("OpBal"), "99999999.999")
                            ' The Purchase column is net inward (purchases + other purchases +
                            ' production − purchase returns), and the Sale column is net outward.
                            ' With the numbers above they come to 5 − 2 = 3 and 4 − 1 = 3, so 10 +
                            ' 3 − 3 matches the Stock column.
                            hdf(2) = Transform(Dr("Purchase") + Dr("OthPurch") + Dr("Produce") - Dr("Pret"), "99999999.999")
                            hdf(3) = Transform(Dr("Sale") + Dr("OthSale") + Dr("Consume") - Dr("Sret"), "99999999.999")
                            hdf(4) = Transform(Stval, "99999999.999")
                            hdf(5) = Transform(rate, "99999999.99")
                            hdf(6) = Transform(Stval * rate, "9999999999.99")
                            PSREC.Add(hdf)
                            TotAmt += Stval * rate
                        End While
                        Tool.DisposeCmd(Cmd, Dr, Nothing)
                        cols0.SetValue(PSREC, 0)
                        ' A copy of cols0 is stored, and PSREC is replaced with a new list so the
                        ' total row below stays separate from the item rows.
                        HDRROW.Add(New Object() {"PSREC1", cols0.Clone}) : PSREC = New ArrayList
                        PSREC.Add(New Object() {Transform(TotAmt, "99999999999.99")})
                        ' The total row uses a single placeholder, ?tamt?, holding the sum of
                        ' Stval × rate over every listed item.
                        HDRROW.Add(New Object() {"TOTROW", New Object() {PSREC, "?tamt?"}})
                        filestr = PrintReportArr(HDRROW, filestr)
                    End If
                Case 4
                    n = SpecPrnPagSRegs(Me.Handle, GoodsID, PartyID, argvA, RegFlag)
                Case 5
                    n = SpecPrnPagSRegs(Me.Handle, GoodsID, PartyID, argvA, RegFlag)
                Case 1
                    filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\STKGOODS.Html")
                    Dim HDRROW = New ArrayList
                    Dim PSREC = New ArrayList
                    Dim hdf(10)
                    Dim cols0(hdf.Length)
                    ' cofols0(1) and cofols0(2) collect the inward and outward amounts for the
                    ' footer row; index 0 is unused.
                    Dim cofols0(2) As Double
                    afill(cofols0, 0, 0)
                    Try
                        cols0.SetValue("?dt?", 1)
                        cols0.SetValue("?ty?", 2)
                        cols0.SetValue("?gn?", 3)
                        cols0.SetValue("?party?", 4)
                        cols0.SetValue("?ino?", 5)
                        cols0.SetValue("?bno?", 6)
                        cols0.SetValue("?pi?", 7)
                        cols0.SetValue("?pqt?", 8)
                        cols0.SetValue("?rt?", 9)
                        cols0.SetValue("?pamt?", 10)
                        cols0.SetValue("?samt?", 11)
                        RPSREG.SetReportHead(HDRROW, "STOCK REGISTER", False, "", False, False)
                        ' The ?b1?–?b3? headings come from setup entries, each cut or padded to 8
                        ' characters and then trimmed.
                        HDRROW.Add(New Object() {"?b1?", Padr(Tool.SetupArr(Tool.SPM1), 8, " ").Trim})
                        HDRROW.Add(New Object() {"?b2?", Padr(Tool.SetupArr(Tool.SPM2), 8, " ").Trim})
                        HDRROW.Add(New Object() {"?b3?", Padr(Tool.SetupArr(Tool.SPM3), 8, " ").Trim})
                        Dim o = ""
                        Dim GName$ = ""
                        Dim cndn$ = ""
                        ' The filter is built piece by piece, and the first condition opens with
                        ' WHERE while later ones add AND. With goods and party chosen it reads "
                        ' WHERE Goods = g AND PARTY = p".
                        If TxtGoodsNm.Text.Trim <> "" Then
                            cndn &= " WHERE Goods = " & GoodsID(1)
                        End If
                        If TxtPartyNm.Text.Trim <> "" Then
                            If cndn <> "" Then
                                cndn &= " AND PARTY = " & PartyID(1)
                            Else
                                cndn &= " WHERE PARTY = " & PartyID(1)
                            End If
                        End If
                        ' Dates are compared as numbers through VAL([DATE]) against Val of the
                        ' save-format strings. Both bounds give a closed range, one bound gives an
                        ' open-ended range, and no bound adds no date filter.
                        If Not IsBlankDate(argvA(1)) And Not IsBlankDate(argvA(2)) Then
                            If cndn = "" Then cndn = " WHERE " Else cndn &= " AND "
                            cndn &= "VAL([DATE]) >= " & Val(argvA(1)) & " AND VAL([DATE]) <= " & Val(argvA(2))
                        Else
                            If Not IsBlankDate(argvA(1)) Then
                                If cndn = "" Then cndn = " WHERE " Else cndn &= " AND "
                                cndn &= "VAL([DATE]) >= " & Val(argvA(1))
                            ElseIf Not IsBlankDate(argvA(2)) Then
                                If cndn = "" Then cndn = " WHERE " Else cndn &= " AND "
                                cndn &= "VAL([DATE]) <= " & Val(argvA(2))
                            End If
                        End If
                        ' The In or Out choice keeps only rows whose Type is G_IN or G_OUT. With
                        ' neither checked, both types are kept.
                        If rdInReg.Checked Then
                            cndn += IIf(cndn.Trim = "", " WHERE ", " AND ") & "Type = " & G_IN
                        ElseIf rdOutReg.Checked Then
                            cndn += IIf(cndn.Trim = "", " WHERE ", " AND ") & "Type = " & G_OUT
                        End If
                        Tool.structY.Cmd = New OleDbCommand("SELECT * FROM gooddet" & cndn & " ORDER BY DATE", Tool.structY.Con)
                        ' Rethrowing hands a failed query to the outer Catch, which closes the
                        ' command and reader and shows the message.
                        Try
                            Tool.structY.Dr = Tool.structY.Cmd.ExecuteReader
                        Catch ex As Exception
                            Throw
                        End Try
                        While Tool.structY.Dr.Read
                            Try
                                ' Rows for which GetPrintFlag returns False are skipped. The o and
                                ' GName passed to it are what later fill the date and party
                                ' columns.
                                If Not GetPrintFlag(o, argvA, PartyID(1), GName, "") Then Continue While
                                ReDim hdf(hdf.Length - 1)
                                hdf(0) = GetDMForm(o)
                                ' Inward rows are labelled "o/p " for opening entries, "SRet" for
                                ' sale returns and "Purc" otherwise. Outward rows are labelled
                                ' "PRet" for purchase returns and "Sale" otherwise.
                                hdf(1) = IIf(Tool.structY.Dr("Type") = G_IN, IIf(Tool.structY.Dr("Flag") = OPEN_IN, "o/p ", IIf(Tool.structY.Dr("Flag") = RET_SALE, "SRet", "Purc")), IIf(Tool.structY.Dr("Flag") = RET_PURC, "PRet", "Sale"))
                                hdf(2) = Padr(Tool.structY.Dr("GName"), 25, " ").Trim & IIf(AllTrim(Tool.structY.Dr("GCode")) <> "", " [" & AllTrim(Tool.structY.Dr("GCode")) & "]", "")
                                hdf(3) = Padr(GName, 26, " ")
                                hdf(4) = Padr(Tool.structY.Dr("RefNo"), 12, " ")
                                hdf(5) = Padr(Tool.structY.Dr("GRefNo"), 8, " ")
                                hdf(6) = Transform(Tool.structY.Dr("Count"), "99999")
                                ' Outward rows show their quantity with the sign flipped and put
                                ' the amount in the last column. Inward rows put it in column 9,
                                ' so each row fills exactly one amount column.
                                If Tool.structY.Dr("Type") = G_OUT Then
                                    hdf(7) = Transform(-Tool.structY.Dr("Qty"), "999999.999")
                                    hdf(8) = Transform(Tool.structY.Dr("Rate"), "99999999.99")
                                    hdf(9) = ""
                                    hdf(10) = Transform(-Tool.structY.Dr("Qty") * Tool.structY.Dr("Rate"), "9999999999.99")
                                    cofols0(2) += Tool.structY.Dr("Qty") * Tool.structY.Dr("Rate")
                                Else
                                    hdf(7) = Transform(Tool.structY.Dr("Qty"), "999999.999")
                                    hdf(8) = Transform(Tool.structY.Dr("Rate"), "99999999.99")
                                    hdf(9) = Transform(Tool.structY.Dr("Qty") * Tool.structY.Dr("Rate"), "9999999999.99")
                                    hdf(10) = ""
                                    cofols0(1) += Tool.structY.Dr("Qty") * Tool.structY.Dr("Rate")
                                End If

                                PSREC.Add(hdf)
                            Catch
                                MsgBox(Err.Description, MsgBoxStyle.Critical)
                            End Try
                        End While
                        Tool.DisposeCmd(Tool.structY.Cmd, Tool.structY.Dr, Nothing)
                        ' The footer row, blank except for the two amount totals, is added only
                        ' when at least one row was listed.
                        If PSREC.Count > 0 Then
                            ReDim hdf(hdf.Length - 1)
                            hdf(0) = ""
                            hdf(1) = ""
                            hdf(2) = ""
                            hdf(3) = ""
                            hdf(4) = ""
                            hdf(5) = ""
                            hdf(6) = ""
                            hdf(7) = ""
                            hdf(8) = ""
                            hdf(9) = Transform(cofols0(1), "9999999999.99")
                            hdf(10) = Transform(cofols0(2), "9999999999.99")
                            PSREC.Add(hdf)
                        End If
                        cols0.SetValue(PSREC, 0)
                        HDRROW.Add(New Object() {"PSREC1", cols0.Clone}) : PSREC = New ArrayList
                    Catch
                        ' On any failure the command and reader are closed, and whatever was
                        ' gathered up to the error is still merged into the template.
                        Tool.DisposeCmd(Tool.structY.Cmd, Tool.structY.Dr, Nothing)
                        MsgBox(Err.Description, MsgBoxStyle.Critical)
                    End Try
                    filestr = PrintReportArr(HDRROW, filestr)
                Case Else
                    ' RegFlag 2 uses STKREG.Html with goods and closing balance. RegFlag 3 uses
                    ' STKREGBRK.Html, which adds opening, net purchase and net sale columns.
                    filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\STKREG" & IIf(RegFlag = 2, "", "BRK") & ".Html")
                    Dim HDRROW = New ArrayList
                    Dim PSREC = New ArrayList
                    ' hdf has 2 cells for the summary and 5 for the breakup, and cols0 gets one
                    ' extra slot for the record list.
                    Dim hdf(IIf(RegFlag = 2, 1, 4))
                    Dim cols0(hdf.Length)
                    Dim ClBal As Double = 0
                    cols0.SetValue("?goods?", 1)
                    If RegFlag = 2 Then
                        cols0.SetValue("?cbal?", 2)
                    Else
                        cols0.SetValue("?obal?", 2)
                        cols0.SetValue("?puyr?", 3)
                        cols0.SetValue("?sayr?", 4)
                        cols0.SetValue("?cbal?", 5)
                    End If
                    RPSREG.SetReportHead(HDRROW, "STOCK STATEMENT", False, "", False, False)
                    Cmd = New OleDbCommand("SELECT * FROM SUBGOODS " & IIf(TxtGoodsNm.Text.Trim <> "", " WHERE SRNO = " & GoodsID(1), ""), Tool.structY.Con)
                    Dr = Cmd.ExecuteReader
                    While Dr.Read
                        ' e is set to 1 above and is not changed on this route, so every subgoods
                        ' row is listed.
                        If e = 1 Then
                            ReDim hdf(hdf.Length - 1)
                            hdf(0) = Padr(Dr("GName"), 25, " ")
                            If RegFlag = 2 Then
                                ClBal = Dr("OpBal") + Dr("Purchase") + Dr("Produce") + Dr("OthPurch") + Dr("SRet") - Dr("Sale") - Dr("Consume") - Dr("OthSale") - Dr("PRet")
                                ' A zero balance shows as "_" padded on the left to 12 characters
                                ' instead of 0.000.
                                hdf(1) = IIf(ClBal <> 0, Transform(ClBal, "99999999.999"), Padl("_", 12, " "))
                            Else
                                hdf(1) = IIf(Dr("OpBal") <> 0, Transform(Dr("OpBal"), "99999999.999"), Padl("_", 12, " "))
                                hdf(2) = IIf(Dr("Purchase") + Dr("OthPurch") + Dr("Produce") - Dr("Pret") <> 0, Transform(Dr("Purchase") + Dr("OthPurch") + Dr("Produce") - Dr("Pret"), "99999999.999"), Padl("_", 12, " "))
                                hdf(3) = IIf(Dr("Sale") + Dr("OthSale") + Dr("Consume") - Dr("Sret") <> 0, Transform(Dr("Sale") + Dr("OthSale") + Dr("Consume") - Dr("Sret"), "99999999.999"), Padl("_", 12, " "))
                                ClBal = Dr("OpBal") + Dr("Purchase") + Dr("Produce") + Dr("OthPurch") + Dr("SRet") - Dr("Sale") - Dr("Consume") - Dr("OthSale") - Dr("Pret")
                                hdf(4) = IIf(ClBal <> 0, Transform(ClBal, "99999999.999"), Padl("_", 12, " "))
                            End If
                            PSREC.Add(hdf)
                        End If
                    End While
                    Tool.DisposeCmd(Cmd, Dr, Nothing)
                    cols0.SetValue(PSREC, 0)
                    ' The summary records go under GDREC1, and cols0 is added without a copy.
                    HDRROW.Add(New Object() {"GDREC1", cols0})
                    filestr = PrintReportArr(HDRROW, filestr)
            End Select
        Else
            Select Case RegFlag
                Case 6
                    If StckOpt = 2 Then
                        ' The text route for non-summary closing stock, goods detail and lot-wise
                        ' passes the same IDs and dates to PrnPagSRegs.
                        n = PrnPagSRegs(Me.Handle, GoodsID, PartyID, argvA, RegFlag)
                    Else
                        Dim RSVal As Integer = IIf(RdLowest.Checked, 2, IIf(RdHighest.Checked, 3, IIf(RdLatest.Checked, 4, IIf(RdMaster.Checked, 5, 1))))
                        v = Padr("Goods Name", 27, " ")
                        v = v + "   O/p Stock "
                        v = v + "     Purchase"
                        v = v + "          Sale "
                        v = v + "        Stock"
                        v = v + "        Price"
                        v = v + "    Balance Amt"
                        ' The column heading line sets Wdth, and every title, rule and total line
                        ' below is centred or padded to that width.
                        Wdth = Len(v)
                        Dim ColArr(6)
                        ' When DwidthOn is non-empty, the company name is wrapped in
                        ' DwidthOn/DwidthOff and centred in half of Wdth. Otherwise it is centred
                        ' in the full width.
                        If DwidthOn <> "" Then
                            ColArr.SetValue(DwidthOn & Padc(Upper(CompArr(CNAME)), Wdth / 2) & DwidthOff, 1)
                        Else
                            ColArr.SetValue(Padc(Upper(CompArr(CNAME)), Wdth), 1)
                        End If
                        ColArr.SetValue(Padc("CLOSING STOCK STATEMENT", Wdth), 2)
                        ColArr.SetValue(Padc("Report On " & dtoc(DateToday, True) & " For " & dtoc(StDate, True) & " - " & dtoc(NdDate, True), Wdth), 3)
                        ColArr.SetValue(Replicate("_", Wdth), 4)
                        ColArr.SetValue(v, 5)
                        ColArr.SetValue(Replicate("_", Wdth), 6)
                        ' ColArr(1)–ColArr(6) hold the company, title, date line, rule, column
                        ' heading and rule. ColArr(4) is reused later as the rule line.
                        PrintArray(ColArr, Crow)
                        ' TotAmt starts at 0 and is passed with Page and Crow to StkClosePrn for
                        ' each row read. The total printed below is TotAmt as it stands after the
                        ' loop.
                        TotAmt = 0
                        Cmd = New OleDbCommand("SELECT * FROM subgoods WHERE SRNO = " & GoodsID(1), Tool.structY.Con)
                        Dr = Cmd.ExecuteReader
                        While Dr.Read
                            n = StkClosePrn(Me.Handle, ColArr, Page, Crow, TotAmt, RSVal)
                        End While
                        Tool.DisposeCmd(Cmd, Dr, Nothing)
                        PrintLine(Me.Handle, ColArr.GetValue(4))
                        ' The grand total is right-aligned to the report width between two rule
                        ' lines.
                        v = Padl(Transform(TotAmt, "99999999999.99"), Wdth, " ")
                        PrintLine(Me.Handle, v)
                        PrintLine(Me.Handle, ColArr.GetValue(4))
                    End If
                Case 4
                    n = PrnPagSRegs(Me.Handle, GoodsID, PartyID, argvA, RegFlag)
                Case 5
                    n = PrnPagSRegs(Me.Handle, GoodsID, PartyID, argvA, RegFlag)
                Case 1
                    ' The I/O register on the text route is printed entirely by PrntStkRegs, which
                    ' also receives e and f.
                    n = PrntStkRegs(Me.Handle, GoodsID, PartyID, e, f, argvA)
                Case Else
                    Ei = GoodsID.Length - 1
                    ' CrtHStock builds the header lines from RegFlag, i, the CompID length and
                    ' Page. Wdth is taken from total(4), which is also printed after the rows as
                    ' the closing rule.
                    total = CrtHStock(RegFlag, i, CompID.Length, Page)
                    Wdth = Len(total(4))
                    PrintArray(total, Crow)
                    Cmd = New OleDbCommand("SELECT * FROM SUBGOODS WHERE SRNO = " & GoodsID(1), Tool.structY.Con)
                    Dr = Cmd.ExecuteReader
                    While Dr.Read
                        n = StkStmtPrn(Me.Handle, i, RegFlag, total, Page, Crow, Ei, OpBaln, CompID)
                    End While
                    Tool.DisposeCmd(Cmd, Dr, Nothing)
                    PrintLine(Me.Handle, total(4))
                    ' i starts at 1. The company legend is printed only when i is 2 after the
                    ' loop, numbering each CompID from index 1 with its COMPANY name padded to 35.
                    If i = 2 Then
                        For Ci = 1 To CompID.Length - 1
                            v = Transform(Ci, "999") & ". "
                            v = v + Padr(GetValue(structM.Con, "SELECT NAME FROM COMPANY WHERE SRNO = " & CompID(Ci), True), 35, " ")
                            PrintLine(Me.Handle, v)
                        Next
                    End If
            End Select
        End If
        Return True
    End Function
End Class
End Namespace
