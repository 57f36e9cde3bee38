' Imports one month of GSTR-1 B2CS summary rows from a JSON file into the SAINVMAST master table
' and the SAINVDATA item table. SaveGSTR1_B2CS reads and parses the file with MyJson and, when
' asked, first deletes the month's earlier B2CS rows. For each entry of data.processedInvoice it
' then inserts a master row, fills it through a series of UPDATE statements, inserts item rows
' that point back to it through INVOICEID, and writes the summed totals onto the master. It relies
' on shared module state (StructM.Con, AssId, CurrYear) and reports progress through the caller's
' progress bar and label. Most steps sit in their own Try blocks that swallow errors, so a failed
' step leaves its columns unset and the import carries on.
Imports System.IO
Imports System.Data.OleDb
Imports myGTOOL
Imports System.Runtime.InteropServices

Partial Module GSTR1Imp

    ''' <summary>
    ''' RptLogFile is the path of the JSON file. CMonth is a month number from 1 to 12 inside the
    ''' April to March financial year that starts in CurrYear. xDelFlag clears earlier imported B2CS
    ''' rows for the month before saving. IsAmend marks the rows as amendments and switches how the
    ''' item rows are built. The function returns how many master rows it inserted, and 0 when the
    ''' file is missing or cannot be read.
    ''' </summary>
    Function SaveGSTR1_B2CS(ByVal RptLogFile As String, ByVal CMonth As Integer, Optional ByVal xDelFlag As Boolean = False, Optional ByVal IsAmend As Boolean = False, Optional ByRef xPrgBar As ProgressBar = Nothing, Optional ByRef xPrgLbl As Label = Nothing, Optional ByRef xLblCnt As Label = Nothing) As Integer
        Dim ArrData As ArrayList
        Dim sql As String = ""
        Dim InvMastTbl As String = ""
        Dim InvTable As String = ""
        Dim InvType As String = ""
        Dim StateName As String = ""
        Dim CatDesc As String = ""

        Dim InvTabId As Integer = 0
        Dim InvItemTabId As Integer = 0
        Dim cnt As Integer = 0

        Dim TotVal As Double = 0
        Dim inviamt As Double = 0
        Dim invsamt As Double = 0
        Dim invcamt As Double = 0
        Dim invcsamt As Double = 0
        Dim invtxval As Double = 0
        Dim TotInv As Double = 0
        Dim Est As Double = 0
        Dim GSTTotalAmount As Double = 0

        Dim GSTRate As Double = 0
        Dim IGSTRate As Double = 0
        Dim CGSTRate As Double = 0
        Dim SGSTRate As Double = 0
        Dim CessRate As Double = 0

        Dim PartyDet() As String
        Dim RecepientDet As Hashtable = Nothing
        Dim PartyType As String = ""

        Dim root As Hashtable = Nothing

        Dim MembList As Hashtable = Nothing
        Dim RptAllData As String = ""

        Try
            ' A missing file stops the import at once with a message and returns 0, before any
            ' control or table is touched.
            If My.Computer.FileSystem.FileExists(RptLogFile) = False Then
                MsgBox("GSTR1 B2C file not found !", MsgBoxStyle.Information)
                Return 0
            End If
            RptAllData = My.Computer.FileSystem.ReadAllText(RptLogFile)
            Try
                ' A parse failure is swallowed and leaves root as Nothing. The lookup on root
                ' further down then throws, and the outer handler reports it, so nothing is saved
                ' and 0 is returned.
                root = MyJson.parseValue(RptAllData, 0)
            Catch ex As Exception
            End Try
        Catch ex As Exception
            ' An error while reading the file is only reported here; execution carries on with
            ' root still Nothing.
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try


        ' The progress bar and labels are used here without a null check, so callers need to pass
        ' them even though the parameters are Optional.
        xPrgBar.Value = 0
        xPrgBar.Step = 1
        xPrgBar.Visible = True
        xLblCnt.Visible = False

        Try
            ' The JSON is expected to hold data.processedInvoice as a list of objects, one per
            ' B2CS summary row. If data exists but has no processedInvoice, ArrData is Nothing and
            ' the whole block is skipped.
            ArrData = root("data")("processedInvoice")

            If IsNothing(ArrData) = False Then
                ' Each record advances the bar by one step, so Maximum equals the record count.
                xPrgBar.Maximum = ArrData.Count
                xPrgBar.Visible = True
                xPrgLbl.Visible = True

                ' Deletion runs once, before any insert, so a re-import replaces the month's rows
                ' instead of adding to them.
                If xDelFlag = True Then
                    ' The filter limits the removal to B2CS rows whose ASSFLAG is not 1 and whose
                    ' ISAMEND matches this run. Rows this import writes get ASSFLAG=0, so a later
                    ' run with xDelFlag removes them again.
                    DeleteSalePur4Month(CMonth, "SAINVMAST", "SAINVDATA", "INVOICEID", "ASSFLAG<>1 AND LBLTITLE='B2CS' AND ISAMEND=" & IIf(IsAmend = True, 1, 0), False, False)
                End If

                For kk As Integer = 0 To ArrData.Count - 1
                    Try
                        ' Progress updates have their own Try, so a control error never stops a
                        ' record from being saved.
                        xPrgBar.PerformStep()
                        xPrgBar.Update()
                    Catch ex As Exception
                    End Try
                    Try
                        Try
                            ' The accumulators are reset for every record, because each record
                            ' becomes exactly one master row whose totals are the sums of only its
                            ' own items.
                            TotVal = 0
                            inviamt = 0
                            invsamt = 0
                            invcamt = 0
                            invcsamt = 0
                            TotInv = 0
                            invtxval = 0
                            Est = 0
                            GSTTotalAmount = 0

                            InvMastTbl = "SAINVMAST"
                            InvTable = "SAINVDATA"

                            ' Each element is a Hashtable keyed by the return's field names (pos,
                            ' sply_ty, rt, invtxval, itms, chksum, flag and so on).
                            RecepientDet = ArrData(kk)

                            ' The place-of-supply value is resolved to a state and handed to
                            ' GetPartyDet. Slots 0, 1 and 2 of the returned array are later stored
                            ' as PARTYID, PGSTIN and PNAME.
                            Dim stcode As String = GetStateName(RecepientDet("pos"))
                            PartyType = "B2C_PARTY"
                            PartyDet = GetPartyDet("Recepient", "", PartyType, stcode, "")

                            Try
                                CatDesc = "None"
                                ' rchrg counts as reverse charge only when, after trimming and
                                ' upper-casing, it is "YES" or "Y". ISREVCHARGE further down uses
                                ' the same test.
                                If IsNothing(RecepientDet("rchrg")) = False Then
                                    If RecepientDet("rchrg").ToString.ToUpper.Trim = "YES" Or RecepientDet("rchrg").ToString.ToUpper.Trim = "Y" Then
                                        CatDesc = "Reverse charge"
                                    End If
                                End If
                                ' Only sply_ty "INTRA" gives "S"; any other value gives "I". The
                                ' rate split below relies on this: "I" puts the whole rate into
                                ' IGST, while anything else halves it into CGST and SGST.
                                InvType = IIf(RecepientDet("sply_ty") = "INTRA", "S", "I")
                            Catch ex As Exception
                            End Try

                            Try
                                ' StateName is not reset per record, so an empty pos keeps the
                                ' previous record's state. A pos longer than two characters that
                                ' contains a dash keeps the text after the first dash; for
                                ' example, "07-Delhi" gives "Delhi". Longer values without a dash
                                ' are trimmed and used as they are. A value of two characters or
                                ' fewer is treated as a code and looked up through GetStateName.
                                If RecepientDet("pos") <> "" Then
                                    If RecepientDet("pos").ToString.Length > 2 Then
                                        If RecepientDet("pos").IndexOf("-") >= 0 Then
                                            StateName = RecepientDet("pos").ToString.Split("-")(1)
                                        Else
                                            StateName = RecepientDet("pos").Trim
                                        End If
                                    Else
                                        StateName = GetStateName(RecepientDet("pos"))
                                    End If
                                End If
                            Catch ex As Exception
                            End Try

                            Try
                                xPrgLbl.Text = "GSTR-1 : DATA SAVING : " & GetMonthName(CMonth, "", False, 0) & " : B2CS : " & "" & StateName
                                xPrgLbl.Update()
                            Catch ex As Exception
                            End Try

                            ' The next TabId is taken first and then inserted with only the key
                            ' columns. Every later UPDATE in this loop finds the row through this
                            ' InvTabId, so it must be assigned before anything else is written.
                            InvTabId = MDBTool.GetNextId(StructM.Con, InvMastTbl, "TabId")
                            sql = "INSERT INTO " & InvMastTbl & " (TABID,ASSID,LBLTITLE) VALUES(" & InvTabId & "," & AssId & ",'B2CS')"
                            MDBTool.DBQuery(StructM.Con, sql, True)
                            Try
                                ' Each group of columns is written in its own Try. A failing
                                ' statement therefore leaves just those columns at their database
                                ' defaults.
                                MDBTool.DBQuery(StructM.Con, "UPDATE " & InvMastTbl & " SET EIRN='',EIRNDATE=0,EIRNDTD='',ESRCTY='' WHERE Tabid=" & InvTabId, False)
                            Catch ex As Exception
                            End Try
                            Try
                                ' FINYEAR ties the row to the financial year in CurrYear, and
                                ' IMPORTFLAG=1 marks it as created by this import.
                                MDBTool.DBQuery(StructM.Con, "UPDATE " & InvMastTbl & " SET FINYEAR=" & CurrYear & " WHERE Tabid = " & InvTabId, False)
                                MDBTool.DBQuery(StructM.Con, "UPDATE " & InvMastTbl & " SET AMREFID=0,NXTYEARAMNDFLAG=0 WHERE Tabid=" & InvTabId, False)
                                MDBTool.DBQuery(StructM.Con, "UPDATE " & InvMastTbl & " SET CLAIMMONTH=-1 WHERE Tabid=" & InvTabId, False)
                                MDBTool.DBQuery(StructM.Con, "UPDATE " & InvMastTbl & " SET IMPORTFLAG=1 WHERE Tabid = " & InvTabId, False)
                            Catch ex As Exception
                            End Try

                            ' cnt counts master rows once their insert has succeeded, even if some
                            ' of the later updates for that row fail. If the insert itself throws,
                            ' the inner handler skips the rest of the record and cnt is not
                            ' raised.
                            cnt += 1
                            Try
                                sql = "UPDATE " & InvMastTbl & " SET "
                                sql = sql & "INVTYPE='3',LBLTITLE='B2CS',NILRATED=0,EXEMPTED=0,NONGST=0,GST=1,"
                                sql = sql & "INVLBL='B2C',GSTPAY=''"
                                sql = sql & " WHERE Tabid=" & InvTabId
                                MDBTool.DBQuery(StructM.Con, sql, True)
                                ' ASSFLAG is set to 0 so that the delete filter above, which keeps
                                ' only rows with ASSFLAG=1, can clear these rows on a re-import.
                                MDBTool.DBQuery(StructM.Con, "UPDATE " & InvMastTbl & " SET ASSFLAG=0 WHERE Tabid=" & InvTabId, True)
                            Catch ex As Exception
                            End Try

                            Try
                                Dim InvDt1 As String = ""
                                Dim InvNo As String = ""

                                ' The invoice number is built from the month and the 1-based
                                ' record position. For the third record (kk = 2) it ends in "_3",
                                ' so numbers are unique within one file's month.
                                InvNo = "B2CS_" & ToolModule.Padleft(CMonth, 2, "0"c) & "_" & kk + 1

                                ' The financial year runs April to March. Months 4 to 12 are dated
                                ' in CurrYear and months 1 to 3 in CurrYear + 1, so CMonth 2 gives
                                ' the last day of February of CurrYear + 1 ("29/02/" in a leap year).
                                Select Case CMonth
                                    Case 4
                                        InvDt1 = "30/04/" & CurrYear
                                    Case 5
                                        InvDt1 = "31/05/" & CurrYear
                                    Case 6
                                        InvDt1 = "30/06/" & CurrYear
                                    Case 7
                                        InvDt1 = "31/07/" & CurrYear
                                    Case 8
                                        InvDt1 = "31/08/" & CurrYear
                                    Case 9
                                        InvDt1 = "30/09/" & CurrYear
                                    Case 10
                                        InvDt1 = "31/10/" & CurrYear
                                    Case 11
                                        InvDt1 = "30/11/" & CurrYear
                                    Case 12
                                        InvDt1 = "31/12/" & CurrYear
                                    Case 1
                                        InvDt1 = "31/01/" & CurrYear + 1
                                    Case 2
                                        InvDt1 = Date.DaysInMonth(CurrYear + 1, 2) & "/02/" & CurrYear + 1
                                    Case 3
                                        InvDt1 = "31/03/" & CurrYear + 1
                                End Select

                                sql = "UPDATE " & InvMastTbl & " SET "
                                ' INVDATE receives the value from DateTool.SetDateInSaveFormat,
                                ' while INVDATESTR keeps the dd/MM/yyyy text. A CMonth outside 1
                                ' to 12 matches no Case and leaves InvDt1 empty.
                                sql = sql & "INVDATE=" & DateTool.SetDateInSaveFormat(InvDt1) & ","
                                sql = sql & "INVDATESTR = '" & InvDt1 & "'"
                                sql = sql & " WHERE Tabid=" & InvTabId
                                MDBTool.DBQuery(StructM.Con, sql, True)

                                MDBTool.DBQuery(StructM.Con, "UPDATE " & InvMastTbl & " SET INVNO='" & InvNo & "' WHERE Tabid=" & InvTabId, False)
                            Catch ex As Exception
                            End Try


                            Try
                                sql = "UPDATE " & InvMastTbl & " SET "
                                ' ISAMEND is always written as 0 here. It must run before the
                                ' IsAmend block below, which overwrites it with 1 for amendment
                                ' runs.
                                sql = sql & "ISAMEND=0,"
                                sql = sql & "CMONTH=" & CMonth & ","
                                ' Single quotes in the state name are doubled so the SQL string
                                ' literal stays intact.
                                sql = sql & "INVTITLE='" & InvType & "',POS='" & StateName.Replace("'", "''") & "',"
                                sql = sql & "ISGDETAIL=0,CATEGORY='" & CatDesc & "',"
                                sql = sql & "ECOMMNAME='',ECOMMGSTIN='',"
                                sql = sql & "BILLNO='',SPORTNO=''"
                                sql = sql & " WHERE Tabid=" & InvTabId
                                MDBTool.DBQuery(StructM.Con, sql, True)
                            Catch ex As Exception
                            End Try

                            Try
                                MDBTool.DBQuery(StructM.Con, "UPDATE " & InvMastTbl & " SET CMONTHSTR='" & GetMonthName(CMonth, "", False, 0) & "',INVMONTH= " & CMonth & " WHERE Tabid = " & InvTabId, False)
                            Catch ex As Exception
                            End Try
                            Try
                                ' omon is read as a month in the first two characters and a
                                ' calendar year in the next four. For example, "022024" gives
                                ' oMonth 2 and year 2024. Because January to March belong to the
                                ' financial year that began the previous April, OfinYear becomes
                                ' 2023 and OfinYearStr becomes "2023-24".
                                If IsAmend = True Then
                                    MDBTool.DBQuery(StructM.Con, "UPDATE " & InvMastTbl & " SET IsAmend=1 WHERE Tabid=" & InvTabId, True)
                                    If IsNothing(RecepientDet("omon")) = False Then
                                        Dim oMonth As Integer = Val(Mid(RecepientDet("omon").ToString, 1, 2))
                                        Dim OfinYear As Integer = Val(Mid(RecepientDet("omon").ToString, 3, 4))

                                        If oMonth = 1 Or oMonth = 2 Or oMonth = 3 Then
                                            OfinYear = OfinYear - 1
                                        End If
                                        Dim OfinYearStr As String = OfinYear & "-" & Mid((OfinYear + 1).ToString, 3, 2)

                                        MDBTool.DBQuery(StructM.Con, "UPDATE " & InvMastTbl & " SET OMONTH=" & oMonth & " WHERE Tabid=" & InvTabId, False)
                                        MDBTool.DBQuery(StructM.Con, "UPDATE " & InvMastTbl & " SET OFINYEAR=" & OfinYear & " WHERE Tabid=" & InvTabId, False)
                                        MDBTool.DBQuery(StructM.Con, "UPDATE " & InvMastTbl & " SET OMONTHSTR='" & GetMonthName(oMonth, "", False, 0) & "' WHERE Tabid=" & InvTabId, False)
                                        MDBTool.DBQuery(StructM.Con, "UPDATE " & InvMastTbl & " SET OFINYEARSTR='" & OfinYearStr & "' WHERE Tabid=" & InvTabId, False)
                                    End If
                                End If
                            Catch ex As Exception
                            End Try

                            Try
                                sql = "UPDATE " & InvMastTbl & " SET "
                                ' PartyDet comes from GetPartyDet above. If that lookup failed,
                                ' PartyDet is Nothing, this statement throws, and the party
                                ' columns stay unset.
                                sql = sql & "PARTYID = " & PartyDet(0) & ",PGSTIN = '" & PartyDet(1) & "',"
                                ' PSTATECODE goes through Val, so a state name that GetStateCode
                                ' cannot turn into a number is stored as 0.
                                sql = sql & "PSTATE = '" & StateName.Replace("'", "''") & "',PSTATECODE = " & Val(GetStateCode(StateName)) & ","
                                sql = sql & "PNAME = '" & PartyDet(2) & "',CATEGORY='" & CatDesc & "',CNAME = '',"
                                sql = sql & "CONSID = 0,CGSTIN = '',"
                                sql = sql & "CSTATE = '',CSTATECODE = 0"
                                sql = sql & " WHERE Tabid = " & InvTabId
                                MDBTool.DBQuery(StructM.Con, sql, True)
                            Catch ex As Exception
                            End Try

                            Try
                                sql = "UPDATE " & InvMastTbl & " SET "
                                ' DIFFRATE keeps the file's value only when diff_percent equals
                                ' exactly 0.65; any other value, including a missing one, writes
                                ' 0.
                                If RecepientDet("diff_percent") = 0.65 Then
                                    sql += "DIFFRATE= " & RecepientDet("diff_percent")
                                Else
                                    sql += "DIFFRATE= " + 0.ToString
                                End If
                                sql = sql & " WHERE Tabid=" & InvTabId
                                MDBTool.DBQuery(StructM.Con, sql, True)
                            Catch ex As Exception
                            End Try

                            Try
                                sql = "UPDATE " & InvMastTbl & " SET "
                                If IsNothing(RecepientDet("rchrg")) = False Then
                                    sql += "ISREVCHARGE = " & IIf(RecepientDet("rchrg").ToString.ToUpper.Trim = "YES" Or RecepientDet("rchrg").ToString.ToUpper.Trim = "Y", 1, 0)
                                Else
                                    sql += "ISREVCHARGE = 0"
                                End If
                                sql = sql & " WHERE Tabid = " & InvTabId
                                MDBTool.DBQuery(StructM.Con, sql, True)
                            Catch ex As Exception
                            End Try
                            Try
                                sql = "UPDATE " & InvMastTbl & " SET "
                                If IsNothing(RecepientDet("chksum")) = False Then
                                    ' A present but empty chksum is stored as an empty string.
                                    ' Quotes in a real checksum are doubled.
                                    sql += "CHECKSUM='" & IIf(RecepientDet("chksum") <> "", RecepientDet("chksum").ToString.Replace("'", "''"), "") & "'"
                                Else
                                    sql += "CHECKSUM=''"
                                End If
                                sql = sql & " WHERE Tabid = " & InvTabId
                                MDBTool.DBQuery(StructM.Con, sql, True)
                            Catch ex As Exception
                            End Try

                            Try
                                ' JSONFLAG records only whether the file row carried a chksum key,
                                ' whatever its value.
                                If IsNothing(RecepientDet("chksum")) = True Then
                                    MDBTool.DBQuery(StructM.Con, "UPDATE " & InvMastTbl & " SET JSONFLAG=0 WHERE Tabid = " & InvTabId, False)
                                Else
                                    MDBTool.DBQuery(StructM.Con, "UPDATE " & InvMastTbl & " SET JSONFLAG=1 WHERE Tabid = " & InvTabId, False)
                                End If
                            Catch ex As Exception
                            End Try

                            Try
                                ' SAVEFLAG depends on both chksum and flag. Without chksum, a flag
                                ' other than "N" is mapped through GetSaveAction, and a missing
                                ' flag or "N" gives "Upload". With chksum, a missing flag gives an
                                ' empty value, "N" gives "Upload", and any other flag is mapped
                                ' through GetSaveAction. IIf evaluates both of its arguments, so
                                ' GetSaveAction runs even when "Upload" is chosen.
                                If IsNothing(RecepientDet("chksum")) = True Then
                                    sql = "UPDATE " & InvMastTbl & " SET "
                                    If IsNothing(RecepientDet("flag")) = False And RecepientDet("flag") <> "N" Then
                                        sql += "SAVEFLAG='" & IIf(RecepientDet("flag") <> "N", GetSaveAction(RecepientDet("flag").ToString), "Upload") & "'"
                                    Else
                                        sql += "SAVEFLAG='Upload'"
                                    End If
                                    sql = sql & " WHERE Tabid = " & InvTabId
                                    MDBTool.DBQuery(StructM.Con, sql, True)
                                Else
                                    sql = "UPDATE " & InvMastTbl & " SET "
                                    If IsNothing(RecepientDet("flag")) = False Then
                                        sql += "SAVEFLAG='" & IIf(RecepientDet("flag") <> "N", GetSaveAction(RecepientDet("flag").ToString), "Upload") & "'"
                                    Else
                                        sql += "SAVEFLAG=''"
                                    End If
                                    sql = sql & " WHERE Tabid = " & InvTabId
                                    MDBTool.DBQuery(StructM.Con, sql, True)
                                End If
                            Catch ex As Exception
                            End Try

                            ' Amendment rows take their amounts either from an itms list, giving
                            ' one item row per entry, or, when itms is absent, from the
                            ' record-level invoice totals, giving a single item row.
                            If IsAmend = True Then
                                Dim NewDetArray As Object = RecepientDet("itms")
                                If IsNothing(NewDetArray) = True Then
                                    Try
                                        ' invtxval here is the gross value, meaning taxable value
                                        ' plus every tax. For example, taxable 1000 with CGST 90
                                        ' and SGST 90 gives 1180, while TotVal gets only the 1000.
                                        invtxval = Val(RecepientDet("invtxval")) + Val(RecepientDet("inviamt")) + Val(RecepientDet("invcamt")) + Val(RecepientDet("invsamt")) + Val(RecepientDet("invcsamt"))

                                        TotVal += Val(RecepientDet("invtxval"))
                                        inviamt += Val(RecepientDet("inviamt"))
                                        invcamt += Val(RecepientDet("invcamt"))
                                        invsamt += Val(RecepientDet("invsamt"))
                                        invcsamt += Val(RecepientDet("invcsamt"))
                                        TotInv += invtxval
                                    Catch ex As Exception
                                    End Try

                                    ' The record-level amendment path carries no rate, so every
                                    ' rate column of its single item row is written as 0 while the
                                    ' tax amounts are kept.
                                    IGSTRate = 0
                                    SGSTRate = 0
                                    CGSTRate = 0
                                    CessRate = 0
                                    GSTRate = 0

                                    InvItemTabId = MDBTool.GetNextId(StructM.Con, InvTable, "TabId")
                                    MDBTool.DBQuery(StructM.Con, "INSERT INTO " & InvTable & " (TABID,ASSID,INVOICEID) VALUES(" & InvItemTabId & "," & AssId & "," & InvTabId & ")", True)

                                    sql = "UPDATE " & InvTable & " SET "
                                    sql = sql & "GSTYPE = 'G',GSID=-1,AUTOCAL=1,"
                                    sql = sql & "GSNAME = '',GSCODE = '',"
                                    sql = sql & "QTY = 1,UNIT = '',"
                                    ' RATE, GSVAL and NETVAL all hold the taxable value with a
                                    ' quantity of 1, and TGSVAL holds the gross value worked out
                                    ' above.
                                    sql = sql & "RATE = " & TotVal & ",GSVAL=" & TotVal & ","
                                    sql = sql & "NETVAL = " & TotVal & ","
                                    sql = sql & "GSTRATE=" & GSTRate & ",TGSVAL=" & invtxval & ","
                                    sql = sql & "IRATE = " & IGSTRate & ",IAMT = " & inviamt & ","
                                    sql = sql & "CRATE = " & CGSTRate & ",CAMT = " & invcamt & ","
                                    sql = sql & "SRATE = " & SGSTRate & ",SAMT = " & invsamt & ","
                                    sql = sql & "CERATE = " & CessRate & ",CEAMT = " & invcsamt
                                    sql = sql & " WHERE Tabid = " & InvItemTabId

                                    MDBTool.DBQuery(StructM.Con, sql, True)

                                    ' ITEMNO is the 1-based record position, not an item position;
                                    ' on the itms path below, every item of the same record gets
                                    ' the same number too.
                                    MDBTool.DBQuery(StructM.Con, "UPDATE " & InvTable & " SET ITEMNO='" & kk + 1 & "' WHERE Tabid = " & InvItemTabId, False)
                                Else
                                    For ii As Integer = 0 To NewDetArray.Count - 1
                                        Dim iamt As Double = 0
                                        Dim camt As Double = 0
                                        Dim samt As Double = 0
                                        Dim csamt As Double = 0
                                        Dim itxval As Double = 0

                                        Try
                                            ' Each item amount is rounded to two decimals with
                                            ' Normal rounding. A missing key or a conversion error
                                            ' leaves that amount at 0.
                                            If IsNothing(NewDetArray(ii).Item("txval")) = False Then
                                                itxval = ToolModule.GetRoundedVal(Val(NewDetArray(ii).Item("txval")), 2, ToolModule.RoundType.Normal)
                                            End If
                                        Catch ex As Exception
                                        End Try
                                        Try
                                            If IsNothing(NewDetArray(ii).Item("iamt")) = False Then
                                                iamt = ToolModule.GetRoundedVal(Val(NewDetArray(ii).Item("iamt")), 2, ToolModule.RoundType.Normal)
                                            End If
                                        Catch ex As Exception
                                        End Try
                                        Try
                                            If IsNothing(NewDetArray(ii).Item("camt")) = False Then
                                                camt = ToolModule.GetRoundedVal(Val(NewDetArray(ii).Item("camt")), 2, ToolModule.RoundType.Normal)
                                            End If
                                        Catch ex As Exception
                                        End Try
                                        Try
                                            If IsNothing(NewDetArray(ii).Item("samt")) = False Then
                                                samt = ToolModule.GetRoundedVal(Val(NewDetArray(ii).Item("samt")), 2, ToolModule.RoundType.Normal)
                                            End If
                                        Catch ex As Exception
                                        End Try
                                        Try
                                            If IsNothing(NewDetArray(ii).Item("csamt")) = False Then
                                                csamt = ToolModule.GetRoundedVal(Val(NewDetArray(ii).Item("csamt")), 2, ToolModule.RoundType.Normal)
                                            End If
                                        Catch ex As Exception
                                        End Try
                                        Try
                                            ' GSTRate is not reset per item, so an item without rt
                                            ' keeps the previous item's rate.
                                            If IsNothing(NewDetArray(ii).Item("rt")) = False Then
                                                GSTRate = ToolModule.GetRoundedVal(Val(NewDetArray(ii).Item("rt")), 2, ToolModule.RoundType.Normal)
                                            End If
                                        Catch ex As Exception
                                        End Try
                                        Try
                                            ' The component rates change only when GSTRate is
                                            ' above 0; a zero rate keeps the split from the
                                            ' previous item. For example, rt 18 on an intra-state
                                            ' record gives CGST 9 and SGST 9, and on an
                                            ' inter-state record it gives IGST 18.
                                            If GSTRate > 0 Then
                                                If InvType.ToUpper = "I" Then
                                                    IGSTRate = GSTRate
                                                    CGSTRate = 0
                                                    SGSTRate = 0
                                                Else
                                                    IGSTRate = 0
                                                    CGSTRate = GSTRate / 2
                                                    SGSTRate = GSTRate / 2
                                                End If
                                            End If

                                            CessRate = 0
                                            ' The cess rate is derived from amounts because the
                                            ' file carries none. For example, cess 12 on a taxable
                                            ' value of 1000 gives 1.2. It stays 0 when either
                                            ' amount is not positive, which also avoids dividing
                                            ' by zero.
                                            If (csamt > 0 And itxval > 0) Then
                                                CessRate = ToolModule.GetRoundedVal((csamt * 100.0) / itxval, 2, ToolModule.RoundType.Normal)
                                            End If

                                            invtxval = itxval + iamt + camt + samt + csamt

                                            ' Each item row is inserted with its key columns and
                                            ' INVOICEID = InvTabId, the link back to the master
                                            ' row, before its values are filled in.
                                            InvItemTabId = MDBTool.GetNextId(StructM.Con, InvTable, "TabId")
                                            MDBTool.DBQuery(StructM.Con, "INSERT INTO " & InvTable & " (TABID,ASSID,INVOICEID) VALUES(" & InvItemTabId & "," & AssId & "," & InvTabId & ")", True)

                                            Try
                                                sql = "UPDATE " & InvTable & " SET "
                                                sql = sql & "GSTYPE = 'G',GSID=-1,AUTOCAL=1,"
                                                sql = sql & "GSNAME = '',GSCODE = '',"
                                                sql = sql & "QTY = 1,UNIT = '',"
                                                sql = sql & "RATE = " & itxval & ",GSVAL=" & itxval & ","
                                                sql = sql & "NETVAL = " & itxval & ","
                                                sql = sql & "GSTRATE=" & GSTRate & ",TGSVAL=" & invtxval & ","
                                                sql = sql & "IRATE = " & IGSTRate & ",IAMT = " & iamt & ","
                                                sql = sql & "CRATE = " & CGSTRate & ",CAMT = " & camt & ","
                                                sql = sql & "SRATE = " & SGSTRate & ",SAMT = " & samt & ","
                                                sql = sql & "CERATE = " & CessRate & ",CEAMT = " & csamt
                                                sql = sql & " WHERE Tabid = " & InvItemTabId

                                                MDBTool.DBQuery(StructM.Con, sql, True)
                                            Catch ex As Exception
                                            End Try

                                            MDBTool.DBQuery(StructM.Con, "UPDATE " & InvTable & " SET ITEMNO='" & kk + 1 & "' WHERE Tabid = " & InvItemTabId, False)
                                        Catch ex As Exception
                                        End Try
                                        ' The totals are added after the inner Try, so an item
                                        ' whose insert or update failed still counts towards the
                                        ' master's totals.
                                        TotVal += itxval
                                        inviamt += iamt
                                        invcamt += camt
                                        invsamt += samt
                                        invcsamt += csamt
                                        TotInv += invtxval
                                    Next
                                End If
                            Else
                                Try
                                    Try
                                        ' The non-amendment path reads a single record-level rt
                                        ' and writes one item row carrying the record's total
                                        ' amounts.
                                        GSTRate = Val(RecepientDet("rt"))
                                        If InvType.ToUpper = "I" Then
                                            IGSTRate = GSTRate
                                            CGSTRate = 0
                                            SGSTRate = 0
                                        Else
                                            IGSTRate = 0
                                            CGSTRate = GSTRate / 2
                                            SGSTRate = GSTRate / 2
                                        End If
                                        ' The cess rate is the rounded cess amount over the
                                        ' rounded taxable value, as a percentage, rounded again;
                                        ' for example, 50 over 2000 gives 2.5. If this line
                                        ' throws, invtxval below is never reached and keeps its
                                        ' reset value of 0.
                                        CessRate = ToolModule.GetRoundedVal(ToolModule.GetRoundedVal(RecepientDet("invcsamt"), 2, ToolModule.RoundType.Normal) * 100 / ToolModule.GetRoundedVal(RecepientDet("invtxval"), 2, ToolModule.RoundType.Normal), 2, ToolModule.RoundType.Normal)

                                        invtxval = Val(RecepientDet("invtxval")) + Val(RecepientDet("inviamt")) + Val(RecepientDet("invcamt")) + Val(RecepientDet("invsamt")) + Val(RecepientDet("invcsamt"))
                                    Catch ex As Exception
                                    End Try

                                    InvItemTabId = MDBTool.GetNextId(StructM.Con, InvTable, "TabId")
                                    MDBTool.DBQuery(StructM.Con, "INSERT INTO " & InvTable & " (TABID,ASSID,INVOICEID) VALUES(" & InvItemTabId & "," & AssId & "," & InvTabId & ")", True)

                                    Try
                                        sql = "UPDATE " & InvTable & " SET "
                                        sql = sql & "GSTYPE = 'G',GSID=-1,AUTOCAL=1,"
                                        sql = sql & "GSNAME = '',GSCODE = '',"
                                        sql = sql & "QTY = 1,UNIT = '',"
                                        ' The stored item amounts are rounded to two decimals, but
                                        ' TGSVAL uses the unrounded gross sum computed above.
                                        sql = sql & "RATE = " & ToolModule.GetRoundedVal(Val(RecepientDet("invtxval")), 2, ToolModule.RoundType.Normal) & ",GSVAL=" & ToolModule.GetRoundedVal(Val(RecepientDet("invtxval")), 2, ToolModule.RoundType.Normal) & ","
                                        sql = sql & "NETVAL = " & ToolModule.GetRoundedVal(Val(RecepientDet("invtxval")), 2, ToolModule.RoundType.Normal) & ","
                                        sql = sql & "GSTRATE=" & GSTRate & ",TGSVAL=" & invtxval & ","
                                        sql = sql & "IRATE = " & IGSTRate & ",IAMT = " & ToolModule.GetRoundedVal(Val(RecepientDet("inviamt")), 2, ToolModule.RoundType.Normal) & ","
                                        sql = sql & "CRATE = " & CGSTRate & ",CAMT = " & ToolModule.GetRoundedVal(Val(RecepientDet("invcamt")), 2, ToolModule.RoundType.Normal) & ","
                                        sql = sql & "SRATE = " & SGSTRate & ",SAMT = " & ToolModule.GetRoundedVal(Val(RecepientDet("invsamt")), 2, ToolModule.RoundType.Normal) & ","
                                        sql = sql & "CERATE = " & CessRate & ",CEAMT = " & ToolModule.GetRoundedVal(Val(RecepientDet("invcsamt")), 2, ToolModule.RoundType.Normal)
                                        sql = sql & " WHERE Tabid = " & InvItemTabId
                                        MDBTool.DBQuery(StructM.Con, sql, True)
                                    Catch ex As Exception
                                    End Try

                                    Try
                                        ' ITEMNO prefers the file's num value, with quotes
                                        ' doubled, and falls back to the record position when num
                                        ' is absent.
                                        If IsNothing(RecepientDet("num")) = False Then
                                            sql = "UPDATE " & InvTable & " SET ITEMNO='" & RecepientDet("num").ToString.Replace("'", "''") & "' WHERE Tabid = " & InvItemTabId
                                        Else
                                            sql = "UPDATE " & InvTable & " SET ITEMNO='" & kk + 1 & "' WHERE Tabid = " & InvItemTabId
                                        End If
                                        MDBTool.DBQuery(StructM.Con, sql, True)
                                    Catch ex As Exception
                                    End Try

                                    ' Master totals are summed from the unrounded file amounts,
                                    ' not from the rounded values written to the item row.
                                    TotVal += Val(RecepientDet("invtxval"))
                                    inviamt += Val(RecepientDet("inviamt"))
                                    invcamt += Val(RecepientDet("invcamt"))
                                    invsamt += Val(RecepientDet("invsamt"))
                                    invcsamt += Val(RecepientDet("invcsamt"))
                                    TotInv += invtxval
                                Catch ex As Exception
                                End Try
                            End If

                            ' GSTTotalAmount is taken straight from TotInv, so Est is always 0 and
                            ' TADDVAL is written as 0.
                            GSTTotalAmount = TotInv
                            Est = GSTTotalAmount - TotInv

                            Try
                                ' GSCOUNT is written as 1 even when several item rows were
                                ' inserted. GOODSVAL and NETVAL hold the taxable total, and
                                ' TOTALVAL and INVTOTALVAL hold the gross total.
                                sql = "UPDATE " & InvMastTbl & " SET "
                                sql = sql & "GSCOUNT = 1,"
                                sql = sql & "GOODSVAL = " & TotVal & ","
                                sql = sql & "NETVAL = " & TotVal & ",TOTALSGST = " & invsamt & ","
                                sql = sql & "TOTALCGST = " & invcamt & ",TOTALIGST = " & inviamt & ","
                                sql = sql & "TOTALCESS = " & invcsamt & ",TOTALVAL = " & GSTTotalAmount & ","
                                sql = sql & "INVTOTALVAL = " & GSTTotalAmount
                                sql = sql & " WHERE Tabid = " & InvTabId
                                MDBTool.DBQuery(StructM.Con, sql, True)
                            Catch ex As Exception
                            End Try

                            Try
                                sql = "UPDATE " & InvMastTbl & " SET "
                                ' This second update must follow the one above, because it
                                ' overwrites TOTALVAL and INVTOTALVAL with values rounded to two
                                ' decimals.
                                sql += "TOTALVAL = " & ToolModule.GetRoundedVal(GSTTotalAmount, 2, ToolModule.RoundType.Normal) & ",INVTOTALVAL = " & ToolModule.GetRoundedVal(GSTTotalAmount, 2, ToolModule.RoundType.Normal) & ",TADDVAL = " & ToolModule.GetRoundedVal(Est, 2, ToolModule.RoundType.Normal)
                                sql = sql & " WHERE Tabid = " & InvTabId
                                MDBTool.DBQuery(StructM.Con, sql, True)
                            Catch ex As Exception
                            End Try

                        Catch ex As Exception
                        End Try
                    Catch ex As Exception
                        MsgBox(Err.Description, MsgBoxStyle.Information)
                    End Try
                Next
            End If
        Catch ex As Exception
            ' Errors that escape the per-record handlers end the import here; the records already
            ' saved stay in the tables and cnt still reports them.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

        Try
            ' The closing label states how many master rows were created, and the returned cnt is
            ' the same number.
            xPrgLbl.Text = "GSTR-1 : DATA SAVING : " & GetMonthName(CMonth, "", False, 0) & " : " & cnt & " Number of B2CS " & IIf(IsAmend = True, "Amendment", "") & " record saved successfully ..."
            xPrgBar.Value = 0
            xPrgBar.Update()
        Catch ex As Exception
        End Try

        Return cnt

    End Function

End Module
