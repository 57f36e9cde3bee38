' Imports already-parsed GSTR-2B data (Hashtables and ArrayLists) into the GSTR2BMAST table. The
' section title picks one of three branches: B2B, CDNR and B2BA write one row per tax item of each
' invoice or note, while IMPG and IMPGSEZ write one row per bill of entry. Each row is created by
' inserting a bare TABID/ASSID/LBLTITLE record, then filling it with one long UPDATE plus a few
' small UPDATEs on the same TabId. All writes go through StructM.Con and read the shared AssId,
' CurrYear and AssStateCode values. The progress bar and label are updated along the way, and the
' function returns a count of processed records.
Imports myGTOOL
Partial Module GSTR2BImp
    ''' <summary>
    ''' GSTR2BArr holds the top-level entries for the section named by xTITLE. CMonth is written as
    ''' CMONTH and, when ITC is available, as CLAIMMONTH. IsAmend only drives ISAMEND in the B2B,
    ''' CDNR and B2BA branch; the import branches take that flag from each record's "isamd" key. The
    ''' return value is vi, which counts invoices or notes in the B2B-style branch and bills of
    ''' entry in the import branches. Individual tax-item rows are not counted.
    ''' </summary>
    Public Function ProcessGSTR2B(ByVal GSTR2BArr As ArrayList, ByVal CMonth As Integer, ByVal xTITLE As String, Optional ByVal IsAmend As Boolean = False, Optional ByRef xPrgBar As ProgressBar = Nothing, Optional ByRef xPrgLbl As Label = Nothing, Optional ByVal MsgFlag As Boolean = False) As Integer
        Dim tSqlStr As String = ""
        Dim xTabId As Integer = 0
        Dim xInvNo As String = ""
        Dim xPOSStateName As String = ""
        Dim xMyDate As String = ""
        Dim xPOSStateCode As String = ""
        Dim xRcmFlag As String = ""
        ' Holds the sum for one tax item only and is reassigned for each item, so it never
        ' accumulates across the items of an invoice.
        Dim xTotVal As Decimal = 0.0
        Dim vi As Integer = 0
        Dim xPurcId As Integer = 0
        Dim xPStateName As String = ""
        Dim xBInvDate As String = ""
        Dim xBInvDateStr As String = ""
        ' Receives the party details returned by GetPartyDet. Index 0 is written as PARTYID, 1 as
        ' PGSTIN, 2 as PNAME, 3 as PSTATE, and 4 as PSTATECODE after Val.
        Dim vTMPARR() As String
        Dim inv As Hashtable
        Dim items As ArrayList
        Dim invItems As ArrayList
        Dim itc As Hashtable
        Dim b2b As Hashtable
        Dim itm As Hashtable
        Try
            ' The progress bar is dereferenced here without a check, so callers must pass one even
            ' though the parameter is optional.
            xPrgBar.Value = 0
            xPrgBar.Step = 1
            xPrgBar.Visible = True
            ' An xTITLE that matches no Case writes nothing, and the function then returns 0.
            Select Case xTITLE
                Case "B2B", "CDNR", "B2BA"
                    For vp As Integer = 0 To GSTR2BArr.Count - 1
                        b2b = GSTR2BArr.Item(vp)
                        ' CDNR entries keep their notes under "nt"; B2B and B2BA keep their
                        ' invoices under "inv". The rest of the loop reads both through the same
                        ' variable.
                        items = b2b.Item(IIf(xTITLE = "CDNR", "nt", "inv"))
                        ' The first two characters of the supplier GSTIN are treated as the state
                        ' code when looking up the state name.
                        xPStateName = GetStateName(Mid(b2b.Item("ctin").ToString(), 1, 2))
                        ' The supplier is resolved once per party, and the result is reused for
                        ' every invoice and item of that party.
                        vTMPARR = GetPartyDet("Supplier", b2b.Item("ctin").ToString(), b2b.Item("trdnm").ToString(), xPStateName, "")
                        Try
                            xPrgLbl.Text = xTITLE & " TOTAL PARTY (" & vp + 1 & "/" & GSTR2BArr.Count & ")"
                            xPrgLbl.Update()
                        Catch
                        End Try
                        ' The bar's range is reset for each party to that party's invoice count,
                        ' and PerformStep advances it once per invoice.
                        xPrgBar.Maximum = items.Count - 1 : xPrgBar.Visible = True : xPrgLbl.Visible = True
                        For m As Integer = 0 To items.Count - 1
                            Try
                                xPrgLbl.Text = "GSTR-2B : DATA SAVING : " & GetMonthName(CMonth, "", False, 0) & " : " & xTITLE & " PARTY :" & b2b.Item("ctin").ToString() & " (" & m + 1 & "/" & items.Count & ")"
                                xPrgLbl.Update()
                            Catch
                            End Try
                            xPrgBar.PerformStep() : xPrgBar.Update()
                            xTotVal = 0
                            inv = items(m)
                            Try
                                ' If "pos" is empty, xPOSStateName is not reassigned and keeps the
                                ' value set for an earlier invoice. A missing key falls into the
                                ' empty Catch.
                                If inv.Item("pos") <> "" Then
                                    xPOSStateCode = inv.Item("pos")
                                    xPOSStateName = GetStateName(xPOSStateCode)
                                End If
                            Catch
                            End Try

                            Try
                                ' This overwrites the code taken from "pos" with the first two
                                ' characters of the resolved supplier GSTIN. SUPPLYTYPE is
                                ' therefore decided by the supplier's GSTIN prefix, while POS
                                ' still shows the state name derived from the invoice's "pos".
                                xPOSStateCode = Mid(vTMPARR(1), 1, 2)
                            Catch
                            End Try
                            Try
                                ' A missing "rev" key makes the reverse-charge flag default to
                                ' "N". Any other value except "Y" also ends up as No in the SQL.
                                xRcmFlag = inv.Item("rev").ToString.ToUpper.Trim
                            Catch
                                xRcmFlag = "N"
                            End Try
                            ' Incremented before the item rows are written, so an invoice counts
                            ' even if every one of its item inserts fails inside the inner Try.
                            vi += 1
                            ' Dashes in the date become slashes before the date is passed to
                            ' ToolModule's day, month and year helpers and to
                            ' DateTool.SetDateInSaveFormat.
                            xMyDate = inv.Item("dt").ToString.Replace("-", "/")
                            xInvNo = ToolModule.GetDay(xMyDate) & "-" & GetMonthName(ToolModule.GetMon(xMyDate), "", False, 3) & "-" & ToolModule.GetYear(xMyDate)
                            ' Looks up a matching purchase in IMPUINVMAST by invoice or note
                            ' number and supplier GSTIN. The result is stored later as REFBILLID.
                            ' Single quotes are doubled so they stay inside the SQL string
                            ' literals.
                            xPurcId = MDBTool.GetValue(StructM.Con, " SELECT TABID FROM IMPUINVMAST WHERE INVNO='" & inv.Item(IIf(xTITLE = "CDNR", "ntnum", "inum")).ToString().Replace("'", "''") & "' AND PGSTIN='" & vTMPARR(1).Replace("'", "''") & "' ", True)
                            'TOTAL VALUE
                            invItems = inv.Item("items")
                            ' Each entry in the invoice's "items" list becomes a separate
                            ' GSTR2BMAST row, so the invoice-level fields are repeated on every
                            ' row.
                            For ggg As Integer = 0 To invItems.Count - 1
                                itc = invItems(ggg)
                                ' Val turns a missing or non-numeric entry into 0. For example,
                                ' txval 1000, igst 180, and zero cgst, sgst and cess give 1180.
                                xTotVal = (Val(itc.Item("txval")) + Val(itc.Item("igst")) + Val(itc.Item("cgst")) + Val(itc.Item("sgst")) + Val(itc.Item("cess")))
                                Try
                                    ' A new id is taken just before the insert, and every later
                                    ' UPDATE targets exactly that TabId.
                                    xTabId = MDBTool.GetNextId(StructM.Con, "GSTR2BMAST", "TabId")
                                    ' Only the key columns are inserted here. If the following
                                    ' UPDATE throws, the empty Catch leaves this partly filled row
                                    ' in the table.
                                    MDBTool.DBQuery(StructM.Con, "INSERT INTO GSTR2BMAST (TABID,ASSID,LBLTITLE) VALUES(" & CStr(xTabId) & "," & AssId & ",'" & xTITLE & "')", True)
                                    tSqlStr = "UPDATE GSTR2BMAST SET "
                                    ' ASSFLAG and GSTFLAG always start at 0 for imported rows.
                                    tSqlStr += "ASSFLAG=0,GSTFLAG=0,ISAMEND=" & IIf(IsAmend, 1, 0) & ",FINYEAR=" & CurrYear & ","
                                    tSqlStr += "BILLDATE=" & DateTool.SetDateInSaveFormat(xMyDate) & ",BILLDATESTR = '" & xMyDate.Replace("'", "''") & "',CMONTH=" & CMonth & ",CMONTHSTR='" & GetMonthName(CMonth, "", False, 0) & "',"
                                    ' Credit and debit notes take their number from "ntnum" and
                                    ' their type from "typ", where "C" means Credit Note and
                                    ' anything else means Debit Note. Their BILLTYPE is read from
                                    ' "suptyp" rather than "typ".
                                    If xTITLE = "CDNR" Then
                                        tSqlStr += "CDTYPE='" & IIf(inv.Item("typ").ToString = "C", "Credit Note", "Debit Note") & "',BILLNO='" & inv.Item("ntnum").ToString.Replace("'", "''") & "',BILLTYPE='" & IIf(inv.Item("suptyp").ToString = "R", "Regular", "") & "',"
                                    Else
                                        ' In invoices, "typ" is the bill type: "R" becomes
                                        ' Regular, and any other value becomes an empty string.
                                        tSqlStr += "CDTYPE='Invoice',BILLNO='" & inv.Item("inum").ToString.Replace("'", "''") & "',BILLTYPE='" & IIf(inv.Item("typ").ToString = "R", "Regular", "") & "',"
                                    End If
                                    ' PARTYID is inserted without quotes, so it relies on
                                    ' GetPartyDet returning a numeric string at index 0.
                                    tSqlStr += "PARTYID = " & vTMPARR(0) & ",PGSTIN = '" & vTMPARR(1).Replace("'", "''") & "',"
                                    tSqlStr += "PSTATE = '" & vTMPARR(3).Replace("'", "''") & "',PSTATECODE = " & Val(vTMPARR(4)) & ","
                                    tSqlStr += "PNAME = '" & vTMPARR(2).Replace("'", "''") & "',"
                                    ' "S" is written when the GSTIN-derived state code equals the
                                    ' assessee's state code, and "I" is written otherwise.
                                    tSqlStr += "SUPPLYTYPE='" & IIf(xPOSStateCode = AssStateCode, "S", "I") & "',POS='" & xPOSStateName & "',"
                                    tSqlStr += "ISREVCHARGE = " & IIf(xRcmFlag = "Y", 1, 0) & ",REVCHARGE='" & IIf(xRcmFlag = "Y", "Yes", "No") & "',"
                                    tSqlStr += "GSTRATE = " & Val(itc.Item("rt").ToString()) & ","
                                    ' TOTALVAL is rounded with an explicit precision of 2. The
                                    ' other amounts use GetRoundedVal's default precision.
                                    tSqlStr += "TOTALVAL = " & ToolModule.GetRoundedVal(xTotVal, 2) & ",NETVAL = " & ToolModule.GetRoundedVal(Val(itc.Item("txval"))) & ","
                                    tSqlStr += "TOTALIGST = " & ToolModule.GetRoundedVal(Val(itc.Item("igst"))) & ",TOTALCGST = " & ToolModule.GetRoundedVal(Val(itc.Item("cgst"))) & ","
                                    tSqlStr += "TOTALSGST = " & ToolModule.GetRoundedVal(Val(itc.Item("sgst"))) & ",TOTALCESS = " & ToolModule.GetRoundedVal(Val(itc.Item("cess"))) & ","
                                    ' Convert.ToString returns an empty string for a missing "rsn"
                                    ' entry, so REASON becomes ''. A missing "diffprcnt" becomes 0
                                    ' through Val.
                                    tSqlStr += "REASON = '" & Convert.ToString(inv.Item("rsn")).Trim.Replace("'", "''") & "',DIFFRATE=" & Val(inv.Item("diffprcnt")) & ",REFBILLID=" & xPurcId & ","
                                    ' Filing date and period come from the party-level entry, not
                                    ' from the invoice.
                                    tSqlStr += "FILERETURNDT=" & DateTool.SetDateInSaveFormat(b2b.Item("supfildt").ToString) & ",FILERETURNDTSTR = '" & b2b.Item("supfildt").ToString.Replace("'", "''") & "',"
                                    tSqlStr += "FILERETURNPERIOD = '" & b2b.Item("supprd").ToString.Replace("'", "''") & "',"
                                    ' When "itcavl" is "Y", the item's taxes are copied into the
                                    ' TA columns as credit taken. Otherwise those columns are
                                    ' zeroed and the row is marked Not Eligible.
                                    If inv.Item("itcavl").ToString = "Y" Then
                                        tSqlStr += "ISITC = 'Yes',TAIGST = " & ToolModule.GetRoundedVal(Val(itc.Item("igst"))) & ",TACGST = " & ToolModule.GetRoundedVal(Val(itc.Item("cgst"))) & ","
                                        tSqlStr += "TASGST = " & ToolModule.GetRoundedVal(Val(itc.Item("sgst"))) & ",TACESS = " & ToolModule.GetRoundedVal(Val(itc.Item("cess"))) & ",CREDITTAKENSTATUS='Credit taken in this Period',"
                                    Else
                                        tSqlStr += "ISITC = 'No',TAIGST = 0 ,TACGST = 0,TASGST = 0,TACESS = 0,CREDITTAKENSTATUS='Not Eligible',"
                                    End If
                                    ' CFS is 'N' when the supplier filing date is present and 'Y'
                                    ' when it is empty.
                                    If b2b.Item("supfildt") <> "" Then
                                        tSqlStr += "CFS = 'N',"
                                    Else
                                        tSqlStr += "CFS = 'Y',"
                                    End If
                                    Try
                                        ' Only amendments carry the original invoice number and
                                        ' date ("oinum", "oidt"). If reading them fails, this
                                        ' Catch lets the update continue without the OBILL
                                        ' columns.
                                        If xTITLE = "B2BA" Then
                                            xBInvDate = inv.Item("oidt").ToString.Replace("-", "/")
                                            xBInvDateStr = ToolModule.GetDay(xBInvDate) & "-" & GetMonthName(ToolModule.GetMon(xBInvDate), "", False, 3) & "-" & ToolModule.GetYear(xBInvDate)
                                            tSqlStr += "OBILLNO='" & inv.Item("oinum").ToString.Replace("'", "''") & "',OBILLDATE=" & DateTool.SetDateInSaveFormat(xBInvDate) & ",OBILLDATESTR = '" & xBInvDateStr & "',"
                                        End If
                                    Catch
                                    End Try
                                    ' Import-only columns are blanked for supplier invoices.
                                    tSqlStr += "OISDNO='',OISDDATE=0,OISDDATESTR = '',ICEDATE=0,ICEDATESTR = '',PORTCODE='',"
                                    ' INVMONTH is the month of the invoice date, which can differ
                                    ' from CMonth.
                                    tSqlStr += "INVMONTH = " & ToolModule.GetMon(xMyDate)
                                    tSqlStr += " WHERE Tabid=" & CStr(xTabId)
                                    MDBTool.DBQuery(StructM.Con, tSqlStr, True)
                                    ' Kept as separate statements after the main update.
                                    ' CLAIMMONTH and ELIGIBLE follow the same "itcavl" test used
                                    ' for ISITC above.
                                    If inv.Item("itcavl").ToString = "Y" Then
                                        MDBTool.DBQuery(StructM.Con, "UPDATE GSTR2BMAST SET CLAIMMONTH=" & CMonth & " WHERE Tabid=" & xTabId)
                                        MDBTool.DBQuery(StructM.Con, "UPDATE GSTR2BMAST SET ELIGIBLE='ITC Claimed' WHERE Tabid=" & xTabId)
                                    Else
                                        MDBTool.DBQuery(StructM.Con, "UPDATE GSTR2BMAST SET CLAIMMONTH=0 WHERE Tabid=" & xTabId)
                                        MDBTool.DBQuery(StructM.Con, "UPDATE GSTR2BMAST SET ELIGIBLE='Not Eligible' WHERE Tabid=" & xTabId)
                                    End If
                                    ' INVTOTALVAL holds the whole invoice value from "val", while
                                    ' TOTALVAL holds only this item's sum.
                                    MDBTool.DBQuery(StructM.Con, "UPDATE GSTR2BMAST Set INVTOTALVAL=" & Val(inv.Item("val")) & " WHERE Tabid = " & xTabId)
                                Catch
                                End Try
                            Next
                        Next m
                    Next vp
                ' Import of goods entries carry no supplier GSTIN, so the party columns are
                ' written as zero or empty.
                Case "IMPG"
                    xPrgBar.Maximum = GSTR2BArr.Count - 1 : xPrgBar.Visible = True : xPrgLbl.Visible = True
                    For vp As Integer = 0 To GSTR2BArr.Count - 1
                        vi += 1
                        b2b = GSTR2BArr.Item(vp)
                        Try
                            xPrgLbl.Text = "GSTR-2B : DATA SAVING : " & GetMonthName(CMonth, "", False, 0) & " : " & xTITLE & " : TOTAL PARTY (" & vp + 1 & "/" & GSTR2BArr.Count & ")"
                            xPrgLbl.Update()
                        Catch
                        End Try
                        ' The bill-of-entry date "boedt" plays the role of the bill date here.
                        xMyDate = b2b.Item("boedt").ToString.Replace("-", "/")
                        xInvNo = ToolModule.GetDay(xMyDate) & "-" & GetMonthName(ToolModule.GetMon(xMyDate), "", False, 3) & "-" & ToolModule.GetYear(xMyDate)
                        ' There is no CGST or SGST on imports. For example, txval 5000, igst 900
                        ' and cess 0 give 5900.
                        xTotVal = Val(b2b.Item("txval")) + Val(b2b.Item("igst")) + Val(b2b.Item("cess"))
                        Try
                            xTabId = MDBTool.GetNextId(StructM.Con, "GSTR2BMAST", "TabId")
                            MDBTool.DBQuery(StructM.Con, "INSERT INTO GSTR2BMAST (TABID,ASSID,LBLTITLE) VALUES(" & CStr(xTabId) & "," & AssId & ",'" & xTITLE & "')", True)
                            tSqlStr = "UPDATE GSTR2BMAST SET "
                            ' ISAMEND is read from each record's "isamd", and the IsAmend
                            ' parameter is ignored in this branch.
                            tSqlStr += "ASSFLAG=0,GSTFLAG=0,ISAMEND=" & IIf(b2b.Item("isamd") = "Y", 1, 0) & ",FINYEAR=" & CurrYear & ",BILLTYPE='Regular',"
                            tSqlStr += "BILLDATE=" & DateTool.SetDateInSaveFormat(xMyDate) & ",BILLDATESTR = '" & xMyDate.Replace("'", "''") & "',CMONTH=" & CMonth & ",CMONTHSTR='" & GetMonthName(CMonth, "", False, 0) & "',CDTYPE='',"
                            tSqlStr += "BILLNO='" & b2b.Item("boenum").ToString.Replace("'", "''") & "',"
                            ' The ICEDATE and PORTCODE columns are filled from the record's
                            ' "refdt" and "portcode" keys.
                            tSqlStr += "ICEDATE = " & DateTool.SetDateInSaveFormat(b2b.Item("refdt")) & ",ICEDATESTR = '" & Replace(CStr(b2b.Item("refdt")), "'", "''") & "',PORTCODE='" & Replace(CStr(b2b.Item("portcode")), "'", "''") & "',"
                            'PARTY
                            tSqlStr += "PARTYID = 0,PGSTIN = '',PSTATE = '',PSTATECODE = 0,PNAME = '',GSTRATE = 0, SUPPLYTYPE='I',POS='',"
                            'TAXABLE,IGST,CGST,SGST,CESS,REV CHARGEE
                            tSqlStr += "ISREVCHARGE = " & IIf(xRcmFlag = "Y", 1, 0) & ",REVCHARGE='" & IIf(xRcmFlag = "Y", "Yes", "No") & "',"
                            ' xRcmFlag is never assigned in this branch, so the line above always
                            ' writes ISREVCHARGE 0 and REVCHARGE 'No'.
                            tSqlStr += "TOTALVAL = " & ToolModule.GetRoundedVal(xTotVal, 2) & ",NETVAL = " & ToolModule.GetRoundedVal(Val(b2b.Item("txval"))) & ","
                            tSqlStr += "TOTALIGST = " & ToolModule.GetRoundedVal(Val(b2b.Item("igst"))) & ",TOTALCGST = 0,"
                            tSqlStr += "TOTALSGST = 0,TOTALCESS = " & ToolModule.GetRoundedVal(Val(b2b.Item("cess"))) & ","
                            tSqlStr += "REASON = '',DIFFRATE=0,REFBILLID=0,"
                            tSqlStr += "FILERETURNDT=" & DateTool.SetDateInSaveFormat(b2b.Item("recdt").ToString) & ",FILERETURNDTSTR = '" & b2b.Item("recdt").ToString.Replace("'", "''") & "',"
                            ' Months 1 to 3 use CurrYear + 1, and months 4 to 12 use CurrYear. Mid
                            ' takes the third and fourth digits of the four-digit year, and
                            ' GetMonthName with argument 3 supplies the text before the dash.
                            tSqlStr += "FILERETURNPERIOD = '" & GetMonthName(CMonth, "", False, 3) & "-" & Mid(IIf(CMonth <= 3, CurrYear + 1, CurrYear), 3, 2) & "',"
                            ' ISITC is always 'No' and the TA columns are zero for imports,
                            ' whatever "itcavl" says.
                            tSqlStr += "ISITC = 'No',TAIGST = 0 ,TACGST = 0,TASGST = 0,TACESS = 0,CFS = 'Y',OISDNO='',OISDDATE=0,OISDDATESTR = '',INVMONTH = 0"
                            tSqlStr += " WHERE Tabid=" & CStr(xTabId)
                            MDBTool.DBQuery(StructM.Con, tSqlStr, True)
                            ' These restate ISITC and set CREDITTAKENSTATUS and ELIGIBLE to Not
                            ' Eligible for every import row.
                            MDBTool.DBQuery(StructM.Con, "UPDATE GSTR2BMAST SET ISITC='No',CREDITTAKENSTATUS='Not Eligible' WHERE Tabid=" & xTabId)
                            MDBTool.DBQuery(StructM.Con, "UPDATE GSTR2BMAST SET ELIGIBLE='Not Eligible' WHERE Tabid=" & xTabId)
                            ' CLAIMMONTH still follows "itcavl", even though the row is marked Not
                            ' Eligible above.
                            If b2b.Item("itcavl").ToString = "Y" Then
                                MDBTool.DBQuery(StructM.Con, "UPDATE GSTR2BMAST SET CLAIMMONTH=" & CMonth & " WHERE Tabid=" & xTabId)
                            Else
                                MDBTool.DBQuery(StructM.Con, "UPDATE GSTR2BMAST SET CLAIMMONTH=0 WHERE Tabid=" & xTabId)
                            End If
                        Catch
                        End Try
                    Next vp
                ' SEZ imports are grouped by supplier GSTIN, with the bills of entry listed under
                ' "boe" for each supplier.
                Case "IMPGSEZ"
                    xPrgBar.Maximum = GSTR2BArr.Count - 1 : xPrgBar.Visible = True : xPrgLbl.Visible = True
                    For vp As Integer = 0 To GSTR2BArr.Count - 1
                        ' Each top-level entry is read directly as an Item through late binding,
                        ' rather than through the b2b variable.
                        items = GSTR2BArr.Item(vp).Item("boe")
                        xPStateName = GetStateName(Mid(GSTR2BArr.Item(vp).Item("ctin").ToString(), 1, 2))
                        vTMPARR = GetPartyDet("Supplier", GSTR2BArr.Item(vp).Item("ctin").ToString(), GSTR2BArr.Item(vp).Item("trdnm").ToString(), xPStateName, "")
                        ' Both the POS code and the POS name come from the supplier GSTIN, so
                        ' SUPPLYTYPE is 'S' only when the supplier's state matches AssStateCode.
                        xPOSStateCode = Mid(GSTR2BArr.Item(vp).Item("ctin").ToString(), 1, 2)
                        xPOSStateName = xPStateName
                        For ggg As Integer = 0 To items.Count - 1
                            vi += 1
                            b2b = items(ggg)
                            Try
                                xPrgLbl.Text = xTITLE & " TOTAL PARTY (" & vp & "/" & GSTR2BArr.Count - 1 & ")"
                                xPrgLbl.Update()
                            Catch
                            End Try
                            xMyDate = b2b.Item("boedt").ToString.Replace("-", "/")
                            xInvNo = ToolModule.GetDay(xMyDate) & "-" & GetMonthName(ToolModule.GetMon(xMyDate), "", False, 3) & "-" & ToolModule.GetYear(xMyDate)
                            ' The total is the same txval + igst + cess sum as in IMPG, computed
                            ' once per bill of entry.
                            xTotVal = Val(b2b.Item("txval")) + Val(b2b.Item("igst")) + Val(b2b.Item("cess"))
                            Try
                                xTabId = MDBTool.GetNextId(StructM.Con, "GSTR2BMAST", "TabId")
                                MDBTool.DBQuery(StructM.Con, "INSERT INTO GSTR2BMAST (TABID,ASSID,LBLTITLE) VALUES(" & CStr(xTabId) & "," & AssId & ",'" & xTITLE & "')", True)
                                tSqlStr = "UPDATE GSTR2BMAST SET "
                                ' As in IMPG, amendment status comes from the record's "isamd".
                                tSqlStr += "ASSFLAG=0,GSTFLAG=0,ISAMEND=" & IIf(b2b.Item("isamd") = "Y", 1, 0) & ",FINYEAR=" & CurrYear & ",BILLTYPE='Regular',"
                                tSqlStr += "BILLDATE=" & DateTool.SetDateInSaveFormat(xMyDate) & ",BILLDATESTR = '" & xMyDate.Replace("'", "''") & "',CMONTH=" & CMonth & ",CMONTHSTR='" & GetMonthName(CMonth, "", False, 0) & "',CDTYPE='',"
                                tSqlStr += "BILLNO='" & b2b.Item("boenum").ToString.Replace("'", "''") & "',"
                                tSqlStr += "ICEDATE = " & DateTool.SetDateInSaveFormat(b2b.Item("refdt")) & ",ICEDATESTR = '" & Replace(CStr(b2b.Item("refdt")), "'", "''") & "',PORTCODE='" & Replace(CStr(b2b.Item("portcode")), "'", "''") & "',"
                                'PARTY
                                tSqlStr += "PARTYID = " & vTMPARR(0) & ",PGSTIN = '" & vTMPARR(1).Replace("'", "''") & "',"
                                ' Unlike IMPG, the resolved supplier is written into the party
                                ' columns.
                                tSqlStr += "PSTATE = '" & vTMPARR(3).Replace("'", "''") & "',PSTATECODE = " & Val(vTMPARR(4)) & ","
                                tSqlStr += "PNAME = '" & vTMPARR(2).Replace("'", "''") & "',"
                                'SUPPLY TYPE AND POS
                                tSqlStr += "SUPPLYTYPE='" & IIf(xPOSStateCode = AssStateCode, "S", "I") & "',POS='" & xPOSStateName & "',"
                                'TAXABLE,IGST,CGST,SGST,CESS,REV CHARGEE
                                tSqlStr += "ISREVCHARGE = " & IIf(xRcmFlag = "Y", 1, 0) & ",REVCHARGE='" & IIf(xRcmFlag = "Y", "Yes", "No") & "',"
                                ' xRcmFlag is still the initial empty string here, so reverse
                                ' charge is always recorded as No.
                                tSqlStr += "TOTALVAL = " & ToolModule.GetRoundedVal(xTotVal, 2) & ",NETVAL = " & ToolModule.GetRoundedVal(Val(b2b.Item("txval"))) & ","
                                tSqlStr += "TOTALIGST = " & ToolModule.GetRoundedVal(Val(b2b.Item("igst"))) & ",TOTALCGST = 0,"
                                tSqlStr += "TOTALSGST = 0,TOTALCESS = " & ToolModule.GetRoundedVal(Val(b2b.Item("cess"))) & ","
                                tSqlStr += "REASON = '',DIFFRATE=0,REFBILLID=0,"
                                tSqlStr += "FILERETURNDT=" & DateTool.SetDateInSaveFormat(b2b.Item("recdt").ToString) & ",FILERETURNDTSTR = '" & b2b.Item("recdt").ToString.Replace("'", "''") & "',"
                                ' The financial-year rule is the same as in IMPG: January to March
                                ' map to CurrYear + 1.
                                tSqlStr += "FILERETURNPERIOD = '" & GetMonthName(CMonth, "", False, 3) & "-" & Mid(IIf(CMonth <= 3, CurrYear + 1, CurrYear), 3, 2) & "',"
                                tSqlStr += "ISITC = 'No',TAIGST = 0 ,TACGST = 0,TASGST = 0,TACESS = 0,CFS = 'Y',OISDNO='',OISDDATE=0,OISDDATESTR = '',INVMONTH = 0"
                                tSqlStr += " WHERE Tabid=" & CStr(xTabId)
                                MDBTool.DBQuery(StructM.Con, tSqlStr, True)
                                ' Every SEZ import row is marked Not Eligible, and only CLAIMMONTH
                                ' depends on "itcavl".
                                MDBTool.DBQuery(StructM.Con, "UPDATE GSTR2BMAST SET ISITC='No',CREDITTAKENSTATUS='Not Eligible' WHERE Tabid=" & xTabId)
                                MDBTool.DBQuery(StructM.Con, "UPDATE GSTR2BMAST SET ELIGIBLE='Not Eligible' WHERE Tabid=" & xTabId)
                                If b2b.Item("itcavl").ToString = "Y" Then
                                    MDBTool.DBQuery(StructM.Con, "UPDATE GSTR2BMAST SET CLAIMMONTH=" & CMonth & " WHERE Tabid=" & xTabId)
                                Else
                                    MDBTool.DBQuery(StructM.Con, "UPDATE GSTR2BMAST SET CLAIMMONTH=0 WHERE Tabid=" & xTabId)
                                End If
                            Catch
                            End Try
                        Next
                    Next vp
            End Select
        Catch
            ' Any error not caught by an inner Try ends all remaining processing. The message is
            ' shown, then the summary below is still written and the count so far is returned.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        ' The word Amendment appears only when IsAmend is set, even for import sections whose rows
        ' take their flag from "isamd".
        xPrgLbl.Text = vi & " Number of " & xTITLE & " " & IIf(IsAmend, "Amendment", "") & " record Import Successfully !"
        xPrgBar.Value = 0 : xPrgBar.Update()
        ' The returned count covers only records reached before any error that escaped to the
        ' outer Catch.
        Return vi
    End Function
End Module
