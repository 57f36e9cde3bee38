' Builds the GST tax register as HTML text from a template in BLANKREPORTPATH. It reads ledger
' rows through the open structY connection, looks up party names, GST numbers, registration types
' and states through GetValue on structC, and fills the template's ?name? placeholders and
' repeating row tables. One of four paths runs per call, chosen by the option buttons: other
' inward/outward supplies from the bank and cash books, expenditure or capital expenditure,
' advances paid or received, or the purchase, sale, credit-note or debit-note day book picked by
' Flag. Each path collects detail rows, rate-wise and ITC summaries and state-wise totals into
' ArrayLists whose slot 0 holds lookup keys. It then cuts unused template sections, makes direct
' Replace calls and finishes with PrintReportArr. The result stays in filestr and, when AllFlag is
' set, is also appended to a shared HTML file in REPORTPATH.
Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class GTAXREG
    Inherits Form

    'GST TAX REGISTER FOR INVOICE
    Public Sub GSTTaxRegister(Optional ByVal AllFlag As Boolean = False)
        ' Full path of the combined register file. It is set and written only when AllFlag is
        ' True, and each such call appends its section to the same file.
        Dim ooWordFile As String
        ' Every path runs inside this Try. A failing query, lookup or template step jumps to the
        ' handler at the end, which skips the file write and leaves filestr holding whatever it
        ' had when the failure happened.
        Try
            Dim Frdate, Todate As Object
            ' Eleven slots, indexes 0 to 10, used as running totals. The day-book path sums into
            ' slots 1 to 10 and the expenditure and advance paths into 0 to 5. The inward/outward
            ' detail modes swap in a fresh five-slot array for each supplier group.
            Dim Amt As Object = New Object(10) {}
            afill(Amt, 0, 0) 'INDEXNO IS BILLTYPE CASH OR CREDIT
            ' Both saved-format dates are concatenated straight into every WHERE clause, compared
            ' against VAL(DATE) or VAL(DOCDATE). Each is also tested against an empty string, so
            ' the heading shows only the From or to part that was actually given.
            Frdate = DtFrom.SetDateInSaveFormat()
            Todate = DtTo.SetDateInSaveFormat
            ' Other inward/outward supplies come from bank-book and cash-book entries rather than
            ' invoices. Each entry is placed in one of four buckets according to whether the party
            ' has a GST number and whether BTYPE is 1.
            If RdOthInOut.Checked Then
                ' i is reused after this loop, first as the bucket index of each row read and then
                ' as the counter over buckets when placeholders are filled.
                Dim i As Integer = -1
                Dim arr As New ArrayList
                Dim htitem As Object = Nothing
                ' Creates buckets 0 to 3. Bucket 0 is a party with a GST number and BTYPE 1;
                ' bucket 1 has a GST number and any other BTYPE; bucket 2 has no GST number and
                ' BTYPE 1; bucket 3 has neither. Slots 0 to 3 of each bucket hold the composite,
                ' nil-rated, exempted and non-GST sums, and slot 4 holds the list of supplier
                ' groups.
                For i = 1 To 4
                    'DEFAULT ITEM WITH 4=COMPOSITE,0=EXEMPTED,1=NIL RATE,2= NON GST
                    'ARRAY IS RATE,AMT(EXUDING VAT),VAT ,TOTAL WITH INNER ARRAYLIST OF PARTY NAME[CASH/CREDIT]
                    '                                                          party name credit-(4 array for both rates)
                    Dim ARRl1 As New ArrayList
                    ' The four sums start as Double zeros so the += steps below add numbers. A
                    ' separate ArrayList per bucket keeps each bucket's supplier groups apart.
                    arr.Add(New Object() {0.0, 0.0, 0.0, 0.0, ARRl1})
                Next i
                ' When GTAXREG.HTML is missing, this path reads no rows and leaves filestr
                ' unchanged.
                If My.Computer.FileSystem.FileExists(BLANKREPORTPATH & "\GSTREPORT\GREPORT\GTAXREG.HTML") = False Then
                Else
                    filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GREPORT\GTAXREG.HTML")
                    ' ?inout? becomes Inward when RdIOPaid is checked and Outward otherwise. The
                    ' same option also picks the FLG value used in both book queries below.
                    filestr = filestr.Replace("?inout?", IIf(RdIOPaid.Checked, "Inward", "Outward"))
                    ' The pieces at positions 2 and 3 of the result are joined back on the next
                    ' line, which drops the template text from <COMPOSITE> up to the <ISTATERET>
                    ' marker. When position 2 is Nothing, the template is kept whole.
                    htitem = GetHtmTableInfo("<COMPOSITE>", "<ISTATERET>", filestr)
                    'DEFAULT DET FOR COMPOSITE/RCM SUPPLY IF EXISTS
                    If IsNothing(htitem(2)) = False Then filestr = htitem(2) & htitem(3)

                    ' Collects {placeholder, value} pairs for the report heading, which
                    ' PrintReportArr substitutes into the text.
                    Dim Arr2 As New ArrayList
                    ' Receives every row's detail array. In detail and semi modes a new list
                    ' replaces it at each supplier group. In summary mode this first list collects
                    ' all rows and is used only for the emptiness test once both books have been
                    ' read.
                    Dim ITarray As New ArrayList
                    ' Six slots per row: show-format date, cheque number, party name, GST number,
                    ' amount text and category label.
                    Dim cArr As Object() = New Object(5) {}
                    ' curind holds the BANK value of the current supplier group. Starting it at
                    ' -1, together with cbtype at -1, guarantees that the first row read opens a
                    ' group.
                    Dim curind As Integer = -1
                    Dim cSupp As String = ""
                    ' cbtype remembers the bucket of the previous row, so that a change of bucket
                    ' also forces a new group.
                    Dim cbtype As Integer = -1
                    GPSREG.SetReportHead(Arr2, "GST TAX REGISTER", False, "")
                    ' ?frdate? reads "From" plus the from-date text and " to " plus the to-date
                    ' text when both dates are set, only one part when one date is set, and
                    ' nothing when neither is.
                    Arr2.Add(New Object() {"?frdate?", IIf(Frdate <> "", "From " & DtFrom.Text, "") & IIf(Todate <> "", " to " & DtTo.Text, "")})
                    ' The heading is substituted now, before any rows are read. This path fills
                    ' its rows through direct Replace calls and WriteInoutDetailRow rather than
                    ' through a PrintReportArr table.
                    filestr = PrintReportArr(Arr2, filestr)
                    '--------------STARTING POINT FOR BANK CASH DETAIL
                    Dim supnm As String = "", gstno As String = ""
                    ' Bank-book entries are read only when ChkBank is checked. The cash-book block
                    ' below repeats the same steps on CBOOK and can add to the same buckets and
                    ' groups.
                    If ChkBank.Checked Then
                        ' Only rows with EXTYPE above 0 are taken. Summary mode orders by date and
                        ' cheque number. The other modes order by PARTY, then BANK, then date, so
                        ' entries sharing a BANK value under one party arrive next to each other
                        ' and fall into one group.
                        structY.Cmd = New OleDbCommand("SELECT * FROM BBOOK WHERE EXTYPE > 0 AND FLG = " & IIf(RdIOPaid.Checked, BCHEQUE_CPAID, BPAYSLIP_CRECEIVED) & " AND VAL(DATE) >= " & Frdate & " AND VAL(DATE) <= " & Todate & IIf(RdSummary.Checked, " ORDER BY DATE,CHQNO", " ORDER BY PARTY,BANK,DATE,CHQNO"), structY.Con)
                        ' The reader stays open on structY.Con for the whole loop, while every
                        ' per-row lookup goes through GetValue on structC.Con.
                        structY.Dr = structY.Cmd.ExecuteReader
                        'SUMMARY REPORT
                        While structY.Dr.Read
                            ' A blank or whitespace-only GST number counts as no number, which
                            ' sends the row to bucket 2 or 3.
                            gstno = Trim(GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & structY.Dr("Party"), True))
                            If gstno = "" Then
                                ' Example: BTYPE 1 with no GST number gives bucket 2, and BTYPE 3
                                ' with no GST number gives bucket 3. Below, a registered party's
                                ' BTYPE 1 entry gives bucket 0.
                                i = IIf(structY.Dr("BTYPE") = 1, 2, 3)
                            Else
                                i = IIf(structY.Dr("BTYPE") = 1, 0, 1)
                            End If
                            ' Supplier groups are built only in detail and semi modes. In summary
                            ' mode the rows still add into the bucket sums, but no group entries
                            ' are created.
                            If (RdDetail.Checked Or RdSemi.Checked) Then
                                ' Resetting curind when the bucket changes makes a BANK value that
                                ' reappears under another bucket open its own group in that
                                ' bucket.
                                If cbtype <> i Then 'RESTING TOTAL ON CHANGE OF CASH AND CREDIT
                                    curind = -1
                                    cbtype = i
                                End If
                                ' A group opens each time BANK differs from the previous row's
                                ' value. Because of the PARTY-first ordering, a BANK value that
                                ' comes back after a different one opens a second group with the
                                ' same caption.
                                If curind <> structY.Dr("BANK") Then
                                    ' New arrays are made instead of clearing the old ones because
                                    ' the group entry added just below keeps references to this
                                    ' Amt and this ITarray. Later rows append to and add into
                                    ' those same objects until the next group starts.
                                    Amt = New Object(4) {}
                                    afill(Amt, 0.0, 0) 'CLEAR TOTAL ARRAY BEFORE SUPPLIER CHANGE
                                    ITarray = New ArrayList
                                    ' The group caption is the name of the PARTY record whose SRNO
                                    ' equals the row's BANK value.
                                    cSupp = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & structY.Dr("BANK"), True)
                                    'EACH TYPE CASH/CREDIT ARRAY RET ARR HAS PARTY NAME ARRAY ,INSIDE ARRAY ARR WHICH HAS [BILL,GST NO,TAXVALUE,TOTAL]
                                    arr(i)(4).Add(New Object() {cSupp, ITarray, Amt})
                                    ' Recorded after the entry is added, so that following rows
                                    ' with the same BANK value join this group.
                                    curind = structY.Dr("BANK")
                                End If
                            End If
                            ' A fresh array is needed for every row because ITarray stores a
                            ' reference to each one. Reusing cArr would overwrite rows that are
                            ' already stored.
                            cArr = New Object(cArr.Length - 1) {}
                            cArr(0) = DtFrom.SetDateInShowFormat(structY.Dr("Date").ToString, True)
                            cArr(1) = structY.Dr("CHQNO").ToString
                            ' The row's own party name comes from its Party SRNO, separately from
                            ' the group caption, which comes from BANK.
                            cArr(2) = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & structY.Dr("Party"), True)
                            cArr(3) = gstno
                            ' PAMOUNT is formatted and trimmed here. The sums below parse this
                            ' text back with Val, so totals are built from the figure shown in the
                            ' row rather than from the raw field.
                            cArr(4) = Transform(structY.Dr("PAMOUNT"), "9999999999.99").Trim
                            Try
                                ' EXTYPE selects both the label and the slot: 1 is exempted (slot
                                ' 2), 2 is non-GST (slot 3), 3 is nil-rated (slot 1) and 4 is
                                ' composite (slot 0). Each amount goes into the bucket sum and
                                ' into the current group's Amt. Any other value leaves the label
                                ' empty and adds nothing, and errors here are swallowed so the row
                                ' is still listed.
                                Select Case structY.Dr("EXTYPE")
                                    Case 1
                                        cArr(5) = "Exempted"
                                        arr(i)(2) += Val(cArr(4))
                                        Amt(2) += Val(cArr(4))
                                    Case 2
                                        cArr(5) = "Non-GST"
                                        arr(i)(3) += Val(cArr(4))
                                        Amt(3) += Val(cArr(4))
                                    Case 3
                                        cArr(5) = "Nil rated"
                                        arr(i)(1) += Val(cArr(4))
                                        Amt(1) += Val(cArr(4))
                                    Case 4
                                        cArr(5) = "Composite"
                                        arr(i)(0) += Val(cArr(4))
                                        Amt(0) += Val(cArr(4))
                                End Select
                            Catch
                            End Try
                            ' Added after the category is set, so the stored row carries its
                            ' label, or Nothing when EXTYPE was not 1 to 4.
                            ITarray.Add(cArr)
                        End While
                        ' The reader is closed here because structY.Cmd and structY.Dr are
                        ' reassigned by the cash-book query that follows.
                        DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                    End If
                    '--------------STARTING POINT FOR CASH BOOK DETAIL
                    If ChkCash.Checked Then
                        ' The same filters and ordering are applied to CBOOK. curind, cbtype,
                        ' ITarray and Amt carry over from the bank loop. A first cash row with the
                        ' same bucket and BANK value as the last bank row therefore continues that
                        ' bank group instead of opening a new one.
                        structY.Cmd = New OleDbCommand("SELECT * FROM CBOOK WHERE EXTYPE > 0 AND FLG = " & IIf(RdIOPaid.Checked, BCHEQUE_CPAID, BPAYSLIP_CRECEIVED) & " AND VAL(DATE) >= " & Frdate & " AND VAL(DATE) <= " & Todate & IIf(RdSummary.Checked, " ORDER BY DATE,CHQNO", " ORDER BY PARTY,BANK,DATE,CHQNO"), structY.Con)
                        structY.Dr = structY.Cmd.ExecuteReader
                        'SUMMARY REPORT
                        While structY.Dr.Read
                            ' Buckets are chosen as in the bank loop: a GST number gives bucket 0
                            ' or 1, none gives 2 or 3, and BTYPE 1 takes the lower bucket of each
                            ' pair.
                            gstno = Trim(GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & structY.Dr("Party"), True))
                            If gstno = "" Then
                                i = IIf(structY.Dr("BTYPE") = 1, 2, 3)
                            Else
                                i = IIf(structY.Dr("BTYPE") = 1, 0, 1)
                            End If
                            If (RdDetail.Checked Or RdSemi.Checked) Then
                                If cbtype <> i Then 'RESTING TOTAL ON CHANGE OF CASH AND CREDIT
                                    curind = -1
                                    cbtype = i
                                End If
                                ' Group breaks work as in the bank loop, and the caption again
                                ' comes from the PARTY record found by the BANK value.
                                If curind <> structY.Dr("BANK") Then
                                    Amt = New Object(4) {}
                                    afill(Amt, 0.0, 0) 'CLEAR TOTAL ARRAY BEFORE SUPPLIER CHANGE
                                    ITarray = New ArrayList
                                    cSupp = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & structY.Dr("BANK"), True)
                                    'EACH TYPE CASH/CREDIT ARRAY RET ARR HAS PARTY NAME ARRAY ,INSIDE ARRAY ARR WHICH HAS [BILL,GST NO,TAXVALUE,TOTAL]
                                    arr(i)(4).Add(New Object() {cSupp, ITarray, Amt})
                                    curind = structY.Dr("BANK")
                                End If
                            End If
                            ' Fresh row array per cash entry, for the same reference reason as in
                            ' the bank loop.
                            cArr = New Object(cArr.Length - 1) {}
                            cArr(0) = DtFrom.SetDateInShowFormat(structY.Dr("Date").ToString, True)
                            cArr(1) = structY.Dr("CHQNO").ToString
                            cArr(2) = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & structY.Dr("Party"), True)
                            cArr(3) = gstno
                            cArr(4) = Transform(structY.Dr("PAMOUNT"), "9999999999.99").Trim
                            Try
                                ' The EXTYPE-to-slot mapping is the same as in the bank loop, so
                                ' bank and cash amounts of one category and bucket end up in one
                                ' sum.
                                Select Case structY.Dr("EXTYPE")
                                    Case 1
                                        cArr(5) = "Exempted"
                                        arr(i)(2) += Val(cArr(4))
                                        Amt(2) += Val(cArr(4))
                                    Case 2
                                        cArr(5) = "Non-GST"
                                        arr(i)(3) += Val(cArr(4))
                                        Amt(3) += Val(cArr(4))
                                    Case 3
                                        cArr(5) = "Nil rated"
                                        arr(i)(1) += Val(cArr(4))
                                        Amt(1) += Val(cArr(4))
                                    Case 4
                                        cArr(5) = "Composite"
                                        arr(i)(0) += Val(cArr(4))
                                        Amt(0) += Val(cArr(4))
                                End Select
                            Catch
                            End Try
                            ITarray.Add(cArr)
                        End While
                        ' Closes the cash-book reader before the placeholders are filled.
                        DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                    End If
                    ' ITarray is empty only when neither book returned a row. In detail modes
                    ' every new group receives its first row straight away, and in summary mode
                    ' the single list holds all rows. An empty result blanks the whole report
                    ' text.
                    If ITarray.Count = 0 Then
                        filestr = ""
                    Else
                        '------------END POINT FOR BANK CASH DETAIL
                        For i = 0 To arr.Count - 1
                            ' Placeholder suffixes are the bucket index plus one. Example: a
                            ' registered party's BTYPE 1 entry of 500 with EXTYPE 4 adds 500 to
                            ' arr(0)(0), which fills ?com1?; that bucket's nil, exempted and
                            ' non-GST sums fill ?nil1?, ?exm1? and ?non1?.
                            filestr = filestr.Replace("?com" & i + 1 & "?", Transform(arr(i)(0), "9999999999.99"))
                            filestr = filestr.Replace("?nil" & i + 1 & "?", Transform(arr(i)(1), "9999999999.99"))
                            filestr = filestr.Replace("?exm" & i + 1 & "?", Transform(arr(i)(2), "9999999999.99"))
                            filestr = filestr.Replace("?non" & i + 1 & "?", Transform(arr(i)(3), "9999999999.99"))
                            ' Receives the report text, the bucket's supplier groups (each
                            ' {caption, rows, totals}) and the bucket index. In summary mode the
                            ' group list it receives is empty.
                            WriteInoutDetailRow(filestr, arr(i)(4), i)
                        Next i
                    End If
                End If
            ElseIf RdExp.Checked Or RdCExp.Checked Then ' EXPENDITURE
                ' Expenditure or capital expenditure, chosen by RdCExp through OPTFLAG, is read
                ' from GEXPENDITURE within the date range and ordered by document date and number.
                structY.Cmd = New OleDbCommand("SELECT * FROM GEXPENDITURE WHERE OPTFLAG = " & IIf(RdCExp.Checked, GExpenditure.OPTCAPITALEXPENDITURE, GExpenditure.OPTEXPENDITURE) & " AND VAL(DOCDATE) >= " & Frdate & " AND VAL(DOCDATE) <= " & Todate & " ORDER BY DOCDATE,DOCNO", structY.Con)
                structY.Dr = structY.Cmd.ExecuteReader
                Dim Arr As New ArrayList
                Dim cInd As Integer = -1
                Arr.Add(New Object(0) {}) '0 FOR TOTAL ,RATE (HEADER STARTS AT 1)
                ' ITC summary in the same key-and-rows shape, filled by AddITCSummaryExp. The
                ' output matches the first 20 key characters, trimmed, against ITypeArr and shows
                ' five amounts per key.
                Dim Arr1 As New ArrayList
                Dim RArray As Object() = New Object(3) {}
                Arr1.Add(New Object(0) {})
                ' State-wise supply totals. Each key is a supply label padded to 50 characters
                ' followed by the party's state, and each row is {taxable amount, IGST}.
                Dim Arr2 As New ArrayList
                Arr2.Add(New Object(0) {}) '0 FOR TOTAL ARRAY,RATE (HEADER STARTS AT 1)
                Dim htitem As Object = Nothing
                ' The expenditure and advance paths share GTAXREGADV.HTML. If it is missing, no
                ' rows are read and filestr is left unchanged.
                If My.Computer.FileSystem.FileExists(BLANKREPORTPATH & "\GSTREPORT\GREPORT\GTAXREGADV.HTML") Then
                    filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GREPORT\GTAXREGADV.HTML")
                    Dim Arr3 As New ArrayList
                    Dim Arr4 As New ArrayList
                    ' Ten display slots per row: date, document number, party name, GST number,
                    ' AMOUNT, IAMT, SAMT, CAMT, CSAMT and TOTAL.
                    Dim DetArr As Object() = New Object(9) {}

                    GPSREG.SetReportHead(Arr3, "GST TAX REGISTER " & IIf(RdCExp.Checked, "- CAPITAL EXPENDITURE", "- EXPENDITURE"), False, "")
                    Arr3.Add(New Object() {"?frdate?", IIf(Frdate <> "", "From " & DtFrom.Text, "") & IIf(Todate <> "", " to " & DtTo.Text, "")})

                    While structY.Dr.Read
                        ' A new array is needed for each row because Arr4 keeps a reference to
                        ' every stored one.
                        DetArr = New Object(DetArr.Length - 1) {}
                        DetArr(0) = DtFrom.SetDateInShowFormat(structY.Dr("DOCDATE").ToString, True)
                        DetArr(1) = structY.Dr("DOCNO").ToString
                        DetArr(2) = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & structY.Dr("Party"), True)
                        DetArr(3) = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & structY.Dr("Party"), True)
                        DetArr(4) = Transform(structY.Dr("AMOUNT"), "9999999999.99")
                        DetArr(5) = Transform(structY.Dr("IAMT"), "9999999.99")
                        DetArr(6) = Transform(structY.Dr("SAMT"), "9999999.99")
                        DetArr(7) = Transform(structY.Dr("CAMT"), "9999999.99")
                        DetArr(8) = Transform(structY.Dr("CSAMT"), "9999999.99")
                        DetArr(9) = Transform(structY.Dr("TOTAL"), "99999999999.99")
                        Arr4.Add(DetArr)
                        ' Totals add the raw database fields, not the formatted text, into Amt
                        ' slots 0 to 5. These later fill ?ttot?, ?tig?, ?tsg?, ?tcg?, ?tcs? and
                        ' ?totamt?.
                        Amt(0) += structY.Dr("AMOUNT")
                        Amt(1) += structY.Dr("IAMT")
                        Amt(2) += structY.Dr("SAMT")
                        Amt(3) += structY.Dr("CAMT")
                        Amt(4) += structY.Dr("CSAMT")
                        Amt(5) += structY.Dr("TOTAL")
                        ' Called once per row to update the rate-wise keys and amounts in Arr.
                        AddRetSummaryExp(Arr)
                        ' ITC totals are kept only when CompArr(CREGCOMPOSITE) is not "Y" and the
                        ' row's ITCVAL is 1, 2 or 3.
                        If CompArr(CREGCOMPOSITE) <> "Y" Then If (structY.Dr("ITCVAL") >= 1 And structY.Dr("ITCVAL") <= 3) Then AddITCSummaryExp(Arr1)
                        Try
                            ' Only BTYPE 2 rows feed the state-wise table, and only when the
                            ' party's GREGID is 3, 4 or 6. Any error in this block is swallowed,
                            ' so a failing row is simply left out of that table.
                            If structY.Dr("BTYPE") = 2 Then
                                Dim ITCLABEL As String = ""
                                Select Case GetValue(structC.Con, "SELECT GREGID FROM PARTY WHERE SRNO = " & structY.Dr("PARTY"), True)
                                    ' A GREGID 3 row is dropped from the table when the row itself
                                    ' carries a GST number. That number is CGSTNO when CLINK is
                                    ' above 0 and CPARTYNM is not blank, and PGSTNO otherwise.
                                    Case "3"
                                        ITCLABEL = "Supplies made to Unregistered Persons"
                                        Dim xgstno As String = ""
                                        Try
                                            If structY.Dr("CLINK") > 0 And structY.Dr("CPARTYNM").ToString.Trim <> "" Then
                                                xgstno = structY.Dr("CGSTNO")
                                            Else
                                                xgstno = structY.Dr("PGSTNO")
                                            End If
                                        Catch
                                        End Try
                                        If xgstno.Trim <> "" Then ITCLABEL = ""
                                    Case "4"
                                        ITCLABEL = "Supplies made to Composition Taxable Persons"
                                    Case "6"
                                        ITCLABEL = "Supplies made to UIN Holders"
                                End Select
                                If ITCLABEL.Trim <> "" Then
                                    Dim STRKEY As String = GetValue(structC.Con, "SELECT state FROM PARTY WHERE SRNO = " & structY.Dr("PARTY"), True)
                                    ' Finds an existing key with Array.IndexOf; slot 0 never
                                    ' equals a real key. The label is padded to 50 characters
                                    ' before the state is appended, so Mid(key, 1, 50).Trim and
                                    ' Mid(key, 51).Trim in the output recover the label and the
                                    ' state separately.
                                    cInd = Array.IndexOf(Arr2(0), Padr(ITCLABEL, 50, " "c) & STRKEY)
                                    If cInd = -1 Then
                                        ' The key array grows by one and a matching {0, 0} row is
                                        ' added, which keeps key index k aligned with Arr2(k).
                                        ' cInd then points at the new row.
                                        ReDim Preserve Arr2(0)(Arr2(0).Length)
                                        Arr2(0)(Arr2(0).Length - 1) = Padr(ITCLABEL, 50, " "c) & STRKEY
                                        Arr2.Add(New Object() {0.0, 0.0})
                                        cInd = Arr2.Count - 1
                                    End If
                                    ' Adds the parsed display text of AMOUNT and IAMT, so the
                                    ' second column of this table holds IGST only.
                                    Arr2(cInd)(0) += Val(DetArr(4)) : Arr2(cInd)(1) += Val(DetArr(5))
                                End If
                            End If
                        Catch
                        End Try
                    End While
                    ' Closes the reader before the summary tables are built from the collected
                    ' arrays.
                    DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                    ' When no expenditure rows were found, the whole report text is blanked.
                    If Arr4.Count = 0 Then
                        filestr = ""
                    Else
                        ' Repeating-table entry: tag INVREC, then the row list, then placeholders
                        ' in the same order as the DetArr slots. So ?tot? takes AMOUNT and ?amt?
                        ' takes TOTAL.
                        Arr3.Add(New Object() {"INVREC", New Object() {Arr4, "?dt?", "?bno?", "?party?", "?gin?", "?tot?", "?ig?", "?sg?", "?cg?", "?cs?", "?amt?"}})
                        ' A new list is needed because the INVREC entry keeps a reference to the
                        ' old one.
                        Arr4 = New ArrayList
                        If Arr.Count > 0 Then
                            Dim totrt As Integer = 0
                            Dim totcnt As Integer = 0
                            Dim Gramount(5) As Double
                            For i As Integer = 0 To xType.Length - 1
                                totrt = 0
                                Dim xramount(5) As Double
                                For cInd = 1 To Arr.Count - 1
                                    If (i = 0 And Mid(Arr(0)(cInd), 1, 1) = "I") Or (i = 1 And Mid(Arr(0)(cInd), 1, 1) = "S") Then
                                        DetArr = New Object(7) {}
                                        ' The label is characters 1 to 5 of the key. The rate is
                                        ' Val of character 6 onward, formatted with the 99.99 mask
                                        ' and followed by " %".
                                        DetArr(0) = Mid(Arr(0)(cInd), 1, 5)
                                        DetArr(1) = Transform(Val(Mid(Arr(0)(cInd), 6)), "99.99") & " %"
                                        DetArr(2) = Transform(Arr(cInd)(0), "9999999999.99")
                                        DetArr(3) = Transform(Arr(cInd)(1), "9999999.99")
                                        DetArr(4) = Transform(Arr(cInd)(2), "9999999.99")
                                        DetArr(5) = Transform(Arr(cInd)(3), "9999999.99")
                                        DetArr(6) = Transform(Arr(cInd)(4), "9999999.99")
                                        DetArr(7) = Transform(Arr(cInd)(5), "99999999999.99")
                                        Arr4.Add(DetArr)
                                        ' Each shown row adds into both the letter-group subtotal
                                        ' and the grand total.
                                        For m As Integer = 0 To 5
                                            xramount(m) += Arr(cInd)(m)
                                            Gramount(m) += Arr(cInd)(m)
                                        Next m
                                        totrt += 1
                                    End If
                                Next cInd
                                If totrt > 1 Then
                                    DetArr = New Object(7) {}
                                    DetArr(0) = "" : DetArr(1) = ""
                                    DetArr(2) = "<b>" & Transform(xramount(0), "9999999999.99") & "</b>"
                                    DetArr(3) = "<b>" & Transform(xramount(1), "9999999.99") & "</b>"
                                    DetArr(4) = "<b>" & Transform(xramount(2), "9999999.99") & "</b>"
                                    DetArr(5) = "<b>" & Transform(xramount(3), "9999999.99") & "</b>"
                                    DetArr(6) = "<b>" & Transform(xramount(4), "9999999.99") & "</b>"
                                    DetArr(7) = "<b>" & Transform(xramount(5), "99999999999.99") & "</b>"
                                    Arr4.Add(DetArr)
                                End If
                                If totrt > 0 Then totcnt += 1
                            Next i
                            ' The Total row appears only when both letter groups had rows, so in
                            ' the example above a Total row follows the single S row.
                            If totcnt > 1 Then
                                DetArr = New Object(7) {}
                                DetArr(0) = "" : DetArr(1) = "<b> Total </b>"
                                DetArr(2) = "<b>" & Transform(Gramount(0), "9999999999.99") & "</b>"
                                DetArr(3) = "<b>" & Transform(Gramount(1), "9999999.99") & "</b>"
                                DetArr(4) = "<b>" & Transform(Gramount(2), "9999999.99") & "</b>"
                                DetArr(5) = "<b>" & Transform(Gramount(3), "9999999.99") & "</b>"
                                DetArr(6) = "<b>" & Transform(Gramount(4), "9999999.99") & "</b>"
                                DetArr(7) = "<b>" & Transform(Gramount(5), "99999999999.99") & "</b>"
                                Arr4.Add(DetArr)
                            End If
                        Else
                            afill(DetArr, "", 0)
                            Arr4.Add(DetArr)
                        End If
                        ' INVSREC placeholders map to the eight slots: label, rate, then the six
                        ' amounts.
                        Arr3.Add(New Object() {"INVSREC", New Object() {Arr4, "?sf?", "?%?", "?stot?", "?sig?", "?ssg?", "?scg?", "?scs?", "?samt?"}})

                        ' Arr1 has more than its placeholder slot only when at least one ITC key
                        ' was recorded. Otherwise the ITC section is cut from the template in the
                        ' Else branch.
                        If Arr1.Count > 1 Then 'GST COL ADDRESS
                            '0 FOR HEADER,1 FOR TOTAL ,STARTING POINT
                            Arr4 = New ArrayList
                            Dim totrt As Integer = 0
                            Dim Gramount(4) As Double
                            ' Rows are emitted in ITypeArr order. Keys whose trimmed first 20
                            ' characters match no ITypeArr entry are never shown but also add to
                            ' no total.
                            For i As Integer = 0 To ITypeArr.Length - 1
                                totrt = 0
                                Dim xramount(4) As Double
                                For cInd = 1 To Arr1.Count - 1
                                    If ITypeArr(i) = Mid(Arr1(0)(cInd), 1, 20).Trim Then
                                        DetArr = New Object(5) {}
                                        DetArr(0) = Mid(Arr1(0)(cInd), 1, 20).Trim
                                        DetArr(1) = Transform(Arr1(cInd)(0), "9999999.99")
                                        DetArr(2) = Transform(Arr1(cInd)(1), "9999999.99")
                                        DetArr(3) = Transform(Arr1(cInd)(2), "9999999.99")
                                        DetArr(4) = Transform(Arr1(cInd)(3), "9999999.99")
                                        DetArr(5) = Transform(Arr1(cInd)(4), "99999999999.99")
                                        Arr4.Add(DetArr)
                                        For m As Integer = 0 To 4
                                            xramount(m) += Arr1(cInd)(m)
                                            Gramount(m) += Arr1(cInd)(m)
                                        Next m
                                        totrt += 1
                                    End If
                                Next cInd
                                ' A bold subtotal follows an ITC type only when that type has two
                                ' or more rows.
                                If totrt > 1 Then
                                    DetArr = New Object(5) {}
                                    DetArr(0) = ""
                                    DetArr(1) = "<b>" & Transform(xramount(0), "9999999.99") & "</b>"
                                    DetArr(2) = "<b>" & Transform(xramount(1), "9999999.99") & "</b>"
                                    DetArr(3) = "<b>" & Transform(xramount(2), "9999999.99") & "</b>"
                                    DetArr(4) = "<b>" & Transform(xramount(3), "9999999.99") & "</b>"
                                    DetArr(5) = "<b>" & Transform(xramount(4), "99999999999.99") & "</b>"
                                    Arr4.Add(DetArr)
                                End If
                            Next i
                            ' The Total row is added whenever the table has two or more rows,
                            ' subtotal rows included. A single ITC key gives one row and no Total.
                            If Arr4.Count > 1 Then
                                DetArr = New Object(5) {}
                                DetArr(0) = "<b> Total </b>"
                                DetArr(1) = "<b>" & Transform(Gramount(0), "9999999.99") & "</b>"
                                DetArr(2) = "<b>" & Transform(Gramount(1), "9999999.99") & "</b>"
                                DetArr(3) = "<b>" & Transform(Gramount(2), "9999999.99") & "</b>"
                                DetArr(4) = "<b>" & Transform(Gramount(3), "9999999.99") & "</b>"
                                DetArr(5) = "<b>" & Transform(Gramount(4), "99999999999.99") & "</b>"
                                Arr4.Add(DetArr)
                            End If
                            ' INVIREC placeholders map to the ITC type followed by the five
                            ' amounts.
                            Arr3.Add(New Object() {"INVIREC", New Object() {Arr4, "?if?", "?iig?", "?isg?", "?icg?", "?ics?", "?iamt?"}})
                        Else
                            ' With no ITC keys, the <ITCDET> section is removed from the template
                            ' so its placeholders never reach the output.
                            htitem = GetHtmTableInfo("<ITCDET>", "</ITCDET>", filestr)
                            filestr = htitem(2) & htitem(3)
                        End If
                        ' State-wise rows appear in the order their keys were first seen. With
                        ' none, the <ISTATEDET> section is removed instead.
                        If Arr2.Count > 1 Then 'STATEWISE SUPPLY DETAIL EXCLUDING INTRA STATE(PARTY.STATE REQ)
                            Arr4 = New ArrayList
                            For cInd = 1 To Arr2.Count - 1
                                DetArr = New Object(3) {}
                                DetArr(0) = Mid(Arr2(0)(cInd), 1, 50).Trim
                                DetArr(1) = Mid(Arr2(0)(cInd), 51).Trim
                                DetArr(2) = Transform(Arr2(cInd)(0), "9999999.99")
                                DetArr(3) = Transform(Arr2(cInd)(1), "9999999.99")
                                Arr4.Add(DetArr)
                            Next cInd
                            Arr3.Add(New Object() {"ISREC", New Object() {Arr4, "?ides?", "?isplace?", "?itaxable?", "?itaxval?"}})
                        Else
                            htitem = GetHtmTableInfo("<ISTATEDET>", "</ISTATEDET>", filestr)
                            filestr = htitem(2) & htitem(3)
                        End If
                        ' Column totals from Amt slots 0 to 5 are replaced directly in the
                        ' template before PrintReportArr runs.
                        filestr = filestr.Replace("?ttot?", Transform(Amt(0), "9999999999.99"))
                        filestr = filestr.Replace("?tig?", Transform(Amt(1), "9999999999.99"))
                        filestr = filestr.Replace("?tsg?", Transform(Amt(2), "9999999999.99"))
                        filestr = filestr.Replace("?tcg?", Transform(Amt(3), "9999999999.99"))
                        filestr = filestr.Replace("?tcs?", Transform(Amt(4), "9999999999.99"))
                        filestr = filestr.Replace("?totamt?", Transform(Amt(5), "99999999999.99"))
                        ' Applies the heading pairs and expands the INVREC, INVSREC and any
                        ' INVIREC or ISREC tables collected in Arr3.
                        filestr = PrintReportArr(Arr3, filestr)
                    End If
                End If
            ElseIf RdAdvRec.Checked Or RdAdvPaid.Checked Then 'ADVANCE
                ' Advances paid or received, chosen through ENTFLAG, are read from GADVANCE within
                ' the date range and ordered by document date and number.
                structY.Cmd = New OleDbCommand("SELECT * FROM GADVANCE WHERE ENTFLAG = " & IIf(RdAdvPaid.Checked, GAdvance.ENTADVANCE_PAID, GAdvance.ENTADVANCE_RECEIVED) & " AND VAL(DOCDATE) >= " & Frdate & " AND VAL(DOCDATE) <= " & Todate & " ORDER BY DOCDATE,DOCNO", structY.Con)
                structY.Dr = structY.Cmd.ExecuteReader
                ' Rate-wise summary in the same key-and-rows shape as for expenditure, filled by
                ' AddRetSummaryAdv. Its keys are read with a nine-character label.
                Dim Arr As New ArrayList
                Dim cInd As Integer = -1
                Arr.Add(New Object(0) {}) '0 FOR TOTAL ,RATE (HEADER STARTS AT 1)
                ' Arr1 here is the state-wise table with {taxable amount, IGST} rows. This path
                ' has no ITC table.
                Dim Arr1 As New ArrayList
                Dim RArray As Object() = New Object(3) {}
                Arr1.Add(New Object(0) {})
                Dim htitem As Object = Nothing
                If My.Computer.FileSystem.FileExists(BLANKREPORTPATH & "\GSTREPORT\GREPORT\GTAXREGADV.HTML") Then
                    filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GREPORT\GTAXREGADV.HTML")
                    Dim Arr3 As New ArrayList
                    Dim Arr4 As New ArrayList
                    Dim DetArr As Object() = New Object(9) {}

                    GPSREG.SetReportHead(Arr3, "GST TAX REGISTER " & IIf(RdAdvPaid.Checked, "- ADVANCE PAYMENT", "- ADVANCE RECEIVED"), False, "")
                    Arr3.Add(New Object() {"?frdate?", IIf(Frdate <> "", "From " & DtFrom.Text, "") & IIf(Todate <> "", " to " & DtTo.Text, "")})

                    While structY.Dr.Read
                        ' A fresh ten-slot row array is needed for each row, since Arr4 keeps
                        ' every one; the slot order matches the expenditure path.
                        DetArr = New Object(DetArr.Length - 1) {}
                        DetArr(0) = DtFrom.SetDateInShowFormat(structY.Dr("DOCDATE").ToString, True)
                        DetArr(1) = structY.Dr("DOCNO").ToString
                        DetArr(2) = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & structY.Dr("Party"), True)
                        DetArr(3) = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & structY.Dr("Party"), True)
                        DetArr(4) = Transform(structY.Dr("AMOUNT"), "9999999999.99")
                        DetArr(5) = Transform(structY.Dr("IAMT"), "9999999.99")
                        DetArr(6) = Transform(structY.Dr("SAMT"), "9999999.99")
                        DetArr(7) = Transform(structY.Dr("CAMT"), "9999999.99")
                        DetArr(8) = Transform(structY.Dr("CSAMT"), "9999999.99")
                        DetArr(9) = Transform(structY.Dr("TOTAL"), "99999999999.99")
                        Arr4.Add(DetArr)
                        ' Raw field sums into Amt slots 0 to 5, replaced later into the same total
                        ' placeholders as for expenditure.
                        Amt(0) += structY.Dr("AMOUNT")
                        Amt(1) += structY.Dr("IAMT")
                        Amt(2) += structY.Dr("SAMT")
                        Amt(3) += structY.Dr("CAMT")
                        Amt(4) += structY.Dr("CSAMT")
                        Amt(5) += structY.Dr("TOTAL")
                        AddRetSummaryAdv(Arr)
                        Try
                            ' Same state-wise rule as for expenditure, except that GREGID 3 rows
                            ' are kept even when the row carries a GST number.
                            If structY.Dr("BTYPE") = 2 Then
                                Dim ITCLABEL As String = ""
                                Select Case GetValue(structC.Con, "SELECT GREGID FROM PARTY WHERE SRNO = " & structY.Dr("PARTY"), True)
                                    Case "3"
                                        ITCLABEL = "Supplies made to Unregistered Persons"
                                    Case "4"
                                        ITCLABEL = "Supplies made to Composition Taxable Persons"
                                    Case "6"
                                        ITCLABEL = "Supplies made to UIN Holders"
                                End Select
                                If ITCLABEL.Trim <> "" Then
                                    Dim STRKEY As String = GetValue(structC.Con, "SELECT state FROM PARTY WHERE SRNO = " & structY.Dr("PARTY"), True)
                                    ' Key lookup and growth work as in the expenditure path,
                                    ' keeping Arr1(0)(k) aligned with Arr1(k).
                                    cInd = Array.IndexOf(Arr1(0), Padr(ITCLABEL, 50, " "c) & STRKEY)
                                    If cInd = -1 Then
                                        ReDim Preserve Arr1(0)(Arr1(0).Length)
                                        Arr1(0)(Arr1(0).Length - 1) = Padr(ITCLABEL, 50, " "c) & STRKEY
                                        Arr1.Add(New Object() {0.0, 0.0})
                                        cInd = Arr1.Count - 1
                                    End If
                                    Arr1(cInd)(0) += Val(DetArr(4)) : Arr1(cInd)(1) += Val(DetArr(5))
                                End If
                            End If
                        Catch
                        End Try
                    End While
                    DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                    ' No advance rows blanks the whole report text.
                    If Arr4.Count = 0 Then
                        filestr = ""
                    Else
                        Arr3.Add(New Object() {"INVREC", New Object() {Arr4, "?dt?", "?bno?", "?party?", "?gin?", "?tot?", "?ig?", "?sg?", "?cg?", "?cs?", "?amt?"}})
                        Arr4 = New ArrayList
                        If Arr.Count > 0 Then
                            Dim totrt As Integer = 0
                            Dim totcnt As Integer = 0
                            Dim Gramount(5) As Double
                            For i As Integer = 0 To xType.Length - 1
                                totrt = 0
                                Dim xramount(5) As Double
                                For cInd = 1 To Arr.Count - 1
                                    If (i = 0 And Mid(Arr(0)(cInd), 1, 1) = "I") Or (i = 1 And Mid(Arr(0)(cInd), 1, 1) = "S") Then
                                        DetArr = New Object(7) {}
                                        ' Advance keys give a nine-character label and take the
                                        ' rate from character 10 onward, for example a key whose
                                        ' tenth character onward reads 18 shows 18 through the
                                        ' 99.99 mask followed by " %".
                                        DetArr(0) = Mid(Arr(0)(cInd), 1, 9)
                                        DetArr(1) = Transform(Val(Mid(Arr(0)(cInd), 10)), "99.99") & " %"
                                        DetArr(2) = Transform(Arr(cInd)(0), "9999999999.99")
                                        DetArr(3) = Transform(Arr(cInd)(1), "9999999.99")
                                        DetArr(4) = Transform(Arr(cInd)(2), "9999999.99")
                                        DetArr(5) = Transform(Arr(cInd)(3), "9999999.99")
                                        DetArr(6) = Transform(Arr(cInd)(4), "9999999.99")
                                        DetArr(7) = Transform(Arr(cInd)(5), "99999999999.99")
                                        Arr4.Add(DetArr)
                                        For m As Integer = 0 To 5
                                            xramount(m) += Arr(cInd)(m)
                                            Gramount(m) += Arr(cInd)(m)
                                        Next m
                                        totrt += 1
                                    End If
                                Next cInd
                                If totrt > 1 Then
                                    DetArr = New Object(7) {}
                                    DetArr(0) = "" : DetArr(1) = ""
                                    DetArr(2) = "<b>" & Transform(xramount(0), "9999999999.99") & "</b>"
                                    DetArr(3) = "<b>" & Transform(xramount(1), "9999999.99") & "</b>"
                                    DetArr(4) = "<b>" & Transform(xramount(2), "9999999.99") & "</b>"
                                    DetArr(5) = "<b>" & Transform(xramount(3), "9999999.99") & "</b>"
                                    DetArr(6) = "<b>" & Transform(xramount(4), "9999999.99") & "</b>"
                                    DetArr(7) = "<b>" & Transform(xramount(5), "99999999999.99") & "</b>"
                                    Arr4.Add(DetArr)
                                End If
                                If totrt > 0 Then totcnt += 1
                            Next i
                            If totcnt > 1 Then
                                DetArr = New Object(7) {}
                                DetArr(0) = "" : DetArr(1) = "<b> Total </b>"
                                DetArr(2) = "<b>" & Transform(Gramount(0), "9999999999.99") & "</b>"
                                DetArr(3) = "<b>" & Transform(Gramount(1), "9999999.99") & "</b>"
                                DetArr(4) = "<b>" & Transform(Gramount(2), "9999999.99") & "</b>"
                                DetArr(5) = "<b>" & Transform(Gramount(3), "9999999.99") & "</b>"
                                DetArr(6) = "<b>" & Transform(Gramount(4), "9999999.99") & "</b>"
                                DetArr(7) = "<b>" & Transform(Gramount(5), "99999999999.99") & "</b>"
                                Arr4.Add(DetArr)
                            End If
                        Else
                            afill(DetArr, "", 0)
                            Arr4.Add(DetArr)
                        End If
                        Arr3.Add(New Object() {"INVSREC", New Object() {Arr4, "?sf?", "?%?", "?stot?", "?sig?", "?ssg?", "?scg?", "?scs?", "?samt?"}})

                        ' The ITC section is always removed for advances, whatever was collected.
                        htitem = GetHtmTableInfo("<ITCDET>", "</ITCDET>", filestr)
                        filestr = htitem(2) & htitem(3)
                        ' State-wise rows are shown only when at least one key was recorded;
                        ' otherwise <ISTATEDET> is removed.
                        If Arr1.Count > 1 Then
                            Arr4 = New ArrayList
                            For cInd = 1 To Arr1.Count - 1
                                DetArr = New Object(3) {}
                                DetArr(0) = Mid(Arr1(0)(cInd), 1, 50).Trim
                                DetArr(1) = Mid(Arr1(0)(cInd), 51).Trim
                                DetArr(2) = Transform(Arr1(cInd)(0), "9999999.99")
                                DetArr(3) = Transform(Arr1(cInd)(1), "9999999.99")
                                Arr4.Add(DetArr)
                            Next cInd
                            Arr3.Add(New Object() {"ISREC", New Object() {Arr4, "?ides?", "?isplace?", "?itaxable?", "?itaxval?"}})
                        Else
                            htitem = GetHtmTableInfo("<ISTATEDET>", "</ISTATEDET>", filestr)
                            filestr = htitem(2) & htitem(3)
                        End If

                        ' Column totals from Amt slots 0 to 5, replaced before PrintReportArr.
                        filestr = filestr.Replace("?ttot?", Transform(Amt(0), "9999999999.99"))
                        filestr = filestr.Replace("?tig?", Transform(Amt(1), "9999999999.99"))
                        filestr = filestr.Replace("?tsg?", Transform(Amt(2), "9999999999.99"))
                        filestr = filestr.Replace("?tcg?", Transform(Amt(3), "9999999999.99"))
                        filestr = filestr.Replace("?tcs?", Transform(Amt(4), "9999999999.99"))
                        filestr = filestr.Replace("?totamt?", Transform(Amt(5), "99999999999.99"))
                        filestr = PrintReportArr(Arr3, filestr)
                    End If
                End If
            Else
                'SALES PURCHASE DETAIL DAY BOOK
                structY.Cmd = New OleDbCommand("SELECT * FROM " & IIf(Flag = T_PURCHASE Or Flag = T_SALESRETURN, "GPURCH", "GSALE") & " WHERE ENTFLAG = " & IIf(Flag = T_PURCHASE Or Flag = T_SALES, 1, 2) & " AND VAL(DATE) >= " & Frdate & " AND VAL(DATE) <= " & Todate & " AND CNCLFLG <> 'Y' ORDER BY DATE,BILL", structY.Con)
                ' The query reads GPURCH for T_PURCHASE and T_SALESRETURN and GSALE otherwise.
                ' ENTFLAG 1 is used for T_PURCHASE and T_SALES and 2 for the other flags, and
                ' bills with CNCLFLG "Y" are skipped.
                structY.Dr = structY.Cmd.ExecuteReader
                ' titot and ntitot are indexed by BTYPE and filled only for purchases: titot for
                ' INVCTYPE 5 or party GREGID 4, and ntitot for INVCTYPE 6. Only slots 1 and 2 are
                ' printed.
                Dim titot(2), ntitot(2) As Double
                Dim arr As New ArrayList
                Dim curind As Integer = -1
                ' Rate-wise summary filled by AddRetSummary. Character 1 of a key is matched to
                ' xType, characters 2 to 4 form the label, character 5 onward is the rate, and
                ' each row holds ten amounts.
                arr.Add(New Object(0) {}) 'HEADER ,RATE
                Dim arr1 As New ArrayList
                ' dtamt, indexed by BTYPE, collects bill totals when a composite company prints
                ' sales. Slots 1 and 2 feed the composite table.
                Dim dtamt(3) As Object
                ' State-wise table for sales, keyed by a label padded to 50 characters plus the
                ' bill's PSTATE.
                arr1.Add(New Object(0) {}) 'HEADER
                Dim Arr2 As New ArrayList
                Dim htitem As Object = Nothing
                ' ITC summary filled by AddITCSummary. Characters 1 to 15 of a key are shown as
                ' the first column, and character 16 onward is the ITC type matched against
                ' ITypeArr.
                Arr2.Add(New Object(0) {})
                If My.Computer.FileSystem.FileExists(BLANKREPORTPATH & "\GSTREPORT\GREPORT\GTAXREG.HTML") Then
                    filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GREPORT\GTAXREG.HTML")
                    ' ChkGrAmtDs picks which detail layout is cut: when checked, the <DET1> block
                    ' is removed; when unchecked, the <DET2> block is removed.
                    If (ChkGrAmtDs.Checked) Then
                        htitem = GetHtmTableInfo("<DET1>", "</DET1>", filestr)
                    Else
                        htitem = GetHtmTableInfo("<DET2>", "</DET2>", filestr)
                    End If
                    filestr = htitem(2) & htitem(3)
                    ' The <ISTATERET> block is always removed in this path.
                    htitem = GetHtmTableInfo("<ISTATERET>", "</ISTATERET>", filestr)
                    filestr = htitem(2) & htitem(3)
                    ' The ?utsgst? heading reads UTGST when GSetupArr(GUTAPPLI) is "Y" and SGST
                    ' otherwise.
                    filestr = filestr.Replace("?utsgst?", IIf(GSetupArr(GUTAPPLI) = "Y", "UTGST", "SGST"))
                    '---------PUT VT OR SALES SIGN ON HEADER AND BIND PARTY FROM MASTER FOR CASH SALE
                    Dim Arr2arr As New ArrayList
                    Dim Arr3 As New ArrayList
                    ' Fourteen slots per bill: date, bill, party, GST number, gross, discount,
                    ' additive adjustments, taxable value, IGST, SGST, CGST, cess, round-off plus
                    ' other adjustments, and bill amount.
                    Dim cArr As Object() = New Object(13) {}
                    Dim cSupp As String = ""
                    ' The heading suffix follows Flag: credit note, debit note, purchase, or sale
                    ' for any other value.
                    GPSREG.SetReportHead(Arr2arr, "GST TAX REGISTER " & IIf(Flag = T_SALESRETURN, "- CREDIT NOTE", IIf(Flag = T_PURCHASERETURN, "- DEBIT NOTE", IIf(Flag = T_PURCHASE, "- PURCHASE", "- SALE"))), False, "")
                    Arr2arr.Add(New Object() {"?frdate?", IIf(Frdate <> "", "From " & DtFrom.Text, "") & IIf(Todate <> "", " to " & DtTo.Text, "")})

                    While structY.Dr.Read
                        ' A fresh array per bill is needed because Arr3 keeps a reference to each
                        ' stored row.
                        cArr = New Object(cArr.Length - 1) {}
                        cArr(0) = DtFrom.SetDateInShowFormat(structY.Dr("Date").ToString, True) 'BILL ARRAY
                        cArr(1) = structY.Dr("Bill").ToString
                        cArr(2) = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & structY.Dr("Party"), True)
                        cArr(3) = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & structY.Dr("Party"), True)
                        If Flag = T_SALES Then
                            ' For sales with CLINK above 0, the name (padded to 35 characters) and
                            ' the GST number come from the bill's CPARTYNM and CGSTNO instead of
                            ' the party master.
                            If structY.Dr("CLINK") > 0 Then 'IN CASE OF CASH SALE WITH NEXT PARTY POSITED
                                cArr(2) = Padr(structY.Dr("CPARTYNM"), 35, " "c)
                                cArr(3) = structY.Dr("CGSTNO")
                            End If
                        End If
                        cArr(4) = Transform(structY.Dr("GROSSAMT"), "9999999999.99")
                        cArr(5) = Transform(structY.Dr("DISCAMT"), "9999999999.99")
                        Dim xamt As Double = 0
                        Dim nxamt As Double = 0
                        ' Splits the five adjustment amounts. Example: AlAmt1 = 50 with ALGRT1 > 0
                        ' and AL1 > 0 adds 50 to xamt, while AlAmt2 = -2 with ALGRT2 = 0 adds -2
                        ' to nxamt. The bill then shows AMTAFTDISC + 50 as taxable and Rndoff - 2
                        ' as round-off.
                        For cInd As Integer = 1 To 5 'ADJUSMENT AMT BASED ON AL GRT/ DESC TYPE
                            If structY.Dr("ALGRT" & cInd) > 0 And structY.Dr("AlAmt" & cInd) <> 0 Then
                                If structY.Dr("AL" & cInd) > 0 Then 'ADDITIVE  
                                    xamt += structY.Dr("AlAmt" & cInd)
                                Else
                                    nxamt += structY.Dr("AlAmt" & cInd)
                                End If
                            Else
                                nxamt += structY.Dr("AlAmt" & cInd)
                            End If
                        Next cInd
                        cArr(6) = Transform(xamt, "9999999999.99")
                        ' The taxable value is AMTAFTDISC plus the additive adjustments; slot 7 is
                        ' also the figure used in the state-wise and import/RCM sums below.
                        cArr(7) = Transform(structY.Dr("AMTAFTDISC") + xamt, "9999999999.99")
                        cArr(8) = Transform(structY.Dr("IGST"), "9999999.99")
                        cArr(9) = Transform(structY.Dr("SGST"), "9999999.99")
                        cArr(10) = Transform(structY.Dr("CGST"), "9999999.99")
                        cArr(11) = Transform(structY.Dr("CESS"), "9999999.99")
                        cArr(12) = Transform(structY.Dr("Rndoff") + nxamt, "9999999999.99")
                        cArr(13) = Transform(structY.Dr("Amount"), "99999999999.99")
                        Arr3.Add(cArr)
                        ' Raw field sums into Amt slots 1 to 10; slot 0 stays unused in this path.
                        Amt(1) += structY.Dr("GROSSAMT")
                        Amt(2) += structY.Dr("DISCAMT")
                        Amt(3) += xamt
                        Amt(4) += structY.Dr("AMTAFTDISC") + xamt
                        Amt(5) += structY.Dr("IGST")
                        Amt(6) += structY.Dr("SGST")
                        Amt(7) += structY.Dr("CGST")
                        Amt(8) += structY.Dr("CESS")
                        Amt(9) += structY.Dr("Rndoff") + nxamt
                        Amt(10) += structY.Dr("Amount")
                        ' For a composite company with the sale option checked, each bill's amount
                        ' goes only into dtamt by BTYPE. The rate-wise, ITC and state-wise arrays
                        ' are not filled for those bills.
                        If CompArr(CREGCOMPOSITE) = "Y" And rdSALE.Checked Then 'SHIFT TO GST1 TOTAL
                            dtamt(structY.Dr("BTYPE")) += Val(cArr(13))
                        Else
                            AddRetSummary(arr)
                            ' ITC totals are gathered only for purchases of a company that is not
                            ' composite.
                            If CompArr(CREGCOMPOSITE) <> "Y" And Flag = T_PURCHASE Then 'supplier gstno caption
                                AddITCSummary(Arr2)
                            End If
                            ' State-wise supply rows are gathered only for sales, under the same
                            ' GREGID and GST-number rules as for expenditure; errors drop the row
                            ' from that table.
                            If Flag = T_SALES Then
                                Try
                                    If structY.Dr("BTYPE") = 2 Then
                                        Dim ITCLABEL As String = ""
                                        Select Case GetValue(structC.Con, "SELECT GREGID FROM PARTY WHERE SRNO = " & structY.Dr("PARTY"), True)
                                            Case "3"
                                                ITCLABEL = "Supplies made to Unregistered Persons"
                                                Dim xgstno As String = ""
                                                Try
                                                    If structY.Dr("CLINK") > 0 And structY.Dr("CPARTYNM").ToString.Trim <> "" Then
                                                        xgstno = structY.Dr("CGSTNO")
                                                    Else
                                                        xgstno = structY.Dr("PGSTNO")
                                                    End If
                                                Catch
                                                End Try
                                                If xgstno.Trim <> "" Then ITCLABEL = ""
                                            Case "4"
                                                ITCLABEL = "Supplies made to Composition Taxable Persons"
                                            Case "6"
                                                ITCLABEL = "Supplies made to UIN Holders"
                                        End Select
                                        If ITCLABEL.Trim <> "" Then
                                            ' Unlike the expenditure and advance paths, the state
                                            ' comes from the bill's PSTATE column rather than from
                                            ' a party lookup.
                                            curind = Array.IndexOf(arr1(0), Padr(ITCLABEL, 50, " "c) & structY.Dr("PSTATE"))
                                            If curind = -1 Then
                                                ReDim Preserve arr1(0)(arr1(0).Length)
                                                arr1(0)(arr1(0).Length - 1) = Padr(ITCLABEL, 50, " "c) & structY.Dr("PSTATE")
                                                arr1.Add(New Object() {0.0, 0.0})
                                                curind = arr1.Count - 1
                                            End If
                                            ' Adds the parsed taxable value (slot 7) and IGST
                                            ' (slot 8); the key grows as elsewhere so arr1(0)(k)
                                            ' stays aligned with arr1(k).
                                            arr1(curind)(0) += Val(cArr(7)) : arr1(curind)(1) += Val(cArr(8))
                                        End If
                                    End If
                                Catch
                                End Try
                            End If
                            If Flag = T_PURCHASE Then
                                Try
                                    ' INVCTYPE 6 adds the taxable value to ntitot. INVCTYPE 5, or
                                    ' a party GREGID equal to 4, adds it to titot. Both are
                                    ' indexed by the bill's BTYPE, and errors are swallowed.
                                    If structY.Dr("INVCTYPE") = 6 Then
                                        ntitot(structY.Dr("BTYPE")) += Val(cArr(7))
                                    ElseIf structY.Dr("INVCTYPE") = 5 Or GetValue(structC.Con, "SELECT GREGID FROM PARTY WHERE SRNO = " & structY.Dr("PARTY"), True) = 4 Then 'IMPORT OR RCM - COMPOSITE TYPE
                                        titot(structY.Dr("BTYPE")) += Val(cArr(7))
                                    End If
                                Catch
                                End Try
                            End If
                        End If
                    End While
                    DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                    ' INVREC placeholders follow the fourteen bill slots in order.
                    Arr2arr.Add(New Object() {"INVREC", New Object() {Arr3, "?dt?", "?bno?", "?party?", "?gin?", "?ga?", "?dis?", "?ac?", "?tot?", "?ig?", "?sg?", "?cg?", "?cs?", "?r?", "?amt?"}})
                    Arr3 = New ArrayList
                    ' Composite-sale layout: everything from <DET2> through </NILDET> is cut, and
                    ' the composite table is filled from dtamt at the rate GSetupArr(GCOMPRATE).
                    If (CompArr(CREGCOMPOSITE) = "Y" And rdSALE.Checked) Then 'SHIFT TO GST1 TOTAL
                        htitem = GetHtmTableInfo("<DET2>", "</NILDET>", filestr)
                        filestr = htitem(2) & htitem(3)
                        Dim rate As Double = GSetupArr(GCOMPRATE)
                        ' ?cstatus? reads Manufacturer for CCSTATUS 1, Service Provider for 2 and
                        ' Other for anything else.
                        filestr = filestr.Replace("?cstatus?", IIf(CompArr(CCSTATUS) = 1, "Manufacturer", IIf(CompArr(CCSTATUS) = 2, "Service Provider", "Other")))
                        ' BTYPE 2 totals are taxed in the IGST column, and BTYPE 1 totals are
                        ' split equally between SGST and CGST. Example: rate 1, dtamt(2) = 10000
                        ' and dtamt(1) = 20000 give tag = 100 and tsg = 200, so ?sg2? and ?cg2?
                        ' show 100 each and ?tt? shows 300.
                        Dim tag As Double = (dtamt(2) * rate) / 100
                        filestr = filestr.Replace("?grt1?", Transform(rate, "99.99"))
                        filestr = filestr.Replace("?tx1?", Transform(dtamt(2), "9999999999.99"))
                        filestr = filestr.Replace("?ig1?", Transform(tag, "9999999999.99"))
                        filestr = filestr.Replace("?tot1?", Transform(tag, "9999999999.99"))
                        Dim tsg As Double = (dtamt(1) * rate) / 100
                        filestr = filestr.Replace("?grt2?", Transform(rate, "99.99"))
                        filestr = filestr.Replace("?tx2?", Transform(dtamt(1), "9999999999.99"))
                        filestr = filestr.Replace("?sg2?", Transform(tsg / 2, "9999999999.99"))
                        filestr = filestr.Replace("?cg2?", Transform(tsg / 2, "9999999999.99"))
                        filestr = filestr.Replace("?tot2?", Transform(tsg, "9999999999.99"))
                        filestr = filestr.Replace("?ttx?", Transform(dtamt(1) + dtamt(2), "9999999999.99"))
                        ' ?tig?, ?tsg? and ?tcg? are replaced here first, so the general total
                        ' replacements further down find nothing left to change and the composite
                        ' figures stand.
                        filestr = filestr.Replace("?tig?", Transform(tag, "9999999999.99"))
                        filestr = filestr.Replace("?tsg?", Transform(tsg / 2, "9999999999.99"))
                        filestr = filestr.Replace("?tcg?", Transform(tsg / 2, "9999999999.99"))
                        filestr = filestr.Replace("?tt?", Transform(tag + tsg, "9999999999.99"))
                    Else
                        ' Non-composite layout: the status is blank and the <COMPOSITE> block is
                        ' removed.
                        filestr = filestr.Replace("?cstatus?", "")
                        htitem = GetHtmTableInfo("<COMPOSITE>", "</COMPOSITE>", filestr)
                        filestr = htitem(2) & htitem(3)
                        ' The rate table needs at least one key beyond the placeholder slot.
                        If arr.Count > 1 Then
                            Dim totrt As Integer = 0
                            Dim totcnt As Integer = 0
                            Dim Gramount(9) As Double
                            ' One pass per xType entry emits the keys whose first character equals
                            ' it, so rows follow xType order. A subtotal needs two rows in a type,
                            ' and the Total row needs rows in two or more types.
                            For i As Integer = 0 To xType.Length - 1
                                totrt = 0
                                Dim xramount(9) As Double
                                For curind = 1 To arr.Count - 1
                                    If xType(i) = Mid(arr(0)(curind), 1, 1) Then
                                        cArr = New Object(12) {}
                                        ' Columns: type letter, label from characters 2 to 4, rate
                                        ' from character 5 onward, then the ten amounts.
                                        cArr(0) = Mid(arr(0)(curind), 1, 1)
                                        cArr(1) = Mid(arr(0)(curind), 2, 3)
                                        cArr(2) = Transform(Val(Mid(arr(0)(curind), 5)), "99.99") & " %"
                                        cArr(3) = Transform(arr(curind)(0), "9999999999.99")
                                        cArr(4) = Transform(arr(curind)(1), "9999999999.99")
                                        cArr(5) = Transform(arr(curind)(2), "9999999999.99")
                                        cArr(6) = Transform(arr(curind)(3), "9999999999.99")
                                        cArr(7) = Transform(arr(curind)(4), "9999999.99")
                                        cArr(8) = Transform(arr(curind)(5), "9999999.99")
                                        cArr(9) = Transform(arr(curind)(6), "9999999.99")
                                        cArr(10) = Transform(arr(curind)(7), "9999999.99")
                                        cArr(11) = Transform(arr(curind)(8), "9999999999.99")
                                        cArr(12) = Transform(arr(curind)(9), "99999999999.99")
                                        Arr3.Add(cArr)
                                        For m As Integer = 0 To 9
                                            xramount(m) += arr(curind)(m)
                                            Gramount(m) += arr(curind)(m)
                                        Next m
                                        totrt += 1
                                    End If
                                Next curind
                                If totrt > 1 Then
                                    cArr = New Object(12) {}
                                    cArr(0) = "" : cArr(1) = "" : cArr(2) = ""
                                    cArr(3) = "<b>" & Transform(xramount(0), "9999999999.99") & "</b>"
                                    cArr(4) = "<b>" & Transform(xramount(1), "9999999999.99") & "</b>"
                                    cArr(5) = "<b>" & Transform(xramount(2), "9999999999.99") & "</b>"
                                    cArr(6) = "<b>" & Transform(xramount(3), "9999999999.99") & "</b>"
                                    cArr(7) = "<b>" & Transform(xramount(4), "9999999.99") & "</b>"
                                    cArr(8) = "<b>" & Transform(xramount(5), "9999999.99") & "</b>"
                                    cArr(9) = "<b>" & Transform(xramount(6), "9999999.99") & "</b>"
                                    cArr(10) = "<b>" & Transform(xramount(7), "9999999.99") & "</b>"
                                    cArr(11) = "<b>" & Transform(xramount(8), "9999999999.99") & "</b>"
                                    cArr(12) = "<b>" & Transform(xramount(9), "99999999999.99") & "</b>"
                                    Arr3.Add(cArr)
                                End If
                                If totrt > 0 Then totcnt += 1
                            Next i
                            If totcnt > 1 Then
                                cArr = New Object(12) {}
                                cArr(0) = "" : cArr(1) = "" : cArr(2) = "<b> Total </b>"
                                cArr(3) = "<b>" & Transform(Gramount(0), "9999999999.99") & "</b>"
                                cArr(4) = "<b>" & Transform(Gramount(1), "9999999999.99") & "</b>"
                                cArr(5) = "<b>" & Transform(Gramount(2), "9999999999.99") & "</b>"
                                cArr(6) = "<b>" & Transform(Gramount(3), "9999999999.99") & "</b>"
                                cArr(7) = "<b>" & Transform(Gramount(4), "9999999.99") & "</b>"
                                cArr(8) = "<b>" & Transform(Gramount(5), "9999999.99") & "</b>"
                                cArr(9) = "<b>" & Transform(Gramount(6), "9999999.99") & "</b>"
                                cArr(10) = "<b>" & Transform(Gramount(7), "9999999.99") & "</b>"
                                cArr(11) = "<b>" & Transform(Gramount(8), "9999999999.99") & "</b>"
                                cArr(12) = "<b>" & Transform(Gramount(9), "99999999999.99") & "</b>"
                                Arr3.Add(cArr)
                            End If
                        Else
                            ' With no keys, one row built from cArr after afill with empty text is
                            ' emitted, so the INVSREC table is not left without rows.
                            afill(cArr, "", 0)
                            Arr3.Add(cArr)
                        End If
                        ' INVSREC placeholders follow the thirteen summary slots in order.
                        Arr2arr.Add(New Object() {"INVSREC", New Object() {Arr3, "?st?", "?sf?", "?%?", "?sga?", "?sdis?", "?sac?", "?stot?", "?sig?", "?ssg?", "?scg?", "?scs?", "?sr?", "?samt?"}})
                        '-----itc summary colwise building ARR3 based on Arr2 AS COL-HTML FILE
                        If Arr2.Count > 1 Then 'GST COL ADDRESS
                            '0 FOR HEADER,1 FOR TOTAL ,STARTING POINT
                            Arr3 = New ArrayList
                            Dim totrt As Integer = 0
                            Dim Gramount(4) As Double
                            For i As Integer = 0 To ITypeArr.Length - 1
                                totrt = 0
                                Dim xramount(4) As Double
                                For curind = 1 To Arr2.Count - 1
                                    ' Rows follow ITypeArr order, matched on the trimmed text from
                                    ' character 16. Keys of any other type are neither shown nor
                                    ' totalled.
                                    If ITypeArr(i) = Mid(Arr2(0)(curind), 16).Trim Then
                                        cArr = New Object(6) {}
                                        cArr(0) = Mid(Arr2(0)(curind), 1, 15).Trim
                                        cArr(1) = Mid(Arr2(0)(curind), 16).Trim
                                        cArr(2) = Transform(Arr2(curind)(0), "9999999.99")
                                        cArr(3) = Transform(Arr2(curind)(1), "9999999.99")
                                        cArr(4) = Transform(Arr2(curind)(2), "9999999.99")
                                        cArr(5) = Transform(Arr2(curind)(3), "9999999.99")
                                        cArr(6) = Transform(Arr2(curind)(4), "99999999999.99")
                                        Arr3.Add(cArr)
                                        For m As Integer = 0 To 4
                                            xramount(m) += Arr2(curind)(m)
                                            Gramount(m) += Arr2(curind)(m)
                                        Next m
                                        totrt += 1
                                    End If
                                Next curind
                                ' A bold subtotal follows an ITC type only when that type has two
                                ' or more rows.
                                If totrt > 1 Then
                                    cArr = New Object(6) {}
                                    cArr(0) = "" : cArr(1) = ""
                                    cArr(2) = "<b>" & Transform(xramount(0), "9999999.99") & "</b>"
                                    cArr(3) = "<b>" & Transform(xramount(1), "9999999.99") & "</b>"
                                    cArr(4) = "<b>" & Transform(xramount(2), "9999999.99") & "</b>"
                                    cArr(5) = "<b>" & Transform(xramount(3), "9999999.99") & "</b>"
                                    cArr(6) = "<b>" & Transform(xramount(4), "99999999999.99") & "</b>"
                                    Arr3.Add(cArr)
                                End If
                            Next i
                            ' Total is added whenever the table has two or more rows, subtotal
                            ' rows included.
                            If Arr3.Count > 1 Then
                                cArr = New Object(6) {}
                                cArr(0) = "" : cArr(1) = "<b> Total </b>"
                                cArr(2) = "<b>" & Transform(Gramount(0), "9999999.99") & "</b>"
                                cArr(3) = "<b>" & Transform(Gramount(1), "9999999.99") & "</b>"
                                cArr(4) = "<b>" & Transform(Gramount(2), "9999999.99") & "</b>"
                                cArr(5) = "<b>" & Transform(Gramount(3), "9999999.99") & "</b>"
                                cArr(6) = "<b>" & Transform(Gramount(4), "99999999999.99") & "</b>"
                                Arr3.Add(cArr)
                            End If
                            Arr2arr.Add(New Object() {"INVIREC", New Object() {Arr3, "?it?", "?if?", "?iig?", "?isg?", "?icg?", "?ics?", "?iamt?"}})
                        Else
                            ' With no ITC keys, the <ITCDET> section is cut from the template.
                            htitem = GetHtmTableInfo("<ITCDET>", "</ITCDET>", filestr)
                            filestr = htitem(2) & htitem(3)
                        End If
                        '----------STATEWISE SUPPLY DETAIL ARRAY
                        If arr1.Count > 1 Then 'STATEWISE SUPPLY DETAIL EXCLUDING INTRA STATE(PARTY.STATE REQ)
                            ' State-wise rows appear in first-seen order, with the label from the
                            ' first 50 key characters and the state from character 51 onward.
                            Arr3 = New ArrayList
                            For curind = 1 To arr1.Count - 1
                                cArr = New Object(3) {}
                                cArr(0) = Mid(arr1(0)(curind), 1, 50).Trim
                                cArr(1) = Mid(arr1(0)(curind), 51).Trim
                                cArr(2) = Transform(arr1(curind)(0), "9999999.99")
                                cArr(3) = Transform(arr1(curind)(1), "9999999.99")
                                Arr3.Add(cArr)
                            Next curind
                            Arr2arr.Add(New Object() {"ISREC", New Object() {Arr3, "?ides?", "?isplace?", "?itaxable?", "?itaxval?"}})
                        Else
                            ' With no state-wise keys, the <ISTATEDET> section is cut.
                            htitem = GetHtmTableInfo("<ISTATEDET>", "</ISTATEDET>", filestr)
                            filestr = htitem(2) & htitem(3)
                        End If
                        '-------DELETION OF NIL / EXMP FOR SALE/            
                        If Flag = T_SALES Or CompArr(CREGCOMPOSITE) = "Y" Then
                            ' The nil/exempted block is cut for sales and for composite companies.
                            ' For purchases and notes of a non-composite company it stays and is
                            ' filled below.
                            htitem = GetHtmTableInfo("<NILDET>", "</NILDET>", filestr)
                            filestr = htitem(2) & htitem(3)
                        End If
                    End If
                    '1.(K+L)-GROUP AMT |2. (L)DISCOUNT AMT |3. TOTAL :2+L AMT AFTER DISCOUNT|4. (M+N+O+P)-EX +IGST+SGST+CGST+CESS|5. TOTAL AMOUNT    
                    filestr = filestr.Replace("?nil1s?", Transform(titot(2), "9999999999.99"))
                    filestr = filestr.Replace("?nil2s?", Transform(titot(1), "9999999999.99"))
                    filestr = filestr.Replace("?non1s?", Transform(ntitot(2), "9999999999.99"))
                    filestr = filestr.Replace("?non2s?", Transform(ntitot(1), "9999999999.99"))
                    ' ?expimp? reads the import caption for purchases and the export caption for
                    ' every other flag.
                    filestr = filestr.Replace("?expimp?", IIf(Flag = T_PURCHASE, "I-Import/Deemed Import", "E-Export/Deemed Export"))
                    ' General totals from Amt slots 1 to 10. In the composite-sale layout, the
                    ' IGST, SGST and CGST placeholders were already consumed above.
                    filestr = filestr.Replace("?tga?", Transform(Amt(1), "9999999999.99"))
                    filestr = filestr.Replace("?tdis?", Transform(Amt(2), "9999999999.99"))
                    filestr = filestr.Replace("?tac?", Transform(Amt(3), "9999999999.99"))
                    filestr = filestr.Replace("?ttot?", Transform(Amt(4), "9999999999.99"))
                    filestr = filestr.Replace("?tig?", Transform(Amt(5), "9999999999.99"))
                    filestr = filestr.Replace("?tsg?", Transform(Amt(6), "9999999999.99"))
                    filestr = filestr.Replace("?tcg?", Transform(Amt(7), "9999999999.99"))
                    filestr = filestr.Replace("?tcs?", Transform(Amt(8), "9999999999.99"))
                    filestr = filestr.Replace("?tr?", Transform(Amt(9), "9999999999.99"))
                    filestr = filestr.Replace("?totamt?", Transform(Amt(10), "99999999999.99"))
                    ' Applies the heading pairs and expands every table entry collected in
                    ' Arr2arr.
                    filestr = PrintReportArr(Arr2arr, filestr)
                End If
            End If
            ' For a combined print, this section is appended to PrintFileName.html in REPORTPATH.
            ' A sale run deletes the existing file first and so starts the combined file. Every
            ' other run with non-empty text is prefixed with PAGEBREAK. Sections written before
            ' the sale run are lost, so the sale call has to come first.
            If AllFlag = True Then
                ooWordFile = REPORTPATH & "\" & PrintFileName & ".html"
                Try
                    If rdSALE.Checked Then
                        If My.Computer.FileSystem.FileExists(ooWordFile) Then My.Computer.FileSystem.DeleteFile(ooWordFile)
                    ElseIf filestr.Trim <> "" Then
                        filestr = PAGEBREAK & vbNewLine & filestr
                    End If
                Catch
                End Try
                ' Writes in append mode, creating the file when absent; an empty section adds
                ' nothing, and a write error falls to the outer handler.
                My.Computer.FileSystem.WriteAllText(ooWordFile, filestr, True)
            End If
        Catch EX As Exception
            ' Err.Description holds the message of the exception just caught. The command and
            ' reader are then released so no reader is left open on structY.Con.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try
    End Sub

End Class
End Namespace
