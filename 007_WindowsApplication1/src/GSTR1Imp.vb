' Imports B2B invoice data, or B2B amendments when IsAmend is set, from a GSTR-1 JSON file into
' the SAINVMAST master table and the SAINVDATA item table. The JSON is read and parsed once, then
' walked in three levels: each party entry under data.b2b or data.b2ba, each invoice in that
' party's "inv" list, and each item in that invoice's "itms" list. Each invoice first gets a bare
' master row; a run of separate UPDATE statements then fills its columns, each in its own Try, so
' one failed field does not stop the rest. Item rows are linked to the master row through
' INVOICEID, and their sums are written back to the master row at the end.
Imports myGTOOL.MDBTool
Imports myGTOOL.DateTool
Imports myGTOOL.NumTool

Partial Module GSTR1Imp

    ''' <summary>
    ''' Returns how many invoice master rows were inserted, or 0 when the file is missing. CMonth is
    ''' the return month stamped on every row. xDelFlag first removes earlier B2B imports for that
    ''' month. PartyJsonStr is passed to GetGSTR1PartyName to resolve party names. xPrgBar and
    ''' xLblCnt are used outside any Try and any Nothing check, so callers must pass them; xPrgLbl
    ''' and xpgbar1 are only touched inside Try blocks.
    ''' </summary>
    Public Function SaveGSTR1_B2B(ByVal RptLogFile As String, ByVal CMonth As Integer,
    Optional xDelFlag As Boolean = False,
    Optional IsAmend As Boolean = False,
    Optional ByRef xPrgBar As ProgressBar = Nothing, Optional ByRef xPrgLbl As Label = Nothing, Optional ByRef xLblCnt As Label = Nothing,
    Optional PartyJsonStr As String = "", Optional ByRef xpgbar1 As ProgressBar = Nothing) As Integer
        ' One-time schema step, keyed on a marker file in ASSUPDTPATH. It adds the e-invoice
        ' columns and replaces their NULLs with '' or 0, and the later IRN updates depend on those
        ' columns. Once the marker text is written, later calls skip the block.
        If My.Computer.FileSystem.FileExists(ASSUPDTPATH & "\EINVOICE22_1.txt") = False Then
            ' The ALTER must come before the four UPDATEs, because they fill the NULLs that the
            ' new columns hold on existing rows.
            Call DBQuery(StructM.Con, "ALTER TABLE SAINVMAST ADD COLUMN EIRN TEXT,EIRNDATE NUMBER,EIRNDTD TEXT,ESRCTY TEXT", False)
            Call DBQuery(StructM.Con, "UPDATE SAINVMAST SET EIRN='' WHERE isnull(EIRN)", False)
            Call DBQuery(StructM.Con, "UPDATE SAINVMAST SET EIRNDATE=0 WHERE isnull(EIRNDATE)", False)
            Call DBQuery(StructM.Con, "UPDATE SAINVMAST SET EIRNDTD='' WHERE isnull(EIRNDTD)", False)
            Call DBQuery(StructM.Con, "UPDATE SAINVMAST SET ESRCTY='' WHERE isnull(ESRCTY)", False)

            My.Computer.FileSystem.WriteAllText(ASSUPDTPATH & "\EINVOICE22_1.txt", "EINVOICE Created Done Successfully", True)
        End If

        '---------------------------------------------------------------------
        Dim a_records As ArrayList
        ' Working variables are declared once for the whole import, so the per-invoice ones are
        ' cleared by hand at the top of each invoice loop pass.
        Dim MstTabName As String = ""
        Dim dtlTabName As String = ""
        Dim idtstr As String = ""
        Dim oIdtStr As String = ""
        Dim extract_id As String = ""
        Dim pos As String = ""
        Dim rChrg As String = ""
        '---------------------------------------------------------------------
        Dim MstTabId As Integer = 0
        Dim dtlTabId As Integer = 0
        '---------------------------------------------------------------------
        Dim ImpCounter As Integer = 0
        '---------------------------------------------------------------------
        Dim goods_val As Double = 0
        ' Running per-invoice sums of item values: igst, sgst, cgst and cess amounts, and gst_val2
        ' as the sum of each item's full value including tax.
        Dim gst_igst2 As Double
        Dim gst_sgst2 As Double
        Dim gst_cgst2 As Double
        Dim gst_cess2 As Double
        Dim gst_val2 As Double
        ' Per-item cess rate, worked out as the cess amount over the taxable value, in percent.
        Dim singleTxpr As Double
        '---------------------------------------------------------------------
        '---------------------------------------------------------------------
        Dim TotItemTxval As Double = 0
        Dim TotInvVal As Double = 0
        Dim invGstVal As Double = 0
        '---------------------------------------------------------------------
        Dim irate As Double = 0
        Dim srate As Double = 0
        Dim ceRate As Double = 0
        Dim trate As Double = 0
        '---------------------------------------------------------------------

        Dim rootHash As Hashtable = Nothing
        Dim invHash As Hashtable = Nothing
        Dim ItemHash As Hashtable = Nothing
        Dim ItemDetHash As Hashtable = Nothing
        Dim ItmHash As Hashtable = Nothing

        Dim invArr As ArrayList = Nothing
        Dim itmArr As ArrayList = Nothing

        ' FMonth is the month number that GetMon derives from the invoice date; it is stored as
        ' INVMONTH.
        Dim FMonth As Integer = 0
        Dim rootHash1 As Hashtable = Nothing
        Dim PartyName As String = ""
        Try
            ' A missing file ends the call at once with 0, before any progress control is touched.
            If My.Computer.FileSystem.FileExists(RptLogFile) = False Then
                MsgBox("GSTR1 B2B file not found !", MsgBoxStyle.Information)
                Return 0
            End If

            Dim jsonStr As String = My.Computer.FileSystem.ReadAllText(RptLogFile)
            ' Parse errors are swallowed, so rootHash1 stays Nothing, no records are found and the
            ' function returns 0 after only resetting the progress controls.
            Try
                rootHash1 = MyJson.parseValue(jsonStr, 0)
            Catch
            End Try
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try

        ' The main bar counts party entries, not invoices; it is stepped once per party inside the
        ' loop.
        xPrgBar.Value = 0
        xPrgBar.Step = 1
        xPrgBar.Visible = True

        xLblCnt.Visible = True

        Try
            ' The IIf picks the "b2ba" list for amendments and the "b2b" list otherwise, from
            ' under the top-level "data" key.
            If IsNothing(rootHash1) = False Then a_records = rootHash1("data")(IIf(IsAmend, "b2ba", "b2b"))

            If IsNothing(a_records) = False Then
                xPrgBar.Maximum = a_records.Count
                xPrgBar.Visible = True
                If IsNothing(xPrgLbl) = False Then xPrgLbl.Visible = True

                ' The delete is limited to rows of this month that were not marked ASSFLAG=1 and
                ' that match B2B, INVTYPE '1' and the same amend flag. Rows this import writes get
                ' ASSFLAG=0, so a re-import with xDelFlag replaces them instead of duplicating
                ' them.
                If xDelFlag = True Then
                    Call DeleteSalePur4Month(CMonth, "SAINVMAST", "SAINVDATA", "INVOICEID", "ASSFLAG<>1 AND LBLTITLE='B2B' AND INVTYPE='1' AND ISAMEND=" & IIf(IsAmend, 1, 0), False, False)
                End If

                xLblCnt.Text = ""
                xLblCnt.Update()
                ' Outer loop over party entries; each holds "ctin" and an "inv" list of that
                ' party's invoices.
                For x = 0 To a_records.Count - 1

                    ' DoEvents lets the form repaint and take input between parties during a long
                    ' import.
                    Application.DoEvents()
                    ' Progress updates sit in their own Try blocks, so a missing or failing
                    ' control never stops the data import.
                    Try
                        xPrgBar.PerformStep()
                        xPrgBar.Update()
                    Catch
                    End Try

                    Try
                        xLblCnt.Text = CStr(x + 1) & "/" & a_records.Count
                        xLblCnt.Update()
                    Catch
                    End Try

                    ' Any error not caught further in for this party shows a message and moves on
                    ' to the next party.
                    Try
                        invHash = a_records(x)
                        Try
                            xPrgLbl.Text = "GSTR-1 : DATA SAVING : " & GetMonthName(CMonth, "", False, 0) & " : B2B : " & invHash("ctin").ToString()
                            xPrgLbl.Update()
                        Catch
                        End Try

                        invArr = invHash("inv")

                        '////////////////////////////
                        Dim dState As String = GetStateName(Mid(invHash("ctin").ToString, 1, 2))
                        Dim PartyDetStr As String() = Nothing

                        Dim xPartyName As String = ""
                        ' GetPartyDet returns an array that is used below as party id, GSTIN and
                        ' name at indexes 0, 1 and 2. If either call throws, PartyDetStr stays
                        ' Nothing and the later party update fails inside its own Try, leaving
                        ' those master columns unset.
                        Try
                            xPartyName = GetGSTR1PartyName(PartyJsonStr, invHash("ctin").ToString())
                            PartyDetStr = GetPartyDet("Recepient", invHash("ctin").ToString(), xPartyName, dState, "")
                        Catch
                        End Try

                        ' The second bar tracks invoices within the current party and is reset for
                        ' each party.
                        Try
                            xpgbar1.Maximum = invArr.Count
                            xpgbar1.Value = 1
                            xpgbar1.Update()
                        Catch
                        End Try

                        '///////////////////////////////////////////
                        For itm = 0 To invArr.Count - 1

                            Try
                                xpgbar1.Value = itm + 1
                                xpgbar1.Update()
                            Catch
                            End Try

                            Try
                                ' The sums must be zeroed for each invoice; otherwise item totals
                                ' from the previous invoice would be added into this invoice's
                                ' master row.
                                goods_val = 0

                                gst_igst2 = 0
                                gst_sgst2 = 0
                                gst_cgst2 = 0
                                gst_cess2 = 0
                                gst_val2 = 0
                                invGstVal = 0

                                TotItemTxval = 0
                                TotInvVal = 0

                                ItemHash = invArr(itm)

                                MstTabName = "SAINVMAST"
                                dtlTabName = "SAINVDATA"

                                ' How the place of supply is read. Text longer than two characters
                                ' that contains a hyphen keeps only the piece after the first
                                ' hyphen, so "12-Alpha" becomes "Alpha" and "A-B-C" becomes "B".
                                ' Longer text without a hyphen is trimmed and used as is. A value
                                ' of two characters or fewer goes through GetStateName.
                                Try
                                    If (ItemHash("pos") <> "") Then
                                        If ItemHash("pos").ToString().Length > 2 Then
                                            If ItemHash("pos").IndexOf("-") >= 0 Then
                                                pos = ItemHash("pos").ToString.Split("-")(1)
                                            Else
                                                pos = ItemHash("pos").Trim()
                                            End If
                                        Else
                                            pos = GetStateName(ItemHash("pos"))
                                        End If
                                    Else
                                        ' An invoice with an empty "pos" is skipped before any row
                                        ' is inserted, so it is not counted in ImpCounter.
                                        Continue For
                                    End If
                                Catch
                                End Try

                                Try
                                    ' "YES" or "Y", in any case and with spaces trimmed, marks
                                    ' reverse charge. Anything else, or a missing key, leaves
                                    ' "None", which is stored as CATEGORY.
                                    rChrg = "None"
                                    If ItemHash("rchrg").ToString.ToUpper().Trim() = "YES" Or ItemHash("rchrg").ToString.ToUpper().Trim() = "Y" Then
                                        rChrg = "Reverse charge"
                                    End If
                                Catch
                                End Try

                                Try
                                    If (IsNothing(ItemHash("idt")) = False) Then
                                        ' Hyphens in the JSON date become slashes before the text
                                        ' reaches GetMon here and SetDateInSaveFormat below.
                                        idtstr = ItemHash("idt").ToString.Replace("-", "/")
                                    End If
                                    FMonth = GetMon(idtstr, False)
                                Catch
                                End Try

                                Dim invNo As String = ""
                                Try
                                    invNo = ItemHash("inum").ToString
                                Catch
                                End Try
                                '/////////////////////////////////////////
                                MstTabId = CInt(GetNextId(StructM.Con, MstTabName, "TabId"))
                                extract_id = "INSERT INTO " & MstTabName & " (TABID,ASSID,LBLTITLE) VALUES(" & MstTabId & "," & AssId & ",'B2B')"
                                Call DBQuery(StructM.Con, extract_id, True)

                                Try
                                    Call DBQuery(StructM.Con, "UPDATE " & MstTabName & " SET FINYEAR=" & CurrYear & " WHERE Tabid = " & MstTabId, False)
                                    ' FINYEARSTR is CurrYear, a hyphen, and two digits of
                                    ' CurrYear+1 taken by Mid from position 3, so a four-digit
                                    ' year N gives N followed by the last two digits of N+1.
                                    Call DBQuery(StructM.Con, "UPDATE " & MstTabName & " SET FINYEARSTR='" & CurrYear & "-" & Mid(CStr(CurrYear + 1), 3, 2) & "' WHERE Tabid = " & MstTabId, False)

                                    Call DBQuery(StructM.Con, "UPDATE " & MstTabName & " SET AMREFID=0,NXTYEARAMNDFLAG=0 WHERE Tabid =" & MstTabId, False)

                                    ' Fixed markers for imported rows: CLAIMMONTH -1 and
                                    ' IMPORTFLAG 1, with the amendment references zeroed.
                                    Call DBQuery(StructM.Con, "UPDATE " & MstTabName & " SET CLAIMMONTH=-1 WHERE Tabid = " & MstTabId, False)
                                    Call DBQuery(StructM.Con, "UPDATE " & MstTabName & " SET IMPORTFLAG=1 WHERE Tabid = " & MstTabId, False)
                                Catch
                                End Try

                                ' Counting happens right after the master insert, so an invoice
                                ' counts even if some of its later updates or item inserts fail.
                                ImpCounter += 1
                                '--------------------------------
                                '--------------------------------
                                Try
                                    extract_id = "UPDATE " & MstTabName & " SET "
                                    extract_id = extract_id & "INVTYPE='1',LBLTITLE='B2B',NILRATED=0,EXEMPTED=0,NONGST=0,GST=1,"
                                    ' GSTPAY is whatever GetInvTypeSave returns for the JSON
                                    ' "inv_typ", with single quotes doubled for the SQL literal.
                                    extract_id += "INVLBL='B2B',GSTPAY='" & CStr(GetInvTypeSave(ItemHash("inv_typ"))).Replace("'", "''") & "'"
                                    extract_id = extract_id & " WHERE Tabid=" & MstTabId
                                    Call DBQuery(StructM.Con, extract_id, True)
                                    ' ASSFLAG=0 is what allows the xDelFlag delete to find and
                                    ' remove this row on a later re-import.
                                    Call DBQuery(StructM.Con, "UPDATE " & MstTabName & " SET ASSFLAG=0 WHERE Tabid=" & MstTabId, True)
                                Catch
                                End Try

                                Try
                                    idtstr = ItemHash("idt").ToString.Replace("-", "/")

                                    extract_id = "UPDATE " & MstTabName & " SET "
                                    extract_id = extract_id & "INVDATE=" & SetDateInSaveFormat(idtstr) & ","
                                    extract_id = extract_id & "INVDATESTR = '" & idtstr.Replace("'", "''") & "',"
                                    extract_id = extract_id & "CMONTH=" & CMonth & ","
                                    extract_id = extract_id & "INVNO='" & ItemHash("inum").ToString.Replace("'", "''") & "',ISAMEND=" & IIf(IsAmend, 1, 0) & ","
                                    ' INVTITLE is 'S' when the place of supply equals AssState
                                    ' (ignoring case) and 'I' otherwise. The same test decides the
                                    ' rate split for each item below.
                                    extract_id = extract_id & "INVTITLE='" & IIf(pos.ToUpper() = AssState.ToUpper(), "S", "I") & "',POS='" & pos.Replace("'", "''") & "',"
                                    extract_id = extract_id & "ISGDETAIL=0,"
                                    extract_id = extract_id & "ECOMMNAME='',ECOMMGSTIN='',"
                                    extract_id = extract_id & "BILLNO='',SPORTNO=''"
                                    extract_id = extract_id & " WHERE Tabid=" & MstTabId
                                    Call DBQuery(StructM.Con, extract_id, True)
                                Catch
                                End Try

                                Try
                                    ' CMONTHSTR holds the name of the month being imported, and
                                    ' INVMONTH holds the month taken from the invoice's own date.
                                    Call DBQuery(StructM.Con, "UPDATE " & MstTabName & " SET CMONTHSTR='" & GetMonthName(CMonth, "", False, 0) & "',INVMONTH= " & FMonth & " WHERE Tabid = " & MstTabId, False)
                                Catch
                                End Try
                                ' EIRN is blanked first, so it still ends up '' if the IRN block
                                ' below throws partway, for example when "irn" is present but
                                ' "irngendate" or "srctyp" is missing.
                                extract_id = "UPDATE " & MstTabName & " SET EIRN='' WHERE Tabid=" & MstTabId
                                Call DBQuery(StructM.Con, extract_id, False)
                                Try
                                    If IsNothing(ItemHash("irn")) = False Then
                                        Dim irnNo As String = ItemHash("irn").ToString.Trim()
                                        Dim irnDate As String = ItemHash("irngendate").ToString.Trim()
                                        Dim esrctyp As String = ItemHash("srctyp").ToString.Trim()
                                        extract_id = "UPDATE " & MstTabName & " SET "
                                        extract_id = extract_id & "EIRN='" & irnNo.Replace("'", "''") & "',"
                                        ' The IRN date is stored twice: converted by
                                        ' SetDateInSaveFormat after hyphens become slashes, and as
                                        ' the raw JSON text in EIRNDTD.
                                        extract_id = extract_id & "EIRNDATE=" & SetDateInSaveFormat(irnDate.ToString.Replace("-", "/")) & ","
                                        extract_id = extract_id & "EIRNDTD = '" & irnDate.Replace("'", "''") & "',"
                                        extract_id = extract_id & "ESRCTY='" & esrctyp.Replace("'", "''") & "'"
                                        extract_id = extract_id & " WHERE Tabid=" & MstTabId
                                        Call DBQuery(StructM.Con, extract_id, False)
                                    Else
                                        extract_id = "UPDATE " & MstTabName & " SET EIRN='',EIRNDATE=0,EIRNDTD='',ESRCTY='' WHERE Tabid=" & MstTabId
                                        Call DBQuery(StructM.Con, extract_id, False)
                                    End If
                                Catch
                                End Try
                                Try
                                    ' Amendment rows also record the original invoice's date,
                                    ' number, month and financial year from "oidt" and "oinum".
                                    ' Normal rows leave these columns untouched.
                                    If IsAmend = True Then
                                        oIdtStr = ""
                                        If (IsNothing(ItemHash("oidt")) = False) Then
                                            oIdtStr = ItemHash("oidt").ToString.Replace("-", "/")
                                        End If

                                        extract_id = "UPDATE " & MstTabName & " SET "
                                        extract_id = extract_id & "OINVDATE=" & SetDateInSaveFormat(oIdtStr) & ",OINVDATESTR = '" & oIdtStr.Replace("'", "''") & "',"
                                        extract_id = extract_id & "OINVNO='" & ItemHash("oinum").ToString.Replace("'", "''") & "',OMONTH=" & GetMon(oIdtStr, False)
                                        extract_id = extract_id & " WHERE Tabid=" & MstTabId
                                        Call DBQuery(StructM.Con, extract_id, True)

                                        ' OFINYEARSTR is built from GetFinYear's result the same
                                        ' way FINYEARSTR is built from CurrYear.
                                        Dim OFinYear As Integer = CInt(GetFinYear(oIdtStr))
                                        Call DBQuery(StructM.Con, "UPDATE " & MstTabName & " SET OFINYEAR=" & OFinYear & ",OFINYEARSTR='" & OFinYear & "-" & Mid(CStr(OFinYear + 1), 3, 2) & "' WHERE Tabid=" & MstTabId, False)

                                    End If
                                Catch
                                End Try

                                Try
                                    extract_id = "UPDATE " & MstTabName & " SET "
                                    ' Only a "diff_percent" of exactly 0.65 is kept as DIFFRATE.
                                    ' Any other value, or a missing key that makes the comparison
                                    ' throw, leaves DIFFRATE at 0 or unset.
                                    If ItemHash("diff_percent") = 0.65 Then
                                        extract_id += "DIFFRATE= " & ItemHash("diff_percent")
                                    Else
                                        extract_id += "DIFFRATE= " & 0
                                    End If
                                    extract_id = extract_id & " WHERE Tabid=" & MstTabId
                                    Call DBQuery(StructM.Con, extract_id, False)
                                Catch
                                End Try

                                Try
                                    extract_id = "UPDATE " & MstTabName & " SET "
                                    extract_id = extract_id & "PARTYID = " & PartyDetStr(0) & ",PGSTIN = '" & CStr(PartyDetStr(1)).Replace("'", "''") & "',"
                                    ' PSTATE holds the resolved place of supply text, not the
                                    ' party's registered state. Val turns a non-numeric state code
                                    ' into 0.
                                    extract_id = extract_id & "PSTATE = '" & pos.Replace("'", "''") & "',PSTATECODE = " & Val(GetStateCode(pos)) & ","
                                    extract_id = extract_id & "PNAME = '" & CStr(PartyDetStr(2)).Replace("'", "''") & "',CATEGORY='" & rChrg & "',CNAME = '',"
                                    extract_id = extract_id & "CONSID = 0,CGSTIN = '',"
                                    extract_id = extract_id & "CSTATE = '',CSTATECODE = 0"
                                    extract_id = extract_id & " WHERE Tabid = " & MstTabId
                                    Call DBQuery(StructM.Con, extract_id, True)
                                Catch
                                End Try

                                Try
                                    extract_id = "UPDATE " & MstTabName & " SET "
                                    If IsNothing(ItemHash("rchrg")) = False Then
                                        ' ISREVCHARGE uses the same YES/Y test as CATEGORY, stored
                                        ' as 1 or 0.
                                        extract_id += "ISREVCHARGE = " & IIf(ItemHash("rchrg").ToString.ToUpper().Trim() = "YES" Or ItemHash("rchrg").ToString.ToUpper().Trim() = "Y", 1, 0)
                                    Else
                                        extract_id += "ISREVCHARGE = 0"
                                    End If
                                    extract_id = extract_id & " WHERE Tabid = " & MstTabId
                                    Call DBQuery(StructM.Con, extract_id, True)
                                Catch
                                End Try

                                Try
                                    extract_id = "UPDATE " & MstTabName & " SET "
                                    If IsNothing(ItemHash("chksum")) = False Then
                                        extract_id += "CHECKSUM='" & IIf(ItemHash("chksum") <> "", ItemHash("chksum").ToString.Replace("'", "''"), "") & "'"
                                    Else
                                        extract_id += "CHECKSUM=''"
                                    End If
                                    extract_id = extract_id & " WHERE Tabid = " & MstTabId
                                    Call DBQuery(StructM.Con, extract_id, False)
                                Catch
                                End Try

                                ' Both markers are reset to 'N' for every row, so the block below
                                ' only has to set 'Y'.
                                Call DBQuery(StructM.Con, "UPDATE  " & MstTabName & " SET G1MARKIFF='N', GSTR1IFF='N' WHERE Tabid=" & MstTabId, False)

                                Try
                                    If IsNothing(ItemHash("chksum")) = False Then
                                        ' 'Y' is set only when a checksum is present and the month
                                        ' is one of the first two months of a quarter marked "Q".
                                        ' For CMonth 1 or 2 this needs CurrYear of 2020 or later
                                        ' and AssRetPeriodQ4 = "Q". Months 4/5, 7/8 and 10/11 need
                                        ' a CurrYear after 2020 and the matching Q1, Q2 or Q3
                                        ' setting.
                                        If CurrYear >= 2020 And AssRetPeriodQ4 = "Q" And (CMonth = 1 Or CMonth = 2) Then
                                            Call DBQuery(StructM.Con, "UPDATE " & MstTabName & " SET GSTR1IFF='Y' WHERE Tabid = " & MstTabId, True)
                                        ElseIf CurrYear > 2020 Then
                                            If (AssRetPeriodQ1 = "Q" And (CMonth = 4 Or CMonth = 5)) Or (AssRetPeriodQ2 = "Q" And (CMonth = 7 Or CMonth = 8)) Or (AssRetPeriodQ3 = "Q" And (CMonth = 10 Or CMonth = 11)) Then
                                                Call DBQuery(StructM.Con, "UPDATE " & MstTabName & " SET GSTR1IFF='Y' WHERE Tabid = " & MstTabId, True)
                                            End If
                                        End If
                                    End If
                                Catch
                                End Try

                                Try
                                    ' SAVEFLAG comes from GetSaveAction on the JSON "flag" when it
                                    ' is not empty. When the flag is empty or missing, rows
                                    ' without a checksum default to 'Upload' and rows with one
                                    ' default to ''.
                                    If IsNothing(ItemHash("chksum")) Then
                                        extract_id = "UPDATE " & MstTabName & " SET "
                                        If IsNothing(ItemHash("flag")) = False Then
                                            extract_id += "SAVEFLAG='" & CStr(IIf(ItemHash("flag") <> "", GetSaveAction(ItemHash("flag").ToString), "Upload")).Replace("'", "''") & "'"
                                        Else
                                            extract_id += "SAVEFLAG='Upload'"
                                        End If
                                        extract_id = extract_id & " WHERE Tabid = " & MstTabId
                                        Call DBQuery(StructM.Con, extract_id, True)
                                    Else
                                        extract_id = "UPDATE " & MstTabName & " SET "
                                        If IsNothing(ItemHash("flag")) = False Then
                                            extract_id += "SAVEFLAG='" & CStr(IIf(ItemHash("flag") <> "", GetSaveAction(ItemHash("flag").ToString), "")).Replace("'", "''") & "'"
                                        Else
                                            extract_id += "SAVEFLAG=''"
                                        End If
                                        extract_id = extract_id & " WHERE Tabid = " & MstTabId
                                        Call DBQuery(StructM.Con, extract_id, True)
                                    End If
                                Catch
                                End Try

                                Try
                                    extract_id = "UPDATE " & MstTabName & " SET "
                                    ' CFS is read from the party-level entry, not from the
                                    ' invoice, so every invoice of a party gets the same value;
                                    ' when the key is missing it is ''.
                                    If IsNothing(invHash("cfs")) = False Then
                                        extract_id += "CFS= '" & invHash("cfs").ToString.Trim().Replace("'", "''") & "'"
                                    Else
                                        If IsNothing(ItemHash("chksum")) Then
                                            extract_id += "CFS= ''"
                                        Else
                                            extract_id += "CFS= ''"
                                        End If
                                    End If
                                    extract_id = extract_id & " WHERE Tabid = " & MstTabId
                                    Call DBQuery(StructM.Con, extract_id, False)
                                Catch
                                End Try

                                Try
                                    ' JSONFLAG is 2 when "updby" is "R". Otherwise it is 1 when a
                                    ' checksum is present and 0 when it is not, and it is 0
                                    ' whenever "updby" is missing.
                                    If IsNothing(ItemHash("updby")) = False Then
                                        If ItemHash("updby") = "R" Then
                                            Call DBQuery(StructM.Con, "UPDATE " & MstTabName & " SET JSONFLAG=2 WHERE Tabid = " & MstTabId, False)
                                        Else
                                            If IsNothing(ItemHash("chksum")) Then
                                                Call DBQuery(StructM.Con, "UPDATE " & MstTabName & " SET JSONFLAG=0 WHERE Tabid = " & MstTabId, False)
                                            Else
                                                Call DBQuery(StructM.Con, "UPDATE " & MstTabName & " SET JSONFLAG=1 WHERE Tabid = " & MstTabId, False)
                                            End If
                                        End If
                                    Else
                                        Call DBQuery(StructM.Con, "UPDATE " & MstTabName & " SET JSONFLAG=0 WHERE Tabid = " & MstTabId, False)
                                    End If
                                Catch
                                End Try

                                Try
                                    If IsNothing(ItemHash("cflag")) = False Then
                                        extract_id = "UPDATE " & MstTabName & " SET CFLAG = '" & ItemHash("cflag").ToString.Replace("'", "''") & "' WHERE Tabid = " & MstTabId
                                    Else
                                        extract_id = "UPDATE " & MstTabName & " SET CFLAG = '' WHERE Tabid = " & MstTabId
                                    End If
                                    Call DBQuery(StructM.Con, extract_id, False)
                                Catch
                                End Try

                                Try
                                    extract_id = "UPDATE " & MstTabName & " SET "
                                    ' A missing "updby" is stored as 'S'.
                                    If IsNothing(ItemHash("updby")) = False Then
                                        extract_id += "UPDBY = '" & ItemHash("updby").ToString().Replace("'", "''") & "'"
                                    Else
                                        extract_id += "UPDBY = 'S'"
                                    End If
                                    extract_id = extract_id & " WHERE Tabid = " & MstTabId
                                    Call DBQuery(StructM.Con, extract_id, False)
                                Catch
                                End Try

                                Try
                                    extract_id = "UPDATE " & MstTabName & " SET "
                                    If IsNothing(ItemHash("opd")) = False Then
                                        extract_id += "OPD = '" & ItemHash("opd").ToString().Replace("'", "''") & "'"
                                    Else
                                        extract_id += "OPD = ''"
                                    End If
                                    extract_id = extract_id & " WHERE Tabid = " & MstTabId
                                    Call DBQuery(StructM.Con, extract_id, False)
                                Catch
                                End Try

                                Try
                                    ' BWFLAG is reset to 0 and set to 1 only for an "inv_typ" of
                                    ' "CBW", trimmed and in any case.
                                    Call DBQuery(StructM.Con, "UPDATE " & MstTabName & " SET BWFLAG=0  WHERE Tabid=" & MstTabId, False)
                                    If IsNothing(ItemHash("inv_typ")) = False Then
                                        If ItemHash("inv_typ").ToString.ToUpper().Trim() = "CBW" Then
                                            Call DBQuery(StructM.Con, "UPDATE " & MstTabName & " SET BWFLAG=1  WHERE Tabid=" & MstTabId, False)
                                        End If
                                    End If
                                Catch
                                End Try
                                '//////////////////////////////////////

                                itmArr = ItemHash("itms")


                                ' Inner loop over items. An item with no "itm_det" or no "txval"
                                ' gets no detail row and adds nothing to the sums, but GSCOUNT
                                ' below still counts it.
                                For i As Integer = 0 To itmArr.Count - 1
                                    Try
                                        ItmHash = itmArr(i)
                                        If IsNothing(ItmHash("itm_det")) Then Continue For
                                        ItemDetHash = ItmHash("itm_det")

                                        If ItemDetHash.ContainsKey("txval") = False Then
                                            Continue For
                                        End If

                                        Try
                                            trate = Val(ItemDetHash("rt"))

                                            ' Rate split example: with rt 18, a place of supply
                                            ' equal to AssState gives CRATE 9, SRATE 9 and IRATE
                                            ' 0; any other place gives IRATE 18 and both halves 0.
                                            If (pos.ToUpper() = AssState.ToUpper()) Then
                                                srate = trate / 2
                                                ceRate = trate / 2
                                                irate = 0
                                            Else
                                                irate = trate
                                                srate = 0
                                                ceRate = 0
                                            End If

                                            ' Cess rate example: csamt 12.50 on txval 1000 gives
                                            ' 12.5 × 100 / 1000 = 1.25, stored as CERATE after
                                            ' rounding to 2 places.
                                            singleTxpr = CDbl(GetRoundedVal(GetRoundedVal(ItemDetHash("csamt"), 2) * 100 / GetRoundedVal(ItemDetHash("txval"), 2), 2))

                                            ' Full item value including every tax. Example: txval
                                            ' 1000 + iamt 180 + camt 0 + samt 0 + csamt 12.5 =
                                            ' 1192.5, stored as TGSVAL and added to gst_val2.
                                            invGstVal = Val(ItemDetHash("txval")) + Val(ItemDetHash("iamt")) + Val(ItemDetHash("camt")) + Val(ItemDetHash("samt")) + Val(ItemDetHash("csamt"))

                                        Catch
                                        End Try
                                        ' Each item row gets its own TabId from GetNextId, and
                                        ' INVOICEID ties it to the master row; the delete at the
                                        ' start also uses INVOICEID as the link.
                                        dtlTabId = CInt(GetNextId(StructM.Con, dtlTabName, "TabId"))
                                        Call DBQuery(StructM.Con, "INSERT INTO " & dtlTabName & " (TABID,ASSID,INVOICEID) VALUES(" & dtlTabId & "," & AssId & "," & MstTabId & ")", True)
                                        '//////////
                                        Try
                                            extract_id = "UPDATE " & dtlTabName & " SET "
                                            ' Imported items carry no goods name, code or unit.
                                            ' QTY is 1, so RATE, GSVAL and NETVAL all equal the
                                            ' rounded taxable value.
                                            extract_id += "GSTYPE = 'G',GSID=-1,AUTOCAL=1,"
                                            extract_id += "GSNAME = '',GSCODE = '',"
                                            extract_id += "QTY = 1,UNIT = '',"
                                            extract_id += "RATE = " & GetRoundedVal(Val(ItemDetHash("txval")), 2) & ",GSVAL=" & GetRoundedVal(Val(ItemDetHash("txval")), 2) & ","
                                            extract_id += "NETVAL = " & GetRoundedVal(Val(ItemDetHash("txval")), 2) & ","
                                            extract_id += "GSTRATE=" & trate & ",TGSVAL=" & invGstVal & ","
                                            extract_id += "IRATE = " & irate & ",IAMT = " & GetRoundedVal(Val(ItemDetHash("iamt")), 2) & ","
                                            extract_id += "CRATE = " & srate & ",CAMT = " & GetRoundedVal(Val(ItemDetHash("camt")), 2) & ","
                                            extract_id += "SRATE = " & ceRate & ",SAMT = " & GetRoundedVal(Val(ItemDetHash("samt")), 2) & ","
                                            extract_id += "CERATE = " & singleTxpr & ",CEAMT = " & GetRoundedVal(Val(ItemDetHash("csamt")), 2)

                                            extract_id = extract_id & " WHERE Tabid = " & dtlTabId
                                            Call DBQuery(StructM.Con, extract_id, True)
                                        Catch
                                        End Try
                                        Try
                                            ' ITEMNO takes the JSON "num" when present, and
                                            ' otherwise the 1-based position in the item list.
                                            If (IsNothing(ItmHash("num")) = False) Then
                                                extract_id = "UPDATE " & dtlTabName & " SET ITEMNO='" & CStr(ItmHash("num")).Replace("'", "''") & "' WHERE Tabid = " & dtlTabId
                                            Else
                                                extract_id = "UPDATE " & dtlTabName & " SET ITEMNO='" & (i + 1) & "' WHERE Tabid = " & dtlTabId
                                            End If
                                            Call DBQuery(StructM.Con, extract_id, False)
                                        Catch
                                        End Try

                                        ' Item sums are added only after the detail row is
                                        ' written, and from unrounded Val values, so master totals
                                        ' can differ from summed rounded item columns in the last
                                        ' decimal place.
                                        goods_val += Val(ItemDetHash("txval"))
                                        gst_igst2 += Val(ItemDetHash("iamt"))
                                        gst_cgst2 += Val(ItemDetHash("camt"))
                                        gst_sgst2 += Val(ItemDetHash("samt"))
                                        gst_cess2 += Val(ItemDetHash("csamt"))
                                        gst_val2 += invGstVal

                                    Catch
                                    End Try
                                Next

                                ' If "val" is missing or not numeric, CDbl throws here, outside
                                ' any inner Try. The invoice-level Catch then ends this invoice
                                ' with its totals unwritten, while the master and item rows
                                ' already written remain.
                                TotInvVal = CDbl(ItemHash("val"))
                                ' Example: a "val" of 1193 with items summing to 1192.5 gives a
                                ' TotItemTxval of 0.5, stored as TADDVAL.
                                TotItemTxval = TotInvVal - gst_val2
                                '----------------------Inv table updateing
                                Try
                                    extract_id = "UPDATE " & MstTabName & " SET "
                                    extract_id = extract_id & "GSCOUNT = " & itmArr.Count & ","
                                    extract_id = extract_id & "GOODSVAL = " & goods_val & ","
                                    ' NETVAL is set to the summed taxable value, the same as
                                    ' GOODSVAL, while TOTALVAL and INVTOTALVAL take the JSON
                                    ' invoice value.
                                    extract_id = extract_id & "NETVAL = " & goods_val & ","
                                    extract_id = extract_id & "TOTALSGST = " & gst_sgst2 & ","
                                    extract_id = extract_id & "TOTALCGST = " & gst_cgst2 & ","
                                    extract_id = extract_id & "TOTALIGST = " & gst_igst2 & ","
                                    extract_id = extract_id & "TOTALCESS = " & gst_cess2 & ","
                                    extract_id = extract_id & "TOTALVAL = " & TotInvVal & ","
                                    extract_id = extract_id & "INVTOTALVAL = " & TotInvVal
                                    extract_id = extract_id & " WHERE Tabid = " & MstTabId
                                    Call DBQuery(StructM.Con, extract_id, True)
                                Catch
                                End Try

                                ' This runs after the totals update above, so the rounded TOTALVAL
                                ' and INVTOTALVAL are the values that remain, along with TADDVAL.
                                Try
                                    extract_id = "UPDATE " & MstTabName & " SET "
                                    extract_id = extract_id & "TOTALVAL=" & GetRoundedVal(TotInvVal, 2) & ",INVTOTALVAL=" & GetRoundedVal(TotInvVal, 2) & ",TADDVAL=" & GetRoundedVal(TotItemTxval, 2)
                                    extract_id = extract_id & " WHERE Tabid=" & MstTabId
                                    Call DBQuery(StructM.Con, extract_id, True)
                                Catch
                                End Try

                                '-------------------------------------------------------------------

                            Catch
                            End Try
                        Next

                    Catch ex As Exception
                        MsgBox(Err.Description, MsgBoxStyle.Information)
                    End Try
                Next
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

        Try
            ' The counter label is cleared and hidden, and the status label shows how many
            ' invoices were saved, with "Amendment" added when IsAmend is set.
            xLblCnt.Text = ""
            xLblCnt.Update()
            xLblCnt.Visible = False
            xPrgLbl.Text = "GSTR-1 : DATA SAVING : " & GetMonthName(CMonth, "", False, 0) & " : " & ImpCounter & " Number of B2B " & IIf(IsAmend, "Amendment", "") & " record saved successfully ..."
            ' Both bars are reset to 0 inside a Try, so a missing xpgbar1 does not stop the
            ' function from returning the count.
            xPrgBar.Value = 0
            xPrgBar.Update()
            '/////////////////////////
            xpgbar1.Value = 0
            xpgbar1.Update()
        Catch
        End Try
        ' ImpCounter counts master rows inserted across all parties, including invoices whose
        ' later updates failed.
        Return ImpCounter
    End Function


End Module
