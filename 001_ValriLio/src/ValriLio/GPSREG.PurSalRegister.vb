' Produces a GST purchase or sales register as HTML, or its job or tour-ticket variant. It picks a
' template file by report type, strips the template blocks the chosen options don't need, and
' fills the rest from invoice rows read through OleDb. Form controls set the report type, the
' filters added to a SELECT on GPURCH or GSALE, the sort order, and whether rows are grouped by
' agent, party or city. Each invoice becomes an object array of formatted cells collected in
' AgentSubTotArr, while FooterArr keeps running totals for the closing total row.
' Placeholder/value pairs gathered in ReportArr are substituted into the shared filestr text, or
' grouped sections are rendered by AgentPartyWiseDetail and spliced into the template;
' previous-due mode also mixes in invoices from the previous year's database.
Imports mySWTOOL.melraRel.Mydate1
Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class GPSREG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works on the form-level filestr text and the structY/structC connection fields rather than
    ''' on parameters, and leaves its output in filestr. The only value it returns is True, both
    ''' after a full run and when the template file is missing. Inside the row loops each invoice
    ''' has its own Try, so one bad row does not stop the report. The main and remainder loops show
    ''' the error text in a message box and move on, while the ungrouped previous-year loop ignores
    ''' it.
    ''' </summary>
    Function SpecPurSalReg() As Object
        Dim nif As Object = 0
        Dim GroupPartyW As Object
        Dim rflag As Object
        Dim agnt As Object
        Dim RetVal As Object
        Dim SetPoSet As Boolean = False
        Dim args As Object
        Dim IntRate As Object
        Dim TotIntrAmt As Object
        Dim nSpace As Object
        Dim frdate As Object
        Dim todate As Object
        Dim PartyArr As Object
        Dim ReportType As Object
        Dim Str As String
        Dim RepTitle As String
        Dim DueAmount As Double
        Dim ITot, Roundoff, STot, CTot, GTot As Double
        Dim AmtArr() As Object
        Dim F1Amt As Object
        Dim catestr As String
        Dim InfoFound As Boolean
        Dim ColNo As Integer

        GroupPartyW = False
        rflag = False
        agnt = False
        RetVal = False

        ReDim args(3)
        args(1) = True
        args(2) = False
        args(3) = False

        '********************* Setting Local Variables ******************************

        IntRate = TxtIntrRate.Value
        ' IntRate and TotIntrAmt feed every interest figure below as amount × days × IntRate /
        ' (TotIntrAmt × 100). For example, 5000 paid 20 days after the due date with IntRate 12
        ' and TotIntrAmt 365 gives 1,200,000 / 36,500 = 32.88 after rounding. An IntRate of zero
        ' turns all interest calculation off, since each interest block first tests IntRate <> 0.
        TotIntrAmt = TxtIntDay.Value

        nSpace = Space(8)
        ' frdate and todate are used further down only to decide whether From/to wording appears
        ' in the ?frdate? heading. The SQL date filter is added separately from
        ' DtFrom/DtTo.IsBlankDate, after the previous-year queries have taken a copy of the
        ' unfiltered SQL.
        frdate = DtFrom.SetDateInSaveFormat
        todate = DtTo.SetDateInSaveFormat()

        ' Slot 0 of PartyArr is never filled; ticked party serials go into slots 1 and up, so a
        ' Length above 1 later means at least one party was chosen. With two ticked grid rows the
        ' array ends with Length 3 and the query gets Party IN (a,b).
        ReDim PartyArr(0)

        ' Any error while walking the grid is swallowed, so PartyArr keeps whatever serials were
        ' collected before the failure and the report continues. With the selection option off,
        ' PartyArr stays at one empty slot and no party filter is added.
        Try
            If RdPSSel.Checked = True Then
                Dim k = 1
                For n = 0 To DgParty.RowCount - 1
                    ' The tick cell's Value is used directly as the condition, so unticked rows
                    ' are skipped. Only ticked rows grow the array, and ReDim Preserve keeps the
                    ' serials already stored.
                    If DgParty.Item(DgPTick.Name, n).Value Then
                        ReDim Preserve PartyArr(k)
                        PartyArr(k) = DgParty.Item(DgPSrNo.Name, n).Value
                        k = k + 1
                    End If
                Next
            End If
        Catch
        End Try

        Dim TXTTCATEARR As Object = New Object(1) {}
        ' The New Object(1) allocations are replaced straight away by the HelpIDArr results. Only
        ' slot 1 of the trading-account array is read later, as the single account in the TradAcc
        ' condition.
        TXTTCATEARR = TxtTradAcNm.HelpIDArr
        Dim TXTCATEARR As Object = New Object(1) {}
        TXTCATEARR = TxtAgentNm.HelpIDArr

        ' Report type codes used throughout are 1 summary, 2 detail with goods, 3 invoice due
        ' chart and 5 semi-detail. Code 4, the payment list, is the fall-through when none of
        ' those four radio buttons is checked. With the semi-detail button checked, ReportType is
        ' 5 and the template name ends in SEMI.
        ReportType = IIf(RdSummary.Checked = True, 1, IIf(RdDetail.Checked = True, 2, IIf(RdInvDue.Checked = True, 3, IIf(RdSemiDet.Checked = True, 5, 4))))
        ' The template file name is GPSREG plus a suffix per type (SUM, SEMI, DET, DUE, PAY) under
        ' Tool.BLANKREPORTPATH; for a summary the path ends in \GSTREPORT\GREPORT\GPSREGSUM.HTML.
        ' Purchase and sales share one template and differ in the table queried, the title and the
        ' sort order.
        Str = Tool.BLANKREPORTPATH & "\GSTREPORT\GREPORT\GPSREG" & IIf(ReportType = 1, "SUM", IIf(ReportType = 5, "SEMI", IIf(ReportType = 2, "DET", IIf(ReportType = 3, "DUE", "PAY")))) & ".HTML"
        ' The title starts as GST PURCHASE or GST SALES REGISTER. When JobExpFlag is set it is
        ' replaced with a job outward/inward title. Either way the report-type wording is appended
        ' next, so a summary ends in REGISTER : SUMMARY.
        RepTitle = "GST " & IIf(Flag = Transactions.T_PURCHASE, "PURCHASE", "SALES") & " REGISTER : "
        If JobExpFlag = True Then RepTitle = "JOB " & IIf(Flag = Transactions.T_SALES, "OUTWARD", "INWARD") & " REGISTER : "
        RepTitle = RepTitle + IIf(ReportType = 5, "SEMI-DETAIL", IIf(ReportType = 1, "SUMMARY", IIf(ReportType = 2, "WITH GOODS INFORMATION", IIf(ReportType = 3, "INVOICE DUE AMOUNT CHART", "INVOICE PAYMENT LIST"))))

        If nif > 0 Then
            RepTitle = RepTitle & " (With Effect of last " & Tool.AllTrim(nif) & " Years)"
        End If

        ' Tour-ticket detail uses its own template and a title that replaces everything built
        ' above, including the report-type wording.
        If TourFlag = True And RdDetail.Checked Then
            Str = Tool.BLANKREPORTPATH & "\GSTREPORT\GREPORT\GPSREGDETTO.HTML"
            RepTitle = "TOUR TICKET " & IIf(Flag = Transactions.T_SALES, "SALES", "PURCHASE") & " REGISTER"
        End If

        ' A missing template sends control to NoPresent before any database work or connection
        ' opening, so nothing needs disposing and filestr is left as it was.
        If My.Computer.FileSystem.FileExists(Str) = False Then GoTo NoPresent
        Dim FooterArr() As Double = Nothing

        '************ Table Column Name Defining And Arraying 

        Dim LineCnt As Integer = 1
        Dim SQR As Double = 0
        Dim SQR1 As Double = 0

        '************  Defining Report Columns
        Dim ReportTotal As Double = 0
        Dim ReportTotPayAmt As Double = 0
        Dim ReportTotIntAmt As Double = 0
        Dim ReportDueDayTot As Double = 0

        ' ReportArr collects entries of {placeholder or block name, value} that PrintReportArr or
        ' GetReportDetail later apply to the template. AgentSubTotArr collects the formatted rows,
        ' either for the whole report or for the current group.
        Dim ReportArr As New ArrayList
        Dim AgentSubTotArr As New ArrayList

        'ReportType 1-SUMMARY 2-DETAIL 3-DUE 4-PAYMENT LIST
        ReDim AmtArr(IIf(ReportType = 1, 7, IIf(ReportType = 5, 10, IIf(ReportType = 2, 19 + IIf(GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y", 1, 0) + IIf(GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y", 1, 0), IIf(ReportType = 3, 10, 14)))))
        If TourFlag = True And RdDetail.Checked = True Then
            ' For tour-ticket detail each column caption comes from the matching setup entry,
            ' falling back to fixed tour wording when that entry is empty. The row is then cut to
            ' 14 cells (indexes 0 to 13) to match the tour template's columns.
            ReportArr.Add(New Object() {"?lblq?", IIf(GstTool.GSetupArr(GstTool.GTIQUANTITY) = "", "Person", GstTool.GSetupArr(GstTool.GTIQUANTITY))})
            ReportArr.Add(New Object() {"?ords?", IIf(GstTool.GSetupArr(GstTool.GORDNOSTR) = "", "Booking Date", GstTool.GSetupArr(GstTool.GORDNOSTR))})
            ReportArr.Add(New Object() {"?chls?", IIf(GstTool.GSetupArr(GstTool.GCHALNOSTR) = "", "Travel Date", GstTool.GSetupArr(GstTool.GCHALNOSTR))})
            ReportArr.Add(New Object() {"?transp?", IIf(GstTool.GSetupArr(GstTool.GTRANSTITLE) = "", "PNR No.", GstTool.GSetupArr(GstTool.GTRANSTITLE))})
            ReportArr.Add(New Object() {"?model?", IIf(GstTool.GSetupArr(GstTool.GTIMODEL) = "", "Sector", GstTool.GSetupArr(GstTool.GTIMODEL))})
            ReportArr.Add(New Object() {"?pks?", IIf(GstTool.GSetupArr(GstTool.GTIPACKAGES) = "", "Train/Flight No.", GstTool.GSetupArr(GstTool.GTIPACKAGES))})
            If RdDetail.Checked = True Then ReDim AmtArr(13)
        End If
        ' FArr is one slot longer than a row. Slot 0 later holds the row list and slots 1 to
        ' AmtArr.Length hold placeholder names, so placeholder FArr(i + 1) lines up with cell
        ' AmtArr(i); a summary row of 8 cells gives FArr indexes 0 to 8. It is sized after the
        ' tour ReDim so it follows the final row width.
        Dim FArr(AmtArr.Length) As Object
        Dim GAMT As Double = 0
        Dim CAMT As Double = 0
        Dim ColCount As Integer = 0
        Dim WHERE As Boolean = True
        ' Every query starts from GPURCH or GSALE, chosen by Flag, and leaves out cancelled
        ' invoices (CNCLFLG = 'Y'). Because the text already contains WHERE, each later filter is
        ' joined with AND.
        Dim CheckWhere As String = "SELECT * FROM G" & IIf(Flag = Transactions.T_PURCHASE, "PURCH", "SALE") & " WHERE CNCLFLG <> 'Y'"
        ' Only slot 1 of the trading-account HelpIDArr is used, so at most one account filters the
        ' list. The id is concatenated into the SQL text as it stands.
        If TxtTradAcNm.Text.Trim <> "" Then
            WHERE = True
            CheckWhere = CheckWhere & " AND "
            CheckWhere = CheckWhere + IIf(TxtTradAcNm.Text.Trim <> "", "TradAcc = " & TXTTCATEARR(1), "")
        End If
        TXTCATEARR = TxtAgentNm.HelpIDArr

        ' HelpIDArr is read again here. Slot 0 is skipped and slots 1 onward become a comma list
        ' with no comma after the last, so ids 4 and 9 in slots 1 and 2 give Agent IN (4,9).
        If TXTCATEARR.Length > 1 Then
            If WHERE Then
                CheckWhere = CheckWhere & " AND "
            Else
                CheckWhere = CheckWhere & " WHERE "
                WHERE = True
            End If
            CheckWhere = CheckWhere & " Agent IN ("
            For ColCount = 1 To TXTCATEARR.Length - 1
                CheckWhere = CheckWhere + (TXTCATEARR(ColCount).ToString & IIf(ColCount < TXTCATEARR.Length - 1, ",", ""))
            Next
            CheckWhere = CheckWhere & ")"
        End If

        ' Follows the same pattern as the agent list: party serials from slot 1 up are joined into
        ' Party IN (...). The clause is added only when at least one grid row was ticked.
        If PartyArr.Length > 1 Then

            If WHERE Then
                CheckWhere = CheckWhere & " AND "
            Else
                CheckWhere = CheckWhere & " WHERE "
                WHERE = True
            End If
            CheckWhere = CheckWhere & " Party IN ("
            For ColCount = 1 To PartyArr.Length - 1
                CheckWhere = CheckWhere + (PartyArr(ColCount).ToString & IIf(ColCount < PartyArr.Length - 1, ",", ""))
            Next
            CheckWhere = CheckWhere & ")"
        End If

        Dim LoopStart As Integer = 1
        Dim PayArr As ArrayList = Nothing
        Dim DetArr() As Object = Nothing
        '***************  Below sub function read all html part in to variable and replace Original application name to printing Company Name

        Dim RestoreStr As Object
        Dim AgentStr As String
        ' filestr holds the whole template text, and every GetHtmTableInfo step below reads it.
        ' Where a block is dropped, filestr is replaced by element 2 (text before the block)
        ' joined to element 3 (text after it), as the final splice with AgentStr also shows. When
        ' element 2 comes back Nothing, filestr is left unchanged.
        filestr = My.Computer.FileSystem.ReadAllText(Str)
        SetReportHead(ReportArr, RepTitle, False, "")

        RestoreStr = Nothing
        AgentStr = ""
        Dim Orderfield As String = " ORDER BY "
        Dim Columnname As String = "PSREC"
        Dim CatSelect As String = "TDS"
        ' Detail without tax keeps exactly one of three label-column layouts: PSWOTAX2 when both
        ' extra goods labels are on, PSWOTAX1 when one is on, PSWOTAX when none are. The other two
        ' are dropped, and Columnname names the block that remains, which is filled row by row
        ' later. For GTEXTTILLBL1 = Y and GTEXTTILLBL2 = N, the PSWOTAX and PSWOTAX2 blocks go and
        ' Columnname becomes PSWOTAX1.
        If rdWOTax.Checked = True And RdDetail.Checked = True Then
            If GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" And GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y" Then
                RestoreStr = Tool.GetHtmTableInfo("<PSWOTAX>", "</PSWOTAX>", filestr)
                If Not IsNothing(RestoreStr(2)) Then
                    filestr = RestoreStr(2) & RestoreStr(3)
                End If

                RestoreStr = Tool.GetHtmTableInfo("<PSWOTAX1>", "</PSWOTAX1>", filestr)
                If Not IsNothing(RestoreStr(2)) Then
                    filestr = RestoreStr(2) & RestoreStr(3)
                End If
                Columnname = "PSWOTAX2"
            Else
                If GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" Or GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y" Then
                    RestoreStr = Tool.GetHtmTableInfo("<PSWOTAX>", "</PSWOTAX>", filestr)
                    If Not IsNothing(RestoreStr(2)) Then
                        filestr = RestoreStr(2) & RestoreStr(3)
                    End If

                    RestoreStr = Tool.GetHtmTableInfo("<PSWOTAX2>", "</PSWOTAX2>", filestr)
                    If Not IsNothing(RestoreStr(2)) Then
                        filestr = RestoreStr(2) & RestoreStr(3)
                    End If

                    Columnname = "PSWOTAX1"

                Else
                    RestoreStr = Tool.GetHtmTableInfo("<PSWOTAX1>", "</PSWOTAX1>", filestr)
                    If Not IsNothing(RestoreStr(2)) Then
                        filestr = RestoreStr(2) & RestoreStr(3)
                    End If

                    RestoreStr = Tool.GetHtmTableInfo("<PSWOTAX2>", "</PSWOTAX2>", filestr)
                    If Not IsNothing(RestoreStr(2)) Then
                        filestr = RestoreStr(2) & RestoreStr(3)
                    End If

                    Columnname = "PSWOTAX"

                End If
            End If
            ' The standard PSREC row block is removed in this branch because one of the
            ' without-tax blocks takes its place.
            RestoreStr = Tool.GetHtmTableInfo("<PSREC>", "</PSREC>", filestr)
            If Not IsNothing(RestoreStr(2)) Then
                filestr = RestoreStr(2) & RestoreStr(3)
            End If
            ' ?lbl? gets label 2's caption when only label 2 is enabled, so the single label
            ' column of PSWOTAX1 shows whichever label is actually on. Otherwise it gets label 1's
            ' caption, and ?lbl2? carries label 2.
            If GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "N" And GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y" Then
                ReportArr.Add(New Object() {"?lbl?", GstTool.GSetupArr(GstTool.GTILEBEL2)})
            Else
                ReportArr.Add(New Object() {"?lbl?", GstTool.GSetupArr(GstTool.GTILEBEL1)})
            End If
            ReportArr.Add(New Object() {"?lbl2?", GstTool.GSetupArr(GstTool.GTILEBEL2)})
        Else
            ' Every other layout drops all three without-tax blocks, leaving Columnname at PSREC
            ' unless the summary or due options below change it.
            RestoreStr = Tool.GetHtmTableInfo("<PSWOTAX>", "</PSWOTAX>", filestr)
            If Not IsNothing(RestoreStr(2)) Then
                filestr = RestoreStr(2) & RestoreStr(3)
            End If

            RestoreStr = Tool.GetHtmTableInfo("<PSWOTAX1>", "</PSWOTAX1>", filestr)
            If Not IsNothing(RestoreStr(2)) Then
                filestr = RestoreStr(2) & RestoreStr(3)
            End If

            RestoreStr = Tool.GetHtmTableInfo("<PSWOTAX2>", "</PSWOTAX2>", filestr)
            If Not IsNothing(RestoreStr(2)) Then
                filestr = RestoreStr(2) & RestoreStr(3)
            End If

        End If

        ' The summary layout depends on how many of TDS, TCS and reverse charge are ticked. None
        ' keeps PSREC, one keeps PSRECC1, two keep PSRECC2 and all three keep PSRECC3, and the
        ' others are removed. The category cases in the row loop put values into one, two or three
        ' category cells to match.
        If RdSummary.Checked = True Then
            If chkTDS.Checked = False And chkTCS.Checked = False And chkRevChrg.Checked = False Then
                RestoreStr = Tool.GetHtmTableInfo("<PSRECC1>", "</PSRECC1>", filestr)
                If Not IsNothing(RestoreStr(2)) Then
                    filestr = RestoreStr(2) & RestoreStr(3)
                End If

                RestoreStr = Tool.GetHtmTableInfo("<PSRECC2>", "</PSRECC2>", filestr)
                If Not IsNothing(RestoreStr(2)) Then
                    filestr = RestoreStr(2) & RestoreStr(3)
                End If

                RestoreStr = Tool.GetHtmTableInfo("<PSRECC3>", "</PSRECC3>", filestr)
                If Not IsNothing(RestoreStr(2)) Then
                    filestr = RestoreStr(2) & RestoreStr(3)
                End If
            ElseIf chkTDS.Checked = True And chkTCS.Checked = True And chkRevChrg.Checked = True Then
                ' With all three ticked, PSRECC3 remains, and category cells 5, 6 and 7 receive
                ' the TDS, TCS and reverse-charge amounts respectively.
                RestoreStr = Tool.GetHtmTableInfo("<PSREC>", "</PSREC>", filestr)
                If Not IsNothing(RestoreStr(2)) Then
                    filestr = RestoreStr(2) & RestoreStr(3)
                End If
                RestoreStr = Tool.GetHtmTableInfo("<PSRECC1>", "</PSRECC1>", filestr)
                If Not IsNothing(RestoreStr(2)) Then
                    filestr = RestoreStr(2) & RestoreStr(3)
                End If
                RestoreStr = Tool.GetHtmTableInfo("<PSRECC2>", "</PSRECC2>", filestr)
                If Not IsNothing(RestoreStr(2)) Then
                    filestr = RestoreStr(2) & RestoreStr(3)
                End If
                Columnname = "PSRECC3"
            ElseIf chkTDS.Checked = True And chkTCS.Checked = True And chkRevChrg.Checked = False Or
                chkTDS.Checked = True And chkTCS.Checked = False And chkRevChrg.Checked = True Or
                chkTDS.Checked = False And chkTCS.Checked = True And chkRevChrg.Checked = True Then

                ' With two ticked, PSRECC2 remains and the two headings name the chosen
                ' categories. CatSelect stays TDS unless TDS is the one left out, and catestr is
                ' TCS unless reverse charge is ticked. TDS plus reverse charge gives headings TDS
                ' and Reverse Charge; TCS plus reverse charge gives TCS and Reverse Charge.
                RestoreStr = Tool.GetHtmTableInfo("<PSREC>", "</PSREC>", filestr)
                If Not IsNothing(RestoreStr(2)) Then
                    filestr = RestoreStr(2) & RestoreStr(3)
                End If
                RestoreStr = Tool.GetHtmTableInfo("<PSRECC1>", "</PSRECC1>", filestr)
                If Not IsNothing(RestoreStr(2)) Then
                    filestr = RestoreStr(2) & RestoreStr(3)
                End If
                RestoreStr = Tool.GetHtmTableInfo("<PSRECC3>", "</PSRECC3>", filestr)
                If Not IsNothing(RestoreStr(2)) Then
                    filestr = RestoreStr(2) & RestoreStr(3)
                End If
                Columnname = "PSRECC2"
                catestr = "TCS"
                If chkRevChrg.Checked = True Then
                    catestr = "Reverse Charge"
                    If chkTDS.Checked = False And chkTCS.Checked = True Then
                        CatSelect = "TCS"
                    End If
                End If
                ReportArr.Add(New Object() {"?catestr?", CatSelect})
                ReportArr.Add(New Object() {"?catestr1?", catestr})
            ElseIf chkTDS.Checked = True And chkTCS.Checked = False And chkRevChrg.Checked = False Or
                    chkTDS.Checked = False And chkTCS.Checked = True And chkRevChrg.Checked = False Or
                    chkTDS.Checked = False And chkTCS.Checked = False And chkRevChrg.Checked = True Then
                ' With one ticked, PSRECC1 remains with a single category heading: TDS by default,
                ' or TCS or Reverse Charge when that is the only tick.
                RestoreStr = Tool.GetHtmTableInfo("<PSREC>", "</PSREC>", filestr)
                If Not IsNothing(RestoreStr(2)) Then
                    filestr = RestoreStr(2) & RestoreStr(3)
                End If
                RestoreStr = Tool.GetHtmTableInfo("<PSRECC2>", "</PSRECC2>", filestr)
                If Not IsNothing(RestoreStr(2)) Then
                    filestr = RestoreStr(2) & RestoreStr(3)
                End If

                RestoreStr = Tool.GetHtmTableInfo("<PSRECC3>", "</PSRECC3>", filestr)
                If Not IsNothing(RestoreStr(2)) Then
                    filestr = RestoreStr(2) & RestoreStr(3)
                End If
                Columnname = "PSRECC1"
                If chkTDS.Checked = False And chkTCS.Checked = True And chkRevChrg.Checked = False Then
                    CatSelect = "TCS"
                ElseIf chkTDS.Checked = False And chkTCS.Checked = False And chkRevChrg.Checked = True Then
                    CatSelect = "Reverse Charge"
                End If
                ReportArr.Add(New Object() {"?catestr?", CatSelect})
            End If
        ElseIf RdInvDue.Checked = True Then
            ' In the due chart the TDS/TCS option keeps PSRECC1 and drops PSREC. Otherwise PSRECC1
            ' is dropped and Columnname stays PSREC.
            If chkTDSTCS.Checked = True Then
                RestoreStr = Tool.GetHtmTableInfo("<PSREC>", "</PSREC>", filestr)
                If Not IsNothing(RestoreStr(2)) Then
                    filestr = RestoreStr(2) & RestoreStr(3)
                End If
                Columnname = "PSRECC1"
            Else
                RestoreStr = Tool.GetHtmTableInfo("<PSRECC1>", "</PSRECC1>", filestr)
                If Not IsNothing(RestoreStr(2)) Then
                    filestr = RestoreStr(2) & RestoreStr(3)
                End If
            End If
        End If

        ' CboRepType index 1 groups by agent (optionally agent plus city), 2 by party and 4 by
        ' city; any other index gives an ungrouped list. The ORDER BY mirrors the grouping so rows
        ' with the same key arrive one after another, which the group-break test in the main loop
        ' relies on. For party, city and ungrouped lists, sales sort bill before date and
        ' purchases date before bill.
        Select Case CboRepType.SelectedIndex
            Case 1
                ReportArr.Add(New Object() {"?desc?", GstTool.GSetupArr(GstTool.GAGNSTR)})
                Orderfield = Orderfield + ("AGENTNM," & IIf(ChkAgentCitywise.Checked = True, "PARTYCT,", "") & "BILL")
            Case 2
                ReportArr.Add(New Object() {"?desc?", "Party"})
                If Flag = Transactions.T_SALES Then
                    Orderfield = Orderfield & "PARTYNM,BILL,DATE"
                Else
                    Orderfield = Orderfield & "PARTYNM,DATE,BILL"
                End If
            Case 4
                ReportArr.Add(New Object() {"?desc?", "City"})
                If Flag = Transactions.T_SALES Then
                    Orderfield = Orderfield & "CLINK,PARTYCT,BILL"
                Else
                    Orderfield = Orderfield & "CLINK,PARTYCT,DATE,BILL"
                End If
            Case Else

                ' The ungrouped list drops the APDET block, which the grouped layouts keep in the
                ' template.
                F1Amt = Tool.GetHtmTableInfo("<APDET>", "</APDET>", filestr)
                If Not IsNothing(F1Amt(1)) Then
                    filestr = F1Amt(2) & F1Amt(3)
                End If

                If Flag = Transactions.T_SALES Then
                    Orderfield = Orderfield & "BILL,DATE,PARTYNM"
                Else
                    Orderfield = Orderfield & "DATE,PARTYNM,BILL"
                End If
        End Select

        ' ?frdate? shows From and/or to wording only for dates that are set; with both blank it
        ' becomes empty. PrintReportArr then applies all header pairs gathered so far. ReportArr
        ' is replaced by a new list so these pairs are not applied again when row data is printed
        ' through the same variable.
        ReportArr.Add(New Object() {"?frdate?", IIf(frdate <> "", "From " & DtFrom.Text, "") & IIf(todate <> "", " to " & DtTo.Text, "")})
        filestr = PrintReportArr(ReportArr, filestr)
        ReportArr = New ArrayList

        ' RestoreStr now holds the remaining row block named by Columnname. Grouped reports pass
        ' it to AgentPartyWiseDetail for each group and finally splice the rendered groups between
        ' its elements 2 and 3.
        RestoreStr = Tool.GetHtmTableInfo("<" & Columnname & ">", "</" & Columnname & ">", filestr)
        ' FArr slots 1 onward name the placeholders of the row block, in the same order as the
        ' cells written into AmtArr. FooterArr is sized to the number of totals each type keeps: 4
        ' for summary and tour, 8 for semi-detail and payment list, 6 for the due chart and 13 for
        ' detail.
        Select Case ReportType
            Case 1
                ' Summary totals use slot 0 for the invoice amount and slots 1 to 3 for the
                ' category columns, in the order the category cells are filled.
                ReDim FooterArr(3)
                FArr(1) = "?dt?"
                FArr(2) = "?ino?"
                FArr(3) = "?party?"
                FArr(4) = "?gstin?"
                FArr(5) = "?amt?"
                FArr(6) = "?catvl?"
                FArr(7) = "?catvl1?"
                FArr(8) = "?catvl2?"
            Case 5
                ReDim FooterArr(7)
                FArr(1) = "?dt?"
                FArr(2) = "?ino?"
                FArr(3) = "?party?"
                FArr(4) = "?taxa?"
                FArr(5) = "?cgs?"
                FArr(6) = "?sgs?"
                FArr(7) = "?igs?"
                FArr(8) = "?cs?"
                FArr(9) = "?tax?"
                FArr(10) = "?ra?"
                FArr(11) = "?amt?"

            Case 2
                If TourFlag = True Then
                    ReDim FooterArr(3)
                    FArr(1) = "?sn?"
                    FArr(2) = "?dt?"
                    FArr(3) = "?ino?"
                    FArr(4) = "?odt?"
                    FArr(5) = "?nm?"
                    FArr(6) = "?prn?"
                    FArr(7) = "?gn?"
                    FArr(8) = "?qt?"
                    FArr(9) = "?tdt?"
                    FArr(10) = "?sec?"
                    FArr(11) = "?tno?"
                    FArr(12) = "?taxa?"
                    FArr(13) = "?ra?"
                    FArr(14) = "?amt?"

                Else
                    ' Detail keeps 13 totals. Slot 0 feeds ?tqt? and slot 1 ?tga?, then discount,
                    ' add-less, taxable, CGST, SGST, IGST, cess, round-off and amount follow in
                    ' slots 2 to 10. Slots 11 and 12 hold up to two label totals.
                    ReDim FooterArr(12)
                    FArr(1) = "?sn?"
                    FArr(2) = "?dt?"
                    FArr(3) = "?ino?"
                    FArr(4) = "?party?"
                    FArr(5) = "?gstin?"
                    FArr(6) = "?gs?"
                    FArr(7) = "?gn?"
                    FArr(8) = "?qt?"
                    FArr(9) = "?rt?"
                    FArr(10) = "?ga?"
                    FArr(11) = "?dis?"
                    FArr(12) = "?al?"

                    FArr(13) = "?taxa?"
                    FArr(14) = "?cg?"
                    FArr(15) = "?sg?"
                    FArr(16) = "?ig?"

                    FArr(17) = "?cs?"
                    FArr(18) = "?ra?"
                    FArr(19) = "?amt?"
                    FArr(20) = "?grt?"

                    ' Extra label placeholders exist only for labels that are switched on. Both on
                    ' adds ?lval? and ?lval2? in slots 21 and 22; one on adds only ?lval?, which
                    ' then carries whichever label is enabled.
                    If (GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" And GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y") Then
                        FArr(21) = "?lval?"
                        FArr(22) = "?lval2?"
                    Else
                        If (GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" Or GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y") Then
                            FArr(21) = "?lval?"
                        End If
                    End If
                End If
            Case 3, 4
                FArr(1) = "?dt?"
                FArr(2) = "?ino?"
                FArr(3) = "?party?"
                FArr(4) = "?ia?"
                FArr(5) = "?di?"
                If ReportType = 3 Then
                    FArr(6) = "?ddt?"
                    FArr(7) = "?day?"
                    FArr(8) = "?ca?"
                    FArr(9) = "?pa?"
                    FArr(10) = "?ta?"
                    FArr(11) = "?ip?"
                    ReDim FooterArr(5)
                    ' The due chart lists only invoices that still have a pending amount and whose
                    ' due date is before today, comparing Val of Tool.DateTodayStr with VAL(Due)
                    ' as numbers. This is appended before the SQL is copied for the previous-year
                    ' queries, so they inherit the condition too.
                    CheckWhere = CheckWhere & " AND PENDAMT > 0 And (" & Val(Tool.DateTodayStr) & " - VAL(Due)) > 0"
                Else
                    ReDim FooterArr(7)
                    FArr(7) = "?pd?"
                    FArr(8) = "?pa?"
                    FArr(9) = "?ip?"
                    FArr(10) = "?tp?"
                    FArr(11) = "?ddt?"
                    FArr(12) = "?day?"
                    FArr(13) = "?da?"
                    FArr(14) = "?ia?"
                    FArr(15) = "?amt?"
                End If
        End Select

        ' NewConnection starts as Nothing. That value is the test used later to tell whether
        ' previous-year data is available.
        Dim NewConnection As System.Data.OleDb.OleDbConnection = Nothing

        ' Previous-due mode opens the previous accounting year's ACCYEAR.mdb, found under
        ' Tool.GCOMPPATH in a folder named CurrYear - 1, through the Jet OLE DB provider with the
        ' database password held by RegTool. If the file is missing, NewConnection stays Nothing,
        ' and the later previous-year steps check for that. Errors while opening or reading are
        ' swallowed by the surrounding Try.
        If ChkPrevDue.Checked = True Then
            Try
                If My.Computer.FileSystem.FileExists(Tool.GCOMPPATH & "\" & Tool.CurrYear - 1 & "\ACCYEAR.mdb") = True Then
                    NewConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.GCOMPPATH & "\" & Tool.CurrYear - 1 & "\ACCYEAR.MDB;Jet OLEDB:Database Password=" & RegTool.MstrPswd & ";")
                    NewConnection.Open()
                    ' For the ungrouped list (index 0 or 3), previous-year rows are read first
                    ' with the SQL as built so far, before the date range is appended.
                    ' Earlier-year invoices therefore appear at the top of the list regardless of
                    ' the chosen dates, and LineCnt counts them as well.
                    If CboRepType.SelectedIndex = 0 Or CboRepType.SelectedIndex = 3 Then
                        Dim CommandOldDb As New OleDb.OleDbCommand(CheckWhere & Orderfield, NewConnection)
                        Dim DataReaderOldDb As OleDb.OleDbDataReader = CommandOldDb.ExecuteReader()
                        While DataReaderOldDb.Read()
                            ' A fresh array of the same size is created per row because
                            ' AgentSubTotArr stores the array itself. Reusing one array would make
                            ' every stored row show the last invoice.
                            ReDim AmtArr(AmtArr.Length - 1)
                            Try
                                ITot = 0
                                GTot = 0
                                CTot = 0
                                STot = 0

                                ' Roundoff starts from the invoice's own Rndoff, and for detail
                                ' and semi-detail the five add-less slots are split. A slot with a
                                ' positive ALGRT, a non-zero AlAmt and a positive AL adds its
                                ' amount to ITot, and its IGST, SGST and CGST to STot, CTot and
                                ' GTot. Every other slot's AlAmt goes into Roundoff. Slot 1 with
                                ' ALGRT 5, AL 3 and AlAmt 100 adds 100 to ITot; slot 2 with ALGRT
                                ' 0 and AlAmt 2 adds 2 to Roundoff.
                                Roundoff = DataReaderOldDb.Item("Rndoff")

                                If ReportType = 2 Or ReportType = 5 Then

                                    For M = 1 To 5
                                        If DataReaderOldDb.Item("ALGRT" & M) > 0 And DataReaderOldDb.Item("AlAmt" & M) <> 0 Then
                                            If DataReaderOldDb.Item("AL" & M) > 0 Then
                                                ITot = ITot + DataReaderOldDb.Item("AlAmt" & M)
                                                STot = STot + DataReaderOldDb.Item("AlIGST" & M)
                                                CTot = CTot + DataReaderOldDb.Item("AlSGST" & M)
                                                GTot = GTot + DataReaderOldDb.Item("AlCGST" & M)
                                            Else
                                                Roundoff = Roundoff + DataReaderOldDb.Item("AlAmt" & M)
                                            End If

                                        Else
                                            Roundoff = Roundoff + DataReaderOldDb.Item("AlAmt" & M)
                                        End If
                                    Next
                                End If
                                Dim PayAmt As Double = 0
                                If Not IsNothing(PayArr) Then
                                    Cmd = New System.Data.OleDb.OleDbCommand("SELECT * FROM IPAID WHERE GFLAG = 'Y' AND Flag = " & IIf(Flag = Transactions.T_PURCHASE, 1, 2) & " AND SLINK = " & DataReaderOldDb.Item("SRNO"), NewConnection)
                                    Dr = Cmd.ExecuteReader()
                                    While Dr.Read
                                        DueAmount = mySWTOOL.melraRel.ToolModule.GetDateDifference(DataReaderOldDb.Item("Due"), Dr.Item("Date"), True)
                                        DueAmount = IIf(DueAmount > 0, DueAmount, 0)
                                        If IntRate <> 0 Then
                                            If Dr.Item("Type") = 1 Then
                                                PayAmt = Math.Round(Dr.Item("Amount") * DueAmount * IntRate / (TotIntrAmt * 100), 2)
                                                ReportTotal = ReportTotal + PayAmt
                                            Else
                                                PayAmt = 0
                                            End If
                                        Else
                                            PayAmt = 0
                                        End If
                                        PayArr.Add(New Object() _
                                            {DtFrom.SetDateInShowFormat(Dr.Item("Date"), True), _
                                            Transform(Dr.Item("Amount"), "99999999.99"), _
                                            IIf(Dr.Item("Type") = 1, "B", IIf(Dr.Item("Type") = 2, "I", "O")), Transform(DueAmount, "99999"), _
                                            Transform(PayAmt, "9999999.99")})
                                        ReportTotPayAmt = ReportTotPayAmt + IIf(Dr.Item("Type") = 1, Dr.Item("Amount"), 0)
                                        ReportTotIntAmt = ReportTotIntAmt + IIf(Dr.Item("Type") = 2, Dr.Item("Amount"), 0)
                                        ReportDueDayTot = ReportDueDayTot + IIf(Dr.Item("Type") = 3, Dr.Item("Amount"), 0)
                                    End While
                                    Tool.DisposeCmd(Cmd, Dr, Nothing)
                                End If

                                ' SQR is the invoice's pending amount. It drives the
                                ' outstanding-interest figure and, in the payment list, the
                                ' pending and total columns.
                                SQR = DataReaderOldDb.Item("PENDAMT")

                                ' For days overdue, a fully cleared invoice (ClrAmt equal to
                                ' Amount) that has a DelDate counts from Due to DelDate. An
                                ' uncleared one counts from Due to today, but only once today is
                                ' past Due. In any other case DueAmount is not changed here.
                                If DataReaderOldDb.Item("ClrAmt") = DataReaderOldDb.Item("Amount") Then
                                    If DataReaderOldDb.Item("DelDate") <> "" Then
                                        DueAmount = mySWTOOL.melraRel.ToolModule.GetDateDifference(DataReaderOldDb.Item("Due"), DataReaderOldDb.Item("DelDate"), True)
                                    End If
                                Else
                                    If Val(Tool.DateTodayStr) > Val(DataReaderOldDb.Item("Due")) Then
                                        DueAmount = Transform(mySWTOOL.melraRel.ToolModule.GetDateDifference(DataReaderOldDb.Item("Due"), Tool.DateTodayStr, True), "9999")
                                    End If
                                End If
                                PayAmt = 0

                                ' intr takes the day count as an Integer for the interest formula;
                                ' VB converts the Double by rounding.
                                Dim intr As Integer = DueAmount
                                If IntRate <> 0 Then
                                    ' Interest on the outstanding balance with SQR 10000, intr 30,
                                    ' IntRate 18 and TotIntrAmt 365 is 5,400,000 / 36,500 =
                                    ' 147.95. A zero or negative pending amount gives no
                                    ' outstanding interest.
                                    If SQR > 0 Then
                                        'Int Rs = Outstanding amount * No. of days * Interest rate /365 days
                                        PayAmt = Math.Round(((SQR * intr) * IntRate) / (TotIntrAmt * 100), 2)
                                        ReportTotal = ReportTotal + PayAmt
                                    Else
                                        PayAmt = 0
                                    End If
                                    ' The Due Amount line joins the payment lines only when
                                    ' something is still pending, the invoice is overdue, and at
                                    ' least one type 1 payment was found.
                                    If Not IsNothing(PayArr) Then
                                        If SQR > 0 And intr > 0 And ReportTotPayAmt > 0 Then PayArr.Add(New Object() _
                                        {"Due Amount", Transform(SQR, "99999999.99"), "D", Transform(intr, "99999"), Transform(PayAmt, "9999999.99")})
                                    End If
                                    ' A second interest part covers the cleared amount for the
                                    ' days between Due and DelDate. Unlike the outstanding part,
                                    ' it is added to PayAmt and ReportTotal without rounding.
                                    If DataReaderOldDb.Item("DelDate") <> "" Then
                                        intr = mySWTOOL.melraRel.ToolModule.GetDateDifference(DataReaderOldDb.Item("Due"), DataReaderOldDb.Item("DelDate"), True)
                                    Else
                                        intr = 0
                                    End If
                                    If intr > 0 Then
                                        PayAmt = PayAmt + ((DataReaderOldDb.Item("ClrAmt") * intr * IntRate) / (TotIntrAmt * 100))
                                        ReportTotal = ReportTotal + ((DataReaderOldDb.Item("ClrAmt") * intr * IntRate) / (TotIntrAmt * 100))

                                    End If
                                    ' SQR1 is the interest accrued so far less interest already
                                    ' paid as type 2 payments, floored at zero. Accrued 150 with
                                    ' 40 paid gives 110; accrued 30 with 40 paid gives 0.
                                    SQR1 = IIf(ReportTotal - ReportTotIntAmt > 0, ReportTotal - ReportTotIntAmt, 0)

                                End If
                                AmtArr(0) = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(DataReaderOldDb.Item("Date"))
                                AmtArr(1) = GetInvNo2Lines(DataReaderOldDb.Item("Bill"))
                                ' Linked customers (CLINK above zero) show the name stored on the
                                ' invoice. Others look the name up in PARTY by serial through
                                ' structC.Con.
                                If DataReaderOldDb.Item("CLINK") > 0 Then
                                    AmtArr(2) = Tool.Padr(DataReaderOldDb.Item("CPARTYNM").ToString, 21, " "c).Trim
                                Else
                                    AmtArr(2) = Tool.Padr(Tool.GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & DataReaderOldDb.Item("Party"), True), 21, " "c).Trim
                                End If

                                ' Payment-list rows show amount, discount, clearing date, cleared
                                ' amount, interest, cleared plus interest, due date, days, pending
                                ' (SQR), unpaid interest (SQR1) and their sum. FooterArr slots 0
                                ' to 7 mirror the numeric columns. Each ODISCAMT addition sits in
                                ' its own Try, so a failure reading it falls back to Discount
                                ' alone.
                                If ReportType = 4 Then
                                    AmtArr(3) = Transform(DataReaderOldDb.Item("Amount"), "9999999999.99")
                                    Try
                                        AmtArr(4) = Transform(DataReaderOldDb.Item("Discount") + DataReaderOldDb.Item("ODISCAMT"), "9999999999.99")
                                    Catch
                                        AmtArr(4) = Transform(DataReaderOldDb.Item("Discount"), "9999999999.99")
                                    End Try
                                    AmtArr(6) = DtFrom.SetDateInShowFormat(DataReaderOldDb.Item("DelDate"), True)
                                    AmtArr(7) = Transform(DataReaderOldDb.Item("ClrAmt"), "9999999999.99")
                                    AmtArr(8) = Transform(DataReaderOldDb.Item("Interest"), "9999999999.99")
                                    AmtArr(9) = Transform(DataReaderOldDb.Item("ClrAmt") + DataReaderOldDb.Item("Interest"), "9999999999.99")
                                    AmtArr(10) = DtFrom.SetDateInShowFormat(DataReaderOldDb.Item("Due"), True)
                                    AmtArr(11) = Transform(DueAmount, "9999")
                                    AmtArr(12) = Transform(SQR, "9999999999.99")
                                    AmtArr(13) = Transform(SQR1, "9999999999.99")
                                    AmtArr(14) = Transform(SQR + SQR1, "9999999999.99")
                                    FooterArr(0) += DataReaderOldDb.Item("Amount")
                                    FooterArr(1) += DataReaderOldDb.Item("Discount")
                                    Try
                                        FooterArr(1) += DataReaderOldDb.Item("ODISCAMT")
                                    Catch
                                    End Try
                                    FooterArr(2) += DataReaderOldDb.Item("ClrAmt")
                                    FooterArr(3) += DataReaderOldDb.Item("Interest")
                                    FooterArr(4) += DataReaderOldDb.Item("ClrAmt") + DataReaderOldDb.Item("Interest")
                                    FooterArr(5) += SQR
                                    FooterArr(6) += SQR1
                                    FooterArr(7) += SQR + SQR1
                                Else
                                    AmtArr(3) = Transform(DataReaderOldDb.Item("Amount"), "9999999999.99")
                                    Try
                                        AmtArr(4) = Transform(DataReaderOldDb.Item("Discount") + DataReaderOldDb.Item("ODISCAMT"), "9999999999.99")
                                    Catch
                                        AmtArr(4) = Transform(DataReaderOldDb.Item("Discount"), "9999999999.99")
                                    End Try
                                    AmtArr(5) = DtFrom.SetDateInShowFormat(DataReaderOldDb.Item("Due"), True)
                                    AmtArr(6) = Transform(DueAmount, "9999")
                                    AmtArr(7) = Transform(DataReaderOldDb.Item("ClrAmt"), "9999999999.99")
                                    AmtArr(8) = Transform(DataReaderOldDb.Item("PendAmt"), "9999999999.99")
                                    ' TAMT in cell 9, and the per-invoice interest total in cell
                                    ' 10 with footer slot 5, are written only for the due chart.
                                    If ReportType = 3 Then
                                        AmtArr(9) = Transform(DataReaderOldDb.Item("TAMT"), "9999999999.99")
                                    End If
                                    FooterArr(0) += DataReaderOldDb.Item("Amount")
                                    FooterArr(1) += DataReaderOldDb.Item("Discount")
                                    Try
                                        FooterArr(1) += DataReaderOldDb.Item("ODISCAMT")
                                    Catch
                                    End Try
                                    FooterArr(2) += DataReaderOldDb.Item("ClrAmt")
                                    FooterArr(3) += DataReaderOldDb.Item("PendAmt")
                                    If ReportType = 3 Then
                                        FooterArr(4) += DataReaderOldDb.Item("TAMT")
                                        AmtArr(10) = Transform(ReportTotal, "9999999999.99")
                                        FooterArr(5) += ReportTotal
                                    End If
                                End If
                            Catch ex As Exception
                            End Try
                            AgentSubTotArr.Add(AmtArr)
                            LineCnt = LineCnt + 1
                        End While
                        Tool.DisposeCmd(CommandOldDb, DataReaderOldDb, Nothing)
                    End If
                End If
            Catch
            End Try
        End If
        ' STRstr keeps a copy of the SQL before the date range is added. The previous-year
        ' remainder query at the end reuses it, so those rows are not limited to the chosen dates.
        Dim STRstr As String = CheckWhere
        Dim TotalStr As String = ""
        Dim AgentName As String

        ' Each date limit compares VAL(Date) with the picker's save-format value and is added only
        ' when its picker is not blank, so either end of the range can be left open.
        If DtFrom.IsBlankDate("", False) = False Then CheckWhere = CheckWhere & " AND VAL(Date) >= " & DtFrom.SetDateInSaveFormat
        If DtTo.IsBlankDate("", False) = False Then CheckWhere = CheckWhere & " And VAL(Date) <= " & DtTo.SetDateInSaveFormat
        AgentName = ""
        Dim AgentName1 As String = ""
        ' The main query runs on structY.Con. Lookups inside the loop use the separate Cmd/Dr
        ' fields, structC.Con or NewConnection, so structY.Dr is not replaced while it is being
        ' read.
        structY.Cmd = New System.Data.OleDb.OleDbCommand(CheckWhere & Orderfield, structY.Con)
        structY.Dr = structY.Cmd.ExecuteReader()
        While structY.Dr.Read()

            Try
                ' The per-invoice figures (SQR, SQR1, DueAmount, ReportTotal, the payment sums,
                ' GAMT and CAMT) are reset for each row so they describe this invoice only.
                ' FooterArr keeps accumulating across rows.
                ReDim AmtArr(AmtArr.Length - 1)

                SQR = 0
                SQR1 = 0
                DueAmount = 0
                ReportTotal = 0
                ReportTotPayAmt = 0
                ReportTotIntAmt = 0
                ReportDueDayTot = 0

                GAMT = 0
                CAMT = 0

                ' For agent grouping the key is the agent name, with -city appended when city-wise
                ' is ticked: AG and CITY give AG-CITY, and a blank agent gives just CITY. Party
                ' grouping uses the party name. City grouping uses the party city, except linked
                ' customers with a stored name, whose key is empty.
                If CboRepType.SelectedIndex = 1 Or CboRepType.SelectedIndex = 2 Or CboRepType.SelectedIndex = 4 Then
                    If CboRepType.SelectedIndex = 1 Then
                        AgentName1 = structY.Dr("AGENTNM").ToString.Trim() & IIf(ChkAgentCitywise.Checked = True, IIf(structY.Dr("AGENTNM").ToString.Trim() = "", "", "-") & structY.Dr("PARTYCT"), "")
                    ElseIf CboRepType.SelectedIndex = 4 Then
                        Try
                            If structY.Dr("CLINK") > 0 And structY.Dr("Cpartynm").ToString.Trim() <> "" Then
                                AgentName1 = ""
                            Else
                                AgentName1 = structY.Dr("PartyCT").ToString.Trim()
                            End If
                        Catch
                            AgentName1 = structY.Dr("PartyCT").ToString.Trim()
                        End Try
                    Else
                        AgentName1 = structY.Dr("PartyNM").ToString.Trim()
                    End If
                    ' A change of key, compared trimmed and case-insensitively, closes the
                    ' previous group: its rows in AgentSubTotArr are rendered into AgentStr before
                    ' AgentName moves on. On the first row AgentName is still empty, so this
                    ' branch also runs then whenever that row's key is not blank.
                    If AgentName.Trim.ToLower <> AgentName1.Trim.ToLower Then

                        ' Before the group is closed, previous-due mode appends that group's
                        ' previous-year invoices with PENDAMT <> 0 from GSALE. They are matched by
                        ' passing the closing group's name as a parameter for the group column, so
                        ' they print inside the same section.
                        If ChkPrevDue.Checked = True And Not IsNothing(NewConnection) Then
                            If AgentName.Trim <> "" Then
                                ' TotalStr gathers the Party value of each row where a group
                                ' change happens. The final remainder query excludes these parties
                                ' with NOT IN.
                                TotalStr = TotalStr + (IIf(TotalStr.Trim <> "", ",", "") + structY.Dr("PARTY").ToString)
                                Dim AgentCmd As New System.Data.OleDb.OleDbCommand("SELECT * FROM GSALE WHERE PENDAMT<>0 AND " & IIf(CboRepType.SelectedIndex = 1, "AGENTNM", IIf(ChkAgentCitywise.Checked = True, "PartyCT", "PARTYNM")) & "=?" & Orderfield, NewConnection)
                                AgentCmd.Parameters.AddWithValue("?", AgentName)
                                Dim CmdO As System.Data.OleDb.OleDbDataReader = AgentCmd.ExecuteReader()
                                While CmdO.Read()
                                    ReDim AmtArr(AmtArr.Length - 1)
                                    ITot = 0
                                    GTot = 0
                                    CTot = 0
                                    STot = 0

                                    Roundoff = CmdO.Item("Rndoff")

                                    If ReportType = 2 Or ReportType = 5 Then

                                        For M = 1 To 5
                                            If CmdO.Item("ALGRT" & M) > 0 And CmdO.Item("AlAmt" & M) <> 0 Then
                                                If CmdO.Item("AL" & M) > 0 Then
                                                    ITot = ITot + CmdO.Item("AlAmt" & M)
                                                    STot = STot + CmdO.Item("AlIGST" & M)
                                                    CTot = CTot + CmdO.Item("AlSGST" & M)
                                                    GTot = GTot + CmdO.Item("AlCGST" & M)
                                                Else
                                                    Roundoff = Roundoff + CmdO.Item("AlAmt" & M)
                                                End If

                                            Else
                                                Roundoff = Roundoff + CmdO.Item("AlAmt" & M)
                                            End If
                                        Next
                                    End If
                                    Dim PayAmt As Double = 0
                                    If Not IsNothing(PayArr) Then
                                        Cmd = New System.Data.OleDb.OleDbCommand("SELECT * FROM IPAID WHERE GFLAG = 'Y' AND Flag = " & IIf(Flag = Transactions.T_PURCHASE, 1, 2) & " AND SLINK = " & CmdO.Item("SRNO"), NewConnection)
                                        Dr = Cmd.ExecuteReader()
                                        While Dr.Read
                                            DueAmount = mySWTOOL.melraRel.ToolModule.GetDateDifference(CmdO.Item("Due"), Dr.Item("Date"), True)
                                            DueAmount = IIf(DueAmount > 0, DueAmount, 0)
                                            If IntRate <> 0 Then
                                                If Dr.Item("Type") = 1 Then
                                                    PayAmt = Math.Round(Dr.Item("Amount") * DueAmount * IntRate / (TotIntrAmt * 100), 2)
                                                    ReportTotal = ReportTotal + PayAmt
                                                Else
                                                    PayAmt = 0
                                                End If
                                            Else
                                                PayAmt = 0
                                            End If
                                            PayArr.Add(New Object() _
                                                {DtFrom.SetDateInShowFormat(Dr.Item("Date"), True), _
                                                Transform(Dr.Item("Amount"), "99999999.99"), _
                                                IIf(Dr.Item("Type") = 1, "B", IIf(Dr.Item("Type") = 2, "I", "O")), Transform(DueAmount, "99999"), _
                                                Transform(PayAmt, "9999999.99")})
                                            ReportTotPayAmt = ReportTotPayAmt + IIf(Dr.Item("Type") = 1, Dr.Item("Amount"), 0)
                                            ReportTotIntAmt = ReportTotIntAmt + IIf(Dr.Item("Type") = 2, Dr.Item("Amount"), 0)
                                            ReportDueDayTot = ReportDueDayTot + IIf(Dr.Item("Type") = 3, Dr.Item("Amount"), 0)
                                        End While
                                        Tool.DisposeCmd(Cmd, Dr, Nothing)
                                    End If

                                    SQR = CmdO.Item("PENDAMT")

                                    If CmdO.Item("ClrAmt") = CmdO.Item("Amount") Then
                                        If CmdO.Item("DelDate") <> "" Then
                                            DueAmount = mySWTOOL.melraRel.ToolModule.GetDateDifference(CmdO.Item("Due"), CmdO.Item("DelDate"), True)
                                        End If
                                    Else
                                        If Val(Tool.DateTodayStr) > Val(CmdO.Item("Due")) Then
                                            DueAmount = Transform(mySWTOOL.melraRel.ToolModule.GetDateDifference(CmdO.Item("Due"), Tool.DateTodayStr, True), "9999")
                                        End If
                                    End If
                                    PayAmt = 0

                                    Dim intr As Integer = DueAmount
                                    If IntRate <> 0 Then
                                        If SQR > 0 Then
                                            'Int Rs = Outstanding amount * No. of days * Interest rate /365 days
                                            PayAmt = Math.Round(((SQR * intr) * IntRate) / (TotIntrAmt * 100), 2)
                                            ReportTotal = ReportTotal + PayAmt
                                        Else
                                            PayAmt = 0
                                        End If
                                        If Not IsNothing(PayArr) Then
                                            If SQR > 0 And intr > 0 And ReportTotPayAmt > 0 Then PayArr.Add(New Object() _
                                            {"Due Amount", Transform(SQR, "99999999.99"), "D", Transform(intr, "99999"), Transform(PayAmt, "9999999.99")})
                                        End If
                                        If CmdO.Item("DelDate") <> "" Then
                                            intr = mySWTOOL.melraRel.ToolModule.GetDateDifference(CmdO.Item("Due"), CmdO.Item("DelDate"), True)
                                        Else
                                            intr = 0
                                        End If
                                        If intr > 0 Then
                                            PayAmt = PayAmt + ((CmdO.Item("ClrAmt") * intr * IntRate) / (TotIntrAmt * 100))
                                            ReportTotal = ReportTotal + ((CmdO.Item("ClrAmt") * intr * IntRate) / (TotIntrAmt * 100))
                                        End If
                                        SQR1 = IIf(ReportTotal - ReportTotIntAmt > 0, ReportTotal - ReportTotIntAmt, 0)
                                    End If
                                    AmtArr(0) = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(CmdO.Item("Date"))
                                    AmtArr(1) = GetInvNo2Lines(CmdO.Item("Bill"))
                                    If CmdO.Item("CLINK") > 0 Then
                                        AmtArr(2) = Tool.Padr(CmdO.Item("CPARTYNM").ToString, 21, " "c).Trim
                                    Else
                                        AmtArr(2) = Tool.Padr(Tool.GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & CmdO.Item("Party"), True), 21, " "c).Trim
                                    End If

                                    If ReportType = 4 Then
                                        AmtArr(3) = Transform(CmdO.Item("Amount"), "9999999999.99")
                                        Try
                                            AmtArr(4) = Transform(CmdO.Item("Discount") + CmdO.Item("ODISCAMT"), "9999999999.99")
                                        Catch
                                            AmtArr(4) = Transform(CmdO.Item("Discount"), "9999999999.99")
                                        End Try
                                        AmtArr(6) = DtFrom.SetDateInShowFormat(CmdO.Item("DelDate"), True)
                                        AmtArr(7) = Transform(CmdO.Item("ClrAmt"), "9999999999.99")
                                        AmtArr(8) = Transform(CmdO.Item("Interest"), "9999999999.99")
                                        AmtArr(9) = Transform(CmdO.Item("ClrAmt") + CmdO.Item("Interest"), "9999999999.99")
                                        AmtArr(10) = DtFrom.SetDateInShowFormat(CmdO.Item("Due"), True)
                                        AmtArr(11) = Transform(DueAmount, "9999")
                                        AmtArr(12) = Transform(SQR, "9999999999.99")
                                        AmtArr(13) = Transform(SQR1, "9999999999.99")
                                        AmtArr(14) = Transform(SQR + SQR1, "9999999999.99")
                                        FooterArr(0) += CmdO.Item("Amount")
                                        FooterArr(1) += CmdO.Item("Discount")
                                        Try
                                            FooterArr(1) += CmdO.Item("ODISCAMT")
                                        Catch

                                        End Try
                                        FooterArr(2) += CmdO.Item("ClrAmt")
                                        FooterArr(3) += CmdO.Item("Interest")
                                        FooterArr(4) += CmdO.Item("ClrAmt") + CmdO.Item("Interest")
                                        FooterArr(5) += SQR
                                        FooterArr(6) += SQR1
                                        FooterArr(7) += SQR + SQR1
                                    Else
                                        AmtArr(3) = Transform(CmdO.Item("Amount"), "9999999999.99")
                                        Try
                                            AmtArr(4) = Transform(CmdO.Item("Discount") + CmdO.Item("ODISCAMT"), "9999999999.99")
                                        Catch
                                            AmtArr(4) = Transform(CmdO.Item("Discount"), "9999999999.99")
                                        End Try
                                        AmtArr(5) = DtFrom.SetDateInShowFormat(CmdO.Item("Due"), True)
                                        AmtArr(6) = Transform(DueAmount, "9999")
                                        AmtArr(7) = Transform(CmdO.Item("ClrAmt"), "9999999999.99")
                                        AmtArr(8) = Transform(CmdO.Item("PendAmt"), "9999999999.99")
                                        AmtArr(9) = Transform(CmdO.Item("TAMT"), "9999999999.99")
                                        FooterArr(0) += CmdO.Item("Amount")
                                        FooterArr(1) += CmdO.Item("Discount")
                                        Try
                                            FooterArr(1) += CmdO.Item("ODISCAMT")
                                        Catch
                                        End Try
                                        FooterArr(2) += CmdO.Item("ClrAmt")
                                        FooterArr(3) += CmdO.Item("PendAmt")
                                        FooterArr(4) += CmdO.Item("TAMT")
                                        AmtArr(10) = Transform(ReportTotal, "9999999999.99")
                                        FooterArr(5) += ReportTotal
                                    End If
                                    AgentSubTotArr.Add(AmtArr)
                                    LineCnt = LineCnt + 1
                                End While
                                Tool.DisposeCmd(AgentCmd, CmdO, Nothing)
                            End If
                        End If
                        ' Sections are separated by PAGEBREAK when page breaks are ticked,
                        ' otherwise by <br>, with no separator before the first non-blank section.
                        ' AgentPartyWiseDetail receives the template row block, the placeholders
                        ' in FArr and FooterArr along with the rows and the group name.
                        AgentStr = AgentStr + (IIf(AgentStr.Trim = "", "", IIf(ChkPagebreak.Checked = True, PAGEBREAK, "<br>")) & AgentPartyWiseDetail(AgentSubTotArr, ReportArr, FArr, AgentName, RestoreStr, ReportType, FooterArr))
                        AgentName = AgentName1
                    End If
                    If AgentName.Trim = "" Then
                        AgentName = AgentName1
                    End If
                End If

                ' Party name and GSTIN come from PARTY by serial for every row. Linked customers
                ' (CLINK above zero) replace both with the name and GSTIN stored on the invoice.
                Dim PN = Tool.Padr(Tool.GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & structY.Dr("Party"), True), 35, " "c).Trim
                Dim GSTNO As String = Tool.GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & structY.Dr("Party"), True)
                If structY.Dr("CLINK") > 0 Then
                    PN = Tool.Padr(structY.Dr("CPARTYNM").ToString, 35, " "c).Trim()
                    GSTNO = structY.Dr("CGSTNO").ToString
                End If
                ITot = 0
                STot = 0
                CTot = 0
                GTot = 0
                ' This uses the same add-less split as the previous-year loops. Its results feed
                ' the taxable value (AMTAFTDISC + ITot), the tax cells of the first goods line and
                ' the round-off column.
                Roundoff = structY.Dr("Rndoff")

                If ReportType = 2 Or ReportType = 5 Then
                    For M = 1 To 5
                        If structY.Dr("ALGRT" & M) > 0 And structY.Dr("AlAmt" & M) <> 0 Then
                            If structY.Dr("AL" & M) > 0 Then
                                ITot = ITot + structY.Dr("AlAmt" & M)
                                STot = STot + structY.Dr("AlIGST" & M)
                                CTot = CTot + structY.Dr("AlSGST" & M)
                                GTot = GTot + structY.Dr("AlCGST" & M)
                            Else
                                Roundoff = Roundoff + structY.Dr("AlAmt" & M)
                            End If
                        Else
                            Roundoff = Roundoff + structY.Dr("AlAmt" & M)
                        End If
                    Next
                End If

                Select Case ReportType
                    Case 1
                        AmtArr(0) = DtFrom.SetDateInShowFormat(structY.Dr("Date"), True)
                        AmtArr(1) = GetInvNo2Lines(structY.Dr("Bill"))
                        AmtArr(2) = PN
                        AmtArr(3) = GSTNO
                        AmtArr(4) = Transform(structY.Dr("Amount"), "9999999999.99")

                        AmtArr(5) = Transform(0, "9999999999.99")
                        AmtArr(6) = Transform(0, "9999999999.99")
                        AmtArr(7) = Transform(0, "9999999999.99")

                        ' CATEGORY picks which category cell gets a value, and only when that
                        ' category is ticked. Category 4 puts TAMT in cell 5. Category 3 puts TAMT
                        ' in cell 5 when TCS is the first column shown (PSRECC1, or PSRECC2 with
                        ' reverse charge), else cell 6. Category 2 puts Amount in cell 5, 6 or 7
                        ' according to the layout, and FooterArr slots 1 to 3 follow the same
                        ' cells. With all three ticked, a category 2 invoice fills cell 7 and
                        ' FooterArr(3).
                        Select Case structY.Dr("CATEGORY")
                            Case 4
                                If chkTDS.Checked = True Then
                                    AmtArr(5) = Transform(structY.Dr("TAMT"), "9999999999.99")
                                    FooterArr(1) += structY.Dr("TAMT")
                                End If
                            Case 3
                                If chkTCS.Checked = True Then
                                    If Columnname = "PSRECC1" Or (Columnname = "PSRECC2" And chkRevChrg.Checked = True) Then
                                        AmtArr(5) = Transform(structY.Dr("TAMT"), "9999999999.99")
                                        FooterArr(1) += structY.Dr("TAMT")
                                    Else
                                        AmtArr(6) = Transform(structY.Dr("TAMT"), "9999999999.99")
                                        FooterArr(2) += structY.Dr("TAMT")
                                    End If
                                End If
                            Case 2
                                If chkRevChrg.Checked = True Then
                                    If Columnname = "PSRECC1" Then
                                        AmtArr(5) = Transform(structY.Dr("Amount"), "9999999999.99")
                                        FooterArr(1) += structY.Dr("Amount")
                                    ElseIf Columnname = "PSRECC2" Then
                                        AmtArr(6) = Transform(structY.Dr("Amount"), "9999999999.99")
                                        FooterArr(2) += structY.Dr("Amount")
                                    Else
                                        AmtArr(7) = Transform(structY.Dr("Amount"), "9999999999.99")
                                        FooterArr(3) += structY.Dr("Amount")
                                    End If
                                End If
                        End Select

                        ' Every summary row adds its Amount to FooterArr(0), whether or not a
                        ' category cell was filled.
                        AgentSubTotArr.Add(AmtArr)
                        FooterArr(0) += structY.Dr("Amount")
                    Case 5
                        AmtArr(0) = DtFrom.SetDateInShowFormat(structY.Dr("Date"), True)
                        AmtArr(1) = GetInvNo2Lines(structY.Dr("Bill"))
                        AmtArr(2) = PN
                        ' Semi-detail taxable value is AMTAFTDISC plus the qualifying add-less
                        ' total, and the tax cell sums CGST, SGST, IGST and cess. AMTAFTDISC 1000,
                        ' ITot 50, CGST 47.25 and SGST 47.25 give taxable 1050 and tax 94.50.
                        AmtArr(3) = Transform(structY.Dr("AMTAFTDISC") + ITot, "9999999999.99")
                        AmtArr(4) = Transform(structY.Dr("CGST"), "9999999999.99")
                        AmtArr(5) = Transform(structY.Dr("SGST"), "9999999999.99")
                        AmtArr(6) = Transform(structY.Dr("IGST"), "9999999999.99")
                        AmtArr(7) = Transform(structY.Dr("CESS"), "9999999999.99")
                        AmtArr(8) = Transform(structY.Dr("CGST") + structY.Dr("SGST") + structY.Dr("IGST") + structY.Dr("CESS"), "9999999999.99")
                        AmtArr(9) = Transform(Roundoff, "9999999999.99")
                        AmtArr(10) = Transform(structY.Dr("Amount"), "9999999999.99")
                        AgentSubTotArr.Add(AmtArr)
                        FooterArr(0) += structY.Dr("AMTAFTDISC") + ITot
                        FooterArr(1) += structY.Dr("CGST")
                        FooterArr(2) += structY.Dr("SGST")
                        FooterArr(3) += structY.Dr("IGST")
                        FooterArr(4) += structY.Dr("CESS")
                        FooterArr(5) += (structY.Dr("CGST") + structY.Dr("SGST") + structY.Dr("IGST") + structY.Dr("CESS"))
                        FooterArr(6) += Roundoff
                        FooterArr(7) += structY.Dr("Amount")
                    Case 2
                        If TourFlag = True Then
                            ' Tour rows use LineCnt as the serial number and put booking, travel
                            ' and ticket fields into cells 3, 5, 8, 9 and 10. Cells 4, 6 and 7 are
                            ' filled per goods line below.
                            AmtArr(0) = LineCnt
                            AmtArr(1) = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(structY.Dr("Date"))
                            AmtArr(2) = GetInvNo2Lines(structY.Dr("Bill"))
                            AmtArr(3) = Trim(structY.Dr("ORDNO").ToString & " " & mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(structY.Dr("ORDDT")))
                            AmtArr(4) = ""
                            AmtArr(5) = structY.Dr("MODEL")
                            AmtArr(6) = ""
                            AmtArr(7) = ""
                            AmtArr(8) = Trim(structY.Dr("CHNO").ToString & " " & mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(structY.Dr("CHDATE")))
                            AmtArr(9) = structY.Dr("TRANSMOD")
                            AmtArr(10) = structY.Dr("NPACK")
                            AmtArr(11) = Transform(structY.Dr("AMTAFTDISC"), "99999999999.99")
                            AmtArr(12) = Transform(ITot + Roundoff, "9999999999.99")
                            AmtArr(13) = Transform(structY.Dr("Amount"), "99999999999.99")
                            Dim GarrT As New ArrayList
                            ' GetGInfoA fills GarrT with one entry per goods line of this invoice
                            ' and sets GAMT and CAMT; tour totals use CAMT only. Entries are read
                            ' by fixed index positions, so the layout GetGInfoA produces has to
                            ' match these indexes.
                            InfoFound = GetGInfoA(GarrT, GAMT, CAMT, structY.Dr("SRNO"), Flag, structY)

                            ' Tc and TR carry the invoice-level add-less and round-off into the
                            ' first goods line only and are zeroed after it. An invoice with three
                            ' lines therefore shows them once, not three times.
                            Dim Tc As Double = ITot
                            Dim TR As Double = Roundoff
                            For RowNo = 0 To GarrT.Count - 1
                                ' From the second goods line on, the invoice-level cells are
                                ' blanked. They stay blank for later lines because the same array
                                ' is reused.
                                If RowNo = 1 Then
                                    AmtArr(0) = ""
                                    AmtArr(1) = ""
                                    AmtArr(2) = ""
                                    AmtArr(3) = ""
                                    AmtArr(5) = ""
                                    AmtArr(8) = ""
                                    AmtArr(9) = ""
                                    AmtArr(10) = ""
                                End If

                                AmtArr(4) = GarrT(RowNo)(18)
                                AmtArr(6) = GarrT(RowNo)(8)
                                AmtArr(7) = GarrT(RowNo)(3)
                                AmtArr(11) = Transform(GarrT(RowNo)(14), "999999.99")
                                AmtArr(12) = Transform(Tc + TR, "9999999999.99")
                                AmtArr(13) = Transform(GarrT(RowNo)(14) + Tc + TR, "99999999.99")
                                ' Clone is needed because the same AmtArr is rewritten for each
                                ' goods line; without it every stored line would show the last
                                ' one.
                                AgentSubTotArr.Add(AmtArr.Clone)
                                Tc = 0
                                TR = 0
                            Next
                            ' Tour totals take CAMT for ?tqt?, AMTAFTDISC for the taxable column,
                            ' ITot plus Roundoff for the round-off column and Amount for the
                            ' invoice total.
                            FooterArr(0) += CAMT
                            FooterArr(1) += structY.Dr("AMTAFTDISC")
                            FooterArr(2) += (ITot + Roundoff)
                            FooterArr(3) += structY.Dr("Amount")

                            ' A bold per-invoice subtotal line follows only when the invoice had
                            ' more than one goods line. It is built in a fresh array so the cloned
                            ' goods lines are unaffected.
                            If AgentSubTotArr.Count > 1 And GarrT.Count > 1 Then
                                ReDim AmtArr(AmtArr.Length - 1)
                                AmtArr(0) = ""
                                AmtArr(1) = ""
                                AmtArr(2) = ""
                                AmtArr(3) = ""
                                AmtArr(4) = ""
                                AmtArr(5) = ""
                                AmtArr(6) = ""
                                AmtArr(7) = ""
                                AmtArr(8) = ""
                                AmtArr(9) = ""
                                AmtArr(10) = ""
                                AmtArr(11) = "<B>" & Transform(structY.Dr("AMTAFTDISC"), "9999999999.99") & "</B>"
                                AmtArr(12) = "<B>" & Transform(ITot + Roundoff, "9999999.99") & "</B>"
                                AmtArr(13) = "<B>" & Transform(structY.Dr("Amount"), "99999999999.99") & "</B>"
                                AgentSubTotArr.Add(AmtArr.Clone)
                            End If
                        Else
                            ' Non-tour detail starts the invoice's first line with serial, date,
                            ' bill, party and GSTIN. Cells 9 to 18 hold invoice-level figures that
                            ' the goods-line loop below overwrites with per-line values.
                            AmtArr(0) = LineCnt
                            AmtArr(1) = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(structY.Dr("Date"))
                            AmtArr(2) = GetInvNo2Lines(structY.Dr("Bill"))
                            AmtArr(3) = PN
                            AmtArr(4) = GSTNO
                            AmtArr(5) = ""
                            AmtArr(6) = ""
                            AmtArr(7) = ""
                            AmtArr(8) = ""
                            AmtArr(9) = Transform(structY.Dr("GROSSAMT"), "99999999999.99")
                            AmtArr(10) = Transform(structY.Dr("DISCAMT"), "99999999999.99")
                            AmtArr(11) = Transform(ITot, "99999999999.99")
                            AmtArr(12) = Transform((structY.Dr("AMTAFTDISC") + ITot), "99999999999.99")

                            AmtArr(13) = Transform(structY.Dr("CGST"), "99999999.99")
                            AmtArr(14) = Transform(structY.Dr("SGST"), "99999999.99")
                            AmtArr(15) = Transform(structY.Dr("IGST"), "99999999.99")
                            AmtArr(16) = Transform(structY.Dr("CESS"), "99999999.99")
                            AmtArr(17) = Transform(Roundoff, "9999999999.99")
                            AmtArr(18) = Transform(structY.Dr("Amount"), "99999999999.99")

                            AmtArr(19) = ""
                            Dim GarrT As New ArrayList
                            InfoFound = GetGInfoA(GarrT, GAMT, CAMT, structY.Dr("SRNO"), Flag, structY)
                            ' TotDisc, CG, SG, IG and RR carry the invoice's add-less amount, its
                            ' add-less CGST/SGST/IGST and round-off onto the first goods line
                            ' only. GTot collected AlCGST, CTot AlSGST and STot AlIGST, so CG, SG
                            ' and IG hold CGST, SGST and IGST respectively.
                            Dim TotDisc As Double = ITot
                            Dim CG As Double = GTot
                            Dim SG As Double = CTot
                            Dim IG As Double = STot
                            Dim RR As Double = Roundoff
                            For RowNo = 0 To GarrT.Count - 1
                                If RowNo = 1 Then
                                    AmtArr(0) = ""
                                    AmtArr(1) = ""
                                    AmtArr(2) = ""
                                    AmtArr(3) = ""
                                    AmtArr(4) = ""
                                End If

                                AmtArr(5) = GarrT(RowNo)(9)
                                AmtArr(6) = GarrT(RowNo)(8)
                                ' Quantity and rate decimals come from GGOODS via structC.Con.
                                ' With QTYDEC 3 the quantity picture is 999999.999, and a RATEDEC
                                ' of zero falls back to two rate decimals. An empty quantity value
                                ' leaves the cell blank.
                                ColNo = Tool.GetValue(structC.Con, "SELECT QTYDEC FROM GGOODS WHERE SRNO = " & GarrT(RowNo)(2), False)
                                Dim RdecS As Integer = Tool.GetValue(structC.Con, "SELECT RATEDEC FROM GGOODS WHERE SRNO = " & GarrT(RowNo)(2), False)
                                If Len(GarrT(RowNo)(3)) > 0 Then
                                    AmtArr(7) = Transform(GarrT(RowNo)(3), "999999." & Tool.Replicate("9", ColNo))
                                Else
                                    AmtArr(7) = ""
                                End If
                                AmtArr(8) = Transform(GarrT(RowNo)(4), "999999." & Tool.Replicate("9", IIf(RdecS > 0, RdecS, 2)))
                                AmtArr(9) = Transform(GarrT(RowNo)(5), "999999.99")
                                AmtArr(10) = Transform(GarrT(RowNo)(6), "999999.99")
                                AmtArr(11) = Transform(TotDisc, "999999.99")
                                ' The first line's ?taxa? and ?cg? cells include the invoice-level
                                ' extras. A line with 1000 and 90, on an invoice whose add-less
                                ' total is 50 with add-less CGST 4.50, shows 1050 and 94.50; the
                                ' second line shows its own values only.
                                AmtArr(12) = Transform(GarrT(RowNo)(7) + TotDisc, "999999.99")
                                AmtArr(13) = Transform(GarrT(RowNo)(10) + CG, "999999.99")
                                AmtArr(14) = Transform(GarrT(RowNo)(11) + SG, "999999.99")
                                AmtArr(15) = Transform(GarrT(RowNo)(12) + IG, "999999.99")
                                AmtArr(16) = Transform(GarrT(RowNo)(13), "999999.99")
                                AmtArr(17) = Transform(RR, "9999999999.99")
                                ' The line amount adds GarrT index 14 to all carried extras, which
                                ' are zero after the first line.
                                AmtArr(18) = Transform(GarrT(RowNo)(14) + TotDisc + RR + CG + SG + IG, "99999999.99")
                                AmtArr(19) = GarrT(RowNo)(17)
                                ' Label values are copied per line and summed when the matching
                                ' TOT setting is Y and the value is numeric. Label 1 goes into
                                ' FooterArr(11), and label 2 into FooterArr(12) when both labels
                                ' are on. When label 2 is the only one, it goes into
                                ' FooterArr(11), matching the single ?tlval? placeholder.
                                If ((GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" And GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y")) Then
                                    AmtArr(20) = GarrT(RowNo)(15)
                                    If GstTool.GSetupArr(GstTool.GTEXTTILLBLTOT1) = "Y" And IsNumeric(GarrT(RowNo)(15)) Then
                                        FooterArr(11) += GarrT(RowNo)(15)
                                    End If
                                    AmtArr(21) = GarrT(RowNo)(16)
                                    If GstTool.GSetupArr(GstTool.GTEXTTILLBLTOT2) = "Y" And IsNumeric(GarrT(RowNo)(16)) Then
                                        FooterArr(12) += GarrT(RowNo)(16)
                                    End If
                                ElseIf GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" Then
                                    AmtArr(20) = GarrT(RowNo)(15)
                                    If GstTool.GSetupArr(GstTool.GTEXTTILLBLTOT1) = "Y" And IsNumeric(GarrT(RowNo)(15)) Then
                                        FooterArr(11) += GarrT(RowNo)(15)
                                    End If
                                ElseIf GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y" Then
                                    AmtArr(20) = GarrT(RowNo)(16)
                                    If GstTool.GSetupArr(GstTool.GTEXTTILLBLTOT2) = "Y" And IsNumeric(GarrT(RowNo)(16)) Then
                                        FooterArr(11) += GarrT(RowNo)(16)
                                    End If
                                End If
                                AgentSubTotArr.Add(AmtArr.Clone)
                                TotDisc = 0
                                CG = 0
                                SG = 0
                                IG = 0
                                RR = 0
                            Next
                            ' Detail totals add CAMT to slot 0 and GAMT to slot 1 per invoice.
                            ' Discount, add-less, taxable, the three GST parts, cess, round-off
                            ' and amount go into slots 2 to 10.
                            FooterArr(0) += CAMT
                            FooterArr(1) += GAMT
                            FooterArr(2) += structY.Dr("DISCAMT")
                            FooterArr(3) += ITot
                            FooterArr(4) += (structY.Dr("AMTAFTDISC") + ITot)
                            FooterArr(5) += structY.Dr("CGST")
                            FooterArr(6) += structY.Dr("SGST")
                            FooterArr(7) += structY.Dr("IGST")
                            FooterArr(8) += structY.Dr("CESS")
                            FooterArr(9) += Roundoff
                            FooterArr(10) += structY.Dr("Amount")
                            ' In the bold subtotal line for multi-line invoices, cell 10 shows the
                            ' discount only when it is non-zero. The label cells are set to empty
                            ' text so the subtotal does not repeat a goods line's label values.
                            If AgentSubTotArr.Count > 1 And GarrT.Count > 1 Then
                                ReDim AmtArr(AmtArr.Length - 1)
                                AmtArr(0) = ""
                                AmtArr(1) = ""
                                AmtArr(2) = ""
                                AmtArr(3) = ""
                                AmtArr(4) = ""
                                AmtArr(5) = ""
                                AmtArr(6) = ""
                                AmtArr(7) = ""
                                AmtArr(8) = ""
                                AmtArr(8) = ""
                                AmtArr(9) = "<B>" & Transform(GAMT, "9999999999.99") & "</B>"
                                If structY.Dr("DISCAMT") <> 0 Then
                                    AmtArr(10) = "<B>" & Transform(structY.Dr("DISCAMT"), "99999999.99") & "</B>"
                                Else
                                    AmtArr(10) = ""
                                End If
                                AmtArr(11) = "<B>" & Transform(ITot, "9999999999.99") & "</B>"
                                AmtArr(12) = "<B>" & Transform(structY.Dr("AMTAFTDISC") + ITot, "9999999999.99") & "</B>"
                                AmtArr(13) = "<B>" & Transform(structY.Dr("CGST"), "9999999.99") & "</B>"
                                AmtArr(14) = "<B>" & Transform(structY.Dr("SGST"), "9999999.99") & "</B>"
                                AmtArr(15) = "<B>" & Transform(structY.Dr("IGST"), "9999999.99") & "</B>"
                                AmtArr(16) = "<B>" & Transform(structY.Dr("CESS"), "9999999.99") & "</B>"
                                AmtArr(17) = "<B>" & Transform(Roundoff, "9999999.99") & "</B>"
                                AmtArr(18) = "<B>" & Transform(structY.Dr("Amount"), "99999999999.99") & "</B>"
                                AmtArr(19) = ""
                                If (GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" Or GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y") Then
                                    AmtArr(20) = ""
                                    If (GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" And GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y") Then
                                        AmtArr(21) = ""
                                    End If
                                End If
                                AgentSubTotArr.Add(AmtArr.Clone)
                            End If
                        End If

                    Case 3, 4
                        ' The due chart and payment list share this branch, and their figures are
                        ' computed the same way as in the previous-year loops. Here the IPAID
                        ' lookup runs on structY.Con, the current-year connection.
                        Dim PayAmt As Double = 0
                        If Not IsNothing(PayArr) Then
                            Cmd = New System.Data.OleDb.OleDbCommand("SELECT * FROM IPAID WHERE GFLAG = 'Y' AND Flag = " & IIf(Flag = Transactions.T_PURCHASE, 1, 2) & " AND SLINK = " & structY.Dr("SRNO"), structY.Con)
                            Dr = Cmd.ExecuteReader()
                            While Dr.Read
                                DueAmount = mySWTOOL.melraRel.ToolModule.GetDateDifference(structY.Dr("Due"), Dr.Item("Date"), True)
                                DueAmount = IIf(DueAmount > 0, DueAmount, 0)
                                If IntRate <> 0 Then
                                    If Dr.Item("Type") = 1 Then
                                        PayAmt = Math.Round(Dr.Item("Amount") * DueAmount * IntRate / (TotIntrAmt * 100), 2)
                                        ReportTotal = ReportTotal + PayAmt
                                    Else
                                        PayAmt = 0
                                    End If
                                Else
                                    PayAmt = 0
                                End If
                                PayArr.Add(New Object() _
                                    {DtFrom.SetDateInShowFormat(Dr.Item("Date"), True), _
                                    Transform(Dr.Item("Amount"), "99999999.99"), _
                                    IIf(Dr.Item("Type") = 1, "B", IIf(Dr.Item("Type") = 2, "I", "O")), Transform(DueAmount, "99999"), _
                                    Transform(PayAmt, "9999999.99")})
                                ReportTotPayAmt = ReportTotPayAmt + IIf(Dr.Item("Type") = 1, Dr.Item("Amount"), 0)
                                ReportTotIntAmt = ReportTotIntAmt + IIf(Dr.Item("Type") = 2, Dr.Item("Amount"), 0)
                                ReportDueDayTot = ReportDueDayTot + IIf(Dr.Item("Type") = 3, Dr.Item("Amount"), 0)
                            End While
                            Tool.DisposeCmd(Cmd, Dr, Nothing)
                        End If
                        SQR = structY.Dr("PENDAMT")

                        If structY.Dr("ClrAmt") = structY.Dr("Amount") Then
                            If structY.Dr("DelDate") <> "" Then
                                DueAmount = mySWTOOL.melraRel.ToolModule.GetDateDifference(structY.Dr("Due"), structY.Dr("DelDate"), True)
                            End If
                        Else
                            If Val(Tool.DateTodayStr) > Val(structY.Dr("Due")) Then
                                DueAmount = Transform(mySWTOOL.melraRel.ToolModule.GetDateDifference(structY.Dr("Due"), Tool.DateTodayStr, True), "9999")
                            End If
                        End If
                        PayAmt = 0

                        Dim intr As Integer = DueAmount
                        If IntRate <> 0 Then
                            If SQR > 0 Then
                                'Int Rs = Outstanding amount * No. of days * Interest rate /365 days
                                PayAmt = Math.Round(((SQR * intr) * IntRate) / (TotIntrAmt * 100), 2)
                                ReportTotal = ReportTotal + PayAmt
                            Else
                                PayAmt = 0
                            End If
                            If Not IsNothing(PayArr) Then
                                If SQR > 0 And intr > 0 And ReportTotPayAmt > 0 Then PayArr.Add(New Object() _
                                {"Due Amount", Transform(SQR, "99999999.99"), "D", Transform(intr, "99999"), Transform(PayAmt, "9999999.99")})
                            End If
                            If structY.Dr("DelDate") <> "" Then
                                intr = mySWTOOL.melraRel.ToolModule.GetDateDifference(structY.Dr("Due"), structY.Dr("DelDate"), True)
                            Else
                                intr = 0
                            End If
                            If intr > 0 Then
                                PayAmt = PayAmt + ((structY.Dr("ClrAmt") * intr * IntRate) / (TotIntrAmt * 100))
                                ReportTotal = ReportTotal + ((structY.Dr("ClrAmt") * intr * IntRate) / (TotIntrAmt * 100))
                            End If
                            SQR1 = IIf(ReportTotal - ReportTotIntAmt > 0, ReportTotal - ReportTotIntAmt, 0)
                        End If

                        AmtArr(0) = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(structY.Dr("Date"))
                        AmtArr(1) = GetInvNo2Lines(structY.Dr("Bill"))
                        If structY.Dr("CLINK") > 0 Then
                            AmtArr(2) = structY.Dr("CPARTYNM").ToString.Trim
                        Else
                            AmtArr(2) = Tool.GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & structY.Dr("Party"), True).ToString.Trim
                        End If
                        ' The cell layout matches the previous-year versions, so current and
                        ' earlier rows line up under the same placeholders. The due chart also
                        ' gets the per-invoice interest total in cell 10 and footer slot 5.
                        If ReportType = 4 Then
                            AmtArr(3) = Transform(structY.Dr("Amount"), "9999999999.99")
                            Try
                                AmtArr(4) = Transform(structY.Dr("Discount") + structY.Dr("ODISCAMT"), "9999999999.99")
                            Catch
                                AmtArr(4) = Transform(structY.Dr("Discount"), "9999999999.99")
                            End Try
                            AmtArr(6) = DtFrom.SetDateInShowFormat(structY.Dr("DelDate"), True)
                            AmtArr(7) = Transform(structY.Dr("ClrAmt"), "9999999999.99")
                            AmtArr(8) = Transform(structY.Dr("Interest"), "9999999999.99")
                            AmtArr(9) = Transform(structY.Dr("ClrAmt") + structY.Dr("Interest"), "9999999999.99")
                            AmtArr(10) = DtFrom.SetDateInShowFormat(structY.Dr("Due"), True)
                            AmtArr(11) = Transform(DueAmount, "9999")
                            AmtArr(12) = Transform(SQR, "9999999999.99")
                            AmtArr(13) = Transform(SQR1, "9999999999.99")
                            AmtArr(14) = Transform(SQR + SQR1, "9999999999.99")
                            FooterArr(0) += structY.Dr("Amount")
                            FooterArr(1) += structY.Dr("Discount")
                            Try
                                FooterArr(1) += structY.Dr("ODISCAMT")
                            Catch
                            End Try
                            FooterArr(2) += structY.Dr("ClrAmt")
                            FooterArr(3) += structY.Dr("Interest")
                            FooterArr(4) += structY.Dr("ClrAmt") + structY.Dr("Interest")
                            FooterArr(5) += SQR
                            FooterArr(6) += SQR1
                            FooterArr(7) += SQR + SQR1
                        Else
                            AmtArr(3) = Transform(structY.Dr("Amount"), "9999999999.99")
                            Try
                                AmtArr(4) = Transform(structY.Dr("Discount") + structY.Dr("ODISCAMT"), "9999999999.99")
                            Catch
                                AmtArr(4) = Transform(structY.Dr("Discount"), "9999999999.99")
                            End Try
                            AmtArr(5) = DtFrom.SetDateInShowFormat(structY.Dr("Due"), True)
                            AmtArr(6) = Transform(DueAmount, "9999")
                            AmtArr(7) = Transform(structY.Dr("ClrAmt"), "9999999999.99")
                            AmtArr(8) = Transform(structY.Dr("PendAmt"), "9999999999.99")
                            AmtArr(9) = Transform(structY.Dr("TAMT"), "9999999999.99")
                            AmtArr(10) = Transform(ReportTotal, "9999999999.99")
                            FooterArr(5) += ReportTotal
                            FooterArr(0) += structY.Dr("Amount")
                            FooterArr(1) += structY.Dr("Discount")
                            Try
                                FooterArr(1) += structY.Dr("ODISCAMT")
                            Catch
                            End Try
                            FooterArr(2) += structY.Dr("ClrAmt")
                            FooterArr(3) += structY.Dr("PendAmt")
                            FooterArr(4) += structY.Dr("TAMT")
                        End If
                        ' The row array is added directly, since a fresh one is created at the top
                        ' of each iteration.
                        AgentSubTotArr.Add(AmtArr)

                        ' With payment lines in use, each invoice is emitted as its own PSREC1
                        ' entry followed by a PSPAY1 entry holding its payment lines. Both lists
                        ' are then replaced so the next invoice starts empty. FArr and DetArr are
                        ' cloned because the same arrays are reused for the next invoice.
                        If Not IsNothing(PayArr) Then
                            If PayArr.Count > 0 Then
                                ' A heading row is inserted at the top only when there are payment
                                ' lines. With interest on, a paid-amount/total-interest row is
                                ' added, plus a paid-interest/due row when interest was paid;
                                ' otherwise one row carries the combined paid amount.
                                PayArr.Insert(0, New Object() {"Paid on", "Amount", "Type", "Days", "Interest"})
                                If IntRate <> 0 Then
                                    PayArr.Add(New Object() {"Paid Amt :", Transform(ReportTotPayAmt, "99999999.99"), "", "Tot :", Transform(ReportTotal, "999999.99")})
                                    If ReportTotIntAmt > 0 Then
                                        PayArr.Add(New Object() {"Paid Int :", Transform(ReportTotIntAmt, "99999999.99"), "", "Due :", Transform(ReportTotal - ReportTotIntAmt, "999999.99")})
                                    End If
                                Else
                                    PayArr.Add(New Object() {"", "", "", "", Transform(ReportTotPayAmt + ReportTotIntAmt, "99999999.99")})
                                End If
                            End If

                            FArr(0) = AgentSubTotArr
                            ReportArr.Add(New Object() {"PSREC1", FArr.Clone})
                            AgentSubTotArr = New ArrayList
                            DetArr(0) = PayArr
                            ReportArr.Add(New Object() {"PSPAY1", DetArr.Clone})
                            PayArr = New ArrayList
                        End If
                End Select

            Catch ex As Exception
                ' Row errors show the error text and the loop continues with the next invoice.
                ' LineCnt is still incremented, so detail serial numbers keep counting past a
                ' failed row.
                MsgBox(Err.Description)
            End Try
            LineCnt = LineCnt + 1
        End While
        ' Closes the main command and reader before any remainder query runs on the previous-year
        ' connection.
        Tool.DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        ' Grouped reports finish in two steps. Previous-due mode first reads the remaining
        ' previous-year invoices from the copied SQL, with no date limit, and then the last open
        ' group is rendered.
        If CboRepType.SelectedIndex = 1 Or CboRepType.SelectedIndex = 2 Or CboRepType.SelectedIndex = 4 Then
            If ChkPrevDue.Checked = True And Not IsNothing(NewConnection) Then
                ' Excludes the Party values gathered in TotalStr at group changes. With no group
                ' change recorded, the remainder query is not limited by party.
                If TotalStr.Trim() <> "" Then STRstr = STRstr & " AND PARTY NOT IN (" & TotalStr & ")"
                Dim CMDOld As New OleDb.OleDbCommand(STRstr & Orderfield, NewConnection)
                Dim DataReaderOldDb As OleDb.OleDbDataReader = CMDOld.ExecuteReader()
                While DataReaderOldDb.Read()
                    ReDim AmtArr(AmtArr.Length - 1)

                    Try
                        SQR = 0
                        SQR1 = 0
                        DueAmount = 0
                        ReportTotal = 0
                        ReportTotPayAmt = 0
                        ReportTotIntAmt = 0
                        ReportDueDayTot = 0

                        GAMT = 0
                        CAMT = 0

                        If CboRepType.SelectedIndex = 1 Or CboRepType.SelectedIndex = 2 Or CboRepType.SelectedIndex = 4 Then
                            If CboRepType.SelectedIndex = 1 Then
                                AgentName1 = DataReaderOldDb.Item("AGENTNM").ToString.Trim() & IIf(ChkAgentCitywise.Checked = True, IIf(DataReaderOldDb.Item("AGENTNM").ToString.Trim() = "", "", "-") & DataReaderOldDb.Item("PARTYCT"), "")
                            ElseIf CboRepType.SelectedIndex = 4 Then
                                If DataReaderOldDb.Item("CLINK") > 0 And DataReaderOldDb.Item("Cpartynm").ToString.Trim() <> "" Then
                                    AgentName1 = ""
                                Else
                                    AgentName1 = DataReaderOldDb.Item("PartyCT").ToString.Trim()
                                End If

                            Else
                                If DataReaderOldDb.Item("CLINK") > 0 And DataReaderOldDb.Item("Cpartynm").ToString.Trim() <> "" Then
                                    AgentName1 = DataReaderOldDb.Item("Cpartynm").ToString.Trim()
                                Else
                                    AgentName1 = DataReaderOldDb.Item("PartyNM").ToString.Trim()
                                End If
                            End If
                            ' Previous-year group keys get a suffix of CurrYear - 1, a dash and
                            ' two characters of CurrYear from position 3. They therefore never
                            ' equal a current-year key and open their own sections after the
                            ' current-year groups.
                            AgentName1 = AgentName1 & " (" & Tool.CurrYear - 1 & "-" & Mid(Tool.CurrYear, 3, 2) & ")"
                            If AgentName.Trim.ToLower <> AgentName1.Trim.ToLower Then
                                ' Closing a group here renders through AgentPartyWiseDetail
                                ' exactly as in the main loop, using the same AgentSubTotArr list
                                ' and FooterArr.
                                AgentStr = AgentStr + (IIf(AgentStr.Trim = "", "", IIf(ChkPagebreak.Checked = True, PAGEBREAK, "<br>")) & AgentPartyWiseDetail(AgentSubTotArr, ReportArr, FArr, AgentName, RestoreStr, ReportType, FooterArr))
                                AgentName = AgentName1
                            End If
                            If AgentName.Trim = "" Then
                                AgentName = AgentName1
                            End If
                        End If

                        ITot = 0
                        GTot = 0
                        CTot = 0
                        STot = 0
                        Roundoff = DataReaderOldDb.Item("Rndoff")


                        If ReportType = 2 Or ReportType = 5 Then

                            For M = 1 To 5
                                If DataReaderOldDb.Item("ALGRT" & M) > 0 And DataReaderOldDb.Item("AlAmt" & M) <> 0 Then
                                    If DataReaderOldDb.Item("AL" & M) > 0 Then
                                        ITot = ITot + DataReaderOldDb.Item("AlAmt" & M)
                                        STot = STot + DataReaderOldDb.Item("AlIGST" & M)
                                        CTot = CTot + DataReaderOldDb.Item("AlSGST" & M)
                                        GTot = GTot + DataReaderOldDb.Item("AlCGST" & M)
                                    Else
                                        Roundoff = Roundoff + DataReaderOldDb.Item("AlAmt" & M)
                                    End If

                                Else
                                    Roundoff = Roundoff + DataReaderOldDb.Item("AlAmt" & M)
                                End If
                            Next
                        End If
                        Dim PayAmt As Double = 0
                        If Not IsNothing(PayArr) Then
                            Cmd = New System.Data.OleDb.OleDbCommand("SELECT * FROM IPAID WHERE GFLAG = 'Y' AND Flag = " & IIf(Flag = Transactions.T_PURCHASE, 1, 2) & " AND SLINK = " & DataReaderOldDb.Item("SRNO"), NewConnection)
                            Dr = Cmd.ExecuteReader()
                            While Dr.Read
                                DueAmount = mySWTOOL.melraRel.ToolModule.GetDateDifference(DataReaderOldDb.Item("Due"), Dr.Item("Date"), True)
                                DueAmount = IIf(DueAmount > 0, DueAmount, 0)
                                If IntRate <> 0 Then
                                    If Dr.Item("Type") = 1 Then
                                        PayAmt = Math.Round(Dr.Item("Amount") * DueAmount * IntRate / (TotIntrAmt * 100), 2)
                                        ReportTotal = ReportTotal + PayAmt
                                    Else
                                        PayAmt = 0
                                    End If
                                Else
                                    PayAmt = 0
                                End If
                                PayArr.Add(New Object() _
                                    {DtFrom.SetDateInShowFormat(Dr.Item("Date"), True), _
                                    Transform(Dr.Item("Amount"), "99999999.99"), _
                                    IIf(Dr.Item("Type") = 1, "B", IIf(Dr.Item("Type") = 2, "I", "O")), Transform(DueAmount, "99999"), _
                                    Transform(PayAmt, "9999999.99")})
                                ReportTotPayAmt = ReportTotPayAmt + IIf(Dr.Item("Type") = 1, Dr.Item("Amount"), 0)
                                ReportTotIntAmt = ReportTotIntAmt + IIf(Dr.Item("Type") = 2, Dr.Item("Amount"), 0)
                                ReportDueDayTot = ReportDueDayTot + IIf(Dr.Item("Type") = 3, Dr.Item("Amount"), 0)
                            End While
                            Tool.DisposeCmd(Cmd, Dr, Nothing)
                        End If
                        SQR = DataReaderOldDb.Item("PENDAMT")

                        If DataReaderOldDb.Item("ClrAmt") = DataReaderOldDb.Item("Amount") Then
                            If DataReaderOldDb.Item("DelDate") <> "" Then
                                DueAmount = mySWTOOL.melraRel.ToolModule.GetDateDifference(DataReaderOldDb.Item("Due"), DataReaderOldDb.Item("DelDate"), True)
                            End If
                        Else
                            If Val(Tool.DateTodayStr) > Val(DataReaderOldDb.Item("Due")) Then
                                DueAmount = Transform(mySWTOOL.melraRel.ToolModule.GetDateDifference(DataReaderOldDb.Item("Due"), Tool.DateTodayStr, True), "9999")
                            End If
                        End If
                        PayAmt = 0

                        Dim intr As Integer = DueAmount
                        If IntRate <> 0 Then
                            If SQR > 0 Then
                                'Int Rs = Outstanding amount * No. of days * Interest rate /365 days
                                PayAmt = Math.Round(((SQR * intr) * IntRate) / (TotIntrAmt * 100), 2)
                                ReportTotal = ReportTotal + PayAmt
                            Else
                                PayAmt = 0
                            End If
                            If Not IsNothing(PayArr) Then
                                If SQR > 0 And intr > 0 And ReportTotPayAmt > 0 Then PayArr.Add(New Object() _
                                {"Due Amount", Transform(SQR, "99999999.99"), "D", Transform(intr, "99999"), Transform(PayAmt, "9999999.99")})
                            End If
                            If DataReaderOldDb.Item("DelDate") <> "" Then
                                intr = mySWTOOL.melraRel.ToolModule.GetDateDifference(DataReaderOldDb.Item("Due"), DataReaderOldDb.Item("DelDate"), True)
                            Else
                                intr = 0
                            End If
                            If intr > 0 Then
                                PayAmt = PayAmt + ((DataReaderOldDb.Item("ClrAmt") * intr * IntRate) / (TotIntrAmt * 100))
                                ReportTotal = ReportTotal + ((DataReaderOldDb.Item("ClrAmt") * intr * IntRate) / (TotIntrAmt * 100))
                            End If
                            SQR1 = IIf(ReportTotal - ReportTotIntAmt > 0, ReportTotal - ReportTotIntAmt, 0)
                        End If

                        AmtArr(0) = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(DataReaderOldDb.Item("Date"))
                        AmtArr(1) = GetInvNo2Lines(DataReaderOldDb.Item("Bill"))
                        If DataReaderOldDb.Item("CLINK") > 0 Then
                            AmtArr(2) = Tool.Padr(DataReaderOldDb.Item("CPARTYNM").ToString, 21, " "c).Trim
                        Else
                            AmtArr(2) = Tool.Padr(Tool.GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & DataReaderOldDb.Item("Party"), True), 21, " "c).Trim
                        End If

                        If ReportType = 4 Then
                            AmtArr(3) = Transform(DataReaderOldDb.Item("Amount"), "9999999999.99")
                            Try
                                AmtArr(4) = Transform(DataReaderOldDb.Item("Discount") + DataReaderOldDb.Item("ODISCAMT"), "9999999999.99")
                            Catch
                                AmtArr(4) = Transform(DataReaderOldDb.Item("Discount"), "9999999999.99")
                            End Try
                            AmtArr(6) = DtFrom.SetDateInShowFormat(DataReaderOldDb.Item("DelDate"), True)
                            AmtArr(7) = Transform(DataReaderOldDb.Item("ClrAmt"), "9999999999.99")
                            AmtArr(8) = Transform(DataReaderOldDb.Item("Interest"), "9999999999.99")
                            AmtArr(9) = Transform(DataReaderOldDb.Item("ClrAmt") + DataReaderOldDb.Item("Interest"), "9999999999.99")
                            AmtArr(10) = DtFrom.SetDateInShowFormat(DataReaderOldDb.Item("Due"), True)
                            AmtArr(11) = Transform(DueAmount, "9999")
                            AmtArr(12) = Transform(SQR, "9999999999.99")
                            AmtArr(13) = Transform(SQR1, "9999999999.99")
                            AmtArr(14) = Transform(SQR + SQR1, "9999999999.99")
                            FooterArr(0) += DataReaderOldDb.Item("Amount")
                            FooterArr(1) += DataReaderOldDb.Item("Discount")
                            Try
                                FooterArr(1) += DataReaderOldDb.Item("ODISCAMT")
                            Catch

                            End Try
                            FooterArr(2) += DataReaderOldDb.Item("ClrAmt")
                            FooterArr(3) += DataReaderOldDb.Item("Interest")
                            FooterArr(4) += DataReaderOldDb.Item("ClrAmt") + DataReaderOldDb.Item("Interest")
                            FooterArr(5) += SQR
                            FooterArr(6) += SQR1
                            FooterArr(7) += SQR + SQR1
                        Else
                            AmtArr(3) = Transform(DataReaderOldDb.Item("Amount"), "9999999999.99")
                            Try
                                AmtArr(4) = Transform(DataReaderOldDb.Item("Discount") + DataReaderOldDb.Item("ODISCAMT"), "9999999999.99")
                            Catch
                                Try
                                    AmtArr(4) = Transform(DataReaderOldDb.Item("Discount"), "9999999999.99")
                                Catch
                                    AmtArr(4) = Transform(0, "9999999999.99")
                                End Try
                            End Try
                            AmtArr(5) = DtFrom.SetDateInShowFormat(DataReaderOldDb.Item("Due"), True)
                            AmtArr(6) = Transform(DueAmount, "9999")
                            AmtArr(7) = Transform(DataReaderOldDb.Item("ClrAmt"), "9999999999.99")
                            AmtArr(8) = Transform(DataReaderOldDb.Item("PendAmt"), "9999999999.99")
                            AmtArr(9) = Transform(DataReaderOldDb.Item("TAMT"), "9999999999.99")
                            AmtArr(10) = Transform(ReportTotal, "9999999999.99")
                            FooterArr(5) += ReportTotal
                            FooterArr(0) += DataReaderOldDb.Item("Amount")
                            FooterArr(1) += DataReaderOldDb.Item("Discount")
                            Try
                                FooterArr(1) += DataReaderOldDb.Item("ODISCAMT")
                            Catch
                            End Try
                            FooterArr(2) += DataReaderOldDb.Item("ClrAmt")
                            FooterArr(3) += DataReaderOldDb.Item("PendAmt")
                            FooterArr(4) += DataReaderOldDb.Item("TAMT")
                        End If

                    Catch ex As Exception
                        MsgBox(Err.Description)
                    End Try
                    AgentSubTotArr.Add(AmtArr)
                    LineCnt = LineCnt + 1
                End While
                Tool.DisposeCmd(structY.Cmd, DataReaderOldDb, Nothing)
            End If
            ' Renders the last group, which no later key change would close.
            AgentStr = AgentStr + (IIf(AgentStr.Trim = "", "", IIf(ChkPagebreak.Checked = True, PAGEBREAK, "<br>")) & AgentPartyWiseDetail(AgentSubTotArr, ReportArr, FArr, AgentName, RestoreStr, ReportType, FooterArr))
        Else
            ' Ungrouped reports hand all rows to PrintReportArr as one PSREC1 entry. With one row
            ' or none, the TOTROW block is removed from the template instead of printing a total
            ' line.
            FArr(0) = AgentSubTotArr
            ReportArr.Add(New Object() {"PSREC1", FArr})
            If Not AgentSubTotArr.Count > 1 Then
                Dim TROW As Object = Nothing
                TROW = Tool.GetHtmTableInfo("<TOTROW>", "</TOTROW>", filestr)
                filestr = TROW(2) & TROW(3)
            Else
                ' A new row list and new arrays are used because ReportArr still references the
                ' old FArr and its row list; writing into them would overwrite the invoice rows
                ' with the total row.
                AgentSubTotArr = New ArrayList()
                ReDim AmtArr(FooterArr.Length - 1)
                ReDim FArr(FooterArr.Length)
                ' Each total row lists FooterArr values in order against its own t-prefixed
                ' placeholders. A summary total row maps slot 0 to ?tamt? and slots 1 to 3 to
                ' ?tcatvl?, ?tcatvl1? and ?tcatvl2?.
                Select Case ReportType
                    Case 1
                        AmtArr(0) = Transform(FooterArr(0), "999999999999.99")
                        AmtArr(1) = Transform(FooterArr(1), "9999999999.99")
                        AmtArr(2) = Transform(FooterArr(2), "9999999999.99")
                        AmtArr(3) = Transform(FooterArr(3), "9999999999.99")
                        AgentSubTotArr.Add(AmtArr)
                        FArr = {AgentSubTotArr, "?tamt?", "?tcatvl?", "?tcatvl1?", "?tcatvl2?"}
                    Case 5
                        AmtArr(0) = Transform(FooterArr(0), "999999999999.99")
                        AmtArr(1) = Transform(FooterArr(1), "999999999999.99")
                        AmtArr(2) = Transform(FooterArr(2), "999999999999.99")
                        AmtArr(3) = Transform(FooterArr(3), "999999999999.99")
                        AmtArr(4) = Transform(FooterArr(4), "999999999999.99")
                        AmtArr(5) = Transform(FooterArr(5), "999999999999.99")
                        AmtArr(6) = Transform(FooterArr(6), "999999999999.99")
                        AmtArr(7) = Transform(FooterArr(7), "999999999999.99")
                        AgentSubTotArr.Add(AmtArr)
                        FArr = {AgentSubTotArr, "?ttaxa?", "?tcg?", "?tsg?", "?tig?", "?tcs?", "?ttax?", "?tra?", "?tamt?"}
                    Case 2
                        If TourFlag = True Then
                            AmtArr(0) = FooterArr(0)
                            AmtArr(1) = Transform(FooterArr(1), "999999999.99").Trim
                            AmtArr(2) = Transform(FooterArr(2), "99999999.99").Trim
                            AmtArr(3) = Transform(FooterArr(3), "999999999.99").Trim
                            AgentSubTotArr.Add(AmtArr)
                            FArr = {AgentSubTotArr, "?tqt?", "?ttaxa?", "?tra?", "?tamt?"}
                        Else
                            ' The ?tqt? total is printed with three decimals, unlike the other
                            ' totals.
                            AmtArr(0) = Transform(FooterArr(0), "999999999999.999")
                            AmtArr(1) = Transform(FooterArr(1), "999999999.99")
                            AmtArr(2) = Transform(FooterArr(2), "99999999.99")
                            AmtArr(3) = Transform(FooterArr(3), "999999999.99")
                            AmtArr(4) = Transform(FooterArr(4), "999999999.99")
                            AmtArr(5) = Transform(FooterArr(5), "999999999.99")
                            AmtArr(6) = Transform(FooterArr(6), "999999999.99")
                            AmtArr(7) = Transform(FooterArr(7), "999999999.99")
                            AmtArr(8) = Transform(FooterArr(8), "999999999.99")
                            AmtArr(9) = Transform(FooterArr(9), "999999999.99")
                            AmtArr(10) = Transform(FooterArr(10), "999999999999.99")
                            ' Label totals appear only when positive, so a label that is not
                            ' numeric or not totalled leaves its total cell empty.
                            If FooterArr(11) > 0 Then
                                AmtArr(11) = Transform(FooterArr(11), "999999999.99")
                            Else
                                AmtArr(11) = ""
                            End If
                            If FooterArr(12) > 0 Then
                                AmtArr(12) = Transform(FooterArr(12), "999999999.99")
                            Else
                                AmtArr(12) = ""
                            End If
                            AgentSubTotArr.Add(AmtArr)
                            FArr = {AgentSubTotArr, "?tqt?", "?tga?", "?tdis?", "?tal?", "?ttaxa?", "?tcg?", "?tsg?", "?tig?", "?tcs?", "?tra?", "?tamt?", "?tlval?", "?tlval2?"}
                        End If
                    Case 3
                        AmtArr(0) = Transform(FooterArr(0), "9999999999.99")
                        AmtArr(1) = Transform(FooterArr(1), "999999999.99")
                        AmtArr(2) = Transform(FooterArr(2), "99999999.99")
                        AmtArr(3) = Transform(FooterArr(3), "999999999.99")
                        AmtArr(4) = Transform(FooterArr(4), "999999999.99")
                        AmtArr(5) = Transform(FooterArr(5), "999999999.99")
                        AgentSubTotArr.Add(AmtArr)
                        FArr = {AgentSubTotArr, "?tia?", "?tdi?", "?tca?", "?tpa?", "?tta?", "?tip?"}
                    Case 4
                        AmtArr(0) = Transform(FooterArr(0), "9999999999.99")
                        AmtArr(1) = Transform(FooterArr(1), "99999999999.99")
                        AmtArr(2) = Transform(FooterArr(2), "99999999999.99")
                        AmtArr(3) = Transform(FooterArr(3), "99999999999.99")
                        AmtArr(4) = Transform(FooterArr(4), "99999999999.99")
                        AmtArr(5) = Transform(FooterArr(5), "99999999999.99")
                        AmtArr(6) = Transform(FooterArr(6), "99999999999.99")
                        AmtArr(7) = Transform(FooterArr(7), "99999999999.99")
                        AgentSubTotArr.Add(AmtArr)
                        FArr = {AgentSubTotArr, "?tba?", "?tdi?", "?tpa?", "?tip?", "?ttp?", "?tda?", "?tia?", "?tamt?"}
                End Select
                ' TOTROW is added to ReportArr after the PSREC1 entry.
                ReportArr.Add(New Object() {"TOTROW", FArr})
            End If
        End If
        ' Payment-line reports are rendered by RBANKCASH.GetReportDetail from the PSREC1 and
        ' PSPAY1 entries. Grouped reports replace the row block with the accumulated AgentStr, and
        ' ungrouped reports apply ReportArr to the template.
        If Not IsNothing(PayArr) Then
            filestr = My.Forms.RBANKCASH.GetReportDetail(ReportArr, filestr, "PSREC1", "PSPAY1", False, "")
        Else
            If CboRepType.SelectedIndex = 1 Or CboRepType.SelectedIndex = 2 Or CboRepType.SelectedIndex = 4 Then
                ' Elements 2 and 3 are the template text before and after the row block, so the
                ' block itself is replaced by the rendered groups.
                filestr = RestoreStr(2) & AgentStr & RestoreStr(3)
            Else
                filestr = PrintReportArr(ReportArr, filestr)
            End If

        End If
        ' The previous-year connection is disposed only if it was created; structY.Con is not
        ' closed here.
        If Not IsNothing(NewConnection) Then NewConnection.Dispose()
' Jump target for a missing template; the method returns True from here as well.
NoPresent:

        Return True
    End Function
End Class
End Namespace
