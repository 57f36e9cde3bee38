' Reads GSTR-2A data that was downloaded earlier into a text file and stores it in the local
' database. B2B invoices go to IMPUINVMAST with item rows in IMPUINVDATA, credit and debit notes
' go to IMDBCRNOTE with rows in IMDBCRDATA, and import entries go to GSTR2BMAST. Each save routine
' can first delete the month's earlier rows of the same kind. It then parses the JSON with
' MyJson.GetFirstObject, resolves each supplier through GetPartyDet, inserts a master row keyed by
' GetNextId and fills it through separate UPDATE statements before adding item rows that point
' back to it. All routines share StructM.Con, AssId, AssStateCode, AssState and CurrYear.
Imports myGTOOL.DateTool
Imports myGTOOL.MDBTool
Imports myGTOOL.NumTool

Module GSTR2AImp
    ''' <summary>
    ''' Imports B2B invoices, or B2BA when IsAmend is set, for return month CMonth. The file holds a
    ''' CTINLIST section listing parties, followed by one section per party tagged with that party's
    ''' stin; each section's JSON carries a b2b or b2ba array of suppliers, each with an inv array.
    ''' Returns the number of invoice master rows inserted. The progress controls are used without
    ''' Nothing checks outside their own Try blocks, so callers must pass them; otherwise the
    ''' outermost handler swallows the exception and 0 is returned.
    ''' </summary>
    Public Function SaveGSTR2A_B2B(ByVal RptLogFile As String, ByVal CMonth As Integer, Optional ByVal xDelFlag As Boolean = True, Optional ByVal IsAmend As Boolean = False, Optional ByRef xPrgBar As ProgressBar = Nothing, Optional ByRef xPrgLbl As Label = Nothing, Optional ByRef xLblCnt As Label = Nothing) As Integer
        ' Counts master rows. It is raised right after each INSERT, so an invoice still counts
        ' when its later UPDATE statements fail.
        Dim CNT_ As Integer = 0
        Dim Amount As Double = 0
        Dim RcmAmt As Double = 0
        Dim Qry As String = ""

        ''Master
        Dim iTABID As Integer = 0
        Dim iTABID2 As Integer = 0

        Dim InvDate As String = ""
        Dim POS As String = ""
        Dim POSCODE As String = ""
        Dim REVCHRG As String = ""


        Dim xTable1 As String = "IMPUINVMAST"
        Dim xTable2 As String = "IMPUINVDATA"

        ' Invoice-level totals: reset for each invoice and summed over its items. They are
        ' Decimal, while each item value arrives through Val as a Double.
        Dim TotalGstVal As Decimal = 0
        Dim TotalIGst As Decimal = 0
        Dim TotalCGst As Decimal = 0
        Dim TotalSGst As Decimal = 0
        Dim TotalCess As Decimal = 0
        Dim TotalAmt As Decimal = 0
        Dim TotalTax As Decimal = 0


        ' Per-item rates. Either IGSTRATE or the CGST/SGST halves are filled, chosen by comparing
        ' state codes.
        Dim GSTRATE As Double = 0
        Dim GSTRATE_CE As Double = 0
        Dim IGSTRATE As Double = 0
        Dim CGSTRATE As Double = 0
        Dim SGSTRATE As Double = 0
        Dim IGSTAMT As Double
        Dim CGSTAMT As Double
        Dim SGSTAMT As Double
        Dim CSGSTAMT As Double

        Try
            Const xPartyTypeName As String = "Supplier"
            Dim RefStr() As String
            '---------------------------------

            Dim FilterStr As String = ""

            ' MyJson yields JSON objects as Hashtable and JSON arrays as ArrayList, so these hold
            ' the supplier entries, their invoices and the invoice items as the loops walk down.
            Dim CPTY As Hashtable
            Dim CPTYLIST As ArrayList
            Dim INV As Hashtable
            Dim INVLIST As ArrayList
            Dim ITEMS As Hashtable
            Dim ITEMSLIST As ArrayList

            Dim ITM_DET As Hashtable = Nothing

            Dim PartyGSTIN As String = ""
            Dim PARTYNAME As String = ""

            Dim RESPONSESTR As String = ""
            Dim TABLEINFO As Object
            Dim RESPONSE As Object = Nothing
            Try
                ' The file is read whole once. RESPONSESTR is shortened party by party later, so
                ' the CTINLIST lookup has to run first, on the full text.
                If My.Computer.FileSystem.FileExists(RptLogFile) Then
                    RESPONSESTR = My.Computer.FileSystem.ReadAllText(RptLogFile)
                    TABLEINFO = GetHtmTableInfo("<CTINLIST>" & vbCrLf, "</CTINLIST>", RESPONSESTR)
                    ' The opening tag and its line break are stripped so that only JSON text is
                    ' parsed. The resulting table's cpty list drives the main loop.
                    FilterStr = TABLEINFO(1).ToString.Replace("<CTINLIST>" & vbCrLf, "")
                    RESPONSE = MyJson.GetFirstObject(FilterStr)
                    ' A message key in the party list means the download carried no usable data.
                    ' Exit Function leaves the return value at its default of 0.
                    If IsNothing(RESPONSE("message")) = False Then Exit Function
                Else
                    MsgBox("Data file not exit !")
                    Exit Function
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical)
                Exit Function
            End Try

            ' With xDelFlag, rows from an earlier import of the same month are removed first. The
            ' filter matches what this routine writes: ASSFLAG 0, INVTYPE '1' and ISAMEND 1 or 0
            ' from IsAmend. A rerun therefore replaces those rows instead of duplicating them,
            ' while rows with ASSFLAG=1 survive.
            If xDelFlag Then DeleteSalePur4Month(CMonth, xTable1, xTable2, "INVOICEID", "ASSFLAG<>1 AND INVTYPE='1' AND " & IIf(IsAmend = True, "ISAMEND=1", "ISAMEND<>1"), False, False)
            xPrgBar.Value = 0
            xPrgBar.Step = 1
            xPrgBar.Visible = True
            Try
                ' One progress step per listed party. With Step 1 the bar reaches Maximum after
                ' the last party.
                xPrgBar.Maximum = RESPONSE("cpty").Count

                Dim LNGL As Integer
                xPrgBar.Visible = True
                xPrgLbl.Visible = True

                Try
                    xLblCnt.Visible = True
                Catch ex As Exception
                End Try

                Dim INVDATESTR As String = ""
                For LNGL = 0 To RESPONSE("cpty").Count - 1
                    xLblCnt.Text = ""
                    xLblCnt.Update()
                    Try
                        xPrgBar.PerformStep()
                        xPrgBar.Update()
                    Catch ex As Exception
                    End Try
                    Dim CPTYOBJ As Object = RESPONSE("cpty")(LNGL)
                    ' Each party's JSON sits between <stin> and </stin> tags named after that
                    ' party's stin. Elements 2 and 3 of the result are joined and become the text
                    ' searched for the next party, so each later search runs over less text.
                    TABLEINFO = GetHtmTableInfo("<" & CPTYOBJ("stin") & ">", "</" & CPTYOBJ("stin") & ">", RESPONSESTR)
                    If IsNothing(TABLEINFO(1)) = False Then
                        RESPONSESTR = TABLEINFO(2) & TABLEINFO(3)
                        FilterStr = TABLEINFO(1).ToString.Replace("<" & CPTYOBJ("stin") & ">" & vbCrLf, "")
                        Dim xHT As Hashtable = MyJson.GetFirstObject(FilterStr)
                        ' When the party's payload carries error_cd together with message, the
                        ' message is shown with the party's stin, name and invoice count, and the
                        ' party is skipped. An error_cd without a message falls through to normal
                        ' processing.
                        If IsNothing(xHT("error_cd")) = False Then
                            If IsNothing(xHT("message")) = False Then
                                MsgBox(CPTYOBJ("stin") & vbCrLf & CPTYOBJ("cname") & vbCrLf & "No. of Invoices : " & CPTYOBJ("rc") & vbCrLf & vbCrLf & xHT("message"), MsgBoxStyle.Information, "EasyGST - Online data collection")
                                Continue For
                            End If
                        End If
                        ' IsAmend selects the b2ba array instead of b2b. Either array holds
                        ' supplier entries with ctin and inv keys.
                        CPTYLIST = xHT(IIf(IsAmend = True, "b2ba", "b2b"))
                        Try
                            ' Months 1 to 3 are shown with CurrYear+1. For example, CMonth 2 shows
                            ' the year after CurrYear, while CMonth 11 shows CurrYear itself.
                            xPrgLbl.Text = "B2B" & IIf(IsAmend = True, "A", "") & " : " & GetMonthName(CMonth, "", False, 0) & " " & IIf(CMonth <= 3, CurrYear + 1, CurrYear) & ": Total party (" & LNGL + 1 & "/" & RESPONSE("cpty").Count & ") : " & CPTYOBJ("stin")
                            xPrgLbl.Update()
                        Catch ex12 As Exception
                        End Try
                        ' One Try covers all suppliers and invoices of this party. An exception
                        ' that no inner block catches shows a message and abandons the rest of
                        ' this party's invoices; the outer loop then moves on to the next party.
                        Try
                            For NP = 0 To CPTYLIST.Count - 1
                                CPTY = CPTYLIST(NP)
                                INVLIST = CPTY("inv")
                                Dim SUPPSTATE As String = ""
                                ' The first two characters of a GSTIN are the state code. That
                                ' code is turned into the state name handed to GetPartyDet.
                                SUPPSTATE = GetStateName(Mid(CPTY("ctin").ToString, 1, 2))
                                PartyGSTIN = CPTY("ctin").ToString
                                PARTYNAME = Replace(CPTYOBJ.Item("cname").ToString, "\u0026", "&")
                                ' GetPartyDet's result is read below as party id (0), GSTIN (1),
                                ' name (2), state name (3) and state code (4).
                                RefStr = GetPartyDet(xPartyTypeName, PartyGSTIN, PARTYNAME, SUPPSTATE, "")
                                For PJ = 0 To INVLIST.Count - 1
                                    xLblCnt.Text = PJ + 1 & "/" & INVLIST.Count
                                    xLblCnt.Update()
                                    ' Every invoice total restarts at zero here because the totals
                                    ' accumulate across this invoice's items only.
                                    TotalGstVal = 0
                                    TotalIGst = 0
                                    TotalCGst = 0
                                    TotalSGst = 0
                                    TotalCess = 0
                                    TotalAmt = 0
                                    TotalTax = 0
                                    RcmAmt = 0
                                    Amount = 0
                                    IGSTAMT = 0 : CGSTAMT = 0 : SGSTAMT = 0 : CSGSTAMT = 0

                                    INV = INVLIST(PJ)
                                    Try
                                        ' The stored POS name comes from the invoice's pos code.
                                        ' If pos is missing, the exception is ignored and POS
                                        ' keeps the previous invoice's value.
                                        POSCODE = INV("pos")
                                        POS = GetStateName(POSCODE)
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        ' POSCODE is then replaced by the first two characters of
                                        ' the party's GSTIN. INVTITLE and the rate split therefore
                                        ' follow the supplier's state, while POS keeps the
                                        ' invoice's place of supply.
                                        POSCODE = Mid(RefStr(1), 1, 2)
                                    Catch ex As Exception
                                    End Try

                                    Try
                                        REVCHRG = "None"
                                        ' An rchrg of Yes or Y, in any case and with surrounding
                                        ' spaces, gives the category Reverse charge. Any other
                                        ' value, or a missing key, leaves None.
                                        If INV("rchrg").ToString.ToUpper.Trim = "YES" Or INV("rchrg").ToString.ToUpper.Trim = "Y" Then REVCHRG = "Reverse charge"
                                    Catch ex As Exception
                                    End Try

                                    ' GetNextId supplies the key. The bare INSERT must come first
                                    ' because every later statement finds the row by Tabid, and
                                    ' each item row stores this id in INVOICEID.
                                    iTABID = GetNextId(StructM.Con, xTable1, "TabId")
                                    Qry = "INSERT INTO " & xTable1 & " (TABID,ASSID,LBLTITLE) VALUES(" & iTABID & "," & AssId & ",'" & "B2B" & "')"
                                    DBQuery(StructM.Con, Qry, True)
                                    ' ASSFLAG=0 keeps the row inside the delete filter that the
                                    ' next import of this month uses.
                                    DBQuery(StructM.Con, "UPDATE " & xTable1 & " SET ASSFLAG=0 WHERE Tabid=" & iTABID, False)
                                    CNT_ += 1
                                    Try
                                        Qry = "UPDATE " & xTable1 & " SET "
                                        Qry += "INVTYPE='1',LBLTITLE='B2B',NILRATED=0,EXEMPTED=0,NONGST=0,GST=1,"
                                        ' GetInvTypeSave turns the inv_typ code into a label; for
                                        ' example, SEWP becomes SEZ Supplies With Payment.
                                        Qry += "INVLBL='" & "B2B" & "',GSTPAY='" & SqlStr(GetInvTypeSave(INV("inv_typ"))) & "'"
                                        Qry += " WHERE Tabid=" & iTABID
                                        DBQuery(StructM.Con, Qry, True)
                                    Catch ex As Exception
                                    End Try

                                    Try
                                        ' Dates arrive with dashes and are switched to slashes
                                        ' before being passed to the date helpers.
                                        InvDate = INV("idt").ToString.Replace("-", "/")
                                        INVDATESTR = GetDay(InvDate, False) & "-" & GetMonthName(GetMon(InvDate, False), "", False, 3) & "-" & GetYear(InvDate, False)
                                        Dim InvMonth As Integer = GetMon(InvDate, False)
                                        Qry = "UPDATE " & xTable1 & " SET "
                                        Qry += "INVDATE=" & SetDateInSaveFormat(InvDate) & ","
                                        Qry += "INVDATESTR = '" & SqlStr(InvDate) & "',"
                                        ' CMONTH is the return month being imported, while
                                        ' INVMONTH is the month of the invoice date. An invoice
                                        ' dated in an earlier month keeps both values.
                                        Qry += "CMONTH=" & CMonth & ",CMONTHSTR='" & GetMonthName(CMonth, "", False, 0) & "',INVMONTH= " & InvMonth & ","
                                        Qry += "INVNO='" & SqlStr(INV("inum").ToString) & "',ISAMEND=" & IIf(IsAmend = True, 1, 0) & ","
                                        Qry += "INVTITLE='" & IIf(POSCODE.ToUpper = AssStateCode.ToUpper, "S", "I") & "',POS='" & SqlStr(POS) & "',"
                                        Qry += "ISGDETAIL=0,"
                                        Qry += "ECOMMNAME='',ECOMMGSTIN='',"
                                        Qry += "BILLNO='',SPORTNO=''"
                                        Qry += " WHERE Tabid=" & iTABID
                                        DBQuery(StructM.Con, Qry, True)
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        Qry = "UPDATE " & xTable1 & " SET "
                                        Qry += "PARTYID = " & RefStr(0) & ",PGSTIN = '" & SqlStr(RefStr(1)) & "',"
                                        Qry += "PSTATE = '" & SqlStr(RefStr(3)) & "',PSTATECODE = " & Val(RefStr(4)) & ","
                                        ' Quotes in the party name are replaced with spaces here
                                        ' rather than doubled, and REVCHRG fills CATEGORY.
                                        Qry += "PNAME = '" & RefStr(2).Replace("'", " ") & "',CATEGORY='" & REVCHRG & "',"
                                        Qry += "CNAME = '',UPDBY = 'S',SAVEFLAG='',CFLAG = '',CONSID = 0,CGSTIN = '',CSTATE = '',CSTATECODE = 0"
                                        Qry += " WHERE Tabid = " & iTABID
                                        DBQuery(StructM.Con, Qry, True)
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        ' FINYEARSTR is CurrYear, a dash, then characters 3 and 4
                                        ' of CurrYear+1, which are the last two digits of the next
                                        ' year.
                                        DBQuery(StructM.Con, "UPDATE " & xTable1 & " SET FINYEAR=" & CurrYear & " WHERE Tabid = " & iTABID, False)
                                        DBQuery(StructM.Con, "UPDATE " & xTable1 & " SET FINYEARSTR='" & CurrYear & "-" & Mid(CurrYear + 1, 3, 2) & "' WHERE TABID=" & iTABID, False)

                                    Catch ex As Exception
                                    End Try


                                    Try
                                        ' For amendments, the original invoice number, date and
                                        ' month come from oinum and oidt, and the amended period
                                        ' from aspd. For ordinary imports these original-invoice
                                        ' columns are set to zero or empty.
                                        If IsAmend = True Then
                                            InvDate = ""
                                            Try

                                                ' If oidt is absent, InvDate stays empty and is
                                                ' still passed to SetDateInSaveFormat and GetMon.
                                                If Not IsNothing(INV("oidt")) Then InvDate = INV("oidt").ToString.Replace("-", "/")
                                                Qry = "UPDATE " & xTable1 & " SET "
                                                Qry += "OINVDATE=" & SetDateInSaveFormat(InvDate) & ",OINVDATESTR = '" & SqlStr(InvDate) & "',"
                                                Qry += "OINVNO='" & SqlStr(INV("oinum").ToString) & "',OMONTH=" & GetMon(InvDate, False) & ","
                                                If Not IsNothing(INV("aspd")) Then
                                                    Qry += "AMENDEDPERIOD = '" & SqlStr(INV("aspd")) & "'"
                                                Else
                                                    Qry += "AMENDEDPERIOD = ''"
                                                End If
                                                Qry += " WHERE Tabid=" & iTABID
                                                DBQuery(StructM.Con, Qry, True)
                                            Catch ex As Exception
                                            End Try
                                        Else
                                            Qry = "UPDATE  " & xTable1 & " SET OINVDATE=0,OINVDATESTR = '',OMONTH=0,OFINYEAR=0,AMREFID=0,OINVNO=''"
                                            Qry += " WHERE Tabid=" & iTABID
                                            DBQuery(StructM.Con, Qry, True)
                                        End If
                                    Catch ex As Exception
                                    End Try

                                    Try
                                        Qry = "UPDATE " & xTable1 & " SET "
                                        ' Filing details come from the supplier entry rather than
                                        ' the invoice, so every invoice of one supplier gets the
                                        ' same G1 date, G1 period and 3B status. A missing cfs is
                                        ' stored as Y.
                                        If Not IsNothing(CPTY("fldtr1")) Then
                                            Qry += "G1DATESTR = '" & SqlStr(Dept2OurDt(CPTY("fldtr1").ToString.Replace("-", "/"), True)) & "',"
                                        Else
                                            Qry += "G1DATESTR = '',"
                                        End If
                                        If Not IsNothing(CPTY("flprdr1")) Then
                                            Qry += "G1PERIOD = '" & SqlStr(CPTY("flprdr1")) & "',"
                                        Else
                                            Qry += "G1PERIOD = '',"
                                        End If

                                        If Not IsNothing(CPTY("cfs3b")) Then
                                            Qry += "G3BFILEDSTATUS = '" & SqlStr(CPTY("cfs3b")) & "',"
                                        Else
                                            Qry += "G3BFILEDSTATUS = '',"
                                        End If
                                        If Not IsNothing(CPTY("cfs")) Then
                                            Qry += "CFS= '" & SqlStr(CPTY("cfs").ToString.Trim) & "'"
                                        Else
                                            Qry += "CFS= 'Y'"
                                        End If

                                        Qry += " WHERE Tabid = " & iTABID
                                        DBQuery(StructM.Con, Qry, True)
                                    Catch ex As Exception
                                        ' If building or running the statement throws, this
                                        ' fallback writes blank filing columns with CFS Y instead.
                                        Qry = "UPDATE " & xTable1 & " SET G1DATESTR = '',G1PERIOD='',G3BFILEDSTATUS='',CFS= 'Y'"
                                        Qry += " WHERE Tabid = " & iTABID
                                        DBQuery(StructM.Con, Qry, True)
                                    End Try
                                    Try
                                        Qry = "UPDATE " & xTable1 & " SET "
                                        ' An absent checksum key is stored as an empty string.
                                        If Not IsNothing(INV("chksum")) Then
                                            Qry += "CHECKSUM='" & SqlStr(IIf(INV("chksum") <> "", INV("chksum").ToString, "")) & "'"
                                        Else
                                            Qry += "CHECKSUM=''"
                                        End If
                                        Qry += " WHERE Tabid = " & iTABID
                                        DBQuery(StructM.Con, Qry, True)
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        Qry = "UPDATE " & xTable1 & " SET "
                                        If Not IsNothing(INV("rchrg")) Then
                                            ' Uses the same Yes/Y test as CATEGORY above, stored
                                            ' as 1 or 0.
                                            Qry += "ISREVCHARGE = " & IIf(INV("rchrg").ToString.ToUpper.Trim = "YES" Or INV("rchrg").ToString.ToUpper.Trim = "Y", 1, 0)
                                        Else
                                            Qry += "ISREVCHARGE = 0"
                                        End If
                                        Qry += " WHERE Tabid = " & iTABID
                                        DBQuery(StructM.Con, Qry, True)
                                    Catch ex As Exception
                                    End Try

                                    Try
                                        ' INVTABID gets the TABID that GetValue returns for an
                                        ' IMPUINVMAST row with the same invoice number, which can
                                        ' be this newly inserted row. That row's GSTYPE is copied
                                        ' over, and ASSFLAG is set to 0 again at the end.
                                        Dim SaveBillID As String = GetValue(StructM.Con, "SELECT TABID FROM IMPUINVMAST WHERE INVNO='" & SqlStr(INV("inum").ToString) & "'", True)
                                        DBQuery(StructM.Con, "UPDATE " & xTable1 & " SET INVTABID=" & SaveBillID & " WHERE Tabid = " & iTABID, True)

                                        Dim GSTYPE As String = GetValue(StructM.Con, "SELECT GSTYPE FROM IMPUINVMAST Where TABID=" & SaveBillID, True)
                                        DBQuery(StructM.Con, "UPDATE " & xTable1 & " SET GSTYPE='" & SqlStr(GSTYPE) & "' WHERE Tabid = " & iTABID, True)

                                        DBQuery(StructM.Con, "UPDATE " & xTable1 & " SET ASSFLAG=0 WHERE Tabid=" & iTABID, True)
                                    Catch ex As Exception
                                    End Try
                                    ' Each entry of itms produces one row in the detail table.
                                    ITEMSLIST = INV("itms")
                                    For ME1 = 0 To ITEMSLIST.Count - 1
                                        RcmAmt = 0
                                        Amount = 0
                                        ITEMS = ITEMSLIST(ME1)
                                        ' When an item has no itm_det, ITM_DET keeps the table
                                        ' from the previous item.
                                        If Not IsNothing(ITEMS("itm_det")) Then ITM_DET = ITEMS("itm_det")
                                        TotalGstVal += Val(ITM_DET("txval"))
                                        TotalIGst += Val(ITM_DET("iamt"))
                                        TotalCGst += Val(ITM_DET("camt"))
                                        TotalSGst += Val(ITM_DET("samt"))
                                        TotalCess += Val(ITM_DET("csamt"))

                                        ' TotalAmt is the gross of this item alone, and TotalTax
                                        ' sums those grosses. For example, txval 1000 and iamt 180
                                        ' with no other tax give TotalAmt 1180.
                                        TotalAmt = Val(ITM_DET("txval")) + Val(ITM_DET("iamt")) + Val(ITM_DET("camt")) + Val(ITM_DET("samt")) + Val(ITM_DET("csamt"))
                                        TotalTax += TotalAmt

                                        iTABID2 = GetNextId(StructM.Con, xTable2, "TabId")

                                        ' The detail row gets its own key from GetNextId and is
                                        ' linked to the master through INVOICEID.
                                        DBQuery(StructM.Con, "INSERT INTO " & xTable2 & " (TABID,ASSID,INVOICEID) VALUES(" & iTABID2 & "," & AssId & "," & iTABID & ")", True)

                                        'RATE():
                                        Try
                                            GSTRATE = Val(ITM_DET("rt"))

                                            ' A same-state supply splits the rate into halves: rt
                                            ' 18 gives CRATE 9 and SRATE 9 with IRATE 0. Otherwise
                                            ' IRATE is 18 and the halves are 0.
                                            If POSCODE.ToUpper = AssStateCode.ToUpper Then
                                                CGSTRATE = GSTRATE / 2
                                                SGSTRATE = GSTRATE / 2
                                                IGSTRATE = 0
                                            Else
                                                IGSTRATE = GSTRATE
                                                CGSTRATE = 0
                                                SGSTRATE = 0
                                            End If
                                            ' The cess rate is the cess amount as a percentage of
                                            ' taxable value, each rounded to 2 places; csamt 120
                                            ' on txval 1000 gives 12. If anything in this block
                                            ' throws, the rate variables keep their previous
                                            ' values.
                                            GSTRATE_CE = GetRoundedVal(GetRoundedVal(ITM_DET("csamt"), 2, RoundType.Normal) * 100 / GetRoundedVal(ITM_DET("txval"), 2, RoundType.Normal), 2, RoundType.Normal)
                                        Catch ex As Exception
                                        End Try

                                        Try
                                            ' ITEMNO is taken from the item's num key when
                                            ' present; otherwise it is the item's 1-based
                                            ' position.
                                            If Not IsNothing(ITEMS("num")) Then Qry = "UPDATE " & xTable2 & " SET ITEMNO=" & Val(ITEMS("num")) & " WHERE Tabid = " & iTABID2 Else Qry = "UPDATE " & xTable2 & " SET ITEMNO=" & ME1 + 1 & " WHERE Tabid = " & iTABID2
                                            DBQuery(StructM.Con, Qry, False)
                                        Catch ex As Exception
                                        End Try

                                        Try
                                            Qry = "UPDATE " & xTable2 & " SET "
                                            ' Each item is saved as a single unit at its taxable
                                            ' value. QTY is 1, and RATE, GSVAL and NETVAL all
                                            ' equal txval rounded to 2 places; TGSVAL holds the
                                            ' item gross.
                                            Qry += "GSTYPE = 'G',GSID=-1,AUTOCAL=1,"
                                            Qry += "GSNAME = '',GSCODE = '',"
                                            Qry += "QTY = 1,UNIT = '',"
                                            Qry += "RATE = " & GetRoundedVal(Val(ITM_DET("txval")), 2, RoundType.Normal) & ",GSVAL=" & GetRoundedVal(Val(ITM_DET("txval")), 2, RoundType.Normal) & ","
                                            Qry += "NETVAL = " & GetRoundedVal(Val(ITM_DET("txval")), 2, RoundType.Normal) & ","
                                            Qry += "GSTRATE=" & GSTRATE & ",TGSVAL=" & TotalAmt & ","
                                            Qry += "IRATE = " & IGSTRATE & ",IAMT = " & GetRoundedVal(Val(ITM_DET("iamt")), 2, RoundType.Normal) & ","
                                            Qry += "CRATE = " & CGSTRATE & ",CAMT = " & GetRoundedVal(Val(ITM_DET("camt")), 2, RoundType.Normal) & ","
                                            Qry += "SRATE = " & SGSTRATE & ",SAMT = " & GetRoundedVal(Val(ITM_DET("samt")), 2, RoundType.Normal) & ","
                                            Qry += "CERATE = " & GSTRATE_CE & ",CEAMT = " & GetRoundedVal(Val(ITM_DET("csamt")), 2, RoundType.Normal)
                                            Qry += " WHERE Tabid = " & iTABID2
                                            DBQuery(StructM.Con, Qry, True)
                                        Catch ex As Exception
                                        End Try

                                        ' TADDVAL gets the invoice value val minus the summed item
                                        ' grosses. For example, val 1180 against one item of 1000
                                        ' plus 180 gives 0. The master totals are rewritten after
                                        ' every item, so after the last item they cover the whole
                                        ' invoice.
                                        Amount = INV("val")
                                        RcmAmt = Amount - TotalTax

                                        Try
                                            Qry = "UPDATE " & xTable1 & " SET "
                                            Qry += "GSCOUNT = " & ITEMSLIST.Count & ","
                                            Qry += "GOODSVAL = " & TotalGstVal & ","
                                            Qry += "NETVAL = " & TotalGstVal & ",TOTALSGST = " & TotalSGst & ","
                                            Qry += "TOTALCGST = " & TotalCGst & ",TOTALIGST = " & TotalIGst & ","
                                            Qry += "TOTALCESS = " & TotalCess & ",TOTALVAL = " & GetRoundedVal(Amount, 2, RoundType.Normal) & ","
                                            Qry += "INVTOTALVAL = " & GetRoundedVal(Amount, 2, RoundType.Normal) & ",TADDVAL = " & GetRoundedVal(RcmAmt, 2, RoundType.Normal)
                                            Qry += " WHERE Tabid = " & iTABID
                                            DBQuery(StructM.Con, Qry, True)
                                        Catch ex As Exception
                                        End Try
                                    Next
                                Next
                            Next
                        Catch ex As Exception
                            MsgBox(Err.Description, MsgBoxStyle.Critical)
                        End Try ''LOOP END FOR INVOICES
                    End If
                Next 'FOR LOOP CPTY END
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
            '---------------------
            Try
                xLblCnt.Text = ""
                xLblCnt.Update()
                ' Reports the row count and the month name once all parties are done.
                xPrgLbl.Text = CNT_ & " Number of B2B " & IIf(IsAmend = True, "Amendment", "") & " of period '" & GetMonthName(CMonth, "", False, 0) & "' record saved successfully ..."
                xPrgBar.Value = 0
                xPrgBar.Update()
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
        ' Returns CNT_, including when a failure cut the loops short.
        Return CNT_
    End Function
    ''' <summary>
    ''' Imports credit and debit notes, from cdn or from cdna when IsAmend is set, for month CMonth
    ''' into IMDBCRNOTE and IMDBCRDATA. It follows the same file layout and party-by-party flow as
    ''' the B2B import, but reads each supplier's nt array. Each note master row is marked OUTTYPE
    ''' 'I', INOUTTYPE '2' and INVTYPE 'B2B'. Returns the count of note master rows inserted, or 0
    ''' when the file is missing or its list carries a message.
    ''' </summary>
    Public Function SaveGSTR2A_CDNR(ByVal RptLogFile As String, ByVal CMonth As Integer, Optional ByVal xDelFlag As Boolean = True, Optional ByVal IsAmend As Boolean = False, Optional ByRef xPrgBar As ProgressBar = Nothing, Optional ByRef xPrgLbl As Label = Nothing, Optional ByRef xLblCnt As Label = Nothing) As Integer
        Dim CNT_ As Integer = 0
        Dim Amount As Double = 0
        Dim RcmAmt As Double = 0
        Dim Qry As String = ""

        ''Master
        Dim iTABID As Integer = 0
        Dim iTABID2 As Integer = 0

        Dim InvDate As String = ""
        Dim POS As String = ""
        Dim POSCODE As String = ""
        Dim Supply As String = ""
        Dim INOUTTYPE As String = ""
        Dim SUPPSTATE As String = ""


        Dim xTable1 As String = "IMDBCRNOTE"
        Dim xTable2 As String = "IMDBCRDATA"

        Dim TotalGstVal As Decimal = 0
        Dim TotalIGst As Decimal = 0
        Dim TotalCGst As Decimal = 0
        Dim TotalSGst As Decimal = 0
        Dim TotalCess As Decimal = 0
        Dim TotalAmt As Decimal = 0
        Dim TotalTax As Decimal = 0


        Dim GSTRATE As Double = 0
        Dim GSTRATE_CE As Double = 0
        Dim IGSTRATE As Double = 0
        Dim CGSTRATE As Double = 0
        Dim SGSTRATE As Double = 0
        Dim IGSTAMT As Double
        Dim CGSTAMT As Double
        Dim SGSTAMT As Double
        Dim CSGSTAMT As Double

        Try
            Const xPartyTypeName As String = "Supplier"
            Dim RefStr() As String
            '---------------------------------

            Dim FilterStr As String = ""

            Dim RESPONSESTR As String = ""
            Dim TABLEINFO As Object
            Dim RESPONSE As Object = Nothing

            Dim CPTY As Hashtable
            Dim CPTYLIST As ArrayList
            Dim INV As Hashtable
            Dim INVLIST As ArrayList
            Dim ITEMS As Hashtable
            Dim ITEMSLIST As ArrayList
            Dim ITM_DET As Hashtable = Nothing

            Dim PartyGSTIN As String = ""
            Dim PARTYNAME As String = ""

            Try
                If My.Computer.FileSystem.FileExists(RptLogFile) Then
                    RESPONSESTR = My.Computer.FileSystem.ReadAllText(RptLogFile)
                    TABLEINFO = GetHtmTableInfo("<CTINLIST>" & vbCrLf, "</CTINLIST>", RESPONSESTR)
                    FilterStr = TABLEINFO(1).ToString.Replace("<CTINLIST>" & vbCrLf, "")
                    RESPONSE = MyJson.GetFirstObject(FilterStr)
                    If IsNothing(RESPONSE("message")) = False Then Exit Function
                Else
                    MsgBox("online data file not exit !")
                    Exit Function

                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical)
                Exit Function
            End Try

            ' The delete filter matches the rows this routine writes: OUTTYPE 'I', INVTYPE 'B2B'
            ' (which is not in the excluded list) and ISAMEND from IsAmend.
            If xDelFlag Then DeleteSalePur4Month(CMonth, xTable1, xTable2, "NOTEID", "ASSFLAG<>1 AND OUTTYPE='I' AND INVTYPE NOT IN ('B2BUR','IMPORT','NILL','EXEMPTED','NONGST','ZERO') AND " & IIf(IsAmend = True, "ISAMEND=1", "ISAMEND<>1"), False, False)
            xPrgBar.Value = 0
            xPrgBar.Step = 1
            xPrgBar.Visible = True
            Try
                xPrgBar.Maximum = RESPONSE("cpty").Count

                Dim LNGL As Integer
                xPrgBar.Visible = True
                xPrgLbl.Visible = True

                For LNGL = 0 To RESPONSE("cpty").Count - 1
                    xLblCnt.Text = ""
                    xLblCnt.Update()
                    Try
                        xPrgLbl.Text = "B2B " & IIf(IsAmend = True, "Amendment", "") & ":  TOTAL PARTY (" & LNGL + 1 & "/" & RESPONSE("cpty").Count & ")"
                        xPrgLbl.Update()
                    Catch ex As Exception

                    End Try
                    Try
                        xPrgBar.PerformStep()
                        xPrgBar.Update()
                    Catch ex As Exception
                    End Try
                    Dim CPTYOBJ As Object = RESPONSE("cpty")(LNGL)
                    ' The end marker searched for here is the stin written between < and />. As in
                    ' the B2B import, elements 2 and 3 then become the text searched for the next
                    ' party.
                    TABLEINFO = GetHtmTableInfo("<" & CPTYOBJ("stin") & ">", "<" & CPTYOBJ("stin") & "/>", RESPONSESTR)
                    If IsNothing(TABLEINFO(1)) = False Then
                        RESPONSESTR = TABLEINFO(2) & TABLEINFO(3)
                        FilterStr = TABLEINFO(1).ToString.Replace("<" & CPTYOBJ("stin") & ">" & vbCrLf, "")
                        Dim xHT As Hashtable = MyJson.GetFirstObject(FilterStr)
                        ' If the payload has no cdn or cdna key, CPTYLIST is Nothing and the loop
                        ' below throws. That shows a message and moves on to the next party.
                        CPTYLIST = xHT(IIf(IsAmend = True, "cdna", "cdn"))
                        Try
                            For NP = 0 To CPTYLIST.Count - 1
                                CPTY = CPTYLIST(NP)
                                INVLIST = CPTY("nt")
                                SUPPSTATE = GetStateName(Mid(CPTY("ctin").ToString, 1, 2))
                                PartyGSTIN = CPTY("ctin").ToString
                                PARTYNAME = Replace(CPTYOBJ.Item("cname").ToString, "\u0026", "&")
                                RefStr = GetPartyDet(xPartyTypeName, PartyGSTIN, PARTYNAME, SUPPSTATE, "")
                                For PJ = 0 To INVLIST.Count - 1
                                    xLblCnt.Text = PJ + 1 & "/" & INVLIST.Count
                                    xLblCnt.Update()
                                    TotalGstVal = 0
                                    TotalIGst = 0
                                    TotalCGst = 0
                                    TotalSGst = 0
                                    TotalCess = 0
                                    TotalAmt = 0
                                    TotalTax = 0
                                    RcmAmt = 0
                                    Amount = 0
                                    IGSTAMT = 0 : CGSTAMT = 0 : SGSTAMT = 0 : CSGSTAMT = 0
                                    INV = INVLIST(PJ)
                                    Try
                                        Supply = "B2B"
                                        ' If the pos code gives no state name, POS falls back to
                                        ' the supplier's state.
                                        POSCODE = INV("pos")
                                        POS = GetStateName(POSCODE)
                                        If POS.Trim = "" Then POS = SUPPSTATE
                                    Catch ex As Exception

                                    End Try
                                    Try
                                        POSCODE = Mid(RefStr(1), 1, 2)
                                    Catch ex As Exception
                                    End Try
                                    INOUTTYPE = IIf(POSCODE = AssStateCode, "S", "I")

                                    iTABID = GetNextId(StructM.Con, xTable1, "TabId")
                                    Qry = "INSERT INTO " & xTable1 & " (TABID,ASSID) VALUES(" & iTABID & "," & AssId & ")"
                                    DBQuery(StructM.Con, Qry, True)
                                    DBQuery(StructM.Con, "UPDATE " & xTable1 & " SET ASSFLAG=0 WHERE Tabid=" & iTABID, False)
                                    CNT_ += 1
                                    Try
                                        ' INVDATE and INVDATESTR are written from an empty
                                        ' InvDate. The note's own date goes to OCDDATE and
                                        ' OCDDATESTR, and its month goes to OCDMONTH.
                                        InvDate = ""
                                        Dim NoteDate As String = INV("nt_dt").ToString.Replace("-", "/")
                                        Dim MONTH1 As Integer = GetMon(NoteDate, False)
                                        Qry = "UPDATE " & xTable1 & " SET "
                                        Qry += "INVDATE=" & SetDateInSaveFormat(InvDate) & ","
                                        Qry += "INVDATESTR = '" & InvDate & "',"


                                        Qry += "CMONTH=" & CMonth & ",CMONTHSTR='" & GetMonthName(CMonth, "", False, 0) & "',OCDMONTH= " & MONTH1 & ","
                                        Qry += "OCDDATE=" & SetDateInSaveFormat(NoteDate) & ","
                                        Qry += "OCDDATESTR = '" & SqlStr(NoteDate) & "',"

                                        ' INVNO, OCDNO, CDTYPE and REASON store inum, nt_num, ntty
                                        ' and rsn exactly as received.
                                        Qry += "INVNO='" & SqlStr(INV("inum")) & "',OCDNO='" & SqlStr(INV("nt_num")) & "',"
                                        Qry += "CDTYPE='" & SqlStr(INV("ntty")) & "',REASON='" & SqlStr(INV("rsn")) & "',"
                                        Qry += "STYPE='" & INOUTTYPE & "',INVTYPE='" & Supply & "',ISAMEND = " & IIf(IsAmend = True, 1, 0) & ","
                                        Qry += "OUTTYPE='I',INOUTTYPE='2',"
                                        Qry += "ISGDETAIL=0"
                                        Qry += " WHERE Tabid=" & iTABID
                                        DBQuery(StructM.Con, Qry, True)
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        Qry = "UPDATE " & xTable1 & " SET "
                                        Qry += "PARTYID = " & RefStr(0) & ",PGSTIN = '" & SqlStr(RefStr(1)) & "',"
                                        Qry += "PSTATE = '" & SqlStr(RefStr(3)) & "',PSTATECODE = " & Val(RefStr(4)) & ","
                                        Qry += "PNAME = '" & SqlStr(RefStr(2)) & "'"
                                        Qry += " WHERE Tabid = " & iTABID
                                        DBQuery(StructM.Con, Qry, True)
                                    Catch ex As Exception
                                    End Try

                                    Try
                                        If IsAmend = True Then
                                            InvDate = ""
                                            Try
                                                ' Amended notes take their original number and date
                                                ' from ont_num and ont_dt. There is no branch for
                                                ' ordinary notes, so those columns keep whatever the
                                                ' INSERT left.
                                                If Not IsNothing(INV("ont_dt")) Then InvDate = INV("ont_dt").ToString.Replace("-", "/")
                                                Qry = "UPDATE " & xTable1 & " SET "
                                                Qry += "OINVDATE=" & SetDateInSaveFormat(InvDate) & ",OINVDATESTR = '" & SqlStr(InvDate) & "',"
                                                Qry += "OINVNO='" & SqlStr(INV("ont_num").ToString) & "',OMONTH=" & GetMon(InvDate, False) & ","
                                                If Not IsNothing(INV("aspd")) Then
                                                    Qry += "AMENDEDPERIOD = '" & SqlStr(INV("aspd")) & "'"
                                                Else
                                                    Qry += "AMENDEDPERIOD = ''"
                                                End If

                                                Qry += " WHERE Tabid=" & iTABID
                                                DBQuery(StructM.Con, Qry, True)
                                            Catch ex As Exception
                                            End Try
                                        End If

                                    Catch ex As Exception
                                    End Try


                                    Try
                                        ' INVAUTO is set to 1, and the filing details come from
                                        ' the supplier entry with the same blank fallback as the
                                        ' B2B import.
                                        Qry = "UPDATE " & xTable1 & " SET INVAUTO=1,"

                                        If Not IsNothing(CPTY("fldtr1")) Then
                                            Qry += "G1DATESTR = '" & SqlStr(Dept2OurDt(CPTY("fldtr1").ToString.Replace("-", "/"), True)) & "',"
                                        Else
                                            Qry += "G1DATESTR = '',"
                                        End If
                                        If Not IsNothing(CPTY("flprdr1")) Then
                                            Qry += "G1PERIOD = '" & SqlStr(CPTY("flprdr1")) & "',"
                                        Else
                                            Qry += "G1PERIOD = '',"
                                        End If

                                        If Not IsNothing(CPTY("cfs3b")) Then
                                            Qry += "G3BFILEDSTATUS = '" & SqlStr(CPTY("cfs3b")) & "',"
                                        Else
                                            Qry += "G3BFILEDSTATUS = '',"
                                        End If
                                        If Not IsNothing(CPTY("cfs")) Then
                                            Qry += "CFS= '" & SqlStr(CPTY("cfs").ToString.Trim) & "'"
                                        Else
                                            Qry += "CFS= 'Y'"
                                        End If

                                        Qry += " WHERE Tabid = " & iTABID
                                        DBQuery(StructM.Con, Qry, True)
                                    Catch ex As Exception
                                        Qry = "UPDATE " & xTable1 & " SET G1DATESTR = '',G1PERIOD='',G3BFILEDSTATUS='',CFS= 'Y'"
                                        Qry += " WHERE Tabid = " & iTABID
                                        DBQuery(StructM.Con, Qry, True)
                                    End Try
                                    Try
                                        Qry = "UPDATE " & xTable1 & " SET "
                                        If Not IsNothing(INV("chksum")) Then
                                            Qry += "CHECKSUM='" & SqlStr(IIf(INV("chksum") <> "", INV("chksum").ToString, "")) & "'"
                                        Else
                                            Qry += "CHECKSUM=''"
                                        End If
                                        Qry += " WHERE Tabid = " & iTABID
                                        DBQuery(StructM.Con, Qry, True)
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        Qry = "UPDATE " & xTable1 & " SET "
                                        If Not IsNothing(INV("rchrg")) Then
                                            Qry += "ISREVCHARGE = " & IIf(INV("rchrg").ToString.ToUpper.Trim = "YES" Or INV("rchrg").ToString.ToUpper.Trim = "Y", 1, 0) & ","
                                        Else
                                            Qry += "ISREVCHARGE = 0,"
                                        End If
                                        ' The note's d_flag is stored in CFLAG, or an empty string
                                        ' when absent.
                                        If Not IsNothing(INV("d_flag")) Then
                                            Qry += "CFLAG = '" & SqlStr(INV("d_flag").ToString) & "'"
                                        Else
                                            Qry += "CFLAG = ''"
                                        End If
                                        Qry += " WHERE Tabid = " & iTABID
                                        DBQuery(StructM.Con, Qry, True)
                                    Catch ex As Exception
                                    End Try
                                    ITEMSLIST = INV("itms")
                                    For ME1 = 0 To ITEMSLIST.Count - 1
                                        RcmAmt = 0
                                        Amount = 0
                                        ITEMS = ITEMSLIST(ME1)
                                        If Not IsNothing(ITEMS("itm_det")) Then ITM_DET = ITEMS("itm_det")
                                        TotalGstVal += Val(ITM_DET("txval"))
                                        TotalIGst += Val(ITM_DET("iamt"))
                                        TotalCGst += Val(ITM_DET("camt"))
                                        TotalSGst += Val(ITM_DET("samt"))
                                        TotalCess += Val(ITM_DET("csamt"))
                                        TotalAmt = Val(ITM_DET("txval")) + Val(ITM_DET("iamt")) + Val(ITM_DET("camt")) + Val(ITM_DET("samt")) + Val(ITM_DET("csamt"))
                                        TotalTax += TotalAmt

                                        iTABID2 = GetNextId(StructM.Con, xTable2, "TabId")

                                        DBQuery(StructM.Con, "INSERT INTO " & xTable2 & " (TABID,ASSID,NOTEID) VALUES(" & iTABID2 & "," & AssId & "," & iTABID & ")", True)


                                        Try
                                            If Not IsNothing(ITEMS("num")) Then Qry = "UPDATE " & xTable2 & " SET ITEMNO=" & Val(ITEMS("num")) & " WHERE Tabid = " & iTABID2 Else Qry = "UPDATE " & xTable2 & " SET ITEMNO=" & ME1 + 1 & " WHERE Tabid = " & iTABID2
                                            DBQuery(StructM.Con, Qry, False)
                                        Catch ex As Exception
                                        End Try

                                        'RATE():
                                        Try
                                            ' Here the split follows the amounts, not the state.
                                            ' If the note has an iamt key and either the item's
                                            ' iamt is non-zero or the note has no camt key, IGST
                                            ' is used; otherwise the rate is halved. For example,
                                            ' rt 12 with item iamt 0 and a note camt key gives 6
                                            ' and 6. INOUTTYPE changes here, but STYPE was already
                                            ' written earlier.
                                            GSTRATE = Val(ITM_DET("rt"))
                                            If Not IsNothing(INV("iamt")) Then
                                                If Val(ITM_DET("iamt")) <> 0 Or IsNothing(INV("camt")) Then
                                                    IGSTRATE = GSTRATE
                                                    CGSTRATE = 0
                                                    SGSTRATE = 0
                                                    INOUTTYPE = "I"
                                                Else
                                                    CGSTRATE = GSTRATE / 2
                                                    SGSTRATE = GSTRATE / 2
                                                    IGSTRATE = 0
                                                    INOUTTYPE = "S"
                                                End If
                                            Else
                                                CGSTRATE = GSTRATE / 2
                                                SGSTRATE = GSTRATE / 2
                                                IGSTRATE = 0
                                                INOUTTYPE = "S"
                                            End If
                                            GSTRATE_CE = GetRoundedVal(GetRoundedVal(ITM_DET("csamt"), 2, RoundType.Normal) * 100 / GetRoundedVal(ITM_DET("txval"), 2, RoundType.Normal), 2, RoundType.Normal)
                                        Catch ex As Exception
                                        End Try

                                        'PRODUCT NAME:
                                        Try
                                            ' Unlike the B2B rows, the amounts are stored
                                            ' unrounded. RATE, DCVAL and NETVAL all equal txval,
                                            ' and TDCVAL holds the item gross.
                                            Qry = "UPDATE " & xTable2 & " SET "
                                            Qry += "GSNAME = '',"
                                            Qry += "QTY = 1,"
                                            Qry += "RATE = " & Val(ITM_DET("txval")) & ",DCVAL=" & Val(ITM_DET("txval")) & ","
                                            Qry += "NETVAL = " & Val(ITM_DET("txval")) & ",TDCVAL=" & TotalAmt & ","
                                            Qry += "GSTRATE=" & GSTRATE & ","
                                            Qry += "IRATE = " & IGSTRATE & ",IAMT = " & Val(ITM_DET("iamt")) & ","
                                            Qry += "CRATE = " & CGSTRATE & ",CAMT = " & Val(ITM_DET("camt")) & ","
                                            Qry += "SRATE = " & SGSTRATE & ",SAMT = " & Val(ITM_DET("samt")) & ","
                                            Qry += "CERATE=" & GSTRATE_CE & ",CEAMT = " & Val(ITM_DET("csamt"))
                                            Qry += " WHERE Tabid = " & iTABID2
                                            DBQuery(StructM.Con, Qry, True)
                                        Catch ex As Exception
                                        End Try

                                        ' Master totals: TOTALVAL is the sum of item grosses,
                                        ' NETVAL the taxable sum, TVAL the note value val rounded,
                                        ' and TADDVAL val minus the grosses. They are rewritten
                                        ' after each item so the last write covers the whole note.
                                        Amount = INV("val")
                                        RcmAmt = Amount - TotalTax
                                        Try
                                            Qry = "UPDATE " & xTable1 & " SET "
                                            Qry += "DCCOUNT = " & ITEMSLIST.Count & ","
                                            Qry += "TOTALVAL = " & TotalTax & ","
                                            Qry += "NETVAL = " & TotalGstVal & ",SAMT = " & TotalSGst & ","
                                            Qry += "CAMT = " & TotalCGst & ",IAMT = " & TotalIGst & ","
                                            Qry += "CEAMT = " & TotalCess & ","
                                            Qry += "TVAL = " & GetRoundedVal(Amount, 2, RoundType.Normal) & ",TADDVAL = " & GetRoundedVal(RcmAmt, 2, RoundType.Normal)

                                            Qry += " WHERE Tabid = " & iTABID
                                            DBQuery(StructM.Con, Qry, True)
                                        Catch ex As Exception
                                        End Try
                                    Next
                                Next
                            Next
                        Catch ex As Exception
                            MsgBox(Err.Description, MsgBoxStyle.Critical)
                        End Try
                    End If


                Next
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
            '---------------------
            Try
                xLblCnt.Text = ""
                xLblCnt.Update()
                ' Reports the number of notes saved; the label does not include the month.
                xPrgLbl.Text = CNT_ & " Number of CDN " & IIf(IsAmend = True, "Amendment", "") & " record saved successfully ..."
                xPrgBar.Value = 0
                xPrgBar.Update()
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
        Return CNT_
    End Function
    ''' <summary>
    ''' Maps GSTR inv_typ codes to the labels stored in GSTPAY, ignoring case and surrounding
    ''' spaces; for example, " de" becomes Deemed Exports. Unknown codes are returned unchanged. A
    ''' Nothing argument throws inside the Try, so the empty string is returned. With no declared
    ''' return type, the result is an Object.
    ''' </summary>
    Public Function GetInvTypeSave(ByVal invtypestr As String)
        Dim invtype As String = ""
        Try
            Select Case invtypestr.ToUpper.Trim
                Case "R"
                    invtype = "Regular"
                Case "DE"
                    invtype = "Deemed Exports"
                Case "SEWP"
                    invtype = "SEZ Supplies With Payment"
                Case "SEWOP"
                    invtype = "SEZ Supplies Without Payment"
                Case "CBW"
                    invtype = "Sale from Bonded WH"
                Case Else
                    invtype = invtypestr
            End Select
        Catch ex As Exception

        End Try
        Return invtype
    End Function
    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal; for example, A'B
    ''' becomes A''B. Convert.ToString turns Nothing into an empty string, so missing JSON values
    ''' are written as ''.
    ''' </summary>
    Private Function SqlStr(ByVal Value As Object) As String
        Return Convert.ToString(Value).Replace("'", "''")
    End Function
    ''' <summary>
    ''' Imports one kind of entry, named by xTITLE, into GSTR2BMAST as one row per entry with no
    ''' item table. The whole file is a single JSON object. Each entry is first copied into a string
    ''' array whose slot numbers depend on the title, and then one UPDATE is built from those slots.
    ''' Records are read and saved in the IMPG, IMPGSEZ and IMPSEZ branch. Returns the count as an
    ''' Object.
    ''' </summary>
    Public Function SaveGSTR2A_Other(ByVal RptLogFile As String, ByVal CMonth As Integer, ByVal xTITLE As String, Optional ByVal xDelFlag As Boolean = True, Optional ByVal IsAmend As Boolean = False, Optional ByRef xPrgBar As ProgressBar = Nothing, Optional ByRef xPrgLbl As Label = Nothing, Optional ByRef xLblCnt As Label = Nothing) As Object
        Dim CNT_ As Integer = 0

        Dim SUPPSTATE As String = ""
        Try
            Dim I As Integer = 0
            Dim iTABID As Integer = 0
            Dim Qry As String = ""
            Dim PartyStcd As String = ""

            ' These are the default slot positions. Each title branch below renumbers them from
            ' zero in its own order, so a default only matters for a slot that the branch leaves
            ' unset.
            Dim xSRNO As Integer = 0
            Dim xSGSTIN As Integer = 1
            Dim xTDNAME As Integer = 2
            Dim xBENUM As Integer = 3
            Dim xBEDT As Integer = 4
            Dim xDOCTYP As Integer = 5
            Dim xINVVAL As Integer = 6

            Dim xPOS As Integer = 7
            Dim xREVCHRG As Integer = 8
            Dim xDIFFPER As Integer = 9
            Dim xTXVAL As Integer = 10
            Dim xIGST As Integer = 11
            Dim xCGST As Integer = 12
            Dim xSGST As Integer = 13
            Dim xCESS As Integer = 14

            Dim xFILERETPERID As Integer = 15
            Dim xFILERETDT As Integer = 16
            Dim xISITC As Integer = 17
            Dim xRSN As Integer = 18
            Dim xNA As Integer = 19
            Dim xAMD As Integer = 20
            Dim xDOCTYPE As Integer = 21


            Dim xOBENUM As Integer = 22
            Dim xOBEDT As Integer = 23
            Dim xREFDT As Integer = 24
            Dim xPORTCD As Integer = 25


            Dim xCHKSUM As Integer = 26

            Dim xINOUTTYPE As Integer = 27
            Dim xTITLECOL As Integer = 28
            Dim xMAXROW As Integer = 28

            Dim xTable1 As String = "GSTR2BMAST"

            Dim RESPONSESTR As String = ""
            Dim RESPONSE As Object = Nothing

            Try
                If My.Computer.FileSystem.FileExists(RptLogFile) Then
                    RESPONSESTR = My.Computer.FileSystem.ReadAllText(RptLogFile)
                    ' No tagged sections here: the entire text is parsed at once. A message key
                    ' returns 0.
                    RESPONSE = MyJson.GetFirstObject(RESPONSESTR)
                    If IsNothing(RESPONSE("message")) = False Then Return 0
                Else
                    MsgBox("Data file not exit !")
                    Return 0
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical)
                Return 0
            End Try

            ' Only the master table is cleaned, which is why the detail table and key names are
            ' empty. Rows inserted below carry GSTFLAG 1 and LBLTITLE xTITLE, matching this
            ' filter.
            If xDelFlag Then DeleteSalePur4Month(CMonth, xTable1, "", "", "LBLTITLE='" & xTITLE & "' AND " & IIf(IsAmend = True, "ISAMEND=1", "ISAMEND<>1") & " And GSTFLAG = 1", False, False)

            Dim ITEM As ArrayList = Nothing
            Dim PARTYARR() As String = Nothing

            Try
                I = 0
                ' ISD layout: with IsAmend, three extra slots come first and every later slot
                ' shifts up by three.
                If xTITLE = "ISD" Or xTITLE = "ISDA" Then
                    If IsAmend = True Then
                        xTITLECOL = I : I += 1
                        xCHKSUM = I : I += 1
                        xINOUTTYPE = I : I += 1
                    End If
                    xSGSTIN = I : I += 1
                    xTDNAME = I : I += 1
                    xDOCTYPE = I : I += 1
                    xBENUM = I : I += 1
                    xBEDT = I : I += 1
                    xOBENUM = I : I += 1
                    xOBEDT = I : I += 1
                    xIGST = I : I += 1
                    xCGST = I : I += 1
                    xSGST = I : I += 1
                    xCESS = I : I += 1
                    xFILERETPERID = I : I += 1
                    xFILERETDT = I : I += 1
                    xISITC = I : I += 1
                ElseIf xTITLE = "IMPG" Or xTITLE = "IMPGSEZ" Or xTITLE = "IMPSEZ" Then
                    xREFDT = I : I += 1
                    xPORTCD = I : I += 1
                    xBENUM = I : I += 1
                    xBEDT = I : I += 1
                    xTXVAL = I : I += 1
                    xIGST = I : I += 1
                    xCESS = I : I += 1
                    xAMD = I : I += 1


                    ' IMPG reads the impg array, while both IMPGSEZ and IMPSEZ read impgsez. Both
                    ' paths put SGSTIN and TDNAME in slots 8 and 9.
                    If xTITLE = "IMPG" Then
                        ITEM = RESPONSE("impg")
                        xSGSTIN = I : I += 1
                        xTDNAME = I : I += 1
                    Else
                        ITEM = RESPONSE("impgsez")
                        xSGSTIN = I : I += 1
                        xTDNAME = I : I += 1
                    End If

                    xCHKSUM = I : I += 1
                    xINOUTTYPE = I : I += 1
                    xTITLECOL = I : I += 1
                    xDOCTYPE = I : I += 1
                    xOBENUM = I : I += 1
                    xOBEDT = I : I += 1

                    xDOCTYP = I : I += 1
                    xPOS = I : I += 1
                    xREVCHRG = I : I += 1
                    xDIFFPER = I : I += 1
                    xINVVAL = I : I += 1
                    xTXVAL = I : I += 1

                    xCGST = I : I += 1
                    xSGST = I : I += 1

                    xRSN = I : I += 1
                    xNA = I : I += 1
                    xFILERETPERID = I : I += 1
                    xFILERETDT = I : I += 1
                    xISITC = I : I += 1

                    xLblCnt.Text = ""
                    xLblCnt.Update()
                    xPrgBar.Maximum = ITEM.Count
                    xPrgBar.Visible = True
                    xPrgLbl.Visible = True

                    For II = 0 To ITEM.Count - 1

                        ' The counter shows the zero-based index, so the first entry reads 0/n
                        ' while the label below shows 1.
                        xLblCnt.Text = II & "/" & ITEM.Count
                        xLblCnt.Update()

                        Try
                            xPrgLbl.Text = xTITLE & ":  TOTAL ENTRY (" & II + 1 & "/" & ITEM.Count & ")"
                            xPrgLbl.Update()
                        Catch ex As Exception
                        End Try
                        ' 29 slots, indices 0 to 28, are prefilled through afill with an empty
                        ' string before the JSON values are copied in.
                        Dim xFields(28) As String
                        afill(xFields, "", 0)

                        ' Raised before any database work, so the count includes entries whose
                        ' save fails.
                        CNT_ += 1
                        Try
                            Try
                                ' Only IMPGSEZ copies the supplier GSTIN and trade name. For IMPG
                                ' and IMPSEZ those slots keep their prefill when GetPartyDet is
                                ' called.
                                If xTITLE = "IMPGSEZ" Then
                                    xFields(xSGSTIN) = ITEM(II)("sgstin")
                                    xFields(xTDNAME) = ITEM(II)("tdname")
                                    Try
                                        PartyStcd = Mid(xFields(xSGSTIN).ToString.Trim, 1, 2)
                                    Catch ex As Exception
                                    End Try

                                End If
                            Catch ex As Exception
                            End Try
                        Catch ex As Exception
                        End Try


                        ' A missing bedt or refdt makes ToString throw outside the per-entry Try.
                        ' That ends the whole loop through the outer handler.
                        xFields(xBENUM) = ITEM(II)("benum")
                        xFields(xBEDT) = ITEM(II)("bedt").ToString.Trim.Replace("-", "/")
                        xFields(xREFDT) = ITEM(II)("refdt").ToString.Trim.Replace("-", "/")
                        xFields(xPORTCD) = ITEM(II)("portcd")
                        xFields(xTXVAL) = ITEM(II)("txval")
                        xFields(xIGST) = ITEM(II)("iamt")
                        xFields(xCESS) = ITEM(II)("csamt")
                        xFields(xAMD) = ITEM(II)("amd")

                        Try
                            Try
                                ' SUPPSTATE starts as the assessee's state. An empty POS slot
                                ' switches it to the state from the GSTIN prefix, but only when a
                                ' GSTIN is present.
                                SUPPSTATE = AssState
                                If xFields(xPOS).ToString.Trim = "" Then
                                    If xFields(xSGSTIN).ToString.Trim <> "" Then
                                        SUPPSTATE = GetStateName(Mid(xFields(xSGSTIN).ToString.Trim, 1, 2))
                                        Try
                                            PartyStcd = Mid(xFields(xSGSTIN).ToString.Trim, 1, 2)
                                        Catch ex As Exception
                                        End Try

                                    End If
                                Else
                                    If xFields(xPOS).ToString.Trim.Length > 2 Then
                                        ' A POS longer than two characters is read as
                                        ' code-dash-name: the text after the first dash is mapped
                                        ' to a code and back, so the stored name matches the state
                                        ' table. A two-character POS is treated as a code.
                                        If xFields(xPOS).ToString.Trim.IndexOf("-") >= 0 Then SUPPSTATE = xFields(xPOS).ToString.Trim.Split("-"c)(1)
                                        Dim STATECODE As String = GetStateCode(SUPPSTATE)
                                        SUPPSTATE = GetStateName(STATECODE)
                                    Else
                                        SUPPSTATE = GetStateName(xFields(xPOS).ToString.Trim)
                                    End If
                                End If
                            Catch ex As Exception
                            End Try

                            PARTYARR = GetPartyDet("SUPPLIER", xFields(xSGSTIN), xFields(xTDNAME), SUPPSTATE, "")

                            iTABID = GetNextId(StructM.Con, xTable1, "TabId")
                            ' Inserted with ASSFLAG 0 and GSTFLAG 1, so a later import of the same
                            ' title and month deletes it.
                            DBQuery(StructM.Con, "INSERT INTO " & xTable1 & " (TABID,ASSID,ASSFLAG,GSTFLAG) VALUES(" & iTABID & "," & AssId & ",0,1)", True)
                            DBQuery(StructM.Con, "UPDATE " & xTable1 & " SET FINYEAR=" & CurrYear & " WHERE Tabid = " & iTABID, False)
                            DBQuery(StructM.Con, "UPDATE " & xTable1 & " SET FINYEARSTR='" & CurrYear & "-" & Mid(CurrYear + 1, 3, 2) & "' WHERE TABID=" & iTABID, False)

                            Qry = "UPDATE " & xTable1 & " SET "

                            ' Several spellings of the document type map to one BILLTYPE label.
                            ' Any value that matches no case, including an empty slot, is saved as
                            ' Regular.
                            Select Case xFields(xDOCTYP)
                                Case "REGISTERED PERSON", "REGULAR", "REGULER", "R", "Regular (Other than SEZ supplies and Deemed exports)", "R- Regular (Other than SEZ supplies and Deemed exports)"
                                    Qry += "LBLTITLE='" & xTITLE & "',BILLTYPE='Regular',"
                                Case "SEZ SUPPLIES WITH PAYMENT", "SEZWP", "SEZWP- SEZ supplies with payment of tax", "SEZ supplies with payment of tax"
                                    Qry += "LBLTITLE='" & xTITLE & "',BILLTYPE='SEZ Supplies With Payment',"
                                Case "SEZ SUPPLIES WITHOUT PAYMENT", "SEZWOP", "SEZWOP- SEZ supplies with out payment of ta", "SEZ supplies with out payment of ta"
                                    Qry += "LBLTITLE='" & xTITLE & "',BILLTYPE='SEZ Supplies Without Payment',"
                                Case "DEEMED EXPORT", "DEEMED EXP", "DE", "DE- Deemed export", "Deemed export"
                                    Qry += "LBLTITLE='" & xTITLE & "',BILLTYPE='Deemed Export',"
                                Case "SALE FROM BONDED WH", "CBW", "CBW - Intra-State Supplies attracting IGST", "Intra-State Supplies attracting IGST"
                                    Qry += "LBLTITLE='" & xTITLE & "BILLTYPE='Intra-State Supplies attracting IGST',"
                                Case Else
                                    Qry += "LBLTITLE='" & xTITLE & "',BILLTYPE='Regular',"
                            End Select

                            ' BILLDATE, BILLDATESTR and CMONTH are written only when a bill date
                            ' is present.
                            If xFields(xBEDT) <> "" Then
                                Qry += "BILLDATE=" & SetDateInSaveFormat(xFields(xBEDT)) & ","
                                Qry += "BILLDATESTR = '" & SqlStr(xFields(xBEDT)) & "',"
                                Qry += "CMONTH=" & CMonth & ",CMONTHSTR='" & GetMonthName(CMonth, "", False, 0) & "',"
                            End If

                            Try
                                ' C or CN, D or DN, and I, or the full words in any case, pick the
                                ' note type. Anything else stores an empty CDTYPE.
                                If xFields(xDOCTYPE) = "C" Or xFields(xDOCTYPE) = "CN" Or xFields(xDOCTYPE).ToUpper = "CREDIT NOTE".ToUpper Then
                                    Qry += "CDTYPE='Credit Note',"
                                ElseIf xFields(xDOCTYPE) = "D" Or xFields(xDOCTYPE) = "DN" Or xFields(xDOCTYPE).ToUpper = "DEBIT NOTE".ToUpper Then
                                    Qry += "CDTYPE='Debit Note',"
                                ElseIf xFields(xDOCTYPE) = "I" Or xFields(xDOCTYPE).ToUpper = "INVOICE".ToUpper Then
                                    Qry += "CDTYPE='Invoice',"
                                Else
                                    Qry += "CDTYPE='',"
                                End If
                            Catch ex As Exception
                                Qry += "CDTYPE='',"
                            End Try

                            Qry += "BILLNO='" & SqlStr(xFields(xBENUM)) & "',"
                            Qry += "PARTYID = " & PARTYARR(0) & ",PGSTIN = '" & SqlStr(PARTYARR(1)) & "',"
                            Qry += "PSTATE = '" & SqlStr(PARTYARR(3)) & "',PSTATECODE = " & Val(PARTYARR(4)) & ","
                            Qry += "PNAME = '" & PARTYARR(2).Replace("'", "''") & "',"
                            Qry += "SUPPLYTYPE='" & IIf(SUPPSTATE.ToUpper = AssState.ToUpper, "S", "I") & "',POS='" & SqlStr(SUPPSTATE) & "',"
                            Qry += "ISREVCHARGE = " & IIf(xFields(xREVCHRG).ToUpper = "YES".ToUpper Or xFields(xREVCHRG).ToUpper = "Y".ToUpper, 1, 0) & ","
                            Qry += "REVCHARGE = '" & IIf(xFields(xREVCHRG).ToUpper = "YES".ToUpper Or xFields(xREVCHRG).ToUpper = "Y".ToUpper, "Yes", "No") & "',"
                            ' Numeric slots go through Val and are rounded to 2 places, so an
                            ' empty slot is written as 0.
                            Qry += "GSTRATE = " & GetRoundedVal(Val(xFields(xDIFFPER)), 2, RoundType.Normal) & ","
                            Qry += "TOTALVAL = " & GetRoundedVal(Val(xFields(xINVVAL)), 2, RoundType.Normal) & ",NETVAL = " & GetRoundedVal(Val(xFields(xTXVAL)), 2, RoundType.Normal) & ","
                            Qry += "TOTALIGST = " & GetRoundedVal(Val(xFields(xIGST)), 2, RoundType.Normal) & ",TOTALCGST = " & GetRoundedVal(Val(xFields(xCGST)), 2, RoundType.Normal) & ","
                            Qry += "TOTALSGST = " & GetRoundedVal(Val(xFields(xSGST)), 2, RoundType.Normal) & ",TOTALCESS = " & GetRoundedVal(Val(xFields(xCESS)), 2, RoundType.Normal) & ","
                            Qry += "REASON = '" & SqlStr(xFields(xRSN)) & "',ISAMEND=0,DIFFRATE=" & Val(xFields(xNA)) & ","
                            Dim RefBillID As Integer = 0
                            ' Links the entry to the purchase invoice in IMPUINVMAST that has the
                            ' same bill number and supplier GSTIN.
                            RefBillID = GetValue(StructM.Con, " SELECT TABID FROM IMPUINVMAST WHERE " _
                                                                        & "INVNO='" & SqlStr(xFields(xBENUM)) & "' " _
                                                                        & "AND PGSTIN='" & SqlStr(xFields(xSGSTIN)) & "' ", True)
                            Qry += "REFBILLID=" & RefBillID & ","
                            Qry += "FILERETURNDT=" & SetDateInSaveFormat(xFields(xFILERETDT)) & ",FILERETURNDTSTR = '" & SqlStr(xFields(xFILERETDT)) & "',"
                            ' Quotes in the return period are replaced with dashes rather than
                            ' doubled.
                            Qry += "FILERETURNPERIOD = '" & xFields(xFILERETPERID).Replace("'", "-") & "',"
                            Qry += "ISITC = '" & IIf(xFields(xISITC).ToUpper = "YES" Or xFields(xISITC).ToUpper = "Y", "Yes", "No") & "',"
                            ' The tax-availed columns copy the IGST, CGST, SGST and cess amounts
                            ' only when ISITC is Yes or Y; otherwise all four are 0.
                            If xFields(xISITC).ToUpper = "YES" Or xFields(xISITC).ToUpper = "Y" Then
                                Qry += "TAIGST = " & GetRoundedVal(Val(xFields(xIGST)), 2, RoundType.Normal) & ",TACGST = " & GetRoundedVal(Val(xFields(xCGST)), 2, RoundType.Normal) & ","
                                Qry += "TASGST = " & GetRoundedVal(Val(xFields(xSGST)), 2, RoundType.Normal) & ",TACESS = " & GetRoundedVal(Val(xFields(xCESS)), 2, RoundType.Normal) & ","
                            Else
                                Qry += "TAIGST = 0 ,TACGST = 0,TASGST = 0,TACESS = 0,"
                            End If

                            ' CFS is N when a return filing date is present and Y when it is
                            ' empty.
                            If xFields(xFILERETDT) <> "" Then
                                Qry += "CFS = 'N',"
                            Else
                                Qry += "CFS = 'Y',"
                            End If

                            ' INVMONTH comes from the bill date, and ICEDATE and ICEDATESTR below
                            ' come from refdt.
                            Qry += "INVMONTH = " & GetMon(xFields(xBEDT), False) & ","
                            Qry += "OISDNO='" & SqlStr(xFields(xOBENUM)) & "',"
                            Qry += "OISDDATE=" & SetDateInSaveFormat(xFields(xOBEDT)) & ","
                            Qry += "OISDDATESTR = '" & SqlStr(xFields(xOBEDT)) & "',"
                            Qry += "ICEDATE=" & SetDateInSaveFormat(xFields(xREFDT)) & ","
                            Qry += "ICEDATESTR = '" & SqlStr(xFields(xREFDT)) & "',"


                            Qry += "PORTCODE='" & SqlStr(xFields(xPORTCD)) & "'"

                            Qry += " WHERE Tabid=" & iTABID

                            DBQuery(StructM.Con, Qry, True)
                        Catch ex As Exception
                        End Try
                    Next
                End If

            Catch ex As Exception
                MsgBox(Err.Description)
            End Try

            Try
                xLblCnt.Text = ""
                xLblCnt.Update()
                ' Reports how many entries of this title were read.
                xPrgLbl.Text = CNT_ & " Number of " & xTITLE & " record saved successfully ..."
                xPrgBar.Value = 0
                xPrgBar.Update()
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
        ' Returns the number of entries read, which can exceed the number of rows actually saved.
        Return CNT_
    End Function
End Module
