' Builds the GST sales or purchase agent commission report for a Windows form. The form collects a
' period, agents, ticked parties, a grouping and a summary or detail choice. PrintAgentCommission
' turns these into one query over the bill table that Flag selects. It reads the bills in grouping
' order and builds one row array per bill, or per item line in detail mode, into Repdet. Each
' finished group, with its HAMT totals, goes to AgentPartyWiseDetail, and the joined groups are
' set into the template held in filestr. The party list panel, its tick column and its filters
' feed the Party filter, and the event handlers keep the controls in step with Flag and the
' grouping choice.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel.ToolModule
Imports myGTOOL.ToolModule
Imports iTextSharp.text.pdf
Namespace ValriLio
Partial Public Class GAGCOMM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the agent commission HTML from the template into filestr, grouping bills and adding
    ''' running totals. It returns False, building nothing, when the template is missing.
    ''' </summary>
    Function PrintAgentCommission()
        ' Both dates come in save format and are compared below as numbers through VAL; an empty
        ' string means no bound on that side.
        Dim FromDate As Object = DtFrom.SetDateInSaveFormat(),
            ToDate As Object = DtTo.SetDateInSaveFormat(),
            strSRNO As Object = New Object(1) {}, PartySRNO As Object,
            HSummarydetail, SummaryDetailFile$, RepHead$

        strSRNO = TxtAgentNm.HelpIDArr
        ' Slot 0 stays empty and ticked party ids fill from slot 1, the same layout as the agent
        ' ids, so the Party filter is added only when Length is over 1.
        PartySRNO = New Object(0) {}

        Try
            Dim ii As Integer = 1
            For i As Integer = 0 To DgParty.RowCount - 1
                If DgParty.Item(DgPTick.Name, i).Value Then
                    ' ReDim Preserve to ii keeps the earlier ids and grows the array by one; with
                    ' two ticked rows it ends as three slots {Nothing, id1, id2}.
                    ReDim Preserve PartySRNO(ii)
                    PartySRNO(ii) = DgParty.Item(DgPSrNo.Name, i).Value
                    ii += 1
                End If
            Next
        Catch
        End Try

        ' 1 means summary and 2 means detail; this value sizes HAMT and REC below and picks the
        ' Select Case branch.
        HSummarydetail = IIf(Me.RdSummary.Checked, 1, 2)
        SummaryDetailFile = Tool.BLANKREPORTPATH & "\GSTREPORT\GREPORT\GAGENTCOMM.HTML"
        RepHead = "GST " & IIf(Flag = Transactions.T_PURCHASE, "PURCHASE", "SALES") & " AGENT COMMISSION : "
        RepHead += IIf(HSummarydetail = 1, "SUMMARY", "DETAIL")
        ' If the template file is missing, no report is built and the method returns False.
        If My.Computer.FileSystem.FileExists(SummaryDetailFile) Then
            ' Totals for the current group: 3 in summary (amount, amount after discount,
            ' commission) and 12 in detail, in the index order used in the loop.
            Dim HAMT(IIf(HSummarydetail = 1, 2, 11)) As Double, hcnt As Integer = 1
            Dim hGrossAmnt As Double = 0, hDiscAmnt As Double = 0
            Dim hSGST As Double, hIGST As Double = 0
            Dim hCGST As Double = 0, hCess As Double = 0, hTCS As Double = 0
            Dim HREC As New ArrayList, Repdet As New ArrayList
            ' A row has 12 columns in summary and 24 in detail; pREC is one slot longer and is
            ' only passed on to AgentPartyWiseDetail.
            Dim REC(IIf(HSummarydetail = 1, 11, 23)), pREC(REC.Length) As Object
            Dim hparty As Double = 0, hchalan As Double = 0
            Dim ii As Integer = 0, jj As Integer = 0
            ' Flag picks GPURCH or GSALE, and bills flagged as cancelled are left out.
            Dim sql As String = "SELECT * FROM G" & IIf(Flag = Transactions.T_PURCHASE, "PURCH", "SALE") & " WHERE CNCLFLG <> 'Y'"

            strSRNO = TxtAgentNm.HelpIDArr
            If strSRNO.Length > 1 Then
                sql += " AND "
                sql += " Agent IN ("
                ' Starts at 1 and adds a comma after every id but the last, so ids {_, "5", "9"}
                ' give " Agent IN (5,9)"; Val turns a non-numeric id into 0.
                For ii = 1 To strSRNO.Length - 1
                    sql += Val(strSRNO(ii).ToString) & IIf(ii < strSRNO.Length - 1, ",", "")
                Next ii
                sql += ")"
            End If
            If PartySRNO.Length > 1 Then
                sql += " AND "
                sql += " Party IN ("
                For ii = 1 To PartySRNO.Length - 1
                    sql += Val(PartySRNO(ii).ToString) & IIf(ii < PartySRNO.Length - 1, ",", "")
                Next ii
                sql += ")"
            End If

            ' Each bound is added only when its date box gave a value, and both bounds are
            ' inclusive.
            sql += IIf(FromDate = "", "", " AND VAL(Date) >= " & Val(FromDate))
            sql += IIf(ToDate = "", "", " And VAL(Date) <= " & Val(ToDate))
            ' Bills carrying no agent commission are left out of every layout.
            sql += " AND ACOMM <> 0"
            filestr = My.Computer.FileSystem.ReadAllText(SummaryDetailFile)
            GPSREG.SetReportHead(HREC, RepHead, False, "")
            Dim PSREC As Object = Nothing
            Dim hAmount As String = ""
            ' ?desc? names the grouping in the heading. Date order has no grouping, so the <APDET>
            ' block is dropped, when element 1 shows it was found, by joining elements 2 and 3.
            If OptAgent.Checked Then
                HREC.Add({"?desc?", "Agent"})
            ElseIf OptParty.Checked Then
                HREC.Add({"?desc?", "Party"})
            ElseIf OptCity.Checked Then
                HREC.Add({"?desc?", "City"})
            Else
                Dim APDET As Object = GetHtmTableInfo("<APDET>", "</APDET>", filestr)
                If Not IsNothing(APDET(1)) Then filestr = APDET(2) & APDET(3)
            End If
            ' Gives "From x to y", only the side that is set, or an empty string.
            HREC.Add({"?frdate?", IIf(FromDate <> "", "From " & DtFrom.Text, "") & _
                     IIf(ToDate <> "", " to " & DtTo.Text, "")})
            ' The head placeholders are filled now, and HREC is then reused empty for the group
            ' calls.
            filestr = PrintReportArr(HREC, filestr)
            HREC = New ArrayList

            ' Taken after the head is filled; PSREC goes to every AgentPartyWiseDetail call and is
            ' removed from filestr at the end.
            PSREC = GetHtmTableInfo("<PSREC>", "</PSREC>", filestr)
            Dim LastBreakFld As String = ""
            Dim CurBreakFld As String = ""

            ' The grouping column comes first so each group's bills arrive together, because the
            ' break test in the loop only notices a change of key. For example, agent grouping
            ' with the city box gives ORDER BY AGENTNM,PARTYCT,DATE,BILL.
            Tool.structY.Cmd = New OleDbCommand(sql & " ORDER BY " & IIf(OptAgent.Checked, "AGENTNM,", "") & IIf(OptCity.Checked, "PARTYCT,", "") & _
        IIf(ChkAgentCityWise.Checked, "PARTYCT,", "") & IIf(OptParty.Checked, "PARTYNM,", "") & "DATE,BILL", Tool.structY.Con)
            Tool.structY.Dr = Tool.structY.Cmd.ExecuteReader
            ' The Finally block disposes the command and reader even when a row fails.
            Try
            Do While Tool.structY.Dr.Read
                ' A new array is made for every row because summary mode adds REC itself to
                ' Repdet; reusing one array would make every stored row show the last bill.
                ReDim REC(REC.Length - 1)

                ' Three lookups per bill on structC.Con fetch the agent's name, GSTIN and city,
                ' which are used in the row and, for agent grouping, in the break key.
                Dim agentname$ = Padr(GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & Tool.structY.Dr.Item("Agent"), True), 35, " "c).Trim
                Dim AGENTGST As String = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & Tool.structY.Dr.Item("Agent"), True)
                Dim AGENTNAME1$ = GetValue(structC.Con, "SELECT CITY FROM PARTY WHERE SRNO = " & Tool.structY.Dr.Item("Agent"), True)

                ' hparty and hchalan must be zero before GetGInfoA sets them for this bill.
                hGrossAmnt = 0
                hDiscAmnt = 0

                hCGST = 0
                hSGST = 0
                hIGST = 0

                hCess = 0
                hTCS = 0
                hparty = 0
                hchalan = 0
                If Not OptDate.Checked Then
                    If OptAgent.Checked Then
                        Dim PartyPanno As String = Padr(GetValue(structC.Con, "SELECT PANO FROM PARTY WHERE SRNO = " & Tool.structY.Dr.Item("Agent"), True), 35, " "c).Trim
                        ' Example: agent RAM with city SURAT and PAN P1 gives "RAM-SURAT (P1)"; a
                        ' blank name drops the dash and a blank PAN drops the brackets.
                        CurBreakFld = agentname & IIf(ChkAgentCitywise.Checked, IIf(agentname = "", "", "-") & AGENTNAME1, "") & IIf(PartyPanno.Trim = "", "", " (" & PartyPanno & ")")
                    ElseIf (OptCity.Checked) Then
                        CurBreakFld = Tool.structY.Dr.Item("PartyCT").ToString.Trim
                    Else
                        ' When CLINK is positive and a consignee name exists, the group key uses
                        ' that name, as the row's party column does below.
                        If Tool.structY.Dr.Item("CLINK") > 0 And Tool.structY.Dr.Item("Cpartynm").ToString.Trim <> "" Then
                            CurBreakFld = Tool.structY.Dr.Item("Cpartynm").ToString.Trim
                        Else
                            CurBreakFld = Tool.structY.Dr.Item("PartyNM").ToString.Trim
                        End If
                    End If
                    ' A new key ends the previous group, which is rendered with its own key and
                    ' appended after a page break or <br>, unless it is the first text.
                    If LastBreakFld.Trim <> CurBreakFld Then
                        hAmount += IIf(hAmount.Trim = "", "", IIf(Me.ChkPagebreak.Checked, PAGEBREAK, "<br>")) & _
                        AgentPartyWiseDetail(Repdet, HREC, pREC, LastBreakFld, PSREC, HSummarydetail, HAMT)

                        LastBreakFld = CurBreakFld
                    End If

                    If LastBreakFld.Trim = "" Then LastBreakFld = CurBreakFld
                End If
                Dim CASHDISC As Double = 0,
                    PCGSTAMT As Double = 0,
                    PSGSTAMT As Double = 0,
                    PIGSTAMT As Double = 0,
                    RNDOFF As Double = 0

                ' RNDOFF starts from the bill's round-off and, in detail mode, also takes in
                ' allowance amounts that are not cash discount.
                RNDOFF = Tool.structY.Dr.Item("Rndoff")
                If HSummarydetail = 2 Then
                    ' There are five allowance slots. A slot with ALGRTj > 0, a nonzero amount and
                    ' ALj > 0 counts as cash discount along with its GST parts, and any other
                    ' amount goes to RNDOFF. Example: AlAmt1 = -50 as cash discount and AlAmt2 =
                    ' 10 with ALGRT2 = 0 give CASHDISC -50 and RNDOFF = Rndoff + 10.
                    For j As Integer = 1 To 5
                        If Tool.structY.Dr.Item("ALGRT" & j) > 0 And Tool.structY.Dr.Item("AlAmt" & j) <> 0 Then
                            If Tool.structY.Dr.Item("AL" & j) > 0 Then
                                CASHDISC += Tool.structY.Dr.Item("AlAmt" & j)
                                PIGSTAMT += Tool.structY.Dr.Item("AlIGST" & j)
                                PSGSTAMT += Tool.structY.Dr.Item("AlSGST" & j)
                                PCGSTAMT += Tool.structY.Dr.Item("AlCGST" & j)
                            Else
                                RNDOFF += Tool.structY.Dr.Item("AlAmt" & j)
                            End If
                        Else
                            RNDOFF += Tool.structY.Dr.Item("AlAmt" & j)
                        End If
                    Next
                End If

                Select Case HSummarydetail
                    Case 1
                        ' Summary mode gives one row per bill, with amounts as two-decimal text
                        ' and running sums in HAMT(0..2).
                        REC(0) = DtFrom.SetDateInShowFormat(Tool.structY.Dr.Item("Date"), True)
                        REC(1) = Padr(Tool.structY.Dr.Item("Bill"), 12, " "c)
                        If Tool.structY.Dr.Item("CLINK") > 0 And Tool.structY.Dr.Item("Cpartynm").ToString.Trim <> "" Then
                            REC(2) = Tool.structY.Dr.Item("Cpartynm").ToString.Trim
                            REC(3) = Tool.structY.Dr.Item("CGSTNO").ToString
                        Else
                            REC(2) = Tool.structY.Dr.Item("PARTYNM").ToString.Trim
                            REC(3) = Tool.structY.Dr.Item("PGSTNO").ToString
                        End If
                        REC(4) = Tool.structY.Dr.Item("PARTYCT").ToString
                        REC(5) = agentname
                        REC(6) = AGENTGST
                        REC(7) = AGENTNAME1
                        REC(8) = Transform(Tool.structY.Dr.Item("AMOUNT"), "9999999999.99").Trim
                        REC(9) = Transform(Tool.structY.Dr.Item("AMTAFTDISC"), "9999999999.99").Trim
                        REC(10) = Transform(Tool.structY.Dr.Item("ACOMMRT"), "9999999999.99").Trim
                        REC(11) = Transform(Tool.structY.Dr.Item("ACOMM"), "9999999999.99").Trim
                        Repdet.Add(REC)
                        HAMT(0) += Tool.structY.Dr.Item("AMOUNT")
                        HAMT(1) += Tool.structY.Dr.Item("AMTAFTDISC")
                        HAMT(2) += Tool.structY.Dr.Item("ACOMM")
                    Case 2
                        ' Detail mode: columns 0-7 hold the bill, and columns 8-11 start empty and
                        ' are filled per item line below.
                        REC(0) = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(Tool.structY.Dr.Item("Date"))
                        REC(1) = Padr(Tool.structY.Dr.Item("Bill"), 12, " "c).Trim
                        If Tool.structY.Dr.Item("CLINK") > 0 And Tool.structY.Dr.Item("Cpartynm").ToString.Trim <> "" Then
                            REC(2) = Tool.structY.Dr.Item("Cpartynm").ToString.Trim
                            REC(3) = Tool.structY.Dr.Item("CGSTNO").ToString
                        Else
                            REC(2) = Tool.structY.Dr.Item("PARTYNM").ToString
                            REC(3) = Tool.structY.Dr.Item("PGSTNO").ToString
                        End If
                        REC(4) = Tool.structY.Dr.Item("PARTYCT").ToString
                        REC(5) = agentname
                        REC(6) = AGENTGST
                        REC(7) = AGENTNAME1
                        REC(8) = ""
                        REC(9) = ""
                        REC(10) = ""
                        REC(11) = ""
                        REC(12) = Transform(Tool.structY.Dr.Item("GROSSAMT"), "99999999999.99").Trim
                        REC(13) = Transform(Tool.structY.Dr.Item("DISCAMT"), "99999999999.99").Trim
                        REC(14) = Transform(CASHDISC, "99999999999.99").Trim
                        REC(15) = Transform(Tool.structY.Dr.Item("AMTAFTDISC") + CASHDISC, "99999999999.99").Trim
                        REC(16) = Transform(Tool.structY.Dr.Item("CGST"), "99999999.99").Trim
                        REC(17) = Transform(Tool.structY.Dr.Item("SGST"), "99999999.99").Trim
                        REC(18) = Transform(Tool.structY.Dr.Item("IGST"), "99999999.99").Trim
                        REC(19) = Transform(Tool.structY.Dr.Item("CESS"), "99999999.99").Trim
                        REC(20) = Transform(RNDOFF, "9999999999.99").Trim
                        REC(21) = Transform(Tool.structY.Dr.Item("Amount"), "99999999999.99").Trim
                        REC(22) = Transform(Tool.structY.Dr.Item("ACOMMRT"), "99.99%").Trim
                        REC(23) = Transform(Tool.structY.Dr.Item("ACOMM"), "99999999999.99").Trim

                        ' GSt List get 
                        Dim Glist As New ArrayList
                        ' Fills Glist with the bill's item lines, read below at indexes 2 to 14,
                        ' and sets hparty and hchalan, which are later added into HAMT(1) and
                        ' HAMT(0).
                        GetGInfoA(Glist, hparty, hchalan, Tool.structY.Dr.Item("SRNO"), Flag, Tool.structY)

                        Dim iDiscAmnt As Double = 0,
                            iCgst As Double = 0,
                            iSGST As Double = 0,
                            iIGST As Double = 0,
                            iTCS As Double = 0

                        ' The bill-level extras go into the first item line only, because they are
                        ' zeroed once that line is added.
                        iDiscAmnt = CASHDISC
                        iCgst = PCGSTAMT
                        iSGST = PSGSTAMT
                        iIGST = PIGSTAMT
                        iTCS = RNDOFF

                        For i As Integer = 0 To Glist.Count - 1
                            ' From the second line on, the bill columns are blanked so the bill
                            ' shows once; on the first line they keep the values set above.
                            If i = 1 Then
                                REC(0) = ""
                                REC(1) = ""
                                REC(2) = ""
                                REC(3) = ""
                                REC(4) = ""
                                REC(5) = ""
                                REC(6) = ""
                                REC(7) = ""
                            End If
                            REC(8) = Glist(i)(9)
                            REC(9) = Glist(i)(8)

                            ' Decimals come per item from GGOODS, and the rate falls back to 2
                            ' when RATEDEC is 0 or less. Example: QtyDec 3 gives the mask
                            ' 999999.999.
                            Dim QtyDec% = Tool.GetValue(structC.Con, "SELECT QTYDEC FROM GGOODS WHERE SRNO = " & Glist(i)(2), False),
                                RateDec% = Tool.GetValue(structC.Con, "SELECT RATEDEC FROM GGOODS WHERE SRNO = " & Glist(i)(2), False)
                            REC(10) = Transform(Glist(i)(3), "999999." & Tool.Replicate("9", QtyDec)).Trim
                            REC(11) = Transform(Glist(i)(4), "999999." & Tool.Replicate("9", IIf(RateDec > 0, RateDec, 2)))
                            REC(12) = Transform(Glist(i)(5), "999999.99").Trim
                            REC(13) = Transform(Glist(i)(6), "999999.99").Trim
                            REC(14) = Transform(iDiscAmnt, "999999.99").Trim
                            ' Example: an item taxable amount of 1000 with CASHDISC -50 shows 950
                            ' on the first line, while the second line shows only its own taxable
                            ' amount.
                            REC(15) = Transform(Glist(i)(7) + iDiscAmnt, "999999.99").Trim
                            REC(16) = Transform(Glist(i)(10) + iCgst, "999999.99").Trim
                            REC(17) = Transform(Glist(i)(11) + iSGST, "999999.99").Trim
                            REC(18) = Transform(Glist(i)(12) + iIGST, "999999.99").Trim
                            REC(19) = Transform(Glist(i)(13), "999999.99").Trim
                            REC(20) = Transform(iTCS, "9999999999.99").Trim

                            ' The line total is the item amount plus the bill-level extras, which
                            ' are non-zero on the first line only.
                            REC(21) = Transform(Glist(i)(14) + iDiscAmnt + iTCS + iCgst + iSGST + iIGST, "99999999.99").Trim
                            ' The commission rate and amount print on the first line only.
                            If i > 0 Then
                                REC(22) = ""
                                REC(23) = ""
                            End If
                            ' A clone is stored because REC is overwritten for the next line.
                            Repdet.Add(REC.Clone)
                            iDiscAmnt = 0
                            iCgst = 0
                            iSGST = 0
                            iIGST = 0
                            iTCS = 0
                        Next i

                        ' Group totals add this bill's whole values once, after all its item
                        ' lines.
                        HAMT(0) += hchalan
                        HAMT(1) += hparty
                        HAMT(2) += Tool.structY.Dr.Item("DISCAMT")
                        HAMT(3) += CASHDISC
                        HAMT(4) += Tool.structY.Dr.Item("AMTAFTDISC") + CASHDISC
                        HAMT(5) += Tool.structY.Dr.Item("CGST")
                        HAMT(6) += Tool.structY.Dr.Item("SGST")
                        HAMT(7) += Tool.structY.Dr.Item("IGST")
                        HAMT(8) += Tool.structY.Dr.Item("CESS")
                        HAMT(9) += RNDOFF
                        HAMT(10) += Tool.structY.Dr.Item("Amount")
                        HAMT(11) += Tool.structY.Dr.Item("ACOMM")
                        ' A bill with more than one item line gets a bold subtotal row. The fresh
                        ' array leaves columns 22 and 23 unset, and the GST columns hold the raw
                        ' values.
                        If Repdet.Count > 1 And
                           Glist.Count > 1 Then
                            ReDim REC(REC.Length - 1)
                            REC(0) = ""
                            REC(1) = ""
                            REC(2) = ""
                            REC(3) = ""
                            REC(4) = ""
                            REC(5) = ""
                            REC(6) = ""
                            REC(7) = ""
                            REC(8) = ""
                            REC(9) = ""
                            REC(10) = ""
                            REC(11) = ""
                            REC(12) = "<B>" & Transform(hparty, "9999999999.99").Trim & "</B>"
                            If Tool.structY.Dr.Item("DISCAMT") <> 0 Then
                                REC(13) = "<B>" & Transform(Tool.structY.Dr.Item("DISCAMT"), "99999999.99").Trim & "</B>"
                            Else
                                REC(13) = ""
                            End If
                            REC(14) = "<B>" & Transform(CASHDISC, "9999999999.99").Trim & "</B>"
                            REC(15) = "<B>" & Transform(Tool.structY.Dr.Item("AMTAFTDISC") + CASHDISC, "9999999999.99").Trim & "</B>"
                            REC(16) = Tool.structY.Dr.Item("CGST")
                            REC(17) = Tool.structY.Dr.Item("SGST")
                            REC(18) = Tool.structY.Dr.Item("IGST")
                            REC(19) = Tool.structY.Dr.Item("CESS")
                            REC(20) = "<B>" & Transform(RNDOFF, "9999999.99").Trim & "</B>"
                            REC(21) = "<B>" & Transform(Tool.structY.Dr.Item("Amount"), "99999999999.99").Trim & "</B>"
                            Repdet.Add(REC.Clone)
                        End If
                End Select
                hcnt += 1
            Loop
            Finally
            Tool.DisposeCmd(Tool.structY.Cmd, Tool.structY.Dr, Nothing)
            End Try

            ' The last group never meets a key change in the loop, so it is rendered here. In date
            ' order this is the only call, and Repdet holds every bill.
            hAmount += IIf(hAmount.Trim = "", "", IIf(Me.ChkPagebreak.Checked, PAGEBREAK, "<br>")) & _
                AgentPartyWiseDetail(Repdet, HREC, pREC, LastBreakFld, PSREC, HSummarydetail, HAMT)

            ' The <PSREC> block is the pattern of each group, not a part of the report: it goes once the groups are in.
            If Not IsNothing(PSREC(1)) Then filestr = filestr.Replace(PSREC(1) & "</PSREC>", "")
            ' All the rendered groups replace ?repstr?.
            filestr = filestr.Replace("?repstr?", hAmount)

            Try
                ' With page breaks between groups, the <CHEADER> block is dropped the same way as
                ' <APDET>; an exception here leaves filestr as it was.
                If ChkPagebreak.Checked And Not OptDate.Checked Then
                    Dim CHEADER = GetHtmTableInfo("<CHEADER>", "</CHEADER>", filestr)
                    If Not IsNothing(CHEADER(1)) Then filestr = CHEADER(2) & CHEADER(3)
                End If
            Catch
            End Try

        Else
            Return False
        End If
        ' True once filestr holds the finished report.
        Return True
    End Function

    ' The register MDISAcc opens: Transactions.T_SALES or T_PURCHASE.
    Public Flag As Integer
    ''' <summary>
    ''' Set when the party list opens, so the focus that returns to an empty party box does not
    ''' reopen the list at once.
    ''' </summary>
    Private HlpOpenFlag As Boolean

    ''' <summary>
    ''' The form stays hidden while it loads the party grid and its defaults.
    ''' </summary>
    Private Sub GAGCOMM_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.Hide()
            SetFrmLocation(Me, -1, -1, -1, True)
            LblTitle.Text = "GST " & IIf(Flag = Transactions.T_PURCHASE, "PURCHASE", "SALES") & " AGENT COMMISSION"
            TxtAgentNm.DbSourcePath = YEARPATH
            PnlParty.DbSourceFile = YEARPATH & "\ACCYEAR.MDB"
            ' Purchase lists suppliers and sales lists customers, plus any account with VIEWCS =
            ' 'Y', in name order.
            FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO FROM BALANCE WHERE (TYPE = " & IIf(Flag = Transactions.T_PURCHASE, Transactions.T_SUPPLIER, Transactions.T_CUSTOMER) & " OR VIEWCS = 'Y') ORDER BY PARTYNM", DgParty)
            FormSkin.DGridSkin(DgParty, -1)
            DtFrom.Text = GetDateInEntryFormat(StDate, True)
            DtTo.Text = GetDateInEntryFormat(NdDate, True)
            ' RdSel_CheckedChanged is called directly so the party box and ticks match All parties
            ' even when the Checked value did not change.
            RdAllP.Checked = True : OptAgent.Checked = True
            RdSel_CheckedChanged(sender, e)
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            Me.Show()
            RdMonthly.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub GAGCOMM_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Gives the MDI form back its toolbar and reopens the report menu on the entry that
        ' matches Flag.
        MDISAcc.ToolStrip2.Visible = True
        MDISAcc.GREPORTToolStripDropDownButton1.ShowDropDown()
        If Flag = Transactions.T_PURCHASE Then MDISAcc.AGENTCOMMISSIONREPORTPURCHASEToolStripMenuItem.Select() Else MDISAcc.AGENTCOMMISSIONREPORTToolStripMenuItem.Select()
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        ' Exit first closes an open party panel, applying the ticks, before it closes the form.
        If PnlParty.Visible Then BtnPartyBack_Click(sender, e) Else Me.Close()
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        plbs.ViewReport(plbs.PRN_AGENTCOMMISSION, Me, True, False, False)
    End Sub

    Private Sub Default_KeyDown(sender As Object, e As KeyEventArgs) Handles CboMonth.KeyDown, CboQrt.KeyDown, ChkAgentCitywise.KeyDown, ChkPagebreak.KeyDown, ChkPrnGSTNo.KeyDown, OptAgent.KeyDown, OptCity.KeyDown, OptDate.KeyDown, OptParty.KeyDown, RdAllP.KeyDown, RdAnnaul.KeyDown, RdDetail.KeyDown, RdMonthly.KeyDown, RdPeriod.KeyDown, RdQtr.KeyDown, RdSingleP.KeyDown, RdSummary.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub RdMonthly_CheckedChanged(sender As Object, e As EventArgs) Handles RdMonthly.CheckedChanged, CboMonth.SelectedIndexChanged, RdQtr.CheckedChanged, CboQrt.SelectedIndexChanged, RdAnnaul.CheckedChanged, RdPeriod.CheckedChanged
        ' Each period choice passes all the period controls and both date boxes to SetPeriodDates.
        SetPeriodDates(RdMonthly, RdQtr, RdAnnaul, RdPeriod, CboMonth, CboQrt, DtFrom, DtTo, LblTODate)
    End Sub

    ' Grouping by agent offers the agent's city as a sub-group.
    Private Sub Opt_CheckedChanged(sender As Object, e As EventArgs) Handles OptAgent.CheckedChanged, OptCity.CheckedChanged, OptDate.CheckedChanged, OptParty.CheckedChanged
        ChkAgentCitywise.Enabled = OptAgent.Checked
        If Not OptAgent.Checked Then ChkAgentCitywise.Checked = False
        ' Page breaks separate groups, so date order disables them.
        ChkPagebreak.Enabled = Not OptDate.Checked
    End Sub

    Private Sub RdSel_CheckedChanged(sender As Object, e As EventArgs) Handles RdAllP.CheckedChanged, RdSingleP.CheckedChanged
        TxtPartyNm.Enabled = RdSingleP.Checked : BtnPartyHelp.Enabled = RdSingleP.Checked
        ' All parties clears every tick, so PrintAgentCommission finds no ticked row and adds no
        ' Party filter.
        If RdAllP.Checked Then
            For I As Integer = 0 To DgParty.RowCount - 1
                DgParty(DgPTick.Name, I).Value = False
            Next
            TxtPartyNm.Text = ""
        End If
    End Sub

    Private Sub BtnPartyHelp_Click(sender As Object, e As EventArgs) Handles BtnPartyHelp.Click
        HlpOpenFlag = True
        PnlParty.Visible = True
        PnlParty.BringToFront()
        TxtPartyNm.Enabled = False
        DgParty.Focus()
    End Sub

    ''' <summary>
    ''' Closes the party list: the ticked party's name, or their number, shows in the box.
    ''' </summary>
    Private Sub BtnPartyBack_Click(sender As Object, e As EventArgs) Handles BtnPartyBack.Click
        Dim NoSel As Integer = 0, PartySelect As String = ""
        For I As Integer = 0 To DgParty.RowCount - 1
            ' Counts the ticked rows and keeps the name of the last ticked one.
            If DgParty(DgPTick.Name, I).Value = True Then PartySelect = DgParty(DgPName.Name, I).Value.ToString.Trim : NoSel += 1
        Next
        PnlParty.Visible = False
        TxtPartyNm.Text = IIf(NoSel > 1, "Total Selected Party : " & NoSel, PartySelect)
        TxtPartyNm.Enabled = True
        TxtPartyNm.Focus()
    End Sub

    Private Sub DgParty_KeyDown(sender As Object, e As KeyEventArgs) Handles DgParty.KeyDown
        If e.KeyCode = Keys.Enter And Not IsNothing(DgParty.CurrentRow) Then
            ' Handled stops the grid from moving down; Enter ticks the current row and closes the
            ' list.
            e.Handled = True
            DgParty.CurrentRow.Cells(DgPTick.Name).Value = True
            BtnPartyBack_Click(sender, e)
        End If
    End Sub

    Private Sub TxtPartyNm_GotFocus(sender As Object, e As EventArgs) Handles TxtPartyNm.GotFocus
        If TxtPartyNm.Text.Trim = "" Then
            ' With an empty box, focus opens the list unless it was just closed; in that case only
            ' the flag is reset, so the next focus opens it.
            If HlpOpenFlag = False Then BtnPartyHelp_Click(sender, e) Else HlpOpenFlag = False
        End If
    End Sub

    Private Sub TxtPartyNm_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtPartyNm.KeyDown
        ' Space opens the list instead of typing a space, and Enter moves on through ContKyDwn.
        If e.KeyCode = Keys.Space Then
            e.Handled = True
            BtnPartyHelp_Click(sender, e)
        ElseIf e.KeyCode = Keys.Enter Then
            ContKyDwn(sender, e.KeyCode)
        End If
    End Sub

    Private Sub ChkSelAll_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSelAll.CheckedChanged
        ' Ticks or clears every row, hidden ones included.
        For I As Integer = 0 To DgParty.RowCount - 1
            DgParty(DgPTick.Name, I).Value = ChkSelAll.Checked
        Next
    End Sub

    ' Index 0 shows every account type; another shows only the accounts of that type.
    Private Sub CmbPCate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbPCate.SelectedIndexChanged
        For I As Integer = 0 To DgParty.RowCount - 1
            ' The & "" keeps a type cell holding Nothing from failing on Trim.
            DgParty.Rows(I).Visible = (CmbPCate.SelectedIndex <= 0 OrElse (DgParty(DgPTypeStr.Name, I).Value & "").Trim = CmbPCate.Text.Trim)
        Next
    End Sub


    Private Sub btnfilter_Click(sender As Object, e As EventArgs) Handles btnfilter.Click
        If IsNothing(DgParty.CurrentCell) Then Exit Sub
        If TxtMSearch.Text.Trim = "" Then MsgBox("Enter value for Query !") : Exit Sub
        For I As Integer = 0 To DgParty.RowCount - 1
            Try
                ' Case-insensitive substring match in the current cell's column; a cell holding
                ' Nothing throws and its row keeps its visibility. Every row is set afresh, so
                ' this replaces the category filter.
                DgParty.Rows(I).Visible = (DgParty.Rows(I).Cells(DgParty.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(TxtMSearch.Text.ToUpper) > -1)
            Catch
            End Try
        Next
    End Sub

    Private Sub btnAll_Click(sender As Object, e As EventArgs) Handles btnAll.Click
        For I As Integer = 0 To DgParty.RowCount - 1
            ' Shows every row, undoing both the category filter and the search filter.
            DgParty.Rows(I).Visible = True
        Next
    End Sub

End Class

End Namespace
