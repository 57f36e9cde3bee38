' Reads a GSTR-1 JSON file and writes each invoice under data/b2cl into the SAINVMAST header
' table, with its items in SAINVDATA. It returns the number of header rows it created. Each b2cl
' entry has one place of supply and a list of invoices, so the state and party are worked out once
' per entry and shared by all of that entry's invoices. Each invoice gets a new header row from
' GetNextId plus an INSERT, and a chain of separate UPDATE statements fills that row in. Its items
' are then inserted, and the totals gathered while inserting them are written back to the header
' last.
Imports myGTOOL

Partial Module GSTR1Imp

    ''' <summary>
    ''' Save B2CL Table of GSTR-1 Form
    ''' </summary>
    ''' <param name="RptLogFile">JSON File String For GSTR-1</param>
    ''' <param name="CMonth">Month</param>
    ''' <returns>Integer Value of Save Count</returns>
    Public Function SaveGSTR1_B2CL(RptLogFile As String, CMonth As Integer,
                                      Optional xDelFlag As Boolean = False,
                                        Optional IsAmend As Boolean = False,
                                    Optional ByRef xPrgBar As ProgressBar = Nothing,
                                    Optional ByRef xPrgLbl As Label = Nothing,
                                    Optional ByRef xLblCnt As Label = Nothing,
                                    Optional PartyJsonStr As String = "", Optional ByRef xpgbar1 As ProgressBar = Nothing) As Integer
        ' RecCount indexes the b2cl entries. SaveCount holds the TabId of the header row being
        ' filled, and ChildTabId holds the TabId of the current item row.
        Dim RecCount As Integer = 0, SaveCount As Integer = 0, ChildTabId As Integer = 0
        Dim MasterTab As String = "", ChildTab As String = ""
        Dim SQL As String = ""

        ' These are per-invoice totals, zeroed at the start of each invoice. TTxVal, TIAMT and
        ' TCSAMT add up the taxable value, IGST and cess of every item that is kept. TNETVAL is
        ' overwritten for each item with that item's txval + iamt + csamt.
        Dim TNETVAL As Double = 0, TIAMT As Double = 0, TCSAMT As Double = 0
        Dim TTxVal As Double = 0, TRndOff As Double = 0
        ' ITxval and IIgstAmt both take the item's rt. ITaxVal holds the derived cess percentage.
        ' ILineTot adds up the item net values for the current invoice.
        Dim ITxval As Double = 0, IIgstAmt As Double = 0
        Dim ITaxVal As Double = 0, ILineTot As Double = 0

        Dim AlItms As ArrayList
        Dim PartyDet() As String

        Dim Hdr As String = "", Itms As String = ""

        Dim Typ As String = ""
        ' This counts header rows created across all entries and invoices, and it is the value the
        ' function returns.
        Dim ChildSaveCount As Integer = 0
        Dim JObj1 As Hashtable = Nothing
        Dim PartyType As String = ""
        Dim TmpVal As String = ""
        Dim JsonHash As Hashtable = Nothing
        Dim ReverseChargeSales As Hashtable = Nothing
        Dim InvTo As String = "", DestId As String = ""

        Try
            ' A missing file ends the import with 0 before any existing rows are deleted.
            If (My.Computer.FileSystem.FileExists(RptLogFile) = False) Then
                MsgBox("GSTR1 B2CL file not found !", MsgBoxStyle.Information)
                Return 0
            End If

            Dim TmpTxt As String = My.Computer.FileSystem.ReadAllText(RptLogFile)

            ' A parse failure is ignored and JsonHash stays Nothing. The lookup in the next block
            ' then throws, the Critical message box reports it, nothing is saved and 0 is
            ' returned.
            Try
                JsonHash = MyJson.parseValue(TmpTxt, 0)
            Catch ex As Exception

            End Try
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try

        Try
            ' If data has no b2cl key, the lookup gives Nothing and the If below skips both the
            ' delete and the import, so the result is 0.
            AlItms = JsonHash("data")("b2cl")

            If (IsNothing(AlItms) = False) Then

                ' This runs before any insert, so re-importing a month replaces its rows. The
                ' filter passed selects B2CL rows of the same amendment kind whose ASSFLAG is not
                ' 1.
                If (xDelFlag = True) Then
                    GSTR2BImp.DeleteSalePur4Month(CMonth, "SAINVMAST", "SAINVDATA", "INVOICEID", "ASSFLAG<>1 AND LBLTITLE='B2CL' AND ISAMEND=" & IIf(IsAmend = True, 1, 0), False, False)
                End If
                For RecCount = 0 To AlItms.Count - 1
                    ' DoEvents lets the form repaint and handle input during a long import.
                    Application.DoEvents()
                    ' The progress bar and labels are optional. When one is Nothing, the call
                    ' throws and the empty Catch swallows it, so the import runs the same without
                    ' them.
                    Try
                        xPrgBar.PerformStep()
                        xPrgBar.Update()
                    Catch ex As Exception

                    End Try
                    Try
                        xLblCnt.Text = RecCount + 1 & "/" & AlItms.Count
                        xLblCnt.Update()
                    Catch ex As Exception

                    End Try

                    Try
                        ' Any exception inside an entry that is not caught closer in drops the
                        ' rest of that entry without a message and moves on to the next entry.
                        ' Header and item rows already inserted for the entry stay in the tables.
                        Try

                            TNETVAL = 0 : TIAMT = 0 : TCSAMT = 0
                            TTxVal = 0 : TRndOff = 0
                            ILineTot = 0

                            MasterTab = "SAINVMAST"
                            ChildTab = "SAINVDATA"

                            ' JObj1 first refers to the whole entry and is later reassigned to
                            ' each invoice in the loop below. So pos must be read here, before
                            ' that loop starts.
                            ReverseChargeSales = AlItms(RecCount)
                            JObj1 = ReverseChargeSales

                            Dim PartyStateNm As String = GetStateName(JObj1("pos"))

                            ' The party is looked up once per entry. Index 0 (numeric id), 1
                            ' (GSTIN) and 2 (name) of the returned array are written to every
                            ' invoice header of this entry.
                            PartyType = "B2C_PARTY"
                            PartyDet = GetPartyDet("Recepient", "", PartyType, PartyStateNm, "")

                            InvTo = "None"
                            Typ = "I"
                            Try
                                ' DestId is set from pos in one of three ways. A value longer than
                                ' two characters that contains a dash keeps only the text after
                                ' the first dash, so "xx-Name" becomes "Name". A longer value with
                                ' no dash is kept trimmed. A value of two characters or fewer is
                                ' passed through GetStateName.
                                If JObj1("pos") <> "" Then
                                    If JObj1("pos").ToString.Length > 2 Then
                                        If JObj1("pos").IndexOf("-") >= 0 Then
                                            TmpVal = JObj1("pos").ToString.Split("-")(1)
                                            DestId = TmpVal
                                        Else
                                            TmpVal = JObj1("pos").Trim
                                            DestId = TmpVal
                                        End If
                                    Else
                                        TmpVal = GetStateName((JObj1("pos")))
                                        DestId = TmpVal
                                    End If
                                End If

                            Catch ex As Exception

                            End Try

                            Dim Invoicearr As Object
                            Invoicearr = JObj1("inv")
                            ' Each invoice in the entry becomes its own header row. Its totals are
                            ' zeroed first so that nothing carries over from the previous invoice.
                            For Invesigma As Integer = 0 To (Invoicearr.Count - 1)
                                JObj1 = Invoicearr(Invesigma)
                                TNETVAL = 0 : TIAMT = 0 : TCSAMT = 0 : TTxVal = 0 : ILineTot = 0

                                ' GetNextId supplies the TabId. Every later UPDATE for this
                                ' invoice, and the INVOICEID of its items, refers to this value.
                                SaveCount = GetNextId(StructM.Con, MasterTab, "TabId")

                                SQL = "INSERT INTO " & MasterTab & " " &
                                   "(TABID,ASSID,LBLTITLE) " &
                                   "VALUES(" &
                                   SaveCount & "," &
                                    GSTOLModule.AssId & "," &
                                   "'B2CL'" & ")"
                                DBQuery(StructM.Con, SQL, True)


                                Try
                                    DBQuery(StructM.Con, "UPDATE " & MasterTab & " SET FINYEAR=" & GSTOLModule.CurrYear & " WHERE Tabid = " & SaveCount, False)
                                Catch ex As Exception

                                End Try

                                ' The count goes up as soon as the header row is inserted, before
                                ' any UPDATE runs. A header whose later updates fail is still
                                ' counted.
                                ChildSaveCount = ChildSaveCount + 1
                                'Saving Hdr Det
                                Try

                                    ' Each UPDATE group below sits in its own Try, so one failing
                                    ' statement leaves the other columns to be filled. ASSFLAG=0
                                    ' keeps the row inside the ASSFLAG<>1 filter that the delete
                                    ' step uses on a later run.
                                    Hdr = "UPDATE " & MasterTab & " SET "

                                    Hdr = Hdr & "INVTYPE='3',LBLTITLE='B2CL',NILRATED=0,EXEMPTED=0,NONGST=0,GST=1,"

                                    Hdr = Hdr & "INVLBL='B2CL',GSTPAY=''"
                                    Hdr = Hdr & " WHERE Tabid=" & SaveCount

                                    DBQuery(StructM.Con, Hdr, True)

                                    DBQuery(StructM.Con, "UPDATE " & MasterTab & " SET ASSFLAG=0 WHERE Tabid=" & SaveCount, True)
                                Catch ex As Exception

                                End Try

                                Try
                                    Dim FinYr As String = ""
                                    Dim BillNo As String = ""
                                    Try

                                        ' The fallback runs only when reading inum throws. It
                                        ' builds "B2CL_" plus the two-digit month and the 1-based
                                        ' entry index, so month 5, third entry gives "B2CL_05_3".
                                        BillNo = JObj1("inum")
                                    Catch EX As Exception
                                        BillNo = "B2CL_" & Padleft(CMonth, 2, "0"c) & "_" & RecCount + 1
                                    End Try
                                    Try
                                        xPrgLbl.Text = "GSTR-1 : DATA SAVING : " & GetMonthName(CMonth, "", False, 0) & " : B2CL : " & BillNo.ToString
                                        xPrgLbl.Update()
                                    Catch ex As Exception

                                    End Try

                                    Try
                                        ' The invoice date text has its dashes turned into
                                        ' slashes. If idt is absent, ToString on Nothing throws
                                        ' and the fallback below is used.
                                        Dim txt As String = JObj1("idt").ToString
                                        FinYr = txt.Replace("-", "/")
                                    Catch ex As Exception
                                        ' The fallback date is the last day of CMonth. Months 4–12
                                        ' use CurrYear and months 1–3 use CurrYear + 1. February
                                        ' takes its length from Date.DaysInMonth, so a leap year
                                        ' gives 29.
                                        Select Case CMonth
                                            Case 4
                                                FinYr = "30/04/" & CurrYear
                                            Case 5
                                                FinYr = "31/05/" & CurrYear
                                            Case 6
                                                FinYr = "30/06/" & CurrYear
                                            Case 7
                                                FinYr = "31/07/" & CurrYear
                                            Case 8
                                                FinYr = "31/08/" & CurrYear
                                            Case 9
                                                FinYr = "30/09/" & CurrYear
                                            Case 10
                                                FinYr = "31/10/" & CurrYear
                                            Case 11
                                                FinYr = "30/11/" & CurrYear
                                            Case 12
                                                FinYr = "31/12/" & CurrYear
                                            Case 1
                                                FinYr = "31/01/" & CurrYear + 1
                                            Case 2
                                                FinYr = Date.DaysInMonth(CurrYear + 1, 2) & "/02/" & CurrYear + 1
                                            Case 3
                                                FinYr = "31/03/" & CurrYear + 1
                                        End Select
                                    End Try
                                    ' INVDATE stores the value converted by SetDateInSaveFormat,
                                    ' and INVDATESTR keeps the text as built. Single quotes are
                                    ' doubled so the literal stays valid SQL.
                                    Hdr = "UPDATE " & MasterTab & " SET "
                                    Hdr = Hdr & "INVNO='" & Replace(BillNo, "'", "''") & "',"
                                    Hdr = Hdr & "INVDATE=" & SetDateInSaveFormat(FinYr) & ","
                                    Hdr = Hdr & "INVDATESTR = '" & Replace(FinYr, "'", "''") & "'"
                                    Hdr = Hdr & " WHERE Tabid=" & SaveCount
                                    DBQuery(StructM.Con, Hdr, False)

                                Catch ex As Exception

                                End Try
                                Try
                                    Hdr = "UPDATE " & MasterTab & " SET "
                                    ' ISAMEND is first set to 0 for every invoice. The amendment
                                    ' block below must stay after this statement, or its 1 would
                                    ' be overwritten.
                                    Hdr = Hdr & "ISAMEND=0,"
                                    Hdr = Hdr & "CMONTH=" & CMonth & ","
                                    Hdr = Hdr & "INVTITLE='" & Typ & "',POS='" & Replace(DestId, "'", "''") & "',"
                                    Hdr = Hdr & "ISGDETAIL=0,CATEGORY='" & InvTo & "',"
                                    Hdr = Hdr & "ECOMMNAME='',"
                                    Hdr = Hdr & "ECOMMGSTIN='',"
                                    Hdr = Hdr & "BILLNO='',"
                                    Hdr = Hdr & "SPORTNO=''"
                                    Hdr = Hdr & " WHERE Tabid=" & SaveCount
                                    DBQuery(StructM.Con, Hdr, True)
                                Catch ex As Exception

                                End Try
                                Try
                                    DBQuery(StructM.Con, "UPDATE " & MasterTab & " SET CMONTHSTR='" & GetMonthName(CMonth, "", False, 0) & "',INVMONTH= " & CMonth & " WHERE Tabid = " & SaveCount, False)
                                Catch ex As Exception

                                End Try

                                Try
                                    If IsAmend = True Then
                                        DBQuery(StructM.Con, "UPDATE " & MasterTab & " SET IsAmend=1 WHERE Tabid=" & SaveCount, True)

                                        If IsNothing(JObj1("omon")) = False Then
                                            ' omon is read as two month digits followed by four
                                            ' year digits. A missing or short part gives 0 through
                                            ' Val.
                                            Dim omonth As Integer = Val(Mid(JObj1("omon").ToString, 1, 2))
                                            Dim ofinyear As Integer = Val(Mid(JObj1("omon").ToString, 3, 4))

                                            ' Months 1 to 3 fall in the financial year that
                                            ' started the previous calendar year, so the year is
                                            ' reduced by one for them.
                                            If omonth = 1 Or omonth = 2 Or omonth = 3 Then
                                                ofinyear = ofinyear - 1
                                            End If

                                            ' For a starting year N, the string is N, a dash, and
                                            ' the last two digits of N + 1.
                                            Dim ofinyearstr As String = ofinyear & "-" & Mid(CStr(ofinyear + 1), 3, 2)
                                            DBQuery(StructM.Con, "UPDATE " & MasterTab & " SET OMONTH=" & omonth & " WHERE Tabid=" & SaveCount, False)
                                            DBQuery(StructM.Con, "UPDATE " & MasterTab & " SET OFINYEAR=" & ofinyear & " WHERE Tabid=" & SaveCount, False)
                                            DBQuery(StructM.Con, "UPDATE " & MasterTab & " SET OMONTHSTR='" & GetMonthName(omonth, "", False, 0) & "' WHERE Tabid=" & SaveCount, False)
                                            DBQuery(StructM.Con, "UPDATE " & MasterTab & " SET OFINYEARSTR='" & ofinyearstr & "' WHERE Tabid=" & SaveCount, False)
                                        End If
                                    End If
                                Catch ex As Exception

                                End Try

                                Try
                                    Hdr = "UPDATE " & MasterTab & " SET "
                                    ' PartyDet(0) goes in unquoted as a number. PSTATE takes
                                    ' DestId, and PSTATECODE takes the numeric value of
                                    ' GetStateCode for that state. Consignee fields are cleared.
                                    Hdr = Hdr & "PARTYID = " & PartyDet(0) & ",PGSTIN = '" & Replace(PartyDet(1), "'", "''") & "',"
                                    Hdr = Hdr & "PSTATE = '" & Replace(DestId, "'", "''") & "',PSTATECODE = " & Val(GetStateCode(DestId)) & ","
                                    Hdr = Hdr & "PNAME = '" & Replace(PartyDet(2), "'", "''") & "',CATEGORY='" & InvTo & "',CNAME = '',"
                                    Hdr = Hdr & "CONSID = 0,CGSTIN = '',"
                                    Hdr = Hdr & "CSTATE = '',CSTATECODE = 0"
                                    Hdr = Hdr & " WHERE Tabid = " & SaveCount
                                    DBQuery(StructM.Con, Hdr, True)
                                Catch ex As Exception

                                End Try

                                Try
                                    Hdr = "UPDATE " & MasterTab & " SET "
                                    ' DIFFRATE keeps the JSON diff_percent only when it equals
                                    ' 0.65. Any other value is stored as 0.
                                    If JObj1("diff_percent") = 0.65 Then
                                        Hdr += "DIFFRATE= " & "" & JObj1("diff_percent") & ""
                                    Else
                                        Hdr += "DIFFRATE= " & 0
                                    End If

                                    Hdr = Hdr & " WHERE Tabid=" & SaveCount
                                    DBQuery(StructM.Con, Hdr, True)

                                Catch ex As Exception
                                End Try

                                Try
                                    Hdr = "UPDATE " & MasterTab & " SET "
                                    ' Reverse charge is 1 only when rchrg, trimmed and
                                    ' upper-cased, is "YES" or "Y". Any other value, or a missing
                                    ' key, gives 0.
                                    If IsNothing(JObj1("rchrg")) = False Then
                                        Hdr += "ISREVCHARGE = " & IIf(JObj1("rchrg").ToString.ToUpper.Trim = "YES" Or JObj1("rchrg").ToString.ToUpper.Trim = "Y", 1, 0)
                                    Else
                                        Hdr += "ISREVCHARGE = 0"
                                    End If
                                    Hdr = Hdr & " WHERE Tabid = " & SaveCount
                                    DBQuery(StructM.Con, Hdr, True)
                                Catch ex As Exception

                                End Try

                                Try
                                    Hdr = "UPDATE " & MasterTab & " SET "
                                    ' The checksum is stored with single quotes doubled. A missing
                                    ' key stores an empty string.
                                    If IsNothing(JObj1("chksum")) = False Then
                                        Hdr += "CHECKSUM='" & IIf(JObj1("chksum") <> "", Replace(JObj1("chksum").ToString, "'", "''"), "") & "'"
                                    Else
                                        Hdr += "CHECKSUM=''"
                                    End If
                                    Hdr = Hdr & " WHERE Tabid = " & SaveCount
                                    DBQuery(StructM.Con, Hdr, True)
                                Catch ex As Exception

                                End Try
                                Try
                                    DBQuery(StructM.Con, "UPDATE " & MasterTab & " SET JSONFLAG=1 WHERE Tabid = " & SaveCount, False)
                                Catch ex As Exception

                                End Try

                                Try
                                    DBQuery(StructM.Con, "UPDATE " & MasterTab & " SET EIRN='',EIRNDATE=0,EIRNDTD='',ESRCTY='' WHERE Tabid=" & SaveCount, False)
                                Catch ex As Exception

                                End Try

                                Try
                                    ' Without a checksum, SAVEFLAG comes from GetSaveAction when a
                                    ' flag other than "N" is present, and is "Upload" otherwise.
                                    ' With a checksum, a present flag gives GetSaveAction (or
                                    ' "Upload" for "N"), and no flag leaves it empty.
                                    If IsNothing(JObj1("chksum")) = True Then
                                        Hdr = "UPDATE " & MasterTab & " SET "
                                        If (IsNothing(JObj1("flag")) = False And JObj1("flag") <> "N") Then
                                            Hdr += "SAVEFLAG='" & IIf(JObj1("flag") <> "N", GetSaveAction(JObj1("flag").ToString), "Upload") & "'"
                                        Else
                                            Hdr += "SAVEFLAG='Upload'"
                                        End If
                                        Hdr = Hdr & " WHERE Tabid = " & SaveCount
                                        DBQuery(StructM.Con, Hdr, True)
                                    Else
                                        Hdr = "UPDATE " & MasterTab & " SET "
                                        If IsNothing(JObj1("flag")) = False Then

                                            Hdr += "SAVEFLAG='" & IIf(JObj1("flag") <> "N", GetSaveAction(JObj1("flag").ToString), "Upload") & "'"
                                        Else
                                            Hdr += "SAVEFLAG=''"
                                        End If
                                        Hdr = Hdr & " WHERE Tabid = " & SaveCount
                                        DBQuery(StructM.Con, Hdr, True)
                                    End If


                                Catch ex As Exception

                                End Try


                                'ITEMS for NEW TABLE

                                Try

                                    Dim Items As Object
                                    Items = JObj1("itms")
                                    ' Each item is inserted as a separate SAINVDATA row tied to
                                    ' this header. GoTo NextItm jumps straight to the Next, so a
                                    ' skipped item adds nothing to the totals.
                                    For Itmesigma As Integer = 0 To (Items.Count - 1)
                                        Try
                                            Dim ItmDet As Object = ""
                                            Dim ItemTxt As Object = Items(Itmesigma)
                                            ' An item is skipped when it has no itm_det, has no
                                            ' txval key, or has a txval that evaluates to 0.
                                            If (IsNothing(ItemTxt("itm_det"))) Then
                                                GoTo NextItm
                                            End If
                                            ItmDet = ItemTxt("itm_det")


                                            If (ItmDet.ContainsKey("txval")) Then
                                                If Val(ItmDet.Item("txval")) = 0 Then
                                                    GoTo NextItm
                                                End If
                                            Else
                                                GoTo NextItm
                                            End If

                                            Try

                                                ITxval = Val(ItmDet.Item("rt"))
                                                IIgstAmt = ITxval
                                                ' The cess percentage is csamt * 100 / txval, with
                                                ' each operand and the result rounded to 2 places.
                                                ' For example, csamt 10 and txval 1000 give 1.00.
                                                ITaxVal = GetRoundedVal(GetRoundedVal(ItmDet.Item("csamt"), 2, ToolModule.RoundType.Normal) * 100 / GetRoundedVal(ItmDet.Item("txval"), 2, ToolModule.RoundType.Normal), 2, ToolModule.RoundType.Normal)
                                                ' The item net value is txval + iamt + csamt. For
                                                ' example, 1000 + 180 + 10 gives 1190.
                                                TNETVAL = Val(ItmDet.Item("txval")) + Val(ItmDet.Item("iamt")) + Val(ItmDet.Item("csamt"))
                                            Catch ex As Exception

                                            End Try


                                            ' The child row is created with INVOICEID set to the
                                            ' header's TabId. This is the link column that the
                                            ' delete step also uses.
                                            ChildTabId = GetNextId(StructM.Con, ChildTab, "TabId")

                                            DBQuery(StructM.Con, "INSERT INTO " & ChildTab & " " &
                                                    "(TABID,ASSID,INVOICEID) " &
                                                    "VALUES(" &
                                                    ChildTabId & "," &
                                                     GSTOLModule.AssId & "," &
                                                    SaveCount & ")", True)


                                            Try
                                                Itms = "UPDATE " & ChildTab & " SET "
                                                Itms += "GSTYPE = 'G',GSID=-1,AUTOCAL=1,"
                                                Itms += "GSNAME = '',GSCODE = '',"
                                                Itms += "QTY = 1,UNIT = '',"
                                                ' RATE receives the rounded cess amount. GSVAL and
                                                ' NETVAL both receive the rounded taxable value, and
                                                ' QTY is fixed at 1.
                                                Itms += "RATE = " & GetRoundedVal(Val(ItmDet.Item("csamt")), 2, ToolModule.RoundType.Normal) & ",GSVAL=" & GetRoundedVal(Val(ItmDet.Item("txval")), 2, ToolModule.RoundType.Normal) & ","

                                                Itms += "NETVAL = " & GetRoundedVal(Val(ItmDet.Item("txval")), 2, ToolModule.RoundType.Normal) & ","

                                                ' GSTRATE and IRATE both carry rt. TGSVAL carries
                                                ' the item net value. CGST and SGST are zeroed, and
                                                ' CERATE/CEAMT hold the cess percentage and amount.
                                                Itms += "GSTRATE=" & ITxval & ",TGSVAL=" & TNETVAL & ","

                                                Itms += "IRATE = " & IIgstAmt & ",IAMT = " & GetRoundedVal(Val(ItmDet.Item("iamt")), 2, ToolModule.RoundType.Normal) & ","

                                                Itms += "CRATE = 0,CAMT = 0,SRATE = 0,SAMT = 0,"

                                                Itms += "CERATE = " & ITaxVal & ",CEAMT = " & GetRoundedVal(Val(ItmDet.Item("csamt")), 2, ToolModule.RoundType.Normal)

                                                Itms = Itms & " WHERE Tabid = " & ChildTabId

                                                DBQuery(StructM.Con, Itms, True)

                                            Catch ex As Exception

                                            End Try

                                            Try
                                                ' ITEMNO uses the item's num when present. Otherwise
                                                ' it uses the 1-based index of the b2cl entry, so
                                                ' every item of that entry gets the same number.
                                                If IsNothing(ItemTxt.Item("num")) = False Then
                                                    Itms = "UPDATE " & ChildTab & " SET ITEMNO='" & Replace(CStr(ItemTxt.Item("num")), "'", "''") & "' WHERE Tabid = " & ChildTabId
                                                Else
                                                    Itms = "UPDATE " & ChildTab & " SET ITEMNO='" & RecCount + 1 & "' WHERE Tabid = " & ChildTabId
                                                End If

                                                DBQuery(StructM.Con, Itms, True)

                                            Catch ex As Exception

                                            End Try
                                            ' These totals are added only after the row is
                                            ' inserted and updated, so they count exactly the
                                            ' items that were kept.
                                            TTxVal = TTxVal + (Val(ItmDet.Item("txval")))
                                            TIAMT = TIAMT + Val(ItmDet.Item("iamt"))
                                            TCSAMT = TCSAMT + Val(ItmDet.Item("csamt"))
                                            ILineTot = ILineTot + TNETVAL

                                        Catch ex As Exception

                                        End Try
NextItm:
                                    Next

                                Catch ex As Exception

                                End Try


                                ' TRndOff is TNETVAL, which holds the last kept item's net value,
                                ' minus ILineTot, the sum of all kept items' net values. With one
                                ' item of 1190 both are 1190 and TRndOff is 0.
                                TRndOff = TNETVAL - ILineTot


                                Try

                                    ' GOODSVAL and NETVAL both take the summed taxable value.
                                    ' TOTALIGST and TOTALCESS take the summed IGST and cess.
                                    ' TOTALVAL and INVTOTALVAL take TNETVAL as it stands after the
                                    ' item loop.
                                    Hdr = "UPDATE " & MasterTab & " SET "
                                    Hdr = Hdr + "GSCOUNT = 1,"
                                    Hdr = Hdr + "GOODSVAL = " & TTxVal & ","
                                    Hdr = Hdr + "NETVAL = " & TTxVal & ",TOTALSGST = 0,TOTALCGST = 0,TOTALIGST = " & TIAMT & ","
                                    Hdr = Hdr + "TOTALCESS = " & TCSAMT & ",TOTALVAL = " & TNETVAL & ",INVTOTALVAL = " & TNETVAL
                                    Hdr = Hdr & " WHERE Tabid = " & SaveCount
                                    DBQuery(StructM.Con, Hdr, True)

                                Catch ex As Exception

                                End Try


                                ' This second update rewrites TOTALVAL and INVTOTALVAL rounded to
                                ' 2 places and stores TRndOff as TADDVAL. It must come after the
                                ' previous statement or its values would be overwritten.
                                Try
                                    Hdr = "UPDATE " & MasterTab & " SET "
                                    Hdr += "TOTALVAL = " & GetRoundedVal(TNETVAL, 2, ToolModule.RoundType.Normal) & ",INVTOTALVAL = " & GetRoundedVal(TNETVAL, 2, ToolModule.RoundType.Normal) & ",TADDVAL = " & GetRoundedVal(TRndOff, 2, ToolModule.RoundType.Normal) & ""
                                    Hdr = Hdr & " WHERE Tabid = " & SaveCount
                                    DBQuery(StructM.Con, Hdr, True)
                                Catch ex As Exception

                                End Try
                            Next

                        Catch ex As Exception

                        End Try


                    Catch ex As Exception
                        ' This message appears only for an error that escapes the inner handler.
                        ' Processing then goes on with the next entry.
                        MsgBox(Err.Description, MsgBoxStyle.Information)
                    End Try


                Next
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        ' The value returned is the number of header rows inserted. It is 0 when the file is
        ' missing, cannot be parsed, or holds no b2cl data.
        Return ChildSaveCount
    End Function

End Module
