' Builds an HTML purchase or sales register from a template file. It chooses the template and
' title by RScope (1 summary, 2 detail with goods, 3 due chart, anything else payment list) and
' builds a SELECT on PURCH or SALE from the form's trading-account, agent and party selections and
' a date range. It then turns each bill into an array of cells. Rows, optional per-bill payment
' rows and a final totals row are collected in RowsArr under the section names PSREC1, PSPAY1 and
' TOTROW, and the template text is rendered from them into filestr. For scopes 3 and 4, interest
' is charged at IRate percent per IDays on overdue money.
Imports ValriLio.Tool
Imports mySWTOOL.melraRel.ToolModule
Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class RPSREG
    Inherits System.Windows.Forms.Form

#Region " SPECIFIC PURCHASE/SALES REGISTER "
    ''' <summary>
    ''' Returns True whether or not a report was built. MArr and AgArr are overwritten from the
    ''' form's help lists before they are read, PsArr(1) supplies the trading account id, and NYrs
    ''' only changes the heading.
    ''' </summary>
    Function SpecPurSalReg(ByVal MArr, ByVal Flag,
                         ByVal Handle, ByVal RScope, ByVal UDate1, ByVal UDate2,
                         ByVal IRate, ByVal IDays, ByVal AgArr, ByVal NYrs, ByVal PsArr)
        ' Template name by scope: 1 gives PSREGSUM.HTML, 2 gives PSREGDET.HTML, 3 gives
        ' PSREGDUE.HTML, and any other value gives PSREGPAY.HTML, all under BLANKREPORTPATH.
        Dim ReportPath As String = BLANKREPORTPATH & "\PSREG" &
                                   IIf(RScope = 1, "SUM",
                                   IIf(RScope = 2, "DET",
                                   IIf(RScope = 3, "DUE", "PAY"))) & ".HTML"
        ' With Flag = T_PURCHASE and RScope 3 the heading becomes "PURCHASE REGISTER : INVOICE DUE
        ' AMOUNT CHART"; any other Flag gives SALES.
        Dim RHead As String = IIf(Flag = T_PURCHASE, "PURCHASE", "SALES") & " REGISTER : "
        RHead += IIf(RScope = 1, "SUMMARY",
                 IIf(RScope = 2, "WITH GOODS INFORMATION",
                 IIf(RScope = 3, "INVOICE DUE AMOUNT CHART", "INVOICE PAYMENT LIST")))
        ' For example, NYrs 2 appends " (With Effect of last 2 Years)".
        If NYrs > 0 Then RHead += " (With Effect of last " & AllTrim(NYrs) & " Years)"
        ' Nothing is read or rendered unless the template file exists; in that case the function
        ' still returns True.
        If My.Computer.FileSystem.FileExists(ReportPath) Then
            Dim CTot() As Double = Nothing
            Dim SNO As Integer = 1
            Dim OutDue = 0.0
            Dim CellsInt = 0.0
            Dim Diffrence As Double
            Dim TotInt = 0.0
            Dim PaidAmt = 0.0
            Dim PaidInt = 0.0
            Dim Cashdisc = 0.0
            Dim RowsArr As New ArrayList
            Dim ROWLIST As New ArrayList
            Dim CELLS() As Object = Nothing
            Dim OTHCELL() As Object = Nothing
            ' Upper bounds 3, 19, 9 and 14 give 4, 20, 10 and 15 cells per row for scopes 1 to 4.
            ' OTHCELL is one slot longer because slot 0 later holds the row list and slots 1
            ' onward hold one token per column.
            ReDim CELLS(IIf(RScope = 1, 3, IIf(RScope = 2, 19, IIf(RScope = 3, 9, 14))))
            ReDim OTHCELL(CELLS.Length)
            Dim BlGoodAmt As Double = 0.0
            Dim BlQty = 0.0
            Dim PCnt = 0
            Dim WHERE As Boolean = False
            ' WHERE records whether " WHERE " has been written yet, so each later filter knows
            ' whether to join with " AND ".
            Dim SCTR As String = "SELECT * FROM " & IIf(Flag = T_PURCHASE, "PURCH", "SALE")
            ' The trading account filter is added only when the account box has text.
            If Not CType(TxtTradAcNm, TextBox).Text.Trim = "" Then
                WHERE = True
                SCTR += " WHERE "
                SCTR += IIf(CType(TxtTradAcNm, TextBox).Text.Trim <> "", "TradAcc = " & PsArr(1), "")
            End If
            ' Ids are read from index 1 onward, so a help array of length 1 means no agent was
            ' picked. For example, {x, 5, 9} adds " Agent IN (5,9)".
            AgArr = TxtAgentNm.HelpIDArr
            If AgArr.Length > 1 Then
                If WHERE Then
                    SCTR += " AND "
                Else
                    SCTR += " WHERE "
                    WHERE = True
                End If
                SCTR += " Agent IN ("
                For PCnt = 1 To AgArr.Length - 1
                    SCTR += AgArr(PCnt).ToString & IIf(PCnt < AgArr.Length - 1, ",", "")
                Next
                SCTR += ")"
            End If

            ' Party filter, built the same way as the agent filter from index 1 of the party help
            ' array.
            MArr = TxtPartyNm.HelpIDArr
            If MArr.Length > 1 Then
                If WHERE Then
                    SCTR += " AND "
                Else
                    SCTR += " WHERE "
                    WHERE = True
                End If
                SCTR += " Party IN ("
                For PCnt = 1 To MArr.Length - 1
                    SCTR += MArr(PCnt).ToString & IIf(PCnt < MArr.Length - 1, ",", "")
                Next
                SCTR += ")"
            End If

            ' The date range is always appended, so the final query always has a WHERE clause.
            If WHERE Then
                SCTR += " AND "
            Else
                SCTR += " WHERE "
                WHERE = True
            End If
            ' Both sides go through Val, so stored dates are compared as numbers, not as text.
            SCTR += "VAL(Date) >= " & Val(UDate1) & " And VAL(Date) <= " & Val(UDate2)

            ' Trno is tested only in the detail scope, where it chooses between separate A–E
            ' totals with per-bill "Tot" rows and a single combined charge total with per-item
            ' discount columns.
            Dim Trno As Integer = 1
            Dim PayRowsArr As ArrayList = Nothing
            Dim PayCells() As Object = Nothing
            ' filestr holds the template text here and receives the rendered report at the end.
            filestr = My.Computer.FileSystem.ReadAllText(ReportPath)
            ' Heading entries go into RowsArr before any data sections.
            SetReportHead(RowsArr, RHead, False, "", False, False)
            Select Case RScope
                Case 1
                    ' CTot holds the grand totals for the TOTROW section: 1 value for summary, 11
                    ' for detail, 4 for the due chart and 8 for the payment list.
                    ReDim CTot(0)
                    OTHCELL(1) = "?dt?" : OTHCELL(2) = "?ino?" : OTHCELL(3) = "?party?" : OTHCELL(4) = "?amt?"
                Case 2
                    ReDim CTot(10)
                    OTHCELL(1) = "?sn?" : OTHCELL(2) = "?dt?" : OTHCELL(3) = "?ino?" : OTHCELL(4) = "?party?"
                    OTHCELL(5) = "?agent?" : OTHCELL(6) = "?bno?" : OTHCELL(7) = "?gn?" : OTHCELL(8) = "?pi?" : OTHCELL(9) = "?qt?"
                    OTHCELL(10) = "?rt?" : OTHCELL(11) = "?ga?" : OTHCELL(12) = "?dis?" : OTHCELL(13) = "?tx?" : OTHCELL(14) = "?a1?"
                    OTHCELL(15) = "?a2?" : OTHCELL(16) = "?a3?" : OTHCELL(17) = "?a4?" : OTHCELL(18) = "?a5?" : OTHCELL(19) = "?r?"
                    OTHCELL(20) = "?amt?"
                    ' The detail template's column captions come from SetupArr entries, passed
                    ' through Padr with width 8 or 10 and then trimmed, each paired with its
                    ' token.
                    RowsArr.Add(New Object() {"?b1?", Padr(SetupArr(SPM1), 8, " "c).Trim()})
                    RowsArr.Add(New Object() {"?b2?", Padr(SetupArr(SPM2), 8, " "c).Trim()})
                    RowsArr.Add(New Object() {"?b3?", Padr(SetupArr(SPM3), 8, " "c).Trim()})
                    RowsArr.Add(New Object() {"?t1?", Padr(SetupArr(SCH1), 10, " "c).Trim()})
                    RowsArr.Add(New Object() {"?t2?", Padr(SetupArr(SCH2), 10, " "c).Trim()})
                    RowsArr.Add(New Object() {"?t3?", Padr(SetupArr(SCH3), 10, " "c).Trim()})
                    RowsArr.Add(New Object() {"?t4?", Padr(SetupArr(SCH4), 10, " "c).Trim()})
                    RowsArr.Add(New Object() {"?t5?", Padr(SetupArr(SCH5), 10, " "c).Trim()})
                Case 3, 4
                    ' Answering Yes creates PayRowsArr. That makes each bill emit its own PSREC1
                    ' and PSPAY1 sections and selects GetReportDetail for rendering. Answering No
                    ' rebuilds filestr from elements 2 and 3 of what GetHtmTableInfo returns for
                    ' the <PSPAY1> block.
                    If MsgBox(" Detail of payments required ? ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        PayRowsArr = New ArrayList
                        ' Slot 0 receives each bill's payment row list; the other slots are the
                        ' payment column tokens.
                        PayCells = New Object() {Nothing, "?pdt?", "?iamt?", "?t?", "?ds?", "?intr?"}
                    Else
                        Dim TblInfo() As Object = GetHtmTableInfo("<PSPAY1>", "</PSPAY1>", filestr) : filestr = TblInfo(2) & TblInfo(3)
                    End If
                    OTHCELL(1) = "?sn?" : OTHCELL(2) = "?dt?" : OTHCELL(3) = "?ino?" : OTHCELL(4) = "?party?"
                    OTHCELL(5) = "?ba?"
                    If RScope = 3 Then
                        OTHCELL(6) = "?ddt?" : OTHCELL(7) = "?day?" : OTHCELL(8) = "?da?" : OTHCELL(9) = "?ia?"
                        OTHCELL(10) = "?amt?" : ReDim CTot(3)
                        ' The due chart keeps only bills still owing money and past their due
                        ' date. For example, Amount 1000, ClrAmt 600 and Discount 0 leave 400, so
                        ' the bill is kept if its due date is before today.
                        SCTR += " AND (Amount - ClrAmt - Discount ) > 0 And (" & Val(DateTodayStr) & " - VAL(Due)) > 0"
                    Else
                        ReDim CTot(7)
                        OTHCELL(6) = "?di?" : OTHCELL(7) = "?pd?" : OTHCELL(8) = "?pa?" : OTHCELL(9) = "?ip?" : OTHCELL(10) = "?tp?"
                        OTHCELL(11) = "?ddt?" : OTHCELL(12) = "?day?" : OTHCELL(13) = "?da?" : OTHCELL(14) = "?ia?"
                        OTHCELL(15) = "?amt?"
                    End If
            End Select
            ' Rows are ordered by party name then bill when RdSortParty is checked, otherwise by
            ' date then bill.
            structY.Cmd = New OleDbCommand(SCTR & IIf(RdSortParty.Checked, " ORDER BY PARTYNM,BILL", " ORDER BY DATE,BILL"), structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            While structY.Dr.Read
                ' ReDim without Preserve gives a new array of the same length. Arrays already
                ' added to ROWLIST without cloning (scopes 1, 3 and 4) are therefore not
                ' overwritten by the next bill.
                ReDim CELLS(CELLS.Length - 1)
                ' The per-bill interest, payment and goods accumulators start at zero for every
                ' bill.
                OutDue = 0.0 : CellsInt = 0.0 : Diffrence = 0.0 : TotInt = 0.0 : PaidAmt = 0.0 : PaidInt = 0.0 : Cashdisc = 0.0
                BlGoodAmt = 0.0 : BlQty = 0.0
                Select Case RScope
                    Case 1
                        CELLS(0) = DtFrom.SetDateInShowFormat(structY.Dr("Date"), True)
                        CELLS(1) = Padr(structY.Dr("Bill"), 12, " ")
                        ' Each party name is fetched by its own query on structC.Con, using the
                        ' bill's Party id.
                        CELLS(2) = Padr(GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & structY.Dr("Party"), True), 35, " ")
                        CELLS(3) = Transform(structY.Dr("Amount"), "9999999999.99")
                        ROWLIST.Add(CELLS)
                        CTot(0) += structY.Dr("Amount")
                    Case 2
                        ' SNO counts bills; it rises once per bill after the Select, not once per
                        ' item row.
                        CELLS(0) = SNO
                        CELLS(1) = GetDMForm(structY.Dr("Date"))
                        CELLS(2) = Padr(structY.Dr("Bill"), 12, " ").Trim()
                        CELLS(3) = Padr(GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & structY.Dr("Party"), True), 21, " ").Trim()
                        CELLS(4) = Padr(GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & structY.Dr("Agent"), True), 15, " ").Trim()
                        CELLS(13) = Transform(structY.Dr("A"), "9999999.99")
                        CELLS(14) = Transform(structY.Dr("B"), "9999999.99")
                        CELLS(15) = Transform(structY.Dr("C"), "9999999.99")
                        CELLS(16) = Transform(structY.Dr("D"), "9999999.99")
                        CELLS(17) = Transform(structY.Dr("E"), "9999999.99")
                        CELLS(18) = Transform(structY.Dr("Rndoff"), "99.99")
                        CELLS(19) = Transform(structY.Dr("Amount"), "99999999999.99")
                        Dim ITEMRES As New ArrayList
                        ' BlGoodAmt and BlQty are reset before this call and added into the totals
                        ' after it, so their values come from GetGInfoA. ITEMRES receives one
                        ' array per goods item.
                        GetGInfoA(ITEMRES, BlGoodAmt, BlQty, structY.Dr("SRNO"), Flag, structY)
                        CELLS(10) = Transform(structY.Dr("DiscV"), "9999999999.99")
                        CELLS(11) = If(structY.Dr("DiscA") <> 0, Transform(structY.Dr("DiscA"), "99999999.99"), "")
                        CELLS(12) = Transform(structY.Dr("ExciseA") + structY.Dr("LstA") + structY.Dr("S2") +
                                    structY.Dr("S4") + structY.Dr("S6") + structY.Dr("S8") + structY.Dr("S10"), "99999999.99")
                        ' Only the first item row shows serial, date, bill, party and agent; from
                        ' the second item these are blanked so the bill header appears once. Each
                        ' row is cloned because CELLS is reused for every item.
                        For ICNT As Integer = 0 To ITEMRES.Count - 1
                            If ICNT = 1 Then
                                CELLS(0) = "" : CELLS(1) = "" : CELLS(2) = "" : CELLS(3) = "" : CELLS(4) = ""
                            End If
                            CELLS(5) = ITEMRES(ICNT)(5)
                            CELLS(6) = ITEMRES(ICNT)(8)
                            CELLS(7) = Transform(ITEMRES(ICNT)(6), "99999")
                            CELLS(8) = Transform(ITEMRES(ICNT)(3), "999999.999")
                            CELLS(9) = Transform(ITEMRES(ICNT)(4), "999999.99")
                            ' For a bill with several items, each row shows its own goods amount
                            ' and the bill-level columns 13–19 are blanked. For example, an item
                            ' with field 7 not 2, quantity 12.5 and rate 40 gives 500.00; when
                            ' field 7 is 2, field 6 is used in place of the quantity. A
                            ' single-item bill keeps the bill-level values set above.
                            If ITEMRES.Count > 1 Then
                                CELLS(10) = Transform(IIf(ITEMRES(ICNT)(7) = 2, ITEMRES(ICNT)(6), ITEMRES(ICNT)(3)) * ITEMRES(ICNT)(4), "99999999.99")
                                CELLS(13) = "" : CELLS(14) = "" : CELLS(15) = "" : CELLS(16) = "" : CELLS(17) = "" : CELLS(18) = "" : CELLS(19) = ""
                                ' Per-item discount is field 9 percent of quantity × rate: 5 on
                                ' 12.5 × 40 gives 25.00.
                                If Trno = 2 Then
                                    CELLS(11) = Transform(ITEMRES(ICNT)(9), "99.99")
                                    CELLS(12) = Transform(ITEMRES(ICNT)(9) * (ITEMRES(ICNT)(3) * ITEMRES(ICNT)(4)) / 100, "99999999.99")
                                Else
                                    CELLS(11) = "" : CELLS(12) = ""
                                End If
                            End If
                            ROWLIST.Add(CELLS.Clone)
                        Next
                        ' Quantity, goods amount, discount and the summed tax fields are totalled
                        ' for every bill whatever Trno is.
                        CTot(0) += BlQty : CTot(1) += BlGoodAmt : CTot(2) += structY.Dr("DiscA")
                        CTot(3) += structY.Dr("ExciseA") + structY.Dr("LstA") + structY.Dr("S2") + structY.Dr("S4") +
                                   structY.Dr("S6") + structY.Dr("S8") + structY.Dr("S10")
                        ' In this branch A–E and round-off are totalled separately. A bill with
                        ' more than one item also gets an extra "Tot" row carrying its bill-level
                        ' figures, because those columns were blanked on its item rows.
                        If Trno = 1 Then
                            CTot(4) += structY.Dr("A") : CTot(5) += structY.Dr("B") : CTot(6) += structY.Dr("C")
                            CTot(7) += structY.Dr("D") : CTot(8) += structY.Dr("E") : CTot(9) += structY.Dr("RndOff")
                            If ITEMRES.Count > 1 Then
                                ' A new array keeps the cloned item rows already in ROWLIST from
                                ' being changed.
                                ReDim CELLS(CELLS.Length - 1)
                                CELLS(0) = "" : CELLS(1) = "" : CELLS(2) = "" : CELLS(3) = "" : CELLS(4) = ""
                                CELLS(5) = "" : CELLS(6) = "" : CELLS(7) = "" : CELLS(8) = "" : CELLS(9) = "Tot"
                                CELLS(10) = Transform(BlGoodAmt, "9999999999.99")
                                CELLS(11) = If(structY.Dr("DiscA") <> 0, Transform(structY.Dr("DiscA"), "99999999.99"), "")
                                CELLS(12) = Transform(structY.Dr("ExciseA") + structY.Dr("LstA") + structY.Dr("S2") + structY.Dr("S4") +
                                            structY.Dr("S6") + structY.Dr("S8") + structY.Dr("S10"), "99999999.99")
                                CELLS(13) = Transform(structY.Dr("A"), "9999999.99")
                                CELLS(14) = Transform(structY.Dr("B"), "9999999.99")
                                CELLS(15) = Transform(structY.Dr("C"), "9999999.99")
                                CELLS(16) = Transform(structY.Dr("D"), "9999999.99")
                                CELLS(17) = Transform(structY.Dr("E"), "9999999.99")
                                CELLS(18) = Transform(structY.Dr("Rndoff"), "99.99")
                                CELLS(19) = Transform(structY.Dr("Amount"), "99999999999.99")
                                ROWLIST.Add(CELLS.Clone)
                            End If
                        Else
                            ' In the other branch all five charges and round-off are folded into
                            ' CTot(4).
                            CTot(4) += structY.Dr("A") + structY.Dr("B") + structY.Dr("C") + structY.Dr("D") +
                                        structY.Dr("E") + structY.Dr("RndOff")
                        End If
                        CTot(10) += structY.Dr("Amount")
                    Case 3, 4
                        Dim PassIntAmt As Double = 0.0
                        Dim DueDays As Integer
                        ' Payment detail reads the IPAID rows linked to this bill through SLINK,
                        ' with Flag 1 for purchases and 2 for sales.
                        If IsNothing(PayRowsArr) = False Then
                            Cmd = New OleDbCommand("SELECT * FROM IPAID WHERE Flag = " & IIf(Flag = T_PURCHASE, 1, 2) & " AND SLINK = " & structY.Dr("SRNO"), structY.Con)
                            Dr = Cmd.ExecuteReader
                            While Dr.Read
                                ' Days late run from the bill's Due date to the payment date;
                                ' negative results are clamped to 0.
                                Diffrence = GetDateDifference(structY.Dr("Due"), Dr("Date"), True)
                                Diffrence = IIf(Diffrence > 0, Diffrence, 0)
                                ' Only Type 1 payments carry interest. For example, 1000 paid 30
                                ' days late at IRate 18 and IDays 365 gives 1000×30×18/36500,
                                ' which rounds to 14.79.
                                If IRate <> 0 Then
                                    If Dr("Type") = 1 Then
                                        PassIntAmt = Math.Round((Dr("Amount") * Diffrence * IRate) / (IDays * 100), 2)
                                        TotInt += PassIntAmt
                                    Else
                                        PassIntAmt = 0
                                    End If
                                Else
                                    PassIntAmt = 0
                                End If
                                ' One display row per payment, with Type 1 shown as "B", 2 as "I"
                                ' and any other value as "O".
                                PayRowsArr.Add(New Object() {DtFrom.SetDateInShowFormat(Dr("Date"), True),
                                               Transform(Dr("Amount"), "99999999.99"),
                                               IIf(Dr("Type") = 1, "B", IIf(Dr("Type") = 2, "I", "O")),
                                               Transform(Diffrence, "99999"), Transform(PassIntAmt, "9999999.99")})
                                ' Type 1 sums paid principal, Type 2 sums paid interest and Type 3
                                ' sums cash discount.
                                PaidAmt += IIf(Dr("Type") = 1, Dr("Amount"), 0)
                                PaidInt += IIf(Dr("Type") = 2, Dr("Amount"), 0)
                                Cashdisc += IIf(Dr("Type") = 3, Dr("Amount"), 0)
                            End While
                            DisposeCmd(Cmd, Dr)
                        End If
                        ' Outstanding is Amount less ClrAmt less Discount; for example, 1000 − 600
                        ' − 0 gives 400.
                        OutDue = structY.Dr("Amount") - structY.Dr("ClrAmt") - structY.Dr("Discount")
                        ' A fully cleared bill counts its days to DelDate when one is set.
                        ' Otherwise days are counted to today once the due date has passed. If
                        ' neither branch assigns, Diffrence keeps the value left by the payment
                        ' loop, or 0.
                        If structY.Dr("ClrAmt") = structY.Dr("Amount") Then
                            If structY.Dr("DelDate") <> "" Then
                                Diffrence = GetDateDifference(structY.Dr("Due"), structY.Dr("DelDate"), True)
                            End If
                        Else
                            If Val(DateTodayStr) > Val(structY.Dr("Due")) Then
                                Diffrence = Transform(GetDateDifference(structY.Dr("Due"), DateTodayStr, True), "9999")
                            End If
                        End If
                        ' Interest on the outstanding part: 400 owed for 20 days at 18 per 365
                        ' gives 400×20×18/36500, which rounds to 3.95.
                        PassIntAmt = 0.0 : DueDays = Diffrence
                        If IRate <> 0 Then
                            If OutDue > 0 Then
                                PassIntAmt = Math.Round(OutDue * DueDays * IRate / (IDays * 100), 2)
                                TotInt += PassIntAmt
                            Else
                                PassIntAmt = 0
                            End If
                            If IsNothing(PayRowsArr) = False Then
                                ' The "Due Amount" line is added only when money is still owed,
                                ' the bill is overdue and some principal has already been paid.
                                If OutDue > 0 And DueDays > 0 And PaidAmt > 0 Then _
                                   PayRowsArr.Add(New Object() {"Due Amount", Transform(OutDue, "99999999.99"), "D", Transform(DueDays, "99999"), Transform(PassIntAmt, "9999999.99")})
                            End If
                            ' Interest on the cleared amount, from Due to DelDate, is added to
                            ' both the row figure and TotInt without rounding.
                            If structY.Dr("DelDate") <> "" Then
                                DueDays = GetDateDifference(structY.Dr("Due"), structY.Dr("DelDate"), True)
                            Else
                                DueDays = 0
                            End If
                            If DueDays > 0 Then
                                PassIntAmt += structY.Dr("ClrAmt") * DueDays * IRate / (IDays * 100)
                                TotInt += structY.Dr("ClrAmt") * DueDays * IRate / (IDays * 100)
                            End If
                            ' Shown interest is total interest less interest already paid, floored
                            ' at 0. It stays 0 when IRate is 0.
                            CellsInt = IIf((TotInt - PaidInt) > 0, (TotInt - PaidInt), 0)
                        End If
                        CELLS(0) = SNO
                        CELLS(1) = GetDMForm(structY.Dr("Date"))
                        CELLS(2) = Padr(structY.Dr("Bill"), 12, " ").Trim()
                        CELLS(3) = Padr(GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & structY.Dr("Party"), True), 21, " ").Trim()
                        CELLS(4) = Transform(structY.Dr("Amount"), "9999999999.99")
                        ' The payment-list layout adds discount, clear date, cleared amount,
                        ' interest, total paid and due date before the outstanding columns.
                        If RScope = 4 Then
                            CELLS(5) = Transform(structY.Dr("Discount"), "9999999999.99")
                            CELLS(6) = DtFrom.SetDateInShowFormat(structY.Dr("DelDate"), True)
                            CELLS(7) = Transform(structY.Dr("ClrAmt"), "9999999999.99")
                            CELLS(8) = Transform(structY.Dr("Interest"), "9999999999.99")
                            CELLS(9) = Transform(structY.Dr("ClrAmt") + structY.Dr("Interest"), "9999999999.99")
                            CELLS(10) = DtFrom.SetDateInShowFormat(structY.Dr("Due"), True)
                            CELLS(11) = Transform(Diffrence, "9999")
                            CELLS(12) = Transform(OutDue, "9999999999.99")
                            CELLS(13) = Transform(CellsInt, "9999999999.99")
                            CELLS(14) = Transform(OutDue + CellsInt, "9999999999.99")
                            CTot(0) += structY.Dr("Amount") : CTot(1) += structY.Dr("Discount")
                            CTot(2) += structY.Dr("ClrAmt") : CTot(3) += structY.Dr("Interest")
                            CTot(4) += structY.Dr("ClrAmt") + structY.Dr("Interest") : CTot(5) += OutDue
                            CTot(6) += CellsInt : CTot(7) += ((OutDue) + (CellsInt))
                        Else
                            CELLS(5) = DtFrom.SetDateInShowFormat(structY.Dr("Due"), True)
                            CELLS(6) = Transform(Diffrence, "9999")
                            CELLS(7) = Transform(OutDue, "9999999999.99")
                            CELLS(8) = Transform(CellsInt, "9999999999.99")
                            CELLS(9) = Transform(OutDue + CellsInt, "9999999999.99")
                            ' Due chart totals: billed amount, outstanding, interest, and
                            ' outstanding plus interest.
                            CTot(0) += structY.Dr("Amount") : CTot(1) += OutDue
                            CTot(2) += CellsInt : CTot(3) += ((OutDue) + (CellsInt))
                        End If
                        ' CELLS is added itself rather than cloned; the ReDim at the start of the
                        ' next bill keeps this row intact.
                        ROWLIST.Add(CELLS)
                        ' With payment detail, each bill gets a PSREC1 section holding only its
                        ' own row, followed by a PSPAY1 section with its payments. A caption row
                        ' goes first when any payment lines exist, and the footer depends on
                        ' whether IRate is set.
                        If IsNothing(PayRowsArr) = False Then
                            If PayRowsArr.Count > 0 Then
                                PayRowsArr.Insert(0, New Object() {"Paid on", "Amount", "Type", "Days", "Interest"})
                                If IRate <> 0 Then
                                    PayRowsArr.Add(New Object() {"Paid Amt :", Transform(PaidAmt, "99999999.99"), "", "Tot :", Transform(TotInt, "999999.99")})
                                    If PaidInt > 0 Then
                                        PayRowsArr.Add(New Object() {"Paid Int :", Transform(PaidInt, "99999999.99"), "", "Due :", Transform(TotInt - PaidInt, "999999.99")})
                                    End If
                                Else
                                    PayRowsArr.Add(New Object() {"", "", "", "", Transform(PaidAmt + PaidInt, "99999999.99")})
                                End If
                            End If
                            ' OTHCELL and PayCells are cloned because their slot 0 is reassigned
                            ' for the next bill.
                            OTHCELL(0) = ROWLIST : RowsArr.Add(New Object() {"PSREC1", OTHCELL.Clone})
                            ROWLIST = New ArrayList : PayCells(0) = PayRowsArr : RowsArr.Add(New Object() {"PSPAY1", PayCells.Clone})
                            PayRowsArr = New ArrayList
                        End If
                End Select : SNO = SNO + 1
            End While
            DisposeCmd(structY.Cmd, structY.Dr)
            ' The last PSREC1 section holds every row when there is no payment detail. With
            ' payment detail it holds an empty list, since ROWLIST was renewed after each bill.
            OTHCELL(0) = ROWLIST : RowsArr.Add(New Object() {"PSREC1", OTHCELL})
            ROWLIST = New ArrayList
            ' The totals row is sized from CTot, and OTHCELL is then replaced by the row list
            ' followed by the total tokens for the scope.
            ReDim CELLS(CTot.Length - 1)
            ReDim OTHCELL(CTot.Length)
            Select Case RScope
                Case 1
                    CELLS(0) = Transform(CTot(0), "999999999999.99")
                    ROWLIST.Add(CELLS)
                    OTHCELL = New Object() {ROWLIST, "?tamt?"}
                Case 2
                    ' The quantity total keeps three decimals, matching the per-item quantity
                    ' format.
                    CELLS(0) = Transform(CTot(0), "999999999999.999")
                    CELLS(1) = Transform(CTot(1), "999999999.99")
                    CELLS(2) = Transform(CTot(2), "99999999.99")
                    CELLS(3) = Transform(CTot(3), "999999999.99")
                    CELLS(4) = Transform(CTot(4), "99999999.99")
                    CELLS(5) = Transform(CTot(5), "99999999.99")
                    CELLS(6) = Transform(CTot(6), "99999999.99")
                    CELLS(7) = Transform(CTot(7), "99999999.99")
                    CELLS(8) = Transform(CTot(8), "99999999.99")
                    CELLS(9) = Transform(CTot(9), "999.99")
                    CELLS(10) = Transform(CTot(10), "999999999999.99")
                    ROWLIST.Add(CELLS)
                    OTHCELL = New Object() {ROWLIST, "?tqt?", "?tga?", "?tdis?", "?ttx?", "?ta1?", "?ta2?", "?ta3?", "?ta4?", "?ta5?", "?tr?", "?tamt?"}
                Case 3
                    CELLS(0) = Transform(CTot(0), "9999999999.99")
                    CELLS(1) = Transform(CTot(1), "999999999.99")
                    CELLS(2) = Transform(CTot(2), "99999999.99")
                    CELLS(3) = Transform(CTot(3), "999999999.99")
                    ROWLIST.Add(CELLS)
                    OTHCELL = New Object() {ROWLIST, "?tba?", "?tda?", "?tia?", "?tamt?"}
                Case 4
                    CELLS(0) = Transform(CTot(0), "9999999999.99")
                    CELLS(1) = Transform(CTot(1), "99999999999.99")
                    CELLS(2) = Transform(CTot(2), "99999999999.99")
                    CELLS(3) = Transform(CTot(3), "99999999999.99")
                    CELLS(4) = Transform(CTot(4), "99999999999.99")
                    CELLS(5) = Transform(CTot(5), "99999999999.99")
                    CELLS(6) = Transform(CTot(6), "99999999999.99")
                    CELLS(7) = Transform(CTot(7), "99999999999.99")
                    ROWLIST.Add(CELLS)
                    OTHCELL = New Object() {ROWLIST, "?tba?", "?tdi?", "?tpa?", "?tip?", "?ttp?", "?tda?", "?tia?", "?tamt?"}
            End Select
            ' TOTROW is always the last section added.
            RowsArr.Add(New Object() {"TOTROW", OTHCELL})
            ' Interleaved bill and payment sections go through RBANKCASH.GetReportDetail;
            ' otherwise PrintReportArr fills the template. Either way the result replaces filestr.
            If IsNothing(PayRowsArr) = False Then
                filestr = RBANKCASH.GetReportDetail(RowsArr, filestr, "PSREC1", "PSPAY1", False, "")
            Else
                filestr = PrintReportArr(RowsArr, filestr)
            End If
        End If : Return True
    End Function
#End Region

End Class
End Namespace
