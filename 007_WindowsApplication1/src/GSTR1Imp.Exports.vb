' Reads a GSTR-1 JSON file and copies its export invoices into the SAINVMAST header table, with
' their items in the SAINVDATA detail table. The file is parsed once into nested Hashtable and
' ArrayList values. It is then walked on three levels: entries under data.exp (or data.expa for
' amendments), invoices in each entry's inv list, and items in each invoice's itms list. Each
' invoice first gets a bare header row with a new TabId, and a chain of separate UPDATE statements
' then fills its columns, so a failure in one group leaves the others written. Items are inserted
' against that TabId, and their sums are written back to the header at the end.
Imports WindowsApplication1.GSTOLModule
Imports myGTOOL
Imports System.Data.OleDb
Imports System.IO
Imports Newtonsoft.Json
Partial Module GSTR1Imp
    ''' <summary>
    ''' Returns the number of invoice header rows inserted, or 0 when the file is missing or its
    ''' text cannot be parsed. CMonth is stored on every header as the return month. xDelFlag clears
    ''' earlier rows for that month before importing. IsAmend switches both the JSON section that is
    ''' read and the ISAMEND and original-invoice columns that are written. The three progress
    ''' controls are used without a Nothing check, so callers pass all of them.
    ''' </summary>
    Public Function SaveGSTR1_EXP(ByVal RptLogFile As String, ByVal CMonth As Integer, Optional ByVal xDelFlag As Boolean = True, Optional ByVal IsAmend As Boolean = False, Optional ByRef xPrgBar As ProgressBar = Nothing, Optional ByRef xPrgLbl As Label = Nothing, Optional ByRef xLblCnt As Label = Nothing) As Integer
        ' Holds the entries of the exp or expa section; each entry is a Hashtable with its own inv
        ' list and exp_typ.
        Dim tInv As ArrayList
        Dim qryStr As String = ""
        Dim ConMain As String = ""
        Dim ConList As String = ""
        Dim [cDate] As String = ""
        Dim invDate As String = ""
        Dim OIdtStr As String = ""
        Dim CatStr As String = ""
        Dim TabId As Integer = 0
        Dim TabId1 As Integer = 0
        Dim ImpCount As Integer = 0
        ' These are per-invoice accumulators: GTAxval sums taxable values, GTSAmt sums IGST,
        ' GTCeAmt sums cess and GTAmt sums each item's TAmt. TSAmt and GTCAmt are only ever reset,
        ' so the header's SGST and CGST totals are written as 0.
        Dim GTAxval As Double = 0
        Dim GTSAmt As Double = 0
        Dim TSAmt As Double = 0
        Dim GTCAmt As Double = 0
        Dim GTCeAmt As Double = 0
        Dim TAmt As Double = 0
        Dim GTAmt As Double = 0
        Dim TAddVal As Double = 0
        Dim GTInvVal As Double = 0
        Dim GRts As Double = 0
        Dim IRts As Double = 0
        Dim SRts As Double = 0
        Dim CRts As Double = 0
        Dim CERts As Double = 0
        ' Filled once per entry: index 0 is written as PARTYID, 1 as PGSTIN and 2 as PNAME.
        Dim partyDetss() As String
        Dim jData As Hashtable = Nothing
        Dim jInvoiceData As Hashtable = Nothing
        Dim jInvItem As Hashtable = Nothing
        Dim jInvItemList As Hashtable = Nothing
        Dim jInvItmLst As ArrayList = Nothing
        Dim jInvoiceList As ArrayList = Nothing
        Dim InvMon As Integer = 0
        Dim jMain As Hashtable = Nothing
        Dim jMainData As Hashtable = Nothing
        Dim piiId As String = ""

        Try
            If Not My.Computer.FileSystem.FileExists(RptLogFile) Then
                MsgBox("GSTR1 EXP file not found !", vbInformation)
                Return 0
            End If

            Dim RptData As String = My.Computer.FileSystem.ReadAllText(RptLogFile)
            Try
                ' A parse failure shows its own message, and the function returns 0 before any
                ' control is touched.
                jMain = MyJson.parseValue(RptData, 0)
            Catch parseEx As Exception
                MsgBox(parseEx.Message, vbInformation)
                Return 0
            End Try
        Catch ex As Exception
            MsgBox(Err.Description, vbInformation)
        End Try
        ' The bar advances one step per exp entry, not per invoice.
        xPrgBar.Value = 0
        xPrgBar.Step = 1
        xPrgBar.Visible = True
        xLblCnt.Visible = False

        Try
            'Export
            tInv = CType(jMain.Item("data")(IIf(IsAmend, "expa", "exp")), ArrayList)
            If Not IsNothing(tInv) Then

                xPrgBar.Maximum = tInv.Count
                xPrgBar.Visible = True
                xPrgLbl.Visible = True
                If xDelFlag Then
                    ' Runs once before any insert. Its filter matches rows this routine creates
                    ' for the month: LBLTITLE 'EXPORT', ISAMEND equal to the current mode, and
                    ' ASSFLAG other than 1 (new rows get ASSFLAG 0). Rows marked ASSFLAG 1 fall
                    ' outside it.
                    Call DeleteSalePur4Month(CMonth, "SAINVMAST", "SAINVDATA", "INVOICEID", "ASSFLAG<>1 AND LBLTITLE='EXPORT' AND ISAMEND=" & IIf(IsAmend, 1, 0), False, False)
                End If
                For i As Integer = 0 To tInv.Count - 1
                    xLblCnt.Text = ""
                    xLblCnt.Update()
                    Try
                        ' A progress-bar failure must not stop the import, so it is swallowed.
                        xPrgBar.PerformStep()
                        xPrgBar.Update()
                    Catch
                    End Try
                    Try
                        jData = CType(tInv(i), Hashtable)
                        jInvoiceList = DirectCast(jData.Item("inv"), ArrayList)
                        ' The party is looked up once per entry, so every invoice in the entry
                        ' shares one party id, GSTIN and name.
                        partyDetss = GetPartyDet("Recepient", "", "EXPORT_PARTY", "", "")
                        For j As Integer = 0 To jInvoiceList.Count - 1
                            ' Shows the position within this entry's invoices, e.g. "3/10" for the
                            ' third of ten.
                            xLblCnt.Text = j + 1 & "/" & jInvoiceList.Count
                            xLblCnt.Update()
                            Try
                                ' Totals restart for each invoice so each header receives only its
                                ' own items' sums.
                                GTAxval = 0
                                GTSAmt = 0
                                TSAmt = 0
                                GTCAmt = 0
                                GTCeAmt = 0
                                GTAmt = 0
                                TAmt = 0
                                TAddVal = 0
                                GTInvVal = 0

                                jInvoiceData = DirectCast(jInvoiceList.Item(j), Hashtable)

                                ConMain = "SAINVMAST"
                                ConList = "SAINVDATA"

                                Try
                                    ' CatStr defaults to "None". An rchrg of "Y" or "YES", in any
                                    ' case and trimmed, gives "Reverse charge". A missing rchrg
                                    ' throws on ToString, is caught, and leaves "None".
                                    CatStr = "None"
                                    If jInvoiceData.Item("rchrg").ToString.ToUpper.Trim = "YES" Or jInvoiceData.Item("rchrg").ToString.ToUpper.Trim = "Y" Then
                                        CatStr = "Reverse charge"
                                    End If
                                Catch ex As Exception

                                End Try

                                Try
                                    If Not IsNothing(jInvoiceData.Item("idt")) Then
                                        ' Dashes become slashes before
                                        ' DateTool.SetDateInSaveFormat and ToolModule.GetMon
                                        ' receive the text.
                                        invDate = jInvoiceData.Item("idt").ToString.Replace("-", "/")
                                    End If
                                    ' cDate is cleared for each invoice, so a missing sbdt stores
                                    ' an empty BILLDATESTR rather than the previous invoice's.
                                    [cDate] = ""
                                    If Not IsNothing(jInvoiceData.Item("sbdt")) Then
                                        [cDate] = jInvoiceData.Item("sbdt").ToString.Replace("-", "/")
                                    End If
                                    InvMon = ToolModule.GetMon(invDate, False)
                                Catch

                                End Try
                                ' This is the header key, and every later UPDATE for this invoice
                                ' targets the row through it.
                                TabId = MDBTool.GetNextId(StructM.Con, ConMain, "TabId")

                                ' The insert is minimal; the remaining columns are filled by the
                                ' UPDATEs below. Each sits in its own Try, so one bad field does
                                ' not lose the row.
                                qryStr = "INSERT INTO " & ConMain & " (TABID,ASSID,LBLTITLE) VALUES(" & TabId & "," & AssId & ",'EXPORT')"
                                Call MDBTool.DBQuery(StructM.Con, qryStr, True)
                                Try
                                    Call MDBTool.DBQuery(StructM.Con, "UPDATE " & ConMain & " SET FINYEAR=" & CurrYear & " WHERE Tabid = " & TabId, False)
                                Catch

                                End Try
                                ' Counted as soon as the header row is inserted, whether or not
                                ' the later updates succeed. The return value therefore counts
                                ' inserted invoices, not fully filled ones.
                                ImpCount = ImpCount + 1
                                Try
                                    qryStr = "UPDATE " & ConMain & " SET "
                                    qryStr = qryStr & "INVTYPE='7',"
                                    qryStr = qryStr & "LBLTITLE='EXPORT',"
                                    qryStr = qryStr & "NILRATED=0,EXEMPTED=0,NONGST=0,GST=1,"
                                    qryStr += "INVLBL='" & "B2B" & "',"
                                    ' exp_typ is read from the entry, not the invoice, so every
                                    ' invoice in an entry gets the same GSTPAY. Only "WPAY"
                                    ' (trimmed, any case) gives "With Payment of GST".
                                    qryStr += "GSTPAY='" & IIf(jData.Item("exp_typ").ToString.Trim.ToUpper = "WPAY", "With Payment of GST", "Without Payment of GST") & "'"

                                    qryStr = qryStr & " WHERE Tabid=" & TabId
                                    Call MDBTool.DBQuery(StructM.Con, qryStr, True)
                                    ' ASSFLAG 0 keeps the row inside the delete filter used by the
                                    ' next import run with xDelFlag.
                                    Call MDBTool.DBQuery(StructM.Con, "UPDATE " & ConMain & " SET ASSFLAG=0 WHERE Tabid=" & TabId, True)
                                Catch sq As Exception

                                End Try

                                Try
                                    qryStr = "UPDATE " & ConMain & " SET "
                                    ' BILLDATE, BILLNO and SPORTNO come from sbdt, sbnum and
                                    ' sbpcode, and a missing number or port code is stored as
                                    ' empty text. Single quotes are doubled in every text value
                                    ' because values are spliced into the SQL string.
                                    qryStr = qryStr & "BILLDATE=" & DateTool.SetDateInSaveFormat([cDate]) & ","
                                    qryStr = qryStr & "BILLDATESTR = '" & [cDate].Replace("'", "''") & "',"
                                    If Not IsNothing(jInvoiceData.Item("sbnum")) Then
                                        qryStr = qryStr & "BILLNO='" & jInvoiceData.Item("sbnum").ToString.Replace("'", "''") & "',"
                                    Else
                                        qryStr += "BILLNO='',"
                                    End If
                                    If Not IsNothing(jInvoiceData.Item("sbpcode")) Then
                                        qryStr = qryStr & "SPORTNO='" & jInvoiceData.Item("sbpcode").ToString.Replace("'", "''") & "'"
                                    Else
                                        qryStr += "SPORTNO=''"
                                    End If

                                    qryStr = qryStr & " WHERE Tabid=" & TabId
                                    Call MDBTool.DBQuery(StructM.Con, qryStr, True)
                                Catch ex1 As Exception
                                End Try
                                Try
                                    qryStr = "UPDATE " & ConMain & " SET "
                                    ' Writes the invoice date, number and amendment mode. CATEGORY
                                    ' repeats the reverse-charge category worked out above, and
                                    ' POS and the e-commerce columns are always blank here.
                                    qryStr = qryStr & "INVDATE=" & DateTool.SetDateInSaveFormat(invDate) & ","
                                    qryStr = qryStr & "INVDATESTR = '" & invDate.Replace("'", "''") & "',"
                                    qryStr = qryStr & "CMONTH=" & CMonth & ","
                                    qryStr += "INVNO='" & jInvoiceData.Item("inum").ToString.Replace("'", "''") & "',ISAMEND=" & IIf(IsAmend, 1, 0) & ","
                                    qryStr += "INVTITLE='I',POS='',"
                                    qryStr += "ISGDETAIL=0,CATEGORY='" & CatStr & "',"
                                    qryStr += "ECOMMNAME='',ECOMMGSTIN=''"

                                    qryStr = qryStr & " WHERE Tabid=" & TabId
                                    Call MDBTool.DBQuery(StructM.Con, qryStr, True)
                                Catch ex1 As Exception
                                End Try
                                Try
                                    ' CMONTHSTR names the return month passed in, while INVMONTH
                                    ' comes from the invoice's own date, so the two can differ.
                                    Call MDBTool.DBQuery(StructM.Con, "UPDATE " & ConMain & " SET CMONTHSTR='" & GetMonthName(CMonth, "", False, 0) & "',INVMONTH= " & InvMon & " WHERE Tabid = " & TabId, False)
                                Catch

                                End Try

                                ' EIRN is blanked first so the column holds an empty string even
                                ' when the block below fails partway, for instance when irngendate
                                ' or srctyp is missing and ToString throws.
                                qryStr = "UPDATE " & ConMain & " SET EIRN='' WHERE Tabid=" & TabId
                                Call MDBTool.DBQuery(StructM.Con, qryStr, False)
                                Try
                                    ' When irn is present, irngendate and srctyp are read too. The
                                    ' generation date is stored both through SetDateInSaveFormat
                                    ' and as raw text. Without irn, all four IRN columns are
                                    ' cleared, with EIRNDATE set to 0.
                                    If Not IsNothing(jInvoiceData.Item("irn")) Then
                                        Dim tirn As String = jInvoiceData.Item("irn").ToString.Trim
                                        Dim tirngendate As String = jInvoiceData.Item("irngendate").ToString.Trim
                                        Dim tesrctyp As String = jInvoiceData.Item("srctyp").ToString.Trim
                                        qryStr = "UPDATE " & ConMain & " SET "
                                        qryStr = qryStr & "EIRN='" & tirn.Replace("'", "''") & "',"
                                        qryStr = qryStr & "EIRNDATE=" & DateTool.SetDateInSaveFormat(tirngendate.ToString.Replace("-", "/")) & ","
                                        qryStr = qryStr & "EIRNDTD = '" & tirngendate.Replace("'", "''") & "',"
                                        qryStr = qryStr & "ESRCTY='" & tesrctyp.Replace("'", "''") & "'"
                                        qryStr = qryStr & " WHERE Tabid=" & TabId
                                        Call MDBTool.DBQuery(StructM.Con, qryStr, False)
                                    Else
                                        qryStr = "UPDATE " & ConMain & " SET EIRN='',EIRNDATE=0,EIRNDTD='',ESRCTY='' WHERE Tabid=" & TabId
                                        Call MDBTool.DBQuery(StructM.Con, qryStr, False)
                                    End If
                                Catch
                                End Try
                                Try
                                    ' Amendments record the original invoice: oidt gives OINVDATE,
                                    ' OINVDATESTR and OMONTH (via GetMon), and oinum gives OINVNO.
                                    ' An absent oidt stores empty date text.
                                    If IsAmend Then
                                        OIdtStr = ""
                                        If Not IsNothing(jInvoiceData.Item("oidt")) Then
                                            OIdtStr = jInvoiceData.Item("oidt").ToString.Replace("-", "/")
                                        End If
                                        qryStr = "UPDATE " & ConMain & " SET "
                                        qryStr = qryStr & "OINVDATE=" & DateTool.SetDateInSaveFormat(OIdtStr) & ",OINVDATESTR = '" & OIdtStr.Replace("'", "''") & "',"
                                        qryStr += "OINVNO='" & jInvoiceData.Item("oinum").ToString.Replace("'", "''") & "',OMONTH=" & ToolModule.GetMon(OIdtStr, False)
                                        qryStr = qryStr & " WHERE Tabid=" & TabId
                                        Call MDBTool.DBQuery(StructM.Con, qryStr, True)
                                    End If
                                Catch

                                End Try
                                Try
                                    qryStr = "UPDATE " & ConMain & " SET "
                                    ' PARTYID is spliced in unquoted, so partyDetss(0) must be
                                    ' numeric text. The consignee and state columns are blanked.
                                    qryStr += "PARTYID = " & partyDetss(0) & ",PGSTIN = '" & partyDetss(1).Replace("'", "''") & "',"
                                    qryStr += "PSTATE = '',PSTATECODE = 0,"
                                    qryStr += "PNAME = '" & partyDetss(2).Replace("'", "''") & "',CATEGORY='" & CatStr & "',CNAME = '',"
                                    qryStr += "CONSID = 0,CGSTIN = '',"
                                    qryStr += "CSTATE = '',CSTATECODE = 0"

                                    qryStr = qryStr & " WHERE Tabid = " & TabId
                                    Call MDBTool.DBQuery(StructM.Con, qryStr, True)
                                Catch ex1 As Exception
                                End Try
                                Try
                                    qryStr = "UPDATE " & ConMain & " SET "
                                    ' DIFFRATE keeps diff_percent only when it equals 0.65
                                    ' exactly. Any other value stores 0, and so does a missing
                                    ' key, because Nothing compares as 0.
                                    If jInvoiceData.Item("diff_percent") = 0.65 Then
                                        qryStr += "DIFFRATE= " & jInvoiceData.Item("diff_percent")
                                    Else
                                        qryStr += "DIFFRATE= " & 0
                                    End If

                                    qryStr = qryStr & " WHERE Tabid=" & TabId
                                    Call MDBTool.DBQuery(StructM.Con, qryStr, True)
                                Catch

                                End Try
                                Try
                                    qryStr = "UPDATE " & ConMain & " SET "
                                    ' Uses the same Y/YES test as CatStr, stored as 1 or 0; a
                                    ' missing rchrg stores 0.
                                    If Not IsNothing(jInvoiceData.Item("rchrg")) Then
                                        qryStr += "ISREVCHARGE = " & IIf(jInvoiceData.Item("rchrg").ToString.ToUpper.Trim = "YES" Or jInvoiceData.Item("rchrg").ToString.ToUpper.Trim = "Y", 1, 0)
                                    Else
                                        qryStr += "ISREVCHARGE = 0"
                                    End If
                                    qryStr = qryStr & " WHERE Tabid = " & TabId
                                    Call MDBTool.DBQuery(StructM.Con, qryStr, True)
                                Catch

                                End Try
                                Try
                                    qryStr = "UPDATE " & ConMain & " SET "
                                    ' A present chksum is copied with its quotes doubled; an
                                    ' absent one gives an empty CHECKSUM.
                                    If Not IsNothing(jInvoiceData.Item("chksum")) Then
                                        qryStr += "CHECKSUM='" & IIf(jInvoiceData.Item("chksum") <> "", jInvoiceData.Item("chksum").ToString.Replace("'", "''"), "") & "'"
                                    Else
                                        qryStr += "CHECKSUM=''"
                                    End If
                                    qryStr = qryStr & " WHERE Tabid = " & TabId
                                    Call MDBTool.DBQuery(StructM.Con, qryStr, True)
                                Catch ex1 As Exception
                                End Try
                                Try
                                    ' JSONFLAG records only whether chksum was present: 1 if so, 0
                                    ' if not.
                                    If IsNothing(jInvoiceData.Item("chksum")) Then
                                        Call MDBTool.DBQuery(StructM.Con, "UPDATE " & ConMain & " SET JSONFLAG=0 WHERE Tabid = " & TabId, False)
                                    Else
                                        Call MDBTool.DBQuery(StructM.Con, "UPDATE " & ConMain & " SET JSONFLAG=1 WHERE Tabid = " & TabId, False)
                                    End If
                                Catch ex As Exception

                                End Try
                                Try
                                    ' Both branches apply one rule. A flag that is non-empty and
                                    ' not "N" is passed to GetSaveAction; otherwise, or when flag
                                    ' is missing, SAVEFLAG is "Upload".
                                    If IsNothing(jInvoiceData.Item("chksum")) Then
                                        qryStr = "UPDATE " & ConMain & " SET "
                                        If Not IsNothing(jInvoiceData.Item("flag")) Then
                                            qryStr += "SAVEFLAG='" & IIf(jInvoiceData.Item("flag") <> "" And jInvoiceData.Item("flag") <> "N", GetSaveAction(jInvoiceData.Item("flag").ToString), "Upload") & "'"
                                        Else
                                            qryStr += "SAVEFLAG='Upload'"
                                        End If
                                        qryStr = qryStr & " WHERE Tabid = " & TabId
                                        Call MDBTool.DBQuery(StructM.Con, qryStr, True)
                                    Else
                                        qryStr = "UPDATE " & ConMain & " SET "
                                        If Not IsNothing(jInvoiceData.Item("flag")) Then
                                            qryStr += "SAVEFLAG='" & IIf(jInvoiceData.Item("flag") <> "" And jInvoiceData.Item("flag") <> "N", GetSaveAction(jInvoiceData.Item("flag").ToString), "Upload") & "'"
                                        Else
                                            qryStr += "SAVEFLAG='Upload'"
                                        End If
                                        qryStr = qryStr & " WHERE Tabid = " & TabId
                                        Call MDBTool.DBQuery(StructM.Con, qryStr, True)
                                    End If
                                Catch ex As Exception

                                End Try

                                jInvItmLst = DirectCast(jInvoiceData.Item("itms"), ArrayList)
                                For x As Integer = 0 To jInvItmLst.Count - 1
                                    Try
                                        jInvItem = DirectCast(jInvItmLst.Item(x), Hashtable)
                                        ' Items without txval are skipped entirely: they get no
                                        ' detail row and add nothing to the totals, though GSCOUNT
                                        ' below still counts them.
                                        If jInvItem.ContainsKey("txval") Then

                                            Try
                                                GRts = Val(jInvItem.Item("rt"))
                                                ' IRts takes the full rate because the whole tax is
                                                ' written as IGST; CRATE and SRATE are written as 0
                                                ' below.
                                                IRts = GRts
                                                ' The cess rate is derived from the amounts: csamt
                                                ' 18 on txval 1000 gives 18 * 100 / 1000 = 1.8. TAmt
                                                ' is the item's gross value, e.g. 1000 + 180 IGST +
                                                ' 18 cess = 1198.
                                                CERts = ToolModule.GetRoundedVal(ToolModule.GetRoundedVal(jInvItem.Item("csamt"), 2, ToolModule.RoundType.Normal) * 100 / ToolModule.GetRoundedVal(jInvItem.Item("txval"), 2, ToolModule.RoundType.Normal), 2, ToolModule.RoundType.Normal)
                                                TAmt = Val(jInvItem.Item("txval")) + Val(jInvItem.Item("iamt")) + Val(jInvItem.Item("csamt"))
                                            Catch
                                            End Try

                                            ' The detail row has its own TabId1 and is linked to
                                            ' the header through INVOICEID = TabId.
                                            TabId1 = MDBTool.GetNextId(StructM.Con, ConList, "TabId")
                                            Call MDBTool.DBQuery(StructM.Con, "INSERT INTO " & ConList & " (TABID,ASSID,INVOICEID) VALUES(" & TabId1 & "," & AssId & "," & TabId & ")", True)

                                            Try
                                                qryStr = "UPDATE " & ConList & " SET "
                                                qryStr = qryStr & "GSTYPE = 'G',"
                                                qryStr += "GSID=-1,AUTOCAL=1,"
                                                qryStr = qryStr & "GSNAME = '',GSCODE = '',"
                                                ' Each item is stored as one unit, with RATE, GSVAL
                                                ' and NETVAL all set to the taxable value rounded to
                                                ' 2 places; TGSVAL holds the unrounded gross TAmt.
                                                qryStr = qryStr & "QTY = 1,UNIT = '',"
                                                qryStr += "RATE = " & ToolModule.GetRoundedVal(Val(jInvItem.Item("txval")), 2, ToolModule.RoundType.Normal) & ",GSVAL=" & ToolModule.GetRoundedVal(Val(jInvItem.Item("txval")), 2, ToolModule.RoundType.Normal) & ","
                                                qryStr += "NETVAL = " & ToolModule.GetRoundedVal(Val(jInvItem.Item("txval")), 2, ToolModule.RoundType.Normal) & ","
                                                qryStr = qryStr & "GSTRATE=" & GRts & ",TGSVAL=" & TAmt & ","
                                                qryStr += "IRATE = " & IRts & ",IAMT = " & ToolModule.GetRoundedVal(Val(jInvItem.Item("iamt")), 2, ToolModule.RoundType.Normal) & ","
                                                qryStr += "CRATE = 0,CAMT = 0,"
                                                qryStr += "SRATE = 0,SAMT = 0,"
                                                qryStr += "CERATE = " & CERts & ",CEAMT = " & ToolModule.GetRoundedVal(Val(jInvItem.Item("csamt")), 2, ToolModule.RoundType.Normal)

                                                qryStr = qryStr & " WHERE Tabid = " & TabId1
                                                Call MDBTool.DBQuery(StructM.Con, qryStr, True)
                                            Catch ex As Exception

                                            End Try
                                            Try
                                                If Not IsNothing(jInvItem.Item("num")) Then
                                                    qryStr = "UPDATE " & ConList & " SET ITEMNO='" & jInvItem.Item("num").ToString.Replace("'", "''") & "' WHERE Tabid = " & TabId1
                                                Else
                                                    ' Without num, ITEMNO is the 1-based position in
                                                    ' itms, so the third item gets "3".
                                                    qryStr = "UPDATE " & ConList & " SET ITEMNO='" & x + 1 & "' WHERE Tabid = " & TabId1
                                                End If

                                                Call MDBTool.DBQuery(StructM.Con, qryStr, True)
                                            Catch
                                            End Try
                                            ' Sums use the unrounded Val of each field, and the
                                            ' header below stores them as they are.
                                            GTAxval = GTAxval + Val(jInvItem.Item("txval"))
                                            GTSAmt = GTSAmt + Val(jInvItem.Item("iamt"))
                                            GTCeAmt = GTCeAmt + Val(jInvItem.Item("csamt"))
                                            GTAmt = GTAmt + TAmt
                                        End If
                                    Catch

                                    End Try
                                Next
                                ' val is the invoice value from the file. When it is missing or
                                ' not numeric, CDbl throws, and the catch for this invoice skips
                                ' both total updates below.
                                GTInvVal = CDbl(jInvoiceData.Item("val"))

                                ' TAddVal is the amount by which the invoice value exceeds the
                                ' item sums: val 1200 against a GTAmt of 1198 leaves 2.
                                TAddVal = GTInvVal - GTAmt

                                Try
                                    qryStr = "UPDATE " & ConMain & " SET "
                                    ' GSCOUNT counts every entry in itms, including any skipped
                                    ' for lacking txval. GOODSVAL and NETVAL both get the taxable
                                    ' sum.
                                    qryStr = qryStr & "GSCOUNT = " & jInvItmLst.Count & ","
                                    qryStr += "GOODSVAL = " & GTAxval & ","
                                    qryStr += "NETVAL = " & GTAxval & ",TOTALSGST = " & TSAmt & ","
                                    qryStr += "TOTALCGST = " & GTCAmt & ",TOTALIGST = " & GTSAmt & ","
                                    qryStr += "TOTALCESS = " & GTCeAmt & ",TOTALVAL = " & GTInvVal & ","
                                    qryStr += "INVTOTALVAL = " & GTInvVal

                                    qryStr = qryStr & " WHERE Tabid = " & TabId
                                    Call MDBTool.DBQuery(StructM.Con, qryStr, True)
                                Catch ex1 As Exception
                                End Try
                                Try
                                    qryStr = "UPDATE " & ConMain & " SET "
                                    ' Rewrites TOTALVAL and INVTOTALVAL rounded to 2 places,
                                    ' overriding the unrounded values written just above, and
                                    ' stores TADDVAL rounded the same way.
                                    qryStr = qryStr & "TOTALVAL = " & ToolModule.GetRoundedVal(GTInvVal, 2, ToolModule.RoundType.Normal) & ",INVTOTALVAL = " & ToolModule.GetRoundedVal(GTInvVal, 2, ToolModule.RoundType.Normal) & ",TADDVAL = " & ToolModule.GetRoundedVal(TAddVal, 2, ToolModule.RoundType.Normal)
                                    qryStr = qryStr & " WHERE Tabid = " & TabId
                                    Call MDBTool.DBQuery(StructM.Con, qryStr, True)
                                Catch

                                End Try
                            Catch

                            End Try
                        Next
                    Catch ex As Exception
                        ' An error in this entry shows its message and the loop moves on to the
                        ' next entry; invoices already saved stay in the tables.
                        MsgBox(Err.Description, vbInformation)
                    End Try
                Next
            End If
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical)
        End Try

        ' Clears and hides the counter, reports ImpCount (with "Amendment" added in amendment
        ' mode) and resets the bar. Errors here are ignored so the count is still returned.
        Try
            xLblCnt.Text = ""
            xLblCnt.Update()
            xLblCnt.Visible = False
            xPrgLbl.Text = "GSTR-1 : " & ImpCount & " Number of EXP " & IIf(IsAmend, "Amendment", "") & " record saved successfully ..."
            xPrgBar.Value = 0
            xPrgBar.Update()
        Catch ex As Exception

        End Try
        Return ImpCount
    End Function

End Module
