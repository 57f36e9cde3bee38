' Builds an agency report as HTML from a template file and leaves the finished page in filestr.
' First it loads the template and adjusts its company header. Next it fills the header
' placeholders through PrintReportArr and cuts out the <PSREC> row block. It then reads either
' payment vouchers (GINVPAID) or invoices (GNINVOICE), turns each record into a slot array and
' groups the rows by party or transporter. Each group goes to a section renderer, and the HTML
' they return builds up in dispagestr, which finally replaces ?repstr?. The header edits must come
' before PrintReportArr, and the row block must be taken out after it.
Namespace ValriLio
Partial Public Class GNINVREP
    Inherits Form

    ''' <summary>
    ''' Declared without an As clause, so the return type is Object. It returns True whenever it
    ''' finishes without an exception, whether or not the template exists. The report is not
    ''' returned: it is written into the form-level filestr.
    ''' </summary>
    Public Function PrintAgencyReport()
        ' Holds 1 for a summary report and 2 for a detail report. It is passed to every section
        ' renderer and decides whether the LR register prints its final totals row.
        Dim d
        Dim FRDATE, TODATE As Object
        ' Both bounds stay in save format. They are compared with "" further down, so an empty
        ' result means that side of the date range is left open.
        FRDATE = DtFrom.SetDateInSaveFormat()
        TODATE = DtTo.SetDateInSaveFormat()
        ' Each ID array starts with one element. The filter loops begin at index 1, so a filter is
        ' added only when the length is above 1. An unchecked selection keeps the single element
        ' and adds no IN clause.
        Dim SUPID() As Double = New Double(0) {}, CUSTID() As Double = New Double(0) {}, TRANSID() As Double = New Double(0) {}
        Dim strFTF, REPNM As String
        Dim FilNam As String
        Dim cmd1 As OleDb.OleDbCommand
        Dim Dr1 As OleDb.OleDbDataReader
        Dim SupNm, SupGst As String
        Dim QStr As String

        Dim AryList As New ArrayList

        ' Arr(35) gives slots 0 to 35. filArr is sized from Arr.Length (36), which gives it 37
        ' elements.
        Dim Arr(35)
        Dim PBflg As Boolean = False
        Dim filArr(Arr.Length) As Object

        ' A zero rate or day basis falls back to 15 and 360. Both feed the interest formula amount
        ' × days × rate / (days basis × 100) in the invoice branch.
        If TxtIntrRate.Value = 0 Then TxtIntrRate.Text = 15
        If TxtIntDay.Value = 0 Then TxtIntDay.Text = 360

        ' HelpIDArr is assumed to use the same layout as the default arrays, with index 0 skipped
        ' by the IN-list loops.
        If RdASelSup.Checked = True Then SUPID = TxtSuppNm.HelpIDArr
        If RdASelCust.Checked = True Then CUSTID = TxtCustNm.HelpIDArr
        If RdASelTran.Checked = True Then TRANSID = txtTransNm.HelpIDArr

        d = IIf(RdSummary.Checked = True, 1, 2)

        FilNam = BLANKREPORTPATH & "\GSTREPORT\GREPORT\GAGENCY.HTML"

        REPNM = ""
        strFTF = ""
        ' The title depends on RepFlag. For both commission reports the prefix is the configured
        ' agent label in upper case. If no flag matches, REPNM stays empty and only the suffix is
        ' left. Example: LRREGISTER with Detail checked gives "LR REGISTER DETAIL REPORT".
        If RepFlag = CUSTOMERSUPPLY Then
            If FromEntry Then
                REPNM = "CUSTOMER SLIP"
            Else
                REPNM = "AGENCY SALES REGISTER"
            End If
        ElseIf RepFlag = CUSTOMERPAYMENT Then
            REPNM = "CUSTOMER PAYMENT"
        ElseIf RepFlag = CUSTOMERDUE Then
            REPNM = "PAYMENT DUE"
        ElseIf RepFlag = AGENTCOMMISSION Then
            REPNM = UCase(GSetupArr(GAGNSTR)) & " COMMISSION"
        ElseIf RepFlag = LRREGISTER Then
            REPNM = "LR REGISTER"
        ElseIf RepFlag = INTERESTDUE Then
            REPNM = "INTEREST DUE REPORT"
        ElseIf RepFlag = AGENTINVOICECOMMISSION Then
            REPNM = UCase(GSetupArr(GAGNSTR)) & " INVOICE COMMISSION"
        End If
        REPNM = REPNM + IIf(d = 1, " SUMMARY", " DETAIL") & " REPORT"

        ' Everything below runs only when the template file exists. Otherwise filestr is left as
        ' it was and the function still returns True.
        If My.Computer.FileSystem.FileExists(FilNam) = True Then

            ' SumArr holds 12 running totals (slots 0 to 11) for the party section being
            ' collected. SupTotArr has the same length and adds up those totals for the current
            ' party group when the report is group-wise.
            Dim SumArr(11) As Double
            Dim Counter As Integer = 1
            Dim Datstr2 As String = ""
            Dim SupTotArr(SumArr.Length - 1) As Double
            Dim GrpVal As String = ""
            Dim oceanidName As String = ""
            Dim SupcustGrp As String = ""
            Dim grpName As String = ""
            Dim AryList1 As New ArrayList
            Dim n As Integer = 0
            Dim strTF As String = ""
            Dim dispagestr As String = ""

            Dim Datstr1 As String
            Dim gobj As Object = Nothing

            filestr = My.Computer.FileSystem.ReadAllText(FilNam)

            ' Only the date-and-supplier detail layout changes the template: every occurrence of
            ' the text 690 is replaced with 100%.
            If RdDetail.Checked And OptDateSup.Checked = True Then
                filestr = filestr.Replace("690", "100%")
            End If

            ' The starting values match the template's width="562" and colspan="3". Each image
            ' cell that gets removed adds 64 to the width and takes one column away. Example: with
            ' neither image present, the width becomes 690 and TotCol becomes 1, so the colspan
            ' attribute is removed altogether.
            Dim headerwidth As Integer = 562
            Dim TotCol As Integer = 3
            If ChkCompAddrHdr.Checked = True Then
                ' A GINVIMG value of 1, 2 or 3 picks one of the bundled image files under
                ' BLANKREPORTPATH. Any other positive value uses the custom path in GINVPATH.
                If GSetupArr(GINVIMG) > 0 Then
                    AryList.Add(New Object() {"?invimg?", IIf(GSetupArr(GINVIMG) = 1, BLANKREPORTPATH & "\CA.jpg", IIf(GSetupArr(GINVIMG) = 2, BLANKREPORTPATH & "\CS.jpg", IIf(GSetupArr(GINVIMG) = 3, BLANKREPORTPATH & "\AD.jpg", GSetupArr(GINVPATH))))})
                ElseIf GSetupArr(GINVIMG) > 0 Then
                    AryList.Add(New Object() {"?invimg?", IIf(GSetupArr(GINVIMG) = 1, BLANKREPORTPATH & "\CA.jpg", IIf(GSetupArr(GINVIMG) = 2, BLANKREPORTPATH & "\CS.jpg", IIf(GSetupArr(GINVIMG) = 3, BLANKREPORTPATH & "\AD.jpg", GSetupArr(GINVPATH))))})
                Else
                    ' As GetHtmTableInfo's result is used here, element 1 is the tagged block and
                    ' elements 2 and 3 are the text before and after it. Joining 2 and 3 therefore
                    ' removes the <imgtd> cell. A failure is swallowed, and the template is left
                    ' unchanged.
                    Try
                        headerwidth += 64
                        TotCol -= 1
                        gobj = GetHtmTableInfo("<imgtd>", "</imgtd>", filestr)
                        If Not IsNothing(gobj(1)) Then
                            filestr = gobj(2) & gobj(3)
                        End If
                    Catch

                    End Try

                End If
                Try

                    ' The second header image is used only when its configured file actually
                    ' exists on disk. Otherwise its cell is cut out and the header is widened, the
                    ' same way as for the first image.
                    If My.Computer.FileSystem.FileExists(GSetupArr(GINVPATH1)) = True Then
                        AryList.Add(New Object() {"?invimg1?", GSetupArr(GINVPATH1)})
                    Else
                        headerwidth += 64
                        TotCol -= 1

                        gobj = GetHtmTableInfo("<imgtd1>", "</imgtd1>", filestr)
                        If Not IsNothing(gobj(1)) Then
                            filestr = gobj(2) & gobj(3)
                        End If
                    End If

                    ' The company header block gets solid 1px side borders. Its colspan and width
                    ' are rewritten from TotCol and headerwidth, and the block is then put back
                    ' between the text that surrounded it.
                    gobj = GetHtmTableInfo("<CHEADER>", "</CHEADER>", filestr)
                    If Not IsNothing(gobj(1)) Then

                        gobj(1) = gobj(1).Replace("border-left:medium none #000000; ", "border-left:1px solid;")

                        gobj(1) = gobj(1).Replace("border-right:medium none #000000;", "border-right:1px solid;")

                        If TotCol > 1 Then
                            gobj(1) = gobj(1).Replace(" colspan=""3""", " colspan=""" & TotCol & """")
                        Else
                            gobj(1) = gobj(1).Replace(" colspan=""3""", "")
                        End If

                        gobj(1) = gobj(1).Replace(" width=""562""", " width=""" & headerwidth & """")

                        filestr = gobj(2) & gobj(1) & gobj(3)

                    End If

                Catch

                End Try



                ' When blank header lines are configured, filestr is rebuilt as that many "<br>"
                ' tags followed by the text before and after the <CHEADER> block. The block itself
                ' is not carried over. Example: a setting of 2 puts "<br><br>" at the start.
                If GSetupArr(GNLINESHEADER) > 0 Then
                    gobj = GetHtmTableInfo("<CHEADER>", "</CHEADER>", filestr)
                    If Not IsNothing(gobj(2)) Then
                        Dim bstr As String = ""
                        For i As Integer = 1 To GSetupArr(GNLINESHEADER)
                            bstr = bstr & "<br>"
                        Next
                        filestr = bstr

                        filestr += gobj(2)
                        filestr += gobj(3)
                    End If
                End If


                ' The label and number fall back to PAN when the company has no GST number.
                AryList.Add(New Object() {"?gpstr?", IIf(CompArr(CGSTNO) = "", "PAN", "GSTIN")})
                AryList.Add(New Object() {"?gstno?", IIf(CompArr(CGSTNO) = "", CompArr(CPAN), CompArr(CGSTNO))})
                AryList.Add(New Object() {"?cstate?", CompArr(CSTATEWITHCODE)})

                ' Each address part and its separator appear only when that part is non-blank.
                ' Mobile and fax sit inside the phone clause, so they show only when a phone
                ' number exists. E-mail and web follow after two HTML spaces.
                AryList.Add(New Object() {"?fulladdress?", "<b>" & CompArr(CADD1) & IIf(CompArr(CADD1) <> "", ", ", "") & CompArr(CADD2) & IIf(CompArr(CADD1) <> "" Or CompArr(CADD2) <> "", "<br>", "") & CompArr(CAREA) & IIf(CompArr(CAREA) <> "", ", ", "") & CompArr(CCITY) & IIf(CompArr(CPIN) <> "", " - ", "") & CompArr(CPIN) & "</b>" & "<br>" & IIf(CompArr(CPHONE) <> "", "Phone : <b>" & CompArr(CPHONE) & "</b>" & IIf(CompArr(CMOBILE) <> "", " M)<b>" & CompArr(CMOBILE) & "</b>", "") & IIf(CompArr(CFAX) <> "", "  Fax :<b>" & CompArr(CFAX) & "</b>", ""), "") & IIf(CompArr(CEMAIL) <> "", HtmlSpace(2) & "e-Mail : <b>" & CompArr(CEMAIL) & "</b>" & IIf(CompArr(CWEBSITE) <> "", HtmlSpace(2) & "Web :<b>" & CompArr(CWEBSITE) & "</b>", ""), "")})

                ' With the company header shown, the alternative <HEADER1> block is removed.
                gobj = GetHtmTableInfo("<HEADER1>", "</HEADER1>", filestr)
                If Not IsNothing(gobj(2)) Then
                    filestr = gobj(2) & gobj(3)
                End If
            Else
                ' Without the company header, the <CHEADER> block is removed instead.
                gobj = GetHtmTableInfo("<CHEADER>", "</CHEADER>", filestr)
                If Not IsNothing(gobj(2)) Then
                    filestr = gobj(2) & gobj(3)
                End If
            End If

            ' The title goes into the same placeholder list before PrintReportArr applies that
            ' list to the template.
            SetReportHead(AryList, REPNM, False, "")

            ' Payment-based reports read vouchers from GINVPAID. Every other RepFlag goes to the
            ' invoice branch below.
            If RepFlag = CUSTOMERPAYMENT Or RepFlag = AGENTCOMMISSION Then

                QStr = "SELECT * FROM GINVPAID"

                If RepFlag = CUSTOMERDUE Then
                    strTF += IIf(strTF.Trim = "", " WHERE ", " AND ") + " TPENDAMT <> 0"
                End If

                ' Example: SUPID = {0, 12, 40} gives " WHERE  SUPID IN (12,40)". The comma is left
                ' out after the last ID.
                If SUPID.Length > 1 Then
                    strTF = strTF + IIf(strTF.Trim = "", " WHERE ", " AND ") & " SUPID IN ("
                    For n = 1 To SUPID.Length - 1
                        strTF = strTF + SUPID(n).ToString & IIf(n < SUPID.Length - 1, ",", "")
                    Next
                    strTF = strTF & ")"
                End If

                If CUSTID.Length > 1 Then
                    strTF = strTF + IIf(strTF.Trim = "", " WHERE ", " AND ") & " CUSTID IN ("
                    For n = 1 To CUSTID.Length - 1
                        strTF = strTF + CUSTID(n).ToString & IIf(n < CUSTID.Length - 1, ",", "")
                    Next
                    strTF = strTF & ")"
                End If

                If TRANSID.Length > 1 Then
                    strTF = strTF & IIf(strTF.Trim = "", " WHERE ", " AND ") & " TRANSID IN ("
                    For n = 1 To TRANSID.Length - 1
                        strTF = strTF + TRANSID(n).ToString & IIf(n < TRANSID.Length - 1, ",", "")
                    Next
                    strTF = strTF & ")"
                End If

                ' Dates are compared as numbers using VAL on the stored IDATE text and Val on the
                ' save-format bound. A bound that is empty adds no condition.
                strTF = strTF & IIf(FRDATE = "", "", IIf(strTF.Trim = "", " WHERE ", " AND ") & " VAL(IDATE) >= " & Val(FRDATE))
                strTF = strTF & IIf(TODATE = "", "", IIf(strTF.Trim = "", " WHERE ", " AND ") & " VAL(IDATE) <= " & Val(TODATE))

                ' A group filter uses only the last entry of HelpValues, and only when the group
                ' text box is not blank.
                If RdASelSupGrp.Checked = True And TxtSuppGrp.Text.Trim <> "" Then
                    strTF = strTF + IIf(strTF.Trim = "", " WHERE ", " AND ") & " SGROUPID = " & TxtSuppGrp.HelpValues(TxtSuppGrp.HelpValues.Length - 1)
                End If
                If RdASelCustGrp.Checked = True And TxtCustGrp.Text.Trim <> "" Then
                    strTF = strTF + IIf(strTF.Trim = "", " WHERE ", " AND ") & " CGROUPID = " & TxtCustGrp.HelpValues(TxtCustGrp.HelpValues.Length - 1)
                End If

                ' Sorting by group first keeps every group's rows next to each other, which the
                ' group-change detection in the read loop depends on. VCHRNO is added as the last
                ' key only when some other key exists. Example: not group-wise with OptDateSup
                ' gives "IDATE,SUPNM,VCHRNO".
                If ChkGroupWise.Checked = True Then
                    strFTF = strFTF + IIf(OptSupp.Checked Or OptDateSup.Checked = True, IIf(strFTF.Trim = "", "", ",") + IIf(OptSupp.Checked, "SGROUPID,SUPNM", "SGROUPID,IDATE,SUPNM"), "")
                    strFTF = strFTF + IIf(OptCustNm.Checked Or OptDateCust.Checked = True, IIf(strFTF.Trim = "", "", ",") + "CGROUPID,CUSTNM", "")
                Else
                    strFTF = IIf(OptDateSup.Checked Or OptDateCust.Checked = True, "IDATE", "")
                    strFTF = strFTF + IIf(OptSupp.Checked Or OptDateSup.Checked = True, IIf(strFTF.Trim = "", "", ",") + "SUPNM", "")
                    strFTF = strFTF + IIf(OptCustNm.Checked Or OptDateCust.Checked = True, IIf(strFTF.Trim = "", "", ",") + "CUSTNM", "")
                End If
                strFTF = strFTF + IIf(strFTF.Trim = "", "", ",VCHRNO")

                If strFTF.Trim <> "" Then strFTF = " ORDER BY " & strFTF

                ' The period text is built only from the bounds that are present, such as "From x
                ' to y", or just "to y".
                AryList.Add(New Object() {"?frdate?", IIf(FRDATE <> "", "From " & DtFrom.Text, "") & IIf(TODATE <> "", " to " & DtTo.Text, "")})

                ' This applies the header placeholders to the whole template. The list is then
                ' replaced so that it can carry per-section placeholders for the renderers.
                filestr = PrintReportArr(AryList, filestr)
                AryList = New ArrayList

                ' The <PSREC> block is taken out after substitution and is passed to every
                ' renderer as the template for one row.
                Dim lfilestr As Object = GetHtmTableInfo("<PSREC>", "</PSREC>", filestr)


                Dim Datstr3 As String = ""
                Dim Datstr4 As String = ""
                StructY.Cmd = New OleDb.OleDbCommand(QStr & strTF & strFTF, StructY.Con)
                StructY.Dr = StructY.Cmd.ExecuteReader
                Try
                Do While StructY.Dr.Read()

                    ' ReDim without Preserve gives a new array for each record. The array already
                    ' added to AryList1 for the previous record is therefore not overwritten.
                    ReDim Arr(Arr.Length - 1)

                    ' Party name and GST number come from PARTY through StructC, looked up by the
                    ' voucher's SUPID.
                    SupNm = Padr(GetValue(StructC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & StructY.Dr.Item("SUPID"), True), 35, " "c).Trim
                    Datstr1 = GetValue(StructC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & StructY.Dr.Item("SUPID"), True)

                    ' Group names are read only for group-wise reports. A missing column is
                    ' ignored, and the previous group value is kept.
                    Try
                        If ChkGroupWise.Checked = True Then
                            SupcustGrp = StructY.Dr.Item("CUSTGNM").ToString.Trim
                            grpName = StructY.Dr.Item("SUPGNM").ToString.Trim
                            GrpVal = IIf(OptCustNm.Checked, SupcustGrp, grpName)
                        End If
                    Catch

                    End Try

                    ' Sections are made only when sorting by party name, not by date. Datstr3 is
                    ' the party whose rows are being collected, and Datstr4 is this record's
                    ' party. When they differ, or the group changes, the rows collected so far are
                    ' rendered before the current record is added. On the first record Datstr3 is
                    ' empty, so this block also runs, with the list still empty.
                    If OptDateSup.Checked = False And OptDateCust.Checked = False Then
                        If OptSupp.Checked Then
                            Datstr4 = SupNm
                        Else
                            Datstr4 = StructY.Dr.Item("CUSTNM").ToString.Trim
                        End If

                        If ChkGroupWise.Checked = True Then
                            ' oceanidName holds the group that was last given a heading. An empty
                            ' value also counts as a change, so the first record always raises
                            ' PBflg.
                            If oceanidName <> GrpVal Or oceanidName.Trim = "" Then
                                PBflg = True
                            End If
                        End If

                        ' Example: parties A, A, B. Record 1 renders the empty list and sets
                        ' Datstr3 to A. Records 1 and 2 are collected. Record 3 renders both A
                        ' rows before B is collected, and the final render after the loop prints
                        ' B.
                        If Datstr3.Trim <> Datstr4 Or PBflg = True Then
                            Try
                                ' The section's totals are added to the group totals before
                                ' rendering, so SupTotArr already includes this section when PBflg
                                ' hands it to the renderer.
                                For n = 0 To SumArr.Length - 1
                                    SupTotArr(n) += SumArr(n)
                                Next
                            Catch

                            End Try

                            ' Nothing goes before the first section. After that, PAGEBREAK is used
                            ' when page breaks are on and the report is either not group-wise or
                            ' the group has just changed; otherwise "<br>" separates the sections.
                            dispagestr = dispagestr + IIf(dispagestr.Trim = "", "", IIf(ChkPagebreak.Checked = True And (ChkGroupWise.Checked = False Or (ChkGroupWise.Checked = True And PBflg = True)), PAGEBREAK, "<br>"))

                            If RepFlag = AGENTCOMMISSION Then
                                dispagestr += SupplierCustomerWiseAgentCommission(AryList1, AryList, filArr, Datstr2 & Datstr3, lfilestr, d, SumArr, IIf(PBflg = True, SupTotArr, Nothing))
                            Else
                                dispagestr += PaymentVoucherDetail(AryList1, AryList, filArr, Datstr2 & Datstr3, lfilestr, d, SumArr, IIf(PBflg = True, SupTotArr, Nothing))
                            End If

                            ' Datstr2 carries the group heading only into the first party section
                            ' of a group. It is cleared on a party change and set again below when
                            ' the group changed. Example: a new party in the same group gets no
                            ' heading.
                            If Datstr3.Trim <> Datstr4 Then
                                Datstr2 = ""
                            End If

                            Datstr3 = Datstr4
                            If PBflg = True Then
                                Datstr2 = "Party Group : " & GrpVal & "<br>"
                                oceanidName = GrpVal
                                ' Once the group's totals have gone to the renderer, the group
                                ' total array is reset through afill before the new group begins.
                                afill(SupTotArr, 0, 0)
                                PBflg = False
                            End If

                        End If
                        If Datstr3.Trim = "" Then
                            Datstr3 = Datstr4
                        End If
                    End If

                    ' Voucher slot layout: 0 date, 1 voucher number, 2 and 3 the supplier's name
                    ' and GST number, 4 the supplier's state, 5 to 7 the customer's name, GST
                    ' number and state.
                    Arr(0) = GetRepDate(StructY.Dr.Item("IDATE"))
                    Arr(1) = StructY.Dr.Item("VCHRNO").ToString
                    Arr(2) = SupNm
                    Arr(3) = Datstr1
                    Arr(4) = GetValue(StructC.Con, "SELECT state FROM PARTY WHERE SRNO = " & StructY.Dr.Item("SUPID"), True)
                    Arr(5) = StructY.Dr.Item("CUSTNM").ToString
                    Arr(6) = GetValue(StructC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & StructY.Dr.Item("CUSTID"), True)
                    Arr(7) = GetValue(StructC.Con, "SELECT state FROM PARTY WHERE SRNO = " & StructY.Dr.Item("CUSTID"), True)

                    Dim AryList2 As New ArrayList
                    Dim Counter2 As Integer = 0

                    ' The lines of each voucher come from GINVPAIDDET, linked by IPSRNO and
                    ' ordered by invoice date and number. Each line is a 20-slot array with slot 0
                    ' unused.
                    Cmd = New OleDb.OleDbCommand("SELECT * FROM GINVPAIDDET WHERE IPSRNO = " & StructY.Dr.Item("SRNO") & " ORDER BY INVDATE,INVNO", StructY.Con)
                    Dr = Cmd.ExecuteReader

                    Do While Dr.Read = True
                        Try

                            Dim Arr2(19)
                            AryList2.Add(Arr2)
                            Counter2 = AryList2.Count - 1

                            AryList2(Counter2)(1) = GetRepDate(Dr.Item("INVDATE").ToString)
                            AryList2(Counter2)(2) = Dr.Item("INVNO")
                            AryList2(Counter2)(3) = Dr.Item("INVAMT")
                            AryList2(Counter2)(4) = Dr.Item("IGRSAMT")
                            AryList2(Counter2)(5) = Dr.Item("CLRAMT")

                            ' Only vouchers flagged "Y" carry per-line deductions. Slot 6 is the
                            ' sum of the five deduction columns, and slots 14 to 18 keep them one
                            ' by one.
                            If StructY.Dr.Item("CINVFLG") = "Y" Then
                                AryList2(Counter2)(6) = Dr.Item("CDAMT") + Dr.Item("RGAMT") + Dr.Item("RDAMT") + Dr.Item("BCAMT") + Dr.Item("COMCHRG")
                                AryList2(Counter2)(14) = Dr.Item("CDAMT")
                                AryList2(Counter2)(15) = Dr.Item("RGAMT")
                                AryList2(Counter2)(16) = Dr.Item("RDAMT")
                                AryList2(Counter2)(17) = Dr.Item("BCAMT")
                                AryList2(Counter2)(18) = Dr.Item("COMCHRG")
                            End If
                            ' For agent commission, slot 7 is the gross amount in slot 4 minus the
                            ' deductions in slot 6. For other reports it is the line's own AMOUNT.
                            If RepFlag = AGENTCOMMISSION Then
                                AryList2(Counter2)(7) = AryList2(Counter2)(4) - AryList2(Counter2)(6)
                            Else
                                AryList2(Counter2)(7) = Dr.Item("AMOUNT")
                            End If
                            AryList2(Counter2)(8) = Dr.Item("PENDAMT")
                            ' Terms days, due date and the day gap from invoice to due date are
                            ' taken from the linked invoice. If the lookup fails, those slots stay
                            ' empty, and the Finally block still closes the reader.
                            Try
                                cmd1 = New OleDb.OleDbCommand("SELECT * FROM GNINVOICE WHERE SRNO = " & Dr.Item("INVSRNO"), StructY.Con)
                                Dr1 = cmd1.ExecuteReader
                                Dr1.Read()
                                If Dr1.HasRows = True Then
                                    AryList2(Counter2)(11) = Dr1.Item("TermsDays")
                                    AryList2(Counter2)(12) = GetRepDate(Dr1.Item("DUE"))
                                    AryList2(Counter2)(13) = GetDateDifference(Dr1.Item("INVDATE"), Dr1.Item("DUE"), True)
                                End If
                            Catch
                            Finally
                                If Dr1 IsNot Nothing Then Dr1.Close()
                                If cmd1 IsNot Nothing Then cmd1.Dispose()
                            End Try

                        Catch

                        End Try
                    Loop

                    Dr.Close()
                    Cmd.Dispose()

                    ' Slot 10 is the voucher's base amount. For agent commission it is the sum of
                    ' the line gross amounts, or the voucher AMOUNT when there are no lines;
                    ' otherwise it is TCLRAMT. Slot 11 is always the sum of the five header
                    ' deduction totals.
                    If RepFlag = AGENTCOMMISSION Then
                        If AryList2.Count = 0 Then
                            Arr(10) = Transform(StructY.Dr.Item("AMOUNT"), "9999999999.99").Trim
                        Else
                            Arr(10) = 0
                            For j = 0 To AryList2.Count - 1
                                Arr(10) += AryList2(j)(4)
                            Next
                            Arr(10) = Transform(Arr(10), "9999999999.99").Trim
                        End If

                        Arr(11) = Transform(StructY.Dr.Item("TCDAMT") + StructY.Dr.Item("TRGAMT") + StructY.Dr.Item("TRDAMT") + StructY.Dr.Item("TBCAMT") + StructY.Dr.Item("TCOMCHRG"), "9999999999.99").Trim
                    Else
                        Arr(10) = Transform(StructY.Dr.Item("TCLRAMT"), "9999999999.99").Trim

                        Arr(11) = Transform(StructY.Dr.Item("TCDAMT") + StructY.Dr.Item("TRGAMT") + StructY.Dr.Item("TRDAMT") + StructY.Dr.Item("TBCAMT") + StructY.Dr.Item("TCOMCHRG"), "9999999999.99").Trim
                    End If

                    Arr(12) = Transform(Val(Arr(10)), "9999999999.99").Trim
                    Arr(13) = 0
                    ' On vouchers not flagged "Y", the whole deduction total is shown on the first
                    ' line only. Example: with slot 11 = 50.00 and a first line of amount 1000 and
                    ' pending 0, the line becomes 950 with 50 pending. Slot 13 adds up the pending
                    ' amounts after that adjustment.
                    For k = 0 To AryList2.Count - 1
                        If StructY.Dr.Item("CINVFLG") <> "Y" Then
                            If k = 0 Then
                                AryList2(k)(6) = Arr(11)
                                AryList2(k)(7) = AryList2(k)(7) - Arr(11)
                                AryList2(k)(8) = AryList2(k)(8) + Arr(11)
                            End If
                            Arr(13) += AryList2(k)(8)
                        Else
                            Arr(13) += AryList2(k)(8)
                        End If

                        ' The commission rate and total commission are put on the first line only,
                        ' so that they are printed once per voucher.
                        If k = 0 Then
                            AryList2(k)(9) = StructY.Dr.Item("AGCOMMRT")
                            AryList2(k)(10) = StructY.Dr.Item("TAGCOMM")
                        End If
                    Next

                    Arr(13) = Transform(Arr(13), "9999999999.99").Trim
                    Arr(14) = Transform(StructY.Dr.Item("TINVAMT"), "9999999999.99").Trim
                    Arr(15) = StructY.Dr.Item("REMARK").ToString.Trim
                    ' Slot 16 holds the list of line arrays itself, so the renderer gets every
                    ' line together with its voucher.
                    Arr(16) = AryList2
                    Arr(17) = Transform(0, "9999999999.99").Trim

                    Arr(18) = Transform(StructY.Dr.Item("TAGCOMM"), "9999999999.99").Trim
                    Arr(19) = StructY.Dr.Item("CINVFLG")
                    Arr(20) = StructY.Dr.Item("TRECAMT")
                    Arr(21) = StructY.Dr.Item("BankNm")
                    Arr(22) = StructY.Dr.Item("CHQNO")
                    Arr(23) = GetRepDate(StructY.Dr.Item("CHQDATE").ToString)
                    Arr(24) = StructY.Dr.Item("CMode")

                    AryList1.Add(Arr)

                    ' Slots 0 to 6 of the section totals are added up with Val of the formatted
                    ' strings. Example: "1250.50" adds 1250.5.
                    SumArr(0) = SumArr(0) + Val(Arr(10))
                    SumArr(1) = SumArr(1) + Val(Arr(11))
                    SumArr(2) = SumArr(2) + Val(Arr(12))
                    SumArr(3) = SumArr(3) + Val(Arr(13))
                    SumArr(4) = SumArr(4) + Val(Arr(14))
                    SumArr(5) = SumArr(5) + Val(Arr(18))
                    SumArr(6) = SumArr(6) + Val(Arr(20))
                    Counter = Counter + 1

                Loop
                Finally
                ' The main reader and its command are disposed even when the loop throws.
                DisposeCmd(StructY.Cmd, StructY.Dr, Nothing)
                End Try
                ' After the loop, the last collected section still has to be rendered, with the
                ' same separator rule as inside the loop.
                dispagestr = dispagestr + IIf(dispagestr.Trim = "", "", IIf(ChkPagebreak.Checked = True And (ChkGroupWise.Checked = False Or (ChkGroupWise.Checked = True And PBflg = True)), PAGEBREAK, "<br>"))

                Try
                    ' In a group-wise report, the last section's totals are added to the group
                    ' totals before the final render. Otherwise SupTotArr is set to Nothing, so no
                    ' group total is passed.
                    If ChkGroupWise.Checked = True Then
                        For n = 0 To SumArr.Length - 1
                            SupTotArr(n) += SumArr(n)
                        Next
                    Else
                        SupTotArr = Nothing
                    End If
                Catch

                End Try

                If RepFlag = AGENTCOMMISSION Then
                    dispagestr += SupplierCustomerWiseAgentCommission(AryList1, AryList, filArr, Datstr2 & Datstr3, lfilestr, d, SumArr, SupTotArr)
                Else
                    dispagestr += PaymentVoucherDetail(AryList1, AryList, filArr, Datstr2 & Datstr3, lfilestr, d, SumArr, SupTotArr)
                End If

            Else

                ' Invoice-based reports read GNINVOICE with the same ID and group filters as the
                ' voucher branch.
                QStr = "SELECT * FROM GNINVOICE"

                If SUPID.Length > 1 Then
                    strTF += IIf(strTF.Trim = "", " WHERE ", " AND ")
                    strTF = strTF & " SUPID IN ("
                    For n = 1 To SUPID.Length - 1
                        strTF = strTF + SUPID(n).ToString & IIf(n < SUPID.Length - 1, ",", "")
                    Next
                    strTF = strTF & ")"
                End If

                If CUSTID.Length > 1 Then
                    strTF += IIf(strTF.Trim = "", " WHERE ", " AND ")
                    strTF = strTF & " CUSTID IN ("
                    For n = 1 To CUSTID.Length - 1
                        strTF = strTF + CUSTID(n).ToString & IIf(n < CUSTID.Length - 1, ",", "")
                    Next
                    strTF = strTF & ")"
                End If

                If TRANSID.Length > 1 Then
                    strTF = strTF & IIf(strTF.Trim = "", " WHERE ", " AND ") & " TRANSID IN ("
                    For n = 1 To TRANSID.Length - 1
                        strTF = strTF + TRANSID(n).ToString & IIf(n < TRANSID.Length - 1, ",", "")
                    Next
                    strTF = strTF & ")"
                End If

                If RdASelSupGrp.Checked = True And TxtSuppGrp.Text.Trim <> "" Then
                    strTF = strTF + IIf(strTF.Trim = "", " WHERE ", " AND ") & " SGROUPID = " & TxtSuppGrp.HelpValues(TxtSuppGrp.HelpValues.Length - 1)
                End If
                If RdASelCustGrp.Checked = True And TxtCustGrp.Text.Trim <> "" Then
                    strTF = strTF + IIf(strTF.Trim = "", " WHERE ", " AND ") & " CGROUPID = " & TxtCustGrp.HelpValues(TxtCustGrp.HelpValues.Length - 1)
                End If

                Dim adflg As Integer = 0
                ' The LR register filters on LRDate and sorts by transporter, then by LR date and
                ' number. The other reports filter on SDate.
                If RepFlag = LRREGISTER Then
                    strFTF = "TRANSNM,LRDATE,LRNO"
                    strTF = strTF + IIf(FRDATE = "", "", IIf(strTF.Trim = "", " WHERE ", " AND ") & " VAL(LRDate) >= " & Val(FRDATE))
                    strTF = strTF + IIf(TODATE = "", "", IIf(strTF.Trim = "", " WHERE ", " AND ") & " VAL(LRDate) <= " & Val(TODATE))
                Else

                    strTF = strTF + IIf(FRDATE = "", "", IIf(strTF.Trim = "", " WHERE ", " AND ") & " VAL(SDate) >= " & Val(FRDATE))
                    strTF = strTF + IIf(TODATE = "", "", IIf(strTF.Trim = "", " WHERE ", " AND ") & " VAL(SDate) <= " & Val(TODATE))

                    strFTF = ""

                    ' For due and interest reports, paid means PENDAMT = 0 and unpaid means
                    ' PENDAMT <> 0. The sort ends with SNO once any other key exists.
                    If RepFlag = CUSTOMERDUE Or RepFlag = INTERESTDUE Then


                        If ChkGroupWise.Checked = True Then
                            strFTF = strFTF + IIf(OptSupp.Checked Or OptDateSup.Checked = True, IIf(strFTF.Trim = "", "", ",") + "SGROUPID,SUPNM", "")
                            strFTF = strFTF + IIf(OptCustNm.Checked Or OptDateCust.Checked = True, IIf(strFTF.Trim = "", "", ",") + "CGROUPID,CUSTNM", "")
                        End If


                        If RdAgCompaid.Checked = True Or RdAgComUnpaid.Checked = True Then
                            strTF = strTF + IIf(strTF.Trim = "", " WHERE ", " AND ") & IIf(RdAgCompaid.Checked = True, "PENDAMT = 0", IIf(RdAgComUnpaid.Checked = True, "PENDAMT <> 0", ""))
                        End If
                        strFTF = strFTF + IIf(OptDateSup.Checked Or OptDateCust.Checked = True, IIf(strFTF.Trim = "", "", ",") + "SDATE", "")
                        strFTF = strFTF + IIf(OptSupp.Checked Or OptDateSup.Checked = True, IIf(strFTF.Trim = "", "", ",") + "SUPNM", "")
                        strFTF = strFTF + IIf(OptCustNm.Checked Or OptDateCust.Checked = True, IIf(strFTF.Trim = "", "", ",") + "CUSTNM", "")

                        strFTF = strFTF + IIf(strFTF.Trim = "", "", ",SNO")
                    Else
                        ' For agent invoice commission, unpaid means CLRAMT = 0. SNO and INVNO are
                        ' always added at the end, so with no sort options checked the order is
                        ' "SNO,INVNO".
                        If (RepFlag = AGENTINVOICECOMMISSION And (RdAgComUnpaid.Checked Or RdAgCompaid.Checked)) Then
                            strTF = strTF + IIf(strTF.Trim = "", " WHERE ", " AND ") & IIf(RdAgComUnpaid.Checked = True, "CLRAMT = 0", "CLRAMT <> 0")
                        End If

                        If ChkGroupWise.Checked = True Then
                            strFTF = strFTF + IIf(OptSupp.Checked Or OptDateSup.Checked = True, IIf(strFTF.Trim = "", "", ",") + "SGROUPID", "")
                            strFTF = strFTF + IIf(OptCustNm.Checked Or OptDateCust.Checked = True, IIf(strFTF.Trim = "", "", ",") + "CGROUPID", "")
                        End If
                        strFTF = strFTF + IIf(OptDateSup.Checked Or OptDateCust.Checked = True, IIf(strFTF.Trim = "", "", ",") + "INVDATE", "")
                        strFTF = strFTF + IIf(OptSupp.Checked Or OptDateSup.Checked = True, IIf(strFTF.Trim = "", "", ",") + "SUPNM", "")
                        strFTF = strFTF + IIf(OptCustNm.Checked Or OptDateCust.Checked = True, IIf(strFTF.Trim = "", "", ",") + "CUSTNM", "")
                        strFTF = strFTF + IIf(strFTF.Trim = "", "", ",") + "SNO"
                        strFTF = strFTF + IIf(strFTF.Trim = "", "", ",INVNO")
                    End If
                End If

                If strFTF.Trim <> "" Then strFTF = " ORDER BY " & strFTF


                AryList.Add(New Object() {"?frdate?", IIf(FRDATE <> "", "From " & DtFrom.Text, "") & IIf(TODATE <> "", " to " & DtTo.Text, "")})

                filestr = PrintReportArr(AryList, filestr)
                AryList = New ArrayList

                ' As in the voucher branch, the row template is taken out after the header
                ' placeholders have been filled.
                Dim lfilestr As Object = GetHtmTableInfo("<PSREC>", "</PSREC>", filestr)


                Dim Datstr3 As String = ""
                Dim Datstr4 As String = ""

                StructY.Cmd = New OleDb.OleDbCommand(QStr & strTF & strFTF, StructY.Con)
                StructY.Dr = StructY.Cmd.ExecuteReader
                Try
                Do While StructY.Dr.Read()

                    ReDim Arr(Arr.Length - 1)

                    SupNm = Padr(GetValue(StructC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & StructY.Dr.Item("SUPID"), True), 35, " "c).Trim
                    SupGst = GetValue(StructC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & StructY.Dr.Item("SUPID"), True)

                    Try
                        If ChkGroupWise.Checked = True Then
                            SupcustGrp = StructY.Dr.Item("CUSTGNM").ToString.Trim
                            grpName = StructY.Dr.Item("SUPGNM").ToString.Trim
                            GrpVal = IIf(OptCustNm.Checked, SupcustGrp, grpName)
                        End If
                    Catch

                    End Try

                    ' The LR register starts a section whenever the transporter changes, unless
                    ' OptDateTransNm is checked. adflg counts these renders, including the first
                    ' one with an empty list, and is used later to decide whether a final totals
                    ' row is printed.
                    If RepFlag = LRREGISTER Then
                        If OptDateTransNm.Checked = False Then
                            Datstr4 = StructY.Dr.Item("TRANSNM").ToString.Trim
                            If Datstr3.Trim <> Datstr4 Then
                                dispagestr = dispagestr + IIf(dispagestr.Trim = "", "", IIf(ChkPagebreak.Checked = True, PAGEBREAK, "<br>"))
                                dispagestr += LrNoLrDateWiseDetail(AryList1, AryList, filArr, Datstr3 & IIf(ChkAddrVal.Trim = "", "", "<BR>") & ChkAddrVal, d, SumArr)
                                Datstr3 = Datstr4
                                adflg += 1
                            End If
                            If Datstr3.Trim = "" Then
                                Datstr3 = Datstr4
                            End If
                        End If
                    Else
                        ' Same party-section logic as the voucher branch, with the party address
                        ' added to the heading when it is present.
                        If OptDateSup.Checked = False And OptDateCust.Checked = False Then
                            If OptSupp.Checked Then
                                Datstr4 = SupNm
                            Else
                                Datstr4 = StructY.Dr.Item("CUSTNM").ToString.Trim
                            End If

                            If ChkGroupWise.Checked = True Then
                                If oceanidName <> GrpVal Or oceanidName.Trim = "" Then
                                    PBflg = True
                                End If
                            End If

                            If Datstr3.Trim <> Datstr4 Or PBflg = True Then
                                Try
                                    For n = 0 To SumArr.Length - 1
                                        SupTotArr(n) += SumArr(n)
                                    Next
                                Catch

                                End Try

                                dispagestr = dispagestr + IIf(dispagestr.Trim = "", "", IIf(ChkPagebreak.Checked = True And (ChkGroupWise.Checked = False Or (ChkGroupWise.Checked = True And PBflg = True)), PAGEBREAK, "<br>"))
                                If RepFlag = CUSTOMERDUE Then
                                    dispagestr += SupplierCustomerWiseDueDetail(AryList1, AryList, filArr, Datstr2 & Datstr3 & IIf(ChkAddrVal.Trim = "", "", "<BR>") & ChkAddrVal, lfilestr, d, SumArr, IIf(PBflg = True, SupTotArr, Nothing))
                                ElseIf RepFlag = AGENTINVOICECOMMISSION Then
                                    dispagestr += SupplierCustomerWiseAgentInvoiceCommission(AryList1, AryList, filArr, Datstr2 & Datstr3 & IIf(ChkAddrVal.Trim = "", "", "<BR>") & ChkAddrVal, lfilestr, d, SumArr, IIf(PBflg = True, SupTotArr, Nothing))
                                ElseIf RepFlag = INTERESTDUE Then
                                    dispagestr += InterestDueDetail(AryList1, AryList, filArr, Datstr2 & Datstr3 & IIf(ChkAddrVal.Trim = "", "", "<BR>") & ChkAddrVal, lfilestr, d, SumArr, IIf(PBflg = True, SupTotArr, Nothing))
                                Else
                                    dispagestr += SupplierCustomerWiseDetail(AryList1, AryList, filArr, Datstr2 & Datstr3 & IIf(ChkAddrVal.Trim = "", "", "<BR>") & ChkAddrVal, lfilestr, d, SumArr, IIf(PBflg = True, SupTotArr, Nothing))
                                End If

                                If Datstr3.Trim <> Datstr4 Then
                                    Datstr2 = ""
                                End If

                                Datstr3 = Datstr4
                                If PBflg = True Then
                                    Datstr2 = "Party Group : " & GrpVal & "<br>"
                                    oceanidName = GrpVal
                                    afill(SupTotArr, 0, 0)
                                    PBflg = False
                                End If

                                ' ChkAddrVal is updated after the render, so the heading of the
                                ' section just printed keeps the previous party's address and the
                                ' next section gets the new one.
                                If ChkPartyAddr.Checked = True Then
                                    ChkAddrVal = RetPartyAddress(StructY.Dr.Item(IIf(OptSupp.Checked, "SUPID", "CUSTID")))
                                End If

                            End If
                            If Datstr3.Trim = "" Then
                                Datstr3 = Datstr4
                                If ChkPartyAddr.Checked = True Then
                                    ChkAddrVal = RetPartyAddress(StructY.Dr.Item(IIf(OptSupp.Checked, "SUPID", "CUSTID")))
                                End If

                            End If
                        End If
                    End If


                    ' Invoice slot layout: 0 and 1 the entry date and number, 2 and 3 the invoice
                    ' date and number, 4 to 9 the supplier's and customer's name, GST number and
                    ' state.
                    Arr(0) = GetRepDate(StructY.Dr.Item("SDATE"))
                    Arr(1) = StructY.Dr.Item("SNO").ToString
                    Arr(2) = GetRepDate(StructY.Dr.Item("INVDATE"))
                    Arr(3) = StructY.Dr.Item("INVNO").ToString
                    Arr(4) = SupNm

                    Arr(5) = SupGst
                    Arr(6) = StructY.Dr.Item("SSTATE").ToString
                    Arr(7) = StructY.Dr.Item("CUSTNM").ToString
                    Arr(8) = StructY.Dr.Item("CGSTNo").ToString
                    Arr(9) = StructY.Dr.Item("CSTATE").ToString
                    Dim AryList2 As New ArrayList
                    Dim srno As Integer = 0
                    ' When GOODSYN is 1, the taxable amount and tax come directly from the invoice
                    ' header. Otherwise the taxable amount is AMTAFTDISC minus TDISCAMT, the tax
                    ' is the three GST parts plus rounding, and the goods lines are loaded.
                    If StructY.Dr.Item("GOODSYN") = 1 Then
                        Arr(10) = Transform(StructY.Dr.Item("AMTAFTINVDISC"), "9999999999.99").Trim
                        Arr(11) = Transform(StructY.Dr.Item("TOTTAX"), "9999999999.99").Trim
                    Else
                        Arr(10) = Transform(StructY.Dr.Item("AMTAFTDISC") - StructY.Dr.Item("TDISCAMT"), "9999999999.99").Trim
                        Arr(11) = Transform(StructY.Dr.Item("TCGST") + StructY.Dr.Item("TSGST") + StructY.Dr.Item("TIGST") + StructY.Dr.Item("RNDOFF"), "9999999999.99").Trim

                        Cmd = New OleDb.OleDbCommand("SELECT * FROM GNGooddet WHERE SLINK = " & StructY.Dr.Item("SRNO"), StructY.Con)
                        Dr = Cmd.ExecuteReader

                        Do While Dr.Read = True
                            Try
                                ' Goods lines have 12 slots with slot 0 unused. Slot 2 is "S" when
                                ' the goods master's gtype is 1 and "G" otherwise. Slot 7 combines
                                ' the line discount and the invoice discount, and slot 9 the three
                                ' taxes.
                                Dim GArr(11)
                                AryList2.Add(GArr)

                                srno = AryList2.Count - 1

                                AryList2(srno)(1) = Dr.Item("GNAME")
                                AryList2(srno)(2) = IIf(GetValue(StructC.Con, "SELECT gtype FROM GGOODS WHERE SRNO = " & Dr.Item("Goods"), True) = 1, "S", "G")
                                AryList2(srno)(3) = Dr.Item("GSTRATE")
                                AryList2(srno)(4) = Dr.Item("QTY")
                                AryList2(srno)(5) = Dr.Item("RATEWOTAX")
                                AryList2(srno)(6) = Dr.Item("GTOT1")

                                AryList2(srno)(7) = Dr.Item("DISCAMT") + Dr.Item("IDISCAMT")
                                AryList2(srno)(8) = Dr.Item("IGTAXABLE")
                                AryList2(srno)(9) = Dr.Item("CGST") + Dr.Item("SGST") + Dr.Item("IGST")
                                AryList2(srno)(10) = Dr.Item("AMTWITHTAX")
                                AryList2(srno)(11) = Dr.Item("REMARK")

                            Catch

                            End Try
                        Loop

                        Dr.Close()
                        Cmd.Dispose()

                    End If
                    Arr(12) = Transform(StructY.Dr.Item("ADDCHARGE"), "9999999999.99").Trim
                    Arr(13) = Transform(StructY.Dr.Item("AMOUNT"), "9999999999.99").Trim

                    Arr(14) = GetRepDate(StructY.Dr.Item("DUE"))
                    Arr(15) = StructY.Dr.Item("REMARK").ToString

                    Arr(16) = AryList2
                    Arr(17) = StructY.Dr.Item("LRNo").ToString
                    Arr(18) = GetRepDate(StructY.Dr.Item("LRDATE"))
                    Arr(19) = StructY.Dr.Item("FAIR").ToString

                    Dim AryList21 As New ArrayList

                    ' Only the first matching payment line is read, because this is an If, not a
                    ' loop. Slot 9 is the number of days from the due date to the payment date,
                    ' with negative values set to 0.
                    Cmd = New OleDb.OleDbCommand("SELECT * FROM GINVPAIDDET WHERE INVSRNO = " & StructY.Dr.Item("SRNO") & " ORDER BY INVDATE,INVNO", StructY.Con)
                    Dr = Cmd.ExecuteReader

                    If Dr.Read = True Then
                        Try
                            Dim Arr2(19)
                            AryList21.Add(Arr2)
                            srno = AryList21.Count - 1

                            AryList21(srno)(1) = GetRepDate(GetValue(StructY.Con, "SELECT IDATE FROM GINVPAID WHERE SRNO = " & Dr.Item("IPSRNO"), True))
                            AryList21(srno)(2) = GetValue(StructY.Con, "SELECT VCHRNO FROM GINVPAID WHERE SRNO = " & Dr.Item("IPSRNO"), True)
                            AryList21(srno)(3) = Dr.Item("INVAMT")
                            AryList21(srno)(4) = Dr.Item("IGRSAMT")
                            AryList21(srno)(5) = Dr.Item("CLRAMT")

                            Dim CinvFlg As String = GetRepDate(GetValue(StructY.Con, "SELECT CINVFLG FROM GINVPAID WHERE SRNO = " & Dr.Item("IPSRNO"), True))

                            If CinvFlg = "Y" Then
                                AryList21(srno)(6) = Dr.Item("CDAMT") + Dr.Item("RGAMT") + Dr.Item("RDAMT") + Dr.Item("BCAMT") + Dr.Item("COMCHRG")
                                AryList21(srno)(14) = Dr.Item("CDAMT")
                                AryList21(srno)(15) = Dr.Item("RGAMT")
                                AryList21(srno)(16) = Dr.Item("RDAMT")
                                AryList21(srno)(17) = Dr.Item("BCAMT")
                                AryList21(srno)(18) = Dr.Item("COMCHRG")
                            End If

                            AryList21(srno)(7) = Dr.Item("AMOUNT")
                            AryList21(srno)(8) = Dr.Item("PENDAMT")
                            Dim adate As Integer = 0
                            Dim fdate As String = GetValue(StructY.Con, "SELECT IDATE FROM GINVPAID WHERE SRNO = " & Dr.Item("IPSRNO"), True)
                            adate = GetDateDifference(StructY.Dr.Item("Due"), fdate, True)
                            adate = IIf(adate > 0, adate, 0)
                            AryList21(srno)(9) = adate
                            If TxtIntrRate.Value <> 0 Then
                                ' Example: an amount of 10000 paid 30 days late at 15% on a
                                ' 360-day basis gives 10000 × 30 × 15 / 36000 = 125.00. Slot 29 of
                                ' the invoice adds up this interest.
                                AryList21(srno)(10) = Math.Round(((Dr.Item("Amount") * adate * TxtIntrRate.Value) / (TxtIntDay.Value * 100)), 2)
                                Arr(29) += AryList21(srno)(10)
                            Else
                                AryList21(srno)(10) = 0
                            End If
                        Catch

                        End Try
                    End If

                    ' For the interest report, any amount still pending gets an extra "Due" line.
                    ' Its days run from the due date to the report date in DtRep and are charged
                    ' with the same formula.
                    If RepFlag = INTERESTDUE Then

                        If StructY.Dr.Item("PENDAMT") > 0 Then

                            Try

                                Dim Arr2(19)
                                AryList21.Add(Arr2)
                                srno = AryList21.Count - 1

                                AryList21(srno)(1) = "Due"
                                AryList21(srno)(7) = StructY.Dr.Item("PENDAMT")
                                Dim adate As Integer = 0
                                Dim fdate As String = DtRep.SetDateInSaveFormat
                                adate = GetDateDifference(StructY.Dr.Item("Due"), fdate, True)
                                adate = IIf(adate > 0, adate, 0)
                                AryList21(srno)(9) = adate
                                If TxtIntrRate.Value <> 0 Then
                                    AryList21(srno)(10) = Math.Round(((AryList21(srno)(7) * adate * TxtIntrRate.Value) / (TxtIntDay.Value * 100)), 2)
                                    Arr(29) += AryList21(srno)(10)
                                Else
                                    AryList21(srno)(10) = 0
                                End If


                            Catch

                            End Try
                        End If

                    End If

                    Dr.Close()
                    Cmd.Dispose()

                    ' Slot 20 holds the list of payment lines. Slots 21 to 23 hold the cleared
                    ' amount, the pending amount and the terms days.
                    Arr(20) = AryList21
                    Arr(21) = StructY.Dr.Item("CLRAMT")
                    Arr(22) = StructY.Dr.Item("PENDAMT")
                    Arr(23) = StructY.Dr.Item("TermsDays")
                    ' Slot 26 is the day gap from the due date to the report date, and slot 24 the
                    ' gap from the invoice date. Each Try group stops at its first failing column,
                    ' leaving the later slots in that group empty.
                    Try
                        Arr(26) = GetDateDifference(StructY.Dr.Item("DUE"), DtRep.SetDateInSaveFormat, True)
                        Arr(25) = StructY.Dr.Item("TRANSNM").ToString.Trim
                        Arr(24) = GetDateDifference(StructY.Dr.Item("INVDATE"), DtRep.SetDateInSaveFormat, True)

                    Catch

                    End Try
                    Try
                        Arr(27) = StructY.Dr.Item("NBALES").ToString.Trim
                    Catch

                    End Try
                    Try
                        Arr(28) = GetDateDifference(StructY.Dr.Item("INVDATE").ToString, StructY.Dr.Item("DUE").ToString, True)
                        Arr(30) = StructY.Dr.Item("COMMRT")
                        Arr(31) = StructY.Dr.Item("COMMAMT")
                        Arr(32) = StructY.Dr.Item("COMTYPE")
                        Arr(33) = StructY.Dr.Item("SUPGNM")
                        Arr(34) = StructY.Dr.Item("CUSTGNM")
                    Catch

                    End Try
                    ' Only due and interest reports are filtered here. Overdue-only keeps invoices
                    ' where slot 26 is above 0, and still-outstanding keeps those where it is 0 or
                    ' below. A record that is filtered out adds nothing to the lists or totals.
                    Dim Showrec As Boolean = True
                    If RepFlag = CUSTOMERDUE Or RepFlag = INTERESTDUE Then
                        If RdOstandOvrDue.Checked = True Then
                            If Arr(26) <= 0 Then
                                Showrec = False
                            End If
                        ElseIf RdStillOstnd.Checked = True Then
                            If Arr(26) > 0 Then
                                Showrec = False
                            End If
                        End If
                    End If
                    If Showrec = True Then
                        AryList1.Add(Arr)

                        ' Without goods lines, slot 0 of the section totals takes the taxable
                        ' amount. With goods lines, it takes the sum of the line totals, and slot
                        ' 1 the sum of their discounts.
                        If AryList2.Count = 0 Then
                            SumArr(0) += Val(Arr(10))
                        Else
                            For j = 0 To AryList2.Count - 1
                                SumArr(0) += AryList2(j)(6)
                                SumArr(1) += AryList2(j)(7)
                                If j = 0 Then
                                    ' Header tax adjustments are put on the first goods line: atds
                                    ' is added to its amount with tax, and atds minus the
                                    ' d-prefixed tax parts is added to its tax. The list is the
                                    ' same object already stored in slot 16, so the renderer sees
                                    ' the adjusted values.
                                    Dim atds As Double = StructY.Dr.Item("cCGST") + StructY.Dr.Item("cSGST") + StructY.Dr.Item("cIGST") + StructY.Dr.Item("RNDOFF")
                                    AryList2(j)(9) += atds - (StructY.Dr.Item("dCGST") + StructY.Dr.Item("dSGST") + StructY.Dr.Item("dIGST"))
                                    AryList2(j)(10) += atds
                                End If
                            Next


                        End If


                        ' Totals slots 2 to 7 add up the taxable amount, tax, additional charge,
                        ' amount, cleared amount and pending amount. Slot 8 counts bales and slot
                        ' 9 adds up interest. Commission goes to slot 10 when COMTYPE is "S" and
                        ' to slot 11 otherwise.
                        SumArr(2) = SumArr(2) + Val(Arr(10))
                        SumArr(3) = SumArr(3) + Val(Arr(11))
                        SumArr(4) = SumArr(4) + Val(Arr(12))
                        SumArr(5) = SumArr(5) + Val(Arr(13))
                        SumArr(6) = SumArr(6) + Val(Arr(21))
                        SumArr(7) = SumArr(7) + Val(Arr(22))
                        Try
                            SumArr(8) = SumArr(8) + Val(Arr(27))
                            SumArr(9) = SumArr(9) + Val(Arr(29))
                            If Arr(32) = "S" Then
                                SumArr(10) = SumArr(10) + Val(Arr(31))
                            Else
                                SumArr(11) = SumArr(11) + Val(Arr(31))
                            End If

                        Catch

                        End Try
                        Counter = Counter + 1
                    End If
                Loop
                Finally
                DisposeCmd(StructY.Cmd, StructY.Dr, Nothing)
                End Try
                dispagestr = dispagestr + IIf(dispagestr.Trim = "", "", IIf(ChkPagebreak.Checked = True And (ChkGroupWise.Checked = False Or (ChkGroupWise.Checked = True And PBflg = True)), PAGEBREAK, "<br>"))
                Try
                    If ChkGroupWise.Checked = True Then
                        For n = 0 To SumArr.Length - 1
                            SupTotArr(n) += SumArr(n)
                        Next
                    Else
                        SupTotArr = Nothing
                    End If

                Catch

                End Try
                ' Each RepFlag has its own final renderer. In the group-wise case, SupTotArr
                ' already includes the last section.
                If RepFlag = CUSTOMERDUE Then
                    dispagestr += SupplierCustomerWiseDueDetail(AryList1, AryList, filArr, Datstr2 & Datstr3 & IIf(ChkAddrVal.Trim = "", "", "<BR>") & ChkAddrVal, lfilestr, d, SumArr, SupTotArr)
                ElseIf RepFlag = AGENTINVOICECOMMISSION Then
                    dispagestr += SupplierCustomerWiseAgentInvoiceCommission(AryList1, AryList, filArr, Datstr2 & Datstr3 & IIf(ChkAddrVal.Trim = "", "", "<BR>") & ChkAddrVal, lfilestr, d, SumArr, SupTotArr)
                ElseIf RepFlag = INTERESTDUE Then
                    dispagestr += InterestDueDetail(AryList1, AryList, filArr, Datstr2 & Datstr3 & IIf(ChkAddrVal.Trim = "", "", "<BR>") & ChkAddrVal, lfilestr, d, SumArr, SupTotArr)
                ElseIf RepFlag = LRREGISTER Then
                    dispagestr += LrNoLrDateWiseDetail(AryList1, AryList, filArr, Datstr2 & Datstr3 & IIf(ChkAddrVal.Trim = "", "", "<BR>") & ChkAddrVal, d, SumArr)
                    ' The summary LR register gets a final totals row showing slot 8 only when at
                    ' least two transporter sections were rendered. Example: transporters X and Y
                    ' make adflg 2, so the row is printed.
                    If d = 1 Then
                        If adflg > 1 And Datstr3.Trim <> "" Then
                            dispagestr = dispagestr + "<table border=1 width=390 style=""border-collapse: collapse"" bordercolor=""#000000"">"
                            dispagestr = dispagestr + "<tr>"
                            dispagestr += TdStart(60, 2, 0, "L", 1, "Arial", "E6E6E6", False, False, False, 0, 0) & "Final Totals" & TdEnd(True, True, False, False, True)
                            dispagestr += TdStart(30, 0, 0, "R", 1, "Arial", "E6E6E6", False, False, False, 0, 0) & SumArr(8).ToString & TdEnd(True, True, False, False, True)
                            dispagestr = dispagestr + "</tr>"
                            dispagestr = dispagestr + "</table>"
                        End If
                    End If
                Else
                    dispagestr += SupplierCustomerWiseDetail(AryList1, AryList, filArr, Datstr2 & Datstr3 & IIf(ChkAddrVal.Trim = "", "", "<BR>") & ChkAddrVal, lfilestr, d, SumArr, SupTotArr)
                End If
            End If

            ' The report date is added only to reports not opened from an entry screen, and only
            ' when a date is set in DtRep.
            If FromEntry = False Then
                If DateModule.IsBlankDate(DtRep.Text) = False Then
                    dispagestr = dispagestr & "<br>" & "Report generated on " & DtRep.Text
                End If
            End If

            ' The interest report ends with the rate that was used, which may be the default of 15
            ' set at the start.
            If RepFlag = INTERESTDUE Then
                dispagestr = dispagestr & HtmlSpace(5) & "Interest rate @ " & TxtIntrRate.Value
            End If

            ' All rendered sections take the place of the single ?repstr? placeholder in the
            ' filled template.
            filestr = filestr.Replace("?repstr?", dispagestr)


        End If

        PrintAgencyReport = True
    End Function
End Class
End Namespace
