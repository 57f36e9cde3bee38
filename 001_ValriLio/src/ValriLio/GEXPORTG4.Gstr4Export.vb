' Exports a quarterly return for the quarter picked in CboQuarter. It reads purchase, expenditure,
' sale and advance records over the structY and structC OleDb connections. In Excel mode it writes
' them into the sheets of a blank workbook template through Office interop; otherwise it writes
' one CSV file per section. Each section runs only when ChkAll2 or its own checkbox is ticked, and
' it reuses the shared locals rno, mTaxArr, SuppArr and InvArr, resetting them first. Running
' totals go into the module-level Summary*Arr arrays, which WriteSummary puts on the summary
' sheet. The output path is then shown on PnlView, and any error file is opened in Notepad.
Namespace ValriLio
Partial Public Class GEXPORTG4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All the work runs inside one outer Try. Inner handlers catch most failures per record or per
    ''' section. Anything that still escapes shows its message, then closes the workbook without
    ''' saving and quits Excel, so no interop instance is left open after a crash.
    ''' </summary>
    Private Sub BtnExport4_Click(sender As Object, e As EventArgs) Handles BtnExport4.Click
        ' Both objects are declared outside the Try, and start as Nothing, so the outer Catch can
        ' test and close them whatever point the failure was reached.
        Dim xlapp As Microsoft.Office.Interop.Excel.Application = Nothing, xlbook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Try
            ' fnm is the Excel output path, built from REPORTPATH and the quarter text. For
            ' example, quarter text "Q1" gives REPORTPATH\GSTR4GOV_Q1.xls. FileName is the blank
            ' template opened in Excel mode. In CSV mode fnm is later replaced by one of the
            ' section CSV paths.
            Dim mchksql As String = "", fnm As String = REPORTPATH + "\GSTR4GOV_" + CboQuarter.Text + ".xls", FileName As String = BLANKXLSPATH + "\GSTR4GOV.xls"
            xlapp = New Microsoft.Office.Interop.Excel.Application
            ' rno is the next sheet row to write. Data rows on every sheet start at row 7, so each
            ' section sets rno back to 7. When a section ends with rno still 7, nothing was
            ' written, and the CSV file of that section is deleted.
            Dim xlsheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing, rno As Integer = 7, fmonth As String = ""
            Dim sgstIN As String = "", gstate As String = "", mcmd As OleDb.OleDbCommand = Nothing, mdr As OleDb.OleDbDataReader = Nothing
            Dim mICmd As OleDb.OleDbCommand = Nothing, mIDr As OleDb.OleDbDataReader = Nothing
            ' errfile is passed to FillDbCrNote and is deleted before any section runs. If it
            ' exists at the end, it was produced by this run, and it is opened in Notepad. mTaxArr
            ' holds the per-rate buckets or staged rows of whichever section is running.
            Dim mTaxArr As New ArrayList, errfile As String = REPORTPATH & "\ERR" & CboQuarter.Text & "_G4.TXT"

            ' Each section has its own CSV file: a prefix plus the quarter text plus "_G4.CSV",
            ' all under REPORTPATH. Each file is overwritten with its header when its section
            ' starts.
            Dim b2bfile As String = REPORTPATH & "\B2B" & CboQuarter.Text + "_G4.CSV", b2burfile As String = REPORTPATH & "\B2BUR" & CboQuarter.Text + "_G4.CSV", cdrfile As String = REPORTPATH & "\DBCRR" & CboQuarter.Text + "_G4.CSV"
            Dim cdurfile As String = REPORTPATH & "\DBCRUR" & CboQuarter.Text + "_G4.CSV", impsfile As String = REPORTPATH & "\IMPORTS" & CboQuarter.Text + "_G4.CSV", atfile As String = REPORTPATH & "\ATPAID" & CboQuarter.Text + "_G4.CSV", txosfile As String = REPORTPATH & "\TXOS" & CboQuarter.Text + "_G4.CSV"
            ' maxval is the mask passed to Transform for every amount column. i is shared by all
            ' the loops, and after a search loop it is also read to tell whether a match was
            ' found.
            Dim stmt As String = "", i As Integer = 0, newinv As Boolean = True, maxval As String = "9999999999.99"
            ' Every summary array is passed to PrintModule.afill with zeros before any section
            ' runs. From their use in the B2B section the slots are: (0) invoice count, (1)
            ' integrated tax, (2) central tax, (3) state/UT tax, (4) cess, (5) taxable value, (6)
            ' invoice value, and (7) supplier count.
            PrintModule.afill(SummaryB2BArr, 0, 0) : PrintModule.afill(SummaryB2BRCArr, 0, 0) : PrintModule.afill(SummaryB2CLArr, 0, 0) : PrintModule.afill(SummaryCDNRArr, 0, 0) : PrintModule.afill(SummaryCDNURArr, 0, 0) : PrintModule.afill(SummaryImpSArr, 0, 0) : PrintModule.afill(SummaryTXOSArr, 0, 0)
            PrintModule.afill(SummaryAdvRecArr, 0, 0) : PrintModule.afill(SummaryCNRArr, 0, 0) : PrintModule.afill(SummaryDNRArr, 0, 0) : PrintModule.afill(SummaryCNURArr, 0, 0) : PrintModule.afill(SummaryDNURArr, 0, 0)

            ' Excel mode opens the template and fills the Home sheet header row 7. Any failure
            ' while filling the header is ignored, so the export still goes on to the sections.
            If RdExcel.Checked = True Then
                xlapp.Workbooks.Open(FileName)
                xlbook = xlapp.Workbooks.Item(1)
                Try
                    xlsheet = xlbook.Worksheets("Home")
                    ' Column 2 gets the company's registration number from CompArr. Column 4 gets
                    ' the financial year. For example, CurrYear 2023 gives "2023-" followed by
                    ' Mid("2024", 3, 2) = "24", which is "2023-24".
                    xlsheet.Cells(7, 2).VALUE = CompArr(CGSTNO)
                    xlsheet.Cells(7, 4).VALUE = CurrYear & "-" & Mid((CurrYear + 1), 3, 2)
                    xlsheet.Cells(7, 4).VALUE = CurrYear & "-" & Mid((CurrYear + 1), 3, 2)
                    ' SelectedIndex 0 to 3 becomes Case 1 to 4, so the combo items must be in
                    ' April-to-March quarter order for the label to match.
                    Select Case CboQuarter.SelectedIndex + 1
                        Case 1 : xlsheet.Cells(7, 5).VALUE = "Apr-June"
                        Case 2 : xlsheet.Cells(7, 5).VALUE = "July-Sep"
                        Case 3 : xlsheet.Cells(7, 5).VALUE = "Oct-Dec"
                        Case 4 : xlsheet.Cells(7, 5).VALUE = "Jan-Mar"
                    End Select


                Catch
                End Try
            End If

            ' Removing the old error file here means the Notepad check at the end only fires for
            ' errors logged in this run.
            If My.Computer.FileSystem.FileExists(errfile) Then My.Computer.FileSystem.DeleteFile(errfile)

            '**************************************************************************** B2B


            If ChkAll2.Checked = True Or Chkb2b2.Checked = True Then
                ' This is the B2B section: purchases from suppliers that have a registration
                ' number, followed by reverse-charge expenditures. A failure outside the
                ' per-record handlers drops the rest of the purchase part silently, but the
                ' expenditure part below still runs.
                Try
                    ' SuppArr and InvArr are reset only here, so both the purchase loop and the
                    ' expenditure loop of B2B share them. A supplier or bill already counted by
                    ' purchases is not counted again for an expenditure.
                    rno = 7 : SuppArr = New ArrayList : InvArr = New ArrayList
                    If RdExcel.Checked = True Then
                        xlsheet = xlbook.Worksheets("4-A&B(B2B)")
                    Else
                        ' Every CSV line starts with a comma, so the first column stays empty,
                        ' both in this header and in each data line written below. Passing False
                        ' as the append flag overwrites any file left from an earlier run.
                        My.Computer.FileSystem.WriteAllText(b2bfile, ",GSTIN of Supplier,Invoice Number,Invoice Date (dd-mm-yyyy),Invoice Value,Place Of Supply,Reverse Charge,Invoice Type,Rate,Taxable Value,Integrated Tax,Central Tax,State/UT Tax,Cess" & vbCrLf, False)
                    End If
                    ' This filter keeps entered (ENTFLAG 1), uncancelled purchases marked B2B,
                    ' excluding INVCTYPE 5, 6 and 7. The same filter drives both the progress
                    ' count and the query, so the bar maximum matches the rows read.
                    mchksql = "ENTFLAG = 1 AND (EXFORMAT = 'B2B' AND INVCTYPE <> 5 AND INVCTYPE <> 6 AND INVCTYPE <> 7) AND CNCLFLG <> 'Y'"
                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GPURCH WHERE " & mchksql, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - B2B")
                    ' Ordering by DATE then BILL makes the sheet and CSV rows come out in date
                    ' order, with bills of the same day together.
                    mcmd = New OleDb.OleDbCommand("SELECT * FROM GPURCH WHERE " & mchksql & " ORDER BY DATE,BILL", structY.Con)
                    mdr = mcmd.ExecuteReader
                    While mdr.Read
                        ' Each purchase has its own Try. A record that throws is abandoned from
                        ' that point, including its progress step, and the loop goes on with the
                        ' next record.
                        Try
                            ' Only records whose date CheckEntry accepts are exported. Records it
                            ' rejects still reach ShowProgress below.
                            If CheckEntry(mdr("date")) Then
                                ' A record with CLINK > 0 and a non-blank CPARTYNM carries its own
                                ' registration number in CGSTNO. Any other record has its number
                                ' looked up in the PARTY table on the structC connection, by the
                                ' PARTY serial.
                                If mdr("CLINK") > 0 And mdr("CPARTYNM").ToString.Trim <> "" Then
                                    sgstIN = mdr("CGSTNO")
                                Else
                                    sgstIN = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & mdr("PARTY"), True)
                                End If
                                gstate = GetGState(mdr("PSTATE"))
                                ' Only purchases with a non-blank supplier number are written in
                                ' B2B. A blank number leaves the record counted in the progress
                                ' bar but otherwise skipped.
                                If sgstIN.Trim <> "" Then
                                    fmonth = "Regular"
                                    mTaxArr = New ArrayList
                                    ' The item lines of the purchase are the GGOODDET rows with
                                    ' FLAG = BILL_IN and SLINK equal to the purchase srno.
                                    mICmd = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & BILL_IN & " AND SLINK = " & mdr("srno") & " ORDER BY DATE", structY.Con)
                                    mIDr = mICmd.ExecuteReader
                                    While mIDr.Read
                                        ' For INVCTYPE 3 purchases, goods whose GGOODS GTYPE is 1
                                        ' are left out here. The imports section takes exactly
                                        ' those items, so each item of such an invoice is exported
                                        ' under one section only.
                                        If mdr("INVCTYPE") = 3 Then
                                            newinv = IIf(GetValue(structC.Con, "SELECT GTYPE FROM GGOODS WHERE SRNO = " & mIDr("GOODS"), True) = 1, False, True)
                                        Else
                                            newinv = True
                                        End If
                                        If newinv = True Then
                                            ' Items are grouped by GST rate into six-slot buckets:
                                            ' rate, taxable value, integrated, central, state/UT
                                            ' tax, cess. The loop searches the existing buckets.
                                            ' If it runs out without Exit For, i equals Count, and
                                            ' a new bucket is appended. Its empty slots start as
                                            ' Nothing, which late-bound += treats as zero. For
                                            ' example, items at rates 18, 12 and 18 give two
                                            ' buckets, with the two 18 percent items summed.
                                            Dim mTaxwt(5) As Object
                                            For i = 0 To mTaxArr.Count - 1
                                                If mIDr("GSTRATE") = mTaxArr(i)(0) Then
                                                    mTaxwt = mTaxArr(i)
                                                    Exit For
                                                End If
                                            Next
                                            If i = mTaxArr.Count Then
                                                mTaxwt(0) = mIDr("GSTRATE") : mTaxArr.Add(mTaxwt) : i = mTaxArr.Count - 1
                                            End If
                                            ' The sums are made through mTaxArr(i), so they land
                                            ' in the bucket stored in the list whether it was
                                            ' found or just added.
                                            mTaxArr(i)(1) += mIDr("GROSSWOTAX") : mTaxArr(i)(2) += mIDr("IGST") : mTaxArr(i)(3) += mIDr("CGST") : mTaxArr(i)(4) += mIDr("SGST") : mTaxArr(i)(5) += mIDr("CESS")
                                        End If
                                    End While
                                    ' The item reader is closed before the next purchase is read,
                                    ' so only one inner reader is open at a time on structY.
                                    mIDr.Close() : mICmd.Dispose()
                                    Try
                                        ' CATEGORY "2" marks a reverse-charge purchase. Its header
                                        ' taxes go to SummaryB2BRCArr, and all others go to
                                        ' SummaryB2BArr. Cess is added only when INVCTYPE is not
                                        ' 4. If reading ACESS fails, that failure is ignored and
                                        ' the Cess already added stays.
                                        If mdr("CATEGORY").ToString = "2" Then
                                            SummaryB2BRCArr(1) += mdr("IGST") : SummaryB2BRCArr(2) += mdr("CGST") : SummaryB2BRCArr(3) += mdr("SGST")
                                            If mdr("INVCTYPE") <> 4 Then
                                                SummaryB2BRCArr(4) += mdr("Cess")
                                                Try : SummaryB2BRCArr(4) += mdr("ACESS") : Catch : End Try
                                            End If
                                        Else
                                            SummaryB2BArr(1) += mdr("IGST") : SummaryB2BArr(2) += mdr("CGST") : SummaryB2BArr(3) += mdr("SGST")
                                            If mdr("INVCTYPE") <> 4 Then
                                                SummaryB2BArr(4) += mdr("Cess")
                                                Try : SummaryB2BArr(4) += mdr("ACESS") : Catch : End Try
                                            End If
                                        End If
                                    Catch
                                    End Try
                                    ' mTaxArr goes to GAddTaxable together with the purchase
                                    ' record before any row is written. Whatever it changes in the
                                    ' buckets is what appears in the output and in the taxable
                                    ' total.
                                    GAddTaxable(mTaxArr, mdr, Nothing)
                                    ' One output row is written per rate bucket. The invoice-level
                                    ' fields (supplier, bill, date, value, place of supply,
                                    ' reverse charge) repeat on each row. For example, an invoice
                                    ' with lines at two rates gives two rows with the same bill
                                    ' number and invoice value.
                                    For i = 0 To mTaxArr.Count - 1
                                        Try
                                            ' The supplier count, slot 7, goes up once per
                                            ' distinct registration number across the whole B2B
                                            ' section. The first invoice of a supplier decides
                                            ' whether the count goes to the reverse-charge array
                                            ' or the normal one.
                                            If SuppArr.IndexOf(sgstIN) = -1 Then
                                                If mdr("CATEGORY").ToString = "2" Then SummaryB2BRCArr(7) += 1 Else SummaryB2BArr(7) += 1
                                                SuppArr.Add(sgstIN)
                                            End If
                                        Catch
                                        End Try
                                        ' Excel columns 2 to 14 follow the same order as the CSV
                                        ' header: supplier, invoice number, date, value, place,
                                        ' reverse charge, invoice type, rate, taxable value, three
                                        ' taxes, cess.
                                        If RdExcel.Checked = True Then
                                            xlsheet.Cells(rno, 2).VALUE = sgstIN
                                            xlsheet.Cells(rno, 3).VALUE = mdr("BILL").ToString
                                            xlsheet.Cells(rno, 4).VALUE = GetXLDate(mdr("DATE").ToString)
                                            xlsheet.Cells(rno, 5).VALUE = mdr("AMOUNT")
                                            xlsheet.Cells(rno, 6).VALUE = gstate
                                            xlsheet.Cells(rno, 7).VALUE = IIf(mdr("CATEGORY").ToString = "2", "Yes", "No")
                                            xlsheet.Cells(rno, 8).VALUE = fmonth
                                            xlsheet.Cells(rno, 9).VALUE = Transform(mTaxArr(i)(0), "99.99")
                                            xlsheet.Cells(rno, 10).VALUE = Transform(mTaxArr(i)(1), maxval).Trim
                                            ' The three tax cells have their own Try, so a failure
                                            ' in them does not keep the cess column or rno from
                                            ' being updated.
                                            Try
                                                xlsheet.Cells(rno, 11).VALUE = Transform(mTaxArr(i)(2), maxval).Trim
                                                xlsheet.Cells(rno, 12).VALUE = Transform(mTaxArr(i)(3), maxval).Trim
                                                xlsheet.Cells(rno, 13).VALUE = Transform(mTaxArr(i)(4), maxval).Trim
                                            Catch
                                            End Try
                                            xlsheet.Cells(rno, 14).VALUE = Transform(mTaxArr(i)(5), maxval).Trim
                                        Else
                                            ' This CSV line holds the same fields as the Excel
                                            ' row, with the invoice value and all amounts
                                            ' formatted through Transform and trimmed. The rate
                                            ' uses the narrower "99.99" mask.
                                            stmt = "," : stmt = stmt & sgstIN & "," : stmt = stmt & mdr("BILL").ToString & "," : stmt = stmt & GetXLDate(mdr("DATE").ToString) & "," : stmt = stmt & Transform(mdr("AMOUNT").ToString, "9999999999.99").Trim & "," : stmt = stmt & gstate & "," : stmt += IIf(mdr("CATEGORY").ToString = "2", "Yes", "No") & "," : stmt = stmt & fmonth & "," : stmt = stmt & Transform(mTaxArr(i)(0), "99.99") & "," : stmt = stmt & Transform(mTaxArr(i)(1), maxval).Trim & "," : stmt = stmt & Transform(mTaxArr(i)(2), maxval).Trim & "," : stmt = stmt & Transform(mTaxArr(i)(3), maxval).Trim & "," : stmt = stmt & Transform(mTaxArr(i)(4), maxval).Trim & "," : stmt += Transform(mTaxArr(i)(5), maxval).Trim
                                            My.Computer.FileSystem.WriteAllText(b2bfile, stmt & vbCrLf, True)
                                        End If
                                        ' rno goes up in both modes. In CSV mode it only counts
                                        ' lines, which the empty-file check at the end of the
                                        ' section relies on.
                                        rno += 1
                                        If mdr("CATEGORY").ToString = "2" Then
                                            ' Taxable value, slot 5, is summed per bucket after
                                            ' GAddTaxable, while the tax slots above were summed
                                            ' from the purchase header.
                                            SummaryB2BRCArr(5) += mTaxArr(i)(1)
                                        Else
                                            SummaryB2BArr(5) += mTaxArr(i)(1)
                                        End If
                                    Next
                                    ' The invoice count and the invoice value are taken once per
                                    ' distinct bill number. They are keyed on the bill text alone,
                                    ' so two suppliers using the same bill number add to the count
                                    ' only once.
                                    If InvArr.IndexOf(mdr("BILL").ToString) = -1 Then
                                        If mdr("CATEGORY").ToString = "2" Then
                                            SummaryB2BRCArr(0) += 1 : SummaryB2BRCArr(6) += mdr("AMOUNT")
                                        Else
                                            SummaryB2BArr(0) += 1 : SummaryB2BArr(6) += mdr("AMOUNT")
                                        End If
                                        InvArr.Add(mdr("BILL").ToString)
                                    End If
                                End If
                            End If
                            ' The progress bar moves once per purchase read, whether or not it was
                            ' exported.
                            PrgBar.ShowProgress()
                        Catch : End Try
                    End While
                    mdr.Close() : mcmd.Dispose() : PrgBar.Close()
                Catch
                End Try
                ' This is the second part of B2B: reverse-charge (CATEGORY = 2) expenditures. Rows
                ' are staged first and written afterwards, continuing from the rno where the
                ' purchase rows stopped.
                Try
                    mTaxArr = New ArrayList
                    mcmd = New OleDb.OleDbCommand("SELECT * FROM GEXPENDITURE WHERE CATEGORY = 2 ORDER BY DOCDATE,DOCNO", structY.Con)
                    mdr = mcmd.ExecuteReader
                    While mdr.Read
                        Try
                            ' Out-of-scope documents are skipped with Continue While.
                            If CheckEntry(mdr("DOCDATE")) = False Then Continue While
                            If mdr("CLINK") > 0 And mdr("CPARTYNM").ToString.Trim <> "" Then
                                sgstIN = mdr("CGSTNO")
                            Else
                                sgstIN = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & mdr("PARTY"), True)
                            End If
                            If sgstIN.Trim <> "" Then
                                gstate = GetGState(mdr("PSTATE"))
                                ' An expenditure with no place of supply falls back to the
                                ' company's own state from CompArr.
                                If gstate.Trim = "" Then gstate = GetGState(CompArr(CSTATE))
                                ' The staged row layout is: 0 rate, 1 taxable AMOUNT, 2
                                ' integrated, 3 central, 4 state/UT, 5 cess, 6 supplier number, 7
                                ' document number, 8 document date, 9 total, 10 place of supply,
                                ' 11 reverse charge, 12 invoice type. With the query limited to
                                ' CATEGORY = 2, slot 11 comes out "Yes".
                                Dim crtxRowa(12) As Object : crtxRowa(0) = mdr("GSTRATE") : crtxRowa(1) = mdr("AMOUNT") : crtxRowa(2) = mdr("IAMT") : crtxRowa(3) = mdr("CAMT") : crtxRowa(4) = mdr("SAMT") : crtxRowa(5) = mdr("CSAMT") : crtxRowa(6) = sgstIN : crtxRowa(7) = mdr("DOCNO").ToString
                                crtxRowa(8) = mdr("DOCDATE").ToString : crtxRowa(9) = mdr("TOTAL") : crtxRowa(10) = gstate : crtxRowa(11) = IIf(mdr("CATEGORY").ToString = "2", "Yes", "No") : crtxRowa(12) = "Regular"
                                mTaxArr.Add(crtxRowa)
                            End If
                        Catch
                        End Try
                    End While
                    mdr.Close() : mcmd.Dispose()
                    ' The summaries are built from the staged rows, against the same SuppArr and
                    ' InvArr used by the purchase loop. A supplier or document number already seen
                    ' there is not counted twice.
                    For i = 0 To mTaxArr.Count - 1
                        Try
                            If SuppArr.IndexOf(mTaxArr(i)(6)) = -1 Then
                                If mTaxArr(i)(11) = "Yes" Then
                                    SummaryB2BRCArr(7) += 1
                                Else
                                    SummaryB2BArr(7) += 1
                                End If
                                SuppArr.Add(mTaxArr(i)(6))
                            End If
                            If InvArr.IndexOf(mTaxArr(i)(7)) = -1 Then
                                If mTaxArr(i)(11) = "Yes" Then
                                    SummaryB2BRCArr(0) += 1 : SummaryB2BRCArr(6) += mTaxArr(i)(9)
                                Else
                                    SummaryB2BArr(0) += 1 : SummaryB2BArr(6) += mTaxArr(i)(9)
                                End If
                                InvArr.Add(mTaxArr(i)(7))
                            End If
                            If mTaxArr(i)(11) = "Yes" Then
                                SummaryB2BRCArr(1) += mTaxArr(i)(2) : SummaryB2BRCArr(2) += mTaxArr(i)(3) : SummaryB2BRCArr(3) += mTaxArr(i)(4) : SummaryB2BRCArr(4) += mTaxArr(i)(5) : SummaryB2BRCArr(5) += mTaxArr(i)(1)
                            Else
                                SummaryB2BArr(1) += mTaxArr(i)(2) : SummaryB2BArr(2) += mTaxArr(i)(3) : SummaryB2BArr(3) += mTaxArr(i)(4) : SummaryB2BArr(4) += mTaxArr(i)(5) : SummaryB2BArr(5) += mTaxArr(i)(1)
                            End If
                        Catch : End Try
                        ' Staged rows fill the same columns as purchase rows: supplier, document
                        ' number, date, total, place, reverse charge, and "Regular", then the rate
                        ' and amounts.
                        If RdExcel.Checked = True Then
                            xlsheet.Cells(rno, 2).VALUE = mTaxArr(i)(6) : xlsheet.Cells(rno, 3).VALUE = mTaxArr(i)(7) : xlsheet.Cells(rno, 4).VALUE = GetXLDate(mTaxArr(i)(8)) : xlsheet.Cells(rno, 5).VALUE = mTaxArr(i)(9)
                            xlsheet.Cells(rno, 6).VALUE = mTaxArr(i)(10) : xlsheet.Cells(rno, 7).VALUE = mTaxArr(i)(11) : xlsheet.Cells(rno, 8).VALUE = mTaxArr(i)(12) : xlsheet.Cells(rno, 9).VALUE = Transform(mTaxArr(i)(0), "99.99") : xlsheet.Cells(rno, 10).VALUE = Transform(mTaxArr(i)(1), maxval).Trim
                            Try
                                xlsheet.Cells(rno, 11).VALUE = Transform(mTaxArr(i)(2), maxval).Trim : xlsheet.Cells(rno, 12).VALUE = Transform(mTaxArr(i)(3), maxval).Trim : xlsheet.Cells(rno, 13).VALUE = Transform(mTaxArr(i)(4), maxval).Trim
                            Catch
                            End Try
                            xlsheet.Cells(rno, 14).VALUE = Transform(mTaxArr(i)(5), maxval).Trim
                        Else
                            stmt = "," : stmt += mTaxArr(i)(6) & "," : stmt += mTaxArr(i)(7) & "," : stmt = stmt & GetXLDate(mTaxArr(i)(8)) & "," : stmt = stmt & Transform(mTaxArr(i)(9), "9999999999.99").Trim & "," : stmt += mTaxArr(i)(10) & "," : stmt += mTaxArr(i)(11) & "," : stmt += mTaxArr(i)(12) & "," : stmt += Transform(mTaxArr(i)(0), "99.99") & ","
                            stmt = stmt & Transform(mTaxArr(i)(1), maxval).Trim & "," : stmt = stmt & Transform(mTaxArr(i)(2), maxval).Trim & "," : stmt = stmt & Transform(mTaxArr(i)(3), maxval).Trim & "," : stmt = stmt & Transform(mTaxArr(i)(4), maxval).Trim & "," : stmt += Transform(mTaxArr(i)(5), maxval).Trim
                            My.Computer.FileSystem.WriteAllText(b2bfile, stmt & vbCrLf, True)
                        End If
                        rno += 1
                    Next
                Catch
                    ' Only failures in the expenditure part reach this message box. The purchase
                    ' part above fails silently.
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End Try
                Try
                    ' In CSV mode a file holding only its header is removed. In Excel mode the
                    ' sheet is kept even when empty.
                    If rno = 7 And RdCSV.Checked Then My.Computer.FileSystem.DeleteFile(b2bfile)
                Catch
                End Try
            End If

            '**************************************************************************** B2BUR
            If ChkAll2.Checked = True Or Chkb2bur2.Checked = True Then
                ' This is the B2BUR section: purchases and expenditures from suppliers with no
                ' registration number, written to sheet 4C or its CSV. SuppArr is not used here,
                ' because unregistered suppliers have no number to count.
                Try
                    rno = 7 : InvArr = New ArrayList
                    If RdExcel.Checked = True Then
                        xlsheet = xlbook.Worksheets("4C(B2BUR)")
                    Else
                        My.Computer.FileSystem.WriteAllText(b2burfile, ",Invoice Number,Invoice Date (dd-mm-yyyy),Invoice Value,Place Of Supply,Supply Type,Rate,Taxable Value,Integrated Tax,Central Tax,State/UT Tax,Cess" & vbCrLf, False)
                    End If

                    ' This filter keeps entered, uncancelled purchases marked B2BUR, excluding
                    ' INVCTYPE 3, 5, 6 and 7.
                    mchksql = "ENTFLAG = 1 AND (EXFORMAT = 'B2BUR' AND INVCTYPE <> 3 AND INVCTYPE <> 5 AND INVCTYPE <> 6 AND INVCTYPE <> 7) AND CNCLFLG <> 'Y'"
                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GPURCH WHERE " & mchksql, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - B2BUR")
                    mcmd = New OleDb.OleDbCommand("SELECT * FROM GPURCH WHERE " & mchksql & " ORDER BY DATE,BILL", structY.Con)
                    mdr = mcmd.ExecuteReader
                    While mdr.Read
                        Try
                            If CheckEntry(mdr("date")) Then
                                If mdr("CLINK") > 0 And mdr("CPARTYNM").ToString.Trim <> "" Then
                                    sgstIN = mdr("CGSTNO")
                                Else
                                    sgstIN = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & mdr("PARTY"), True)
                                End If
                                gstate = GetGState(mdr("PSTATE"))
                                ' Only records whose supplier number comes out blank are exported
                                ' here. sgstIN is then set to the party name, which is not written
                                ' to any column.
                                If sgstIN.Trim = "" Then
                                    sgstIN = mdr("PARTYNM").ToString.Trim
                                    mTaxArr = New ArrayList
                                    mICmd = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & BILL_IN & " AND SLINK = " & mdr("srno") & " ORDER BY DATE", structY.Con)
                                    mIDr = mICmd.ExecuteReader
                                    ' The rate bucketing is the same as in B2B, but without the
                                    ' GTYPE test, because INVCTYPE 3 is already excluded by the
                                    ' filter.
                                    While mIDr.Read
                                        Dim mTaxwt(5) As Object
                                        For i = 0 To mTaxArr.Count - 1
                                            If mIDr("GSTRATE") = mTaxArr(i)(0) Then
                                                mTaxwt = mTaxArr(i)
                                                Exit For
                                            End If
                                        Next
                                        If i = mTaxArr.Count Then
                                            mTaxwt(0) = mIDr("GSTRATE") : mTaxArr.Add(mTaxwt) : i = mTaxArr.Count - 1
                                        End If
                                        mTaxArr(i)(1) += mIDr("GROSSWOTAX") : mTaxArr(i)(2) += mIDr("IGST") : mTaxArr(i)(3) += mIDr("CGST") : mTaxArr(i)(4) += mIDr("SGST") : mTaxArr(i)(5) += mIDr("CESS")
                                    End While
                                    mIDr.Close() : mICmd.Dispose()
                                    GAddTaxable(mTaxArr, mdr, Nothing)
                                    For i = 0 To mTaxArr.Count - 1
                                        Try
                                            ' Unlike B2B, the tax totals here come from the
                                            ' buckets after GAddTaxable rather than from the
                                            ' purchase header. All of them go to SummaryB2CLArr.
                                            SummaryB2CLArr(1) += mTaxArr(i)(2) : SummaryB2CLArr(2) += mTaxArr(i)(3) : SummaryB2CLArr(3) += mTaxArr(i)(4) : SummaryB2CLArr(4) += mTaxArr(i)(5)
                                        Catch
                                        End Try
                                        If RdExcel.Checked = True Then
                                            xlsheet.Cells(rno, 2).VALUE = mdr("BILL").ToString
                                            xlsheet.Cells(rno, 3).VALUE = GetXLDate(mdr("DATE").ToString)
                                            xlsheet.Cells(rno, 4).VALUE = mdr("AMOUNT")
                                            xlsheet.Cells(rno, 5).VALUE = gstate
                                            ' BTYPE "2" is written as Inter State. Any other
                                            ' value, including a missing one, is written as Intra
                                            ' State.
                                            xlsheet.Cells(rno, 6).VALUE = IIf(mdr("BTYPE").ToString = "2", "Inter State", "Intra State")
                                            xlsheet.Cells(rno, 7).VALUE = Transform(mTaxArr(i)(0), "99.99")
                                            xlsheet.Cells(rno, 8).VALUE = Transform(mTaxArr(i)(1), maxval).Trim
                                            Try
                                                xlsheet.Cells(rno, 9).VALUE = Transform(mTaxArr(i)(2), maxval).Trim
                                                xlsheet.Cells(rno, 10).VALUE = Transform(mTaxArr(i)(3), maxval).Trim
                                                xlsheet.Cells(rno, 11).VALUE = Transform(mTaxArr(i)(4), maxval).Trim
                                            Catch
                                            End Try
                                            xlsheet.Cells(rno, 12).VALUE = Transform(mTaxArr(i)(5), maxval).Trim
                                        Else
                                            stmt = "," : stmt = stmt & mdr("BILL").ToString & "," : stmt = stmt & GetXLDate(mdr("DATE").ToString) & "," : stmt = stmt & Transform(mdr("AMOUNT").ToString, "9999999999.99").Trim & "," : stmt = stmt & gstate & "," : stmt += IIf(mdr("BTYPE").ToString = "2", "Inter State", "Intra State") & "," : stmt = stmt & Transform(mTaxArr(i)(0), "99.99") & "," : stmt = stmt & Transform(mTaxArr(i)(1), maxval).Trim & "," : stmt = stmt & Transform(mTaxArr(i)(2), maxval).Trim & "," : stmt = stmt & Transform(mTaxArr(i)(3), maxval).Trim & "," : stmt = stmt & Transform(mTaxArr(i)(4), maxval).Trim & "," : stmt += Transform(mTaxArr(i)(5), maxval).Trim
                                            My.Computer.FileSystem.WriteAllText(b2burfile, stmt & vbCrLf, True)
                                        End If
                                        rno += 1
                                        SummaryB2CLArr(5) += mTaxArr(i)(1)
                                    Next
                                    ' The invoice count and value are added once per distinct bill
                                    ' number within the purchase part.
                                    If InvArr.IndexOf(mdr("BILL").ToString) = -1 Then SummaryB2CLArr(0) += 1 : SummaryB2CLArr(6) += mdr("AMOUNT") : InvArr.Add(mdr("BILL").ToString)
                                End If
                            End If
                            PrgBar.ShowProgress()
                        Catch : End Try
                    End While
                    mdr.Close() : mcmd.Dispose() : PrgBar.Close()
                    ' This is the expenditure part of B2BUR: any category with EXTYPE other than
                    ' 1, 2 or 3, restricted again to blank supplier numbers. InvArr is reset here,
                    ' so expenditure document numbers are counted apart from the purchase bills
                    ' above.
                    Try
                        InvArr = New ArrayList : mTaxArr = New ArrayList
                        mcmd = New OleDb.OleDbCommand("SELECT * FROM GEXPENDITURE WHERE EXTYPE <> 1 AND EXTYPE <> 2 AND EXTYPE <> 3 ORDER BY DOCDATE,DOCNO", structY.Con)
                        mdr = mcmd.ExecuteReader
                        While mdr.Read
                            Try
                                If CheckEntry(mdr("DOCDATE")) = False Then Continue While
                                If mdr("CLINK") > 0 And mdr("CPARTYNM").ToString.Trim <> "" Then
                                    sgstIN = mdr("CGSTNO")
                                Else
                                    sgstIN = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & mdr("PARTY"), True)
                                End If
                                If sgstIN.Trim = "" Then
                                    sgstIN = mdr("PARTYNM").ToString.Trim
                                    gstate = GetGState(mdr("PSTATE"))
                                    If gstate.Trim = "" Then gstate = GetGState(CompArr(CSTATE))
                                    ' The staged row layout is: 0 rate, 1 taxable, 2 to 5 taxes
                                    ' and cess, 6 document number, 7 date, 8 total, 9 place of
                                    ' supply, 10 supply type. There is no supplier column,
                                    ' matching the B2BUR header.
                                    Dim crtxRowa(10) As Object : crtxRowa(0) = mdr("GSTRATE") : crtxRowa(1) = mdr("AMOUNT") : crtxRowa(2) = mdr("IAMT") : crtxRowa(3) = mdr("CAMT") : crtxRowa(4) = mdr("SAMT") : crtxRowa(5) = mdr("CSAMT") : crtxRowa(6) = mdr("DOCNO").ToString
                                    crtxRowa(7) = mdr("DOCDATE").ToString : crtxRowa(8) = mdr("TOTAL") : crtxRowa(9) = gstate : crtxRowa(10) = IIf(mdr("BTYPE").ToString = "2", "Inter State", "Intra State")
                                    mTaxArr.Add(crtxRowa)
                                    Try
                                        ' Summaries are added while reading, straight from the
                                        ' record, before any row is written. If a later write
                                        ' fails, these totals still include the row.
                                        SummaryB2CLArr(1) += mdr("IAMT") : SummaryB2CLArr(2) += mdr("CAMT") : SummaryB2CLArr(3) += mdr("SAMT") : SummaryB2CLArr(4) += mdr("CSAMT") : SummaryB2CLArr(5) += mdr("AMOUNT")
                                        If InvArr.IndexOf(mdr("DOCNO").ToString) = -1 Then SummaryB2CLArr(0) += 1 : SummaryB2CLArr(6) += mdr("TOTAL") : InvArr.Add(mdr("DOCNO").ToString)
                                    Catch
                                    End Try
                                End If
                            Catch : End Try
                        End While
                        mdr.Close() : mcmd.Dispose()
                        ' Expenditure rows continue from the rno where the purchase rows stopped,
                        ' in the same sheet or CSV file.
                        For i = 0 To mTaxArr.Count - 1
                            If RdExcel.Checked = True Then
                                xlsheet.Cells(rno, 2).VALUE = mTaxArr(i)(6)
                                xlsheet.Cells(rno, 3).VALUE = GetXLDate(mTaxArr(i)(7))
                                xlsheet.Cells(rno, 4).VALUE = mTaxArr(i)(8)
                                xlsheet.Cells(rno, 5).VALUE = mTaxArr(i)(9)
                                xlsheet.Cells(rno, 6).VALUE = mTaxArr(i)(10)
                                xlsheet.Cells(rno, 7).VALUE = Transform(mTaxArr(i)(0), "99.99")
                                xlsheet.Cells(rno, 8).VALUE = Transform(mTaxArr(i)(1), maxval).Trim
                                Try
                                    xlsheet.Cells(rno, 9).VALUE = Transform(mTaxArr(i)(2), maxval).Trim
                                    xlsheet.Cells(rno, 10).VALUE = Transform(mTaxArr(i)(3), maxval).Trim
                                    xlsheet.Cells(rno, 11).VALUE = Transform(mTaxArr(i)(4), maxval).Trim
                                Catch
                                End Try
                                xlsheet.Cells(rno, 12).VALUE = Transform(mTaxArr(i)(5), maxval).Trim
                            Else
                                stmt = "," : stmt += mTaxArr(i)(6) & "," : stmt = stmt & GetXLDate(mTaxArr(i)(7)) & "," : stmt = stmt & Transform(mTaxArr(i)(8), "9999999999.99").Trim & "," : stmt += mTaxArr(i)(9) & "," : stmt += mTaxArr(i)(10) & "," : stmt += Transform(mTaxArr(i)(0), "99.99") & ","
                                stmt = stmt & Transform(mTaxArr(i)(1), maxval).Trim & "," : stmt = stmt & Transform(mTaxArr(i)(2), maxval).Trim & "," : stmt = stmt & Transform(mTaxArr(i)(3), maxval).Trim & "," : stmt = stmt & Transform(mTaxArr(i)(4), maxval).Trim & "," : stmt += Transform(mTaxArr(i)(5), maxval).Trim
                                My.Computer.FileSystem.WriteAllText(b2burfile, stmt & vbCrLf, True)
                            End If
                            rno += 1
                        Next
                    Catch
                        MsgBox(Err.Description, MsgBoxStyle.Critical)
                    End Try
                    Try
                        ' The empty-file check uses rno after both parts, so the file is deleted
                        ' only when neither part wrote a row.
                        If rno = 7 And RdCSV.Checked Then My.Computer.FileSystem.DeleteFile(b2burfile)
                    Catch
                    End Try
                Catch
                End Try
            End If

            '**************************************************************************** Imports

            If ChkAll2.Checked = True Or ChkImps2.Checked = True Then
                ' This is the imports section: every entered, uncancelled INVCTYPE 3 purchase,
                ' whatever its EXFORMAT, written to sheet 4D or its CSV. It keeps only the items
                ' whose goods have GTYPE 1.
                Try
                    InvArr = New ArrayList : rno = 7
                    If RdExcel.Checked = True Then
                        xlsheet = xlbook.Worksheets("4D(IMPS)")
                    Else
                        My.Computer.FileSystem.WriteAllText(impsfile, ",Invoice Number,Invoice Date (dd-mm-yyyy),Invoice Value,Place Of Supply,Rate,Taxable Value,Integrated Tax,Cess" & vbCrLf, False)
                    End If
                    mchksql = "ENTFLAG = 1 AND INVCTYPE = 3 AND CNCLFLG <> 'Y'"
                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GPURCH WHERE " & mchksql, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - IMPS")
                    mcmd = New OleDb.OleDbCommand("SELECT * FROM GPURCH WHERE " & mchksql & " ORDER BY DATE,BILL", structY.Con)
                    mdr = mcmd.ExecuteReader
                    While mdr.Read
                        Try
                            If CheckEntry(mdr("date")) Then
                                gstate = GetGState(mdr("PSTATE"))
                                mTaxArr = New ArrayList
                                mICmd = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & BILL_IN & " AND SLINK = " & mdr("srno") & " ORDER BY DATE", structY.Con)
                                mIDr = mICmd.ExecuteReader
                                While mIDr.Read
                                    ' This GTYPE lookup is run for every item line, one PARTY-side
                                    ' query each, and it selects the items that B2B leaves out of
                                    ' type 3 invoices.
                                    If GetValue(structC.Con, "SELECT GTYPE FROM GGOODS WHERE SRNO = " & mIDr("GOODS"), True) = 1 Then
                                        ' Import buckets have four slots: rate, taxable value,
                                        ' integrated tax, cess. There are no central or state/UT
                                        ' columns in this section.
                                        Dim crtxRowa(3) As Object
                                        For i = 0 To mTaxArr.Count - 1
                                            If mIDr("GSTRATE") = mTaxArr(i)(0) Then
                                                crtxRowa = mTaxArr(i)
                                                Exit For
                                            End If
                                        Next
                                        If i = mTaxArr.Count Then
                                            crtxRowa(0) = mIDr("GSTRATE") : mTaxArr.Add(crtxRowa) : i = mTaxArr.Count - 1
                                        End If
                                        mTaxArr(i)(1) += mIDr("GROSSWOTAX") : mTaxArr(i)(2) += mIDr("IGST") : mTaxArr(i)(3) += mIDr("CESS")
                                    End If
                                End While
                                mIDr.Close() : mICmd.Dispose()
                                GAddTaxable(mTaxArr, mdr, Nothing)
                                ' One row is written per rate bucket. An invoice with no GTYPE 1
                                ' items ends with an empty mTaxArr unless GAddTaxable adds to it;
                                ' in that case it writes no rows and still counts as an invoice
                                ' below.
                                For i = 0 To mTaxArr.Count - 1
                                    If RdExcel.Checked = True Then
                                        xlsheet.Cells(rno, 2).VALUE = mdr("BILL").ToString
                                        xlsheet.Cells(rno, 3).VALUE = GetXLDate(mdr("DATE").ToString)
                                        xlsheet.Cells(rno, 4).VALUE = mdr("AMOUNT")
                                        xlsheet.Cells(rno, 5).VALUE = gstate
                                        xlsheet.Cells(rno, 6).VALUE = Transform(mTaxArr(i)(0), "99.99")
                                        xlsheet.Cells(rno, 7).VALUE = Transform(mTaxArr(i)(1), maxval).Trim
                                        Try
                                            xlsheet.Cells(rno, 8).VALUE = Transform(mTaxArr(i)(2), maxval).Trim
                                        Catch
                                        End Try
                                        xlsheet.Cells(rno, 9).VALUE = Transform(mTaxArr(i)(3), maxval).Trim
                                    Else
                                        stmt = "," : stmt = stmt & mdr("BILL").ToString & "," : stmt = stmt & GetXLDate(mdr("DATE").ToString) & "," : stmt = stmt & Transform(mdr("AMOUNT"), "9999999999.99").Trim & "," : stmt = stmt & gstate & "," : stmt = stmt & Transform(mTaxArr(i)(0), "99.99") & "," : stmt = stmt & Transform(mTaxArr(i)(1), maxval).Trim & "," : stmt = stmt & Transform(mTaxArr(i)(2), maxval).Trim & "," : stmt += Transform(mTaxArr(i)(3), maxval).Trim
                                        My.Computer.FileSystem.WriteAllText(impsfile, stmt & vbCrLf, True)
                                    End If
                                    rno += 1
                                    Try
                                        ' In SummaryImpSArr, integrated tax goes to slot 1 and
                                        ' cess to slot 4. Slots 2 and 3 are not touched by this
                                        ' section.
                                        SummaryImpSArr(1) += mTaxArr(i)(2) : SummaryImpSArr(4) += mTaxArr(i)(3)
                                    Catch
                                    End Try
                                    SummaryImpSArr(5) += mTaxArr(i)(1)
                                Next
                                ' The invoice count and value are added once per distinct bill
                                ' number in the imports section.
                                If InvArr.IndexOf(mdr("BILL").ToString) = -1 Then SummaryImpSArr(0) += 1 : SummaryImpSArr(6) += mdr("AMOUNT") : InvArr.Add(mdr("BILL").ToString)
                            End If
                            PrgBar.ShowProgress()
                        Catch : End Try
                    End While
                    mdr.Close() : mcmd.Dispose() : PrgBar.Close()
                    Try
                        If rno = 7 And RdCSV.Checked Then My.Computer.FileSystem.DeleteFile(impsfile)
                    Catch
                    End Try
                Catch
                End Try
            End If

            '**************************************************************************** CDNR

            If ChkAll2.Checked = True Or Chkcdr2.Checked = True Then
                ' This is the CDNR section: debit and credit notes of registered suppliers,
                ' through FillDbCrNote with True.
                SuppArr = New ArrayList : InvArr = New ArrayList
                If RdExcel.Checked = True Then
                    xlsheet = xlbook.Worksheets("5B(CDNR)")
                Else
                    My.Computer.FileSystem.WriteAllText(cdrfile, ",GSTIN of Supplier,Note/Refund Voucher Number,Note/Refund Voucher date (dd-mm-yyyy),Invoice/Payment Voucher Number,Invoice/Payment Voucher date (dd-mm-yyyy),Document Type,Supply Type,Reverse Charge,Note/Refund Voucher Value,Rate,Taxable Value,Integrated Tax,Central Tax,State/UT Tax,Cess" & vbCrLf, False)
                End If
                ' Debit notes ("D") start at row 7, and FillDbCrNote returns the next free row.
                ' Credit notes ("C") then continue from that row in the same sheet or file. Each
                ' kind has its own summary array.
                rno = FillDbCrNote(xlsheet, "D", cdrfile, True, 7, errfile, SummaryDNRArr)
                FillDbCrNote(xlsheet, "C", cdrfile, True, rno, errfile, SummaryCNRArr)
            End If

            '**************************************************************************** CDNUR

            If ChkAll2.Checked = True Or Chkcdur2.Checked = True Then
                ' This is the CDNUR section. It makes the same two FillDbCrNote calls with False,
                ' writing unregistered debit then credit notes into sheet 5B(CDNUR) or its CSV.
                SuppArr = New ArrayList : InvArr = New ArrayList
                If RdExcel.Checked = True Then
                    xlsheet = xlbook.Worksheets("5B(CDNUR)")
                Else
                    My.Computer.FileSystem.WriteAllText(cdurfile, ",Note/Voucher Number,Note/Refund Voucher date (dd-mm-yyyy),Invoice/Advance Payment Voucher number,Invoice/Payment Voucher date (dd-mm-yyyy),Document Type,Supply Type,Inward Supply Type,Note/Voucher Value,Rate,Taxable Value,Integrated Tax,Central Tax,State/UT Tax,Cess" & vbCrLf, False)
                End If
                ' The row returned by the debit pass is where the credit pass begins, so both
                ' kinds share one list with no gap.
                rno = FillDbCrNote(xlsheet, "D", cdurfile, False, 7, errfile, SummaryDNURArr)
                FillDbCrNote(xlsheet, "C", cdurfile, False, rno, errfile, SummaryCNURArr)
            End If

            '**************************************************************************** TXOS

            If ChkAll2.Checked = True Or ChkTXOS.Checked = True Then
                ' This is the TXOS section. It builds a single turnover figure at the company's
                ' composition rate from several tables, then splits the tax equally into central
                ' and state/UT halves.
                Try
                    rno = 7
                    If RdExcel.Checked = True Then
                        xlsheet = xlbook.Worksheets("6(TXOS)")
                    Else
                        My.Computer.FileSystem.WriteAllText(txosfile, ",Rate of Tax,Turnover,Center Tax,State/UT Tax" & vbCrLf, False)
                    End If
                    ' The progress maximum adds the sales count to the count of advances received.
                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GSALE WHERE ENTFLAG = 1 AND BTYPE=1 AND CNCLFLG <> 'Y'", True))
                    PrgBar.ProgressBar1.Maximum += Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GADVANCE WHERE ENTFLAG = " & GAdvance.ENTADVANCE_RECEIVED, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - TXOS")
                    ' advtax has four slots: 0 the rate from GSetupArr(GCOMPRATE), 1 the running
                    ' turnover, 2 central tax, 3 state/UT tax.
                    Dim advtax(3) As Object : advtax(0) = GSetupArr(GCOMPRATE) : advtax(1) = 0.0
                    ' Every entered, uncancelled sale in scope adds its AMTAFTDISC plus AlAmt1 to
                    ' AlAmt5 to the turnover.
                    mcmd = New OleDb.OleDbCommand("SELECT * FROM GSALE WHERE ENTFLAG=1 AND CNCLFLG <> 'Y' ORDER BY DATE,BILL", structY.Con)
                    mdr = mcmd.ExecuteReader
                    While mdr.Read
                        Try
                            If CheckEntry(mdr("date")) Then
                                Try
                                    advtax(1) += mdr("AMTAFTDISC")
                                    For i = 1 To 5
                                        advtax(1) += mdr("AlAmt" & i)
                                    Next
                                Catch
                                End Try
                            End If
                            PrgBar.ShowProgress()
                        Catch
                        End Try
                    End While
                    mdr.Close() : mcmd.Dispose()

                    ' Entries with ENTFLAG 2 and INVCTYPESTR 'S' in GSALE also add their amounts,
                    ' the same way as ordinary sales.
                    mcmd = New OleDb.OleDbCommand("SELECT * FROM GSALE WHERE ENTFLAG=2 AND INVCTYPESTR = 'S' AND CNCLFLG <> 'Y' ORDER BY DATE,BILL", structY.Con)
                    mdr = mcmd.ExecuteReader
                    While mdr.Read
                        Try
                            If CheckEntry(mdr("date")) Then
                                Try
                                    advtax(1) += mdr("AMTAFTDISC")
                                    For i = 1 To 5
                                        advtax(1) += mdr("AlAmt" & i)
                                    Next
                                Catch
                                End Try
                            End If
                            PrgBar.ShowProgress()
                        Catch
                        End Try
                    End While
                    mdr.Close() : mcmd.Dispose()

                    ' Entries with ENTFLAG 2 and INVCTYPESTR 'S' in GPURCH subtract the same
                    ' amount columns, lowering the turnover.
                    mcmd = New OleDb.OleDbCommand("SELECT * FROM GPURCH WHERE ENTFLAG=2 AND INVCTYPESTR = 'S' AND CNCLFLG <> 'Y' ORDER BY DATE,BILL", structY.Con)
                    mdr = mcmd.ExecuteReader
                    While mdr.Read
                        Try
                            If CheckEntry(mdr("date")) Then
                                Try
                                    advtax(1) -= mdr("AMTAFTDISC")
                                    For i = 1 To 5
                                        advtax(1) -= mdr("AlAmt" & i)
                                    Next
                                Catch
                                End Try
                            End If
                            PrgBar.ShowProgress()
                        Catch
                        End Try
                    End While
                    mdr.Close() : mcmd.Dispose()

                    ' Advances received add their AMOUNT to the turnover, filtered by DOCDATE
                    ' through CheckEntry.
                    mcmd = New OleDb.OleDbCommand("SELECT * FROM GADVANCE WHERE ENTFLAG = " & GAdvance.ENTADVANCE_RECEIVED & " ORDER BY DOCDATE,DOCNO", structY.Con)
                    mdr = mcmd.ExecuteReader
                    While mdr.Read
                        Try
                            If CheckEntry(mdr("DOCDATE")) Then
                                Try
                                    advtax(1) += mdr("AMOUNT")
                                Catch
                                End Try
                            End If
                            PrgBar.ShowProgress()
                        Catch
                        End Try
                    End While
                    mdr.Close() : mcmd.Dispose()
                    ' Each half is turnover times rate divided by 200, which is half the tax at
                    ' that rate, rounded to 2 places. For example, turnover 100000 at rate 1 gives
                    ' 500 central and 500 state/UT.
                    advtax(2) = Math.Round((advtax(1) * advtax(0)) / 200, 2) : advtax(3) = Math.Round((advtax(1) * advtax(0)) / 200, 2) : PrgBar.Close()

                    Dim xlorow As Double = 0
                    ' The loop covers four rate rows. In CSV mode, i = 1 to 4 gives the rates 0,
                    ' 1, 2 and 5. Only the row equal to the company rate gets the turnover and the
                    ' two taxes; the others are written with the rate and empty amounts.
                    For i = 1 To 4
                        If RdCSV.Checked = True Then
                            xlorow = IIf(i = 1, 0, IIf(i = 2, 1, IIf(i = 3, 2, 5)))
                            If xlorow = advtax(0) Then
                                stmt = "," : stmt += advtax(0) & "," : stmt = stmt & Transform(advtax(1).ToString, maxval).Trim & "," : stmt = stmt & Transform(advtax(2).ToString, maxval).Trim & "," : stmt += Transform(advtax(3).ToString, maxval).Trim
                            Else
                                stmt = "," : stmt = stmt & xlorow & "," : stmt += "," : stmt += "," : stmt = stmt & ""
                            End If
                            My.Computer.FileSystem.WriteAllText(txosfile, stmt & vbCrLf, True)
                        Else
                            ' In Excel mode the rate is read from column 2 of template rows 7 to
                            ' 10. The row matching the company rate gets the amounts, which are
                            ' also added to SummaryTXOSArr. The CSV branch does not touch
                            ' SummaryTXOSArr.
                            xlorow = xlsheet.Cells(rno, 2).VALUE
                            If xlorow = advtax(0) Then
                                SummaryTXOSArr(1) += advtax(1) : SummaryTXOSArr(2) += advtax(2) : SummaryTXOSArr(3) += advtax(3)
                                If RdExcel.Checked = True Then
                                    xlsheet.Cells(rno, 3).VALUE = advtax(1)
                                    Try
                                        xlsheet.Cells(rno, 4).VALUE = advtax(2) : xlsheet.Cells(rno, 5).VALUE = advtax(3)
                                    Catch
                                    End Try
                                End If
                            End If
                        End If
                        rno += 1
                    Next
                Catch
                End Try
            End If

            '**************************************************************************** ADVANCES RECEIVED
            If ChkAll2.Checked = True Or ChkAT2.Checked = True Then
                ' This is the AT section: advances paid with CATEGORY 2, grouped by place of
                ' supply and rate, written to sheet 8A(AT) or its CSV.
                Try
                    rno = 7
                    If RdExcel.Checked = True Then
                        xlsheet = xlbook.Worksheets("8A(AT)")
                    Else
                        My.Computer.FileSystem.WriteAllText(atfile, ",Place Of Supply,Supply Type,Rate,Gross Advance Paid,Integrated Tax,Central Tax,State/UT Tax,Cess" & vbCrLf, False)
                    End If
                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GADVANCE WHERE ENTFLAG = " & GAdvance.ENTADVANCE_PAID & " AND CATEGORY = 2", True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - AT")
                    mTaxArr = New ArrayList
                    mcmd = New OleDb.OleDbCommand("SELECT * FROM GADVANCE WHERE ENTFLAG = " & GAdvance.ENTADVANCE_PAID & " AND CATEGORY = 2 ORDER BY DOCDATE,DOCNO", structY.Con)
                    mdr = mcmd.ExecuteReader
                    While mdr.Read
                        Try
                            If CheckEntry(mdr("DOCDATE")) Then
                                ' The place of supply comes from the party's STATE in PARTY,
                                ' through GetGState. The supply type comes from BTYPE, where 2
                                ' means Inter State.
                                Dim crtxRowa(8) As Object : crtxRowa(3) = GetGState(GetValue(structC.Con, "SELECT STATE FROM PARTY WHERE SRNO = " & mdr("Party"), True)) : crtxRowa(4) = IIf(mdr("BTYPE") = 2, "Inter State", "Intra State")
                                ' A group is matched on both the state and the rate. For example,
                                ' two 18 percent advances to parties in the same state give one
                                ' row with summed amounts. The supply type of a group is set by
                                ' its first advance.
                                For i = 0 To mTaxArr.Count - 1
                                    If crtxRowa(3) = mTaxArr(i)(3) And mdr("GSTRATE") = mTaxArr(i)(0) Then
                                        crtxRowa = mTaxArr(i) : Exit For
                                    End If
                                Next
                                If i = mTaxArr.Count Then
                                    crtxRowa(0) = mdr("GSTRATE") : mTaxArr.Add(crtxRowa) : i = mTaxArr.Count - 1
                                End If
                                ' The group slots are: 0 rate, 1 gross advance, 2 integrated, 3
                                ' state, 4 supply type, 5 central, 6 state/UT, 7 cess.
                                mTaxArr(i)(1) += mdr("AMOUNT") : mTaxArr(i)(2) += mdr("IAMT") : mTaxArr(i)(5) += mdr("CAMT") : mTaxArr(i)(6) += mdr("SAMT") : mTaxArr(i)(7) += mdr("CSAMT")
                            End If
                            PrgBar.ShowProgress()
                        Catch : End Try
                    End While
                    mdr.Close() : mcmd.Dispose()
                    Dim mInvArr As New ArrayList
                    For i = 0 To mTaxArr.Count - 1
                        ' In this section, SummaryAdvRecArr slot 0 counts distinct places of
                        ' supply rather than documents.
                        If mInvArr.IndexOf(mTaxArr(i)(3)) = -1 Then SummaryAdvRecArr(0) += 1 : mInvArr.Add(mTaxArr(i)(3))
                        SummaryAdvRecArr(1) += mTaxArr(i)(2) : SummaryAdvRecArr(2) += mTaxArr(i)(5) : SummaryAdvRecArr(3) += mTaxArr(i)(6) : SummaryAdvRecArr(4) += mTaxArr(i)(7) : SummaryAdvRecArr(5) += mTaxArr(i)(1)
                        If RdExcel.Checked = True Then
                            xlsheet.Cells(rno, 2).VALUE = mTaxArr(i)(3) : xlsheet.Cells(rno, 3).VALUE = mTaxArr(i)(4) : xlsheet.Cells(rno, 4).VALUE = mTaxArr(i)(0) : xlsheet.Cells(rno, 5).VALUE = mTaxArr(i)(1)
                            Try : xlsheet.Cells(rno, 6).VALUE = mTaxArr(i)(2) : xlsheet.Cells(rno, 7).VALUE = mTaxArr(i)(5) : xlsheet.Cells(rno, 8).VALUE = mTaxArr(i)(6) : Catch : End Try
                            xlsheet.Cells(rno, 9).VALUE = mTaxArr(i)(7)
                        Else
                            stmt = "," : stmt += mTaxArr(i)(3) & "," : stmt += mTaxArr(i)(4) & "," : stmt = stmt & Transform(mTaxArr(i)(0), "99.99").Trim & "," : stmt = stmt & Transform(mTaxArr(i)(1), maxval).Trim & "," : stmt = stmt & Transform(mTaxArr(i)(2), maxval).Trim & "," : stmt = stmt & Transform(mTaxArr(i)(5), maxval).Trim & "," : stmt = stmt & Transform(mTaxArr(i)(6), maxval).Trim & "," : stmt += Transform(mTaxArr(i)(7), maxval).Trim
                            My.Computer.FileSystem.WriteAllText(atfile, stmt & vbCrLf, True)
                        End If
                        rno += 1
                    Next
                    ' The progress form closes only after all groups are written, so it stays up
                    ' while rows are written in this section.
                    PrgBar.Close()
                    Try
                        If rno = 7 And RdCSV.Checked Then My.Computer.FileSystem.DeleteFile(atfile)
                    Catch
                    End Try
                Catch
                End Try
            End If

            ' In Excel mode the summary sheet is filled from the Summary*Arr totals collected
            ' above, and the workbook is saved to fnm. A failure in WriteSummary does not stop the
            ' save.
            If RdExcel.Checked = True Then
                Try
                    WriteSummary(xlbook.Worksheets("summary"))
                Catch
                End Try
                Try
                    ' Any earlier output is deleted first, and then SaveAs is called on whichever
                    ' sheet was used last. On failure fnm is set to blank, so the exists check
                    ' below does not report an export.
                    If My.Computer.FileSystem.FileExists(fnm) Then My.Computer.FileSystem.DeleteFile(fnm)
                    xlsheet.SaveAs(fnm)
                Catch
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                    fnm = ""
                End Try
                Try
                    ' Closing the workbook and quitting Excel are wrapped together, and any
                    ' failure in them is ignored.
                    xlbook.Close() : xlapp.Quit()
                Catch
                End Try
            Else
                ' In CSV mode only one file path is shown: the first ticked section in this order.
                ' ChkAll2 always shows the B2B file.
                If ChkAll2.Checked = True Or Chkb2b2.Checked = True Then
                    fnm = b2bfile
                ElseIf Chkb2bur2.Checked = True Then
                    fnm = b2burfile
                ElseIf ChkImps2.Checked = True Then
                    fnm = impsfile
                ElseIf Chkcdr2.Checked = True Then
                    fnm = cdrfile
                ElseIf Chkcdur2.Checked = True Then
                    fnm = cdurfile
                ElseIf ChkAT2.Checked = True Then
                    fnm = atfile
                ElseIf ChkTXOS.Checked = True Then
                    fnm = txosfile
                End If
            End If
            ' The file name and export time, in dd/MM/yyyy format, are shown only when the output
            ' file exists. The view panel is made visible in both cases.
            If My.Computer.FileSystem.FileExists(fnm) Then
                LblFileNm.Text = fnm : LblFileDate.Text = "File exported on " & Format(Now.Date, "dd/MM/yyyy") & " " & Now.ToShortTimeString()
                PnlView.Visible = True
            Else
                PnlView.Visible = True
            End If
            ' The error file can only exist if something during this run wrote it, because it was
            ' deleted at the start. It is opened through Shell in Notepad.
            If My.Computer.FileSystem.FileExists(errfile) Then Shell("notepad " & errfile, AppWinStyle.NormalFocus)
        Catch
            ' This is the last-resort handler. It reports the error, closes the workbook without
            ' saving, and quits Excel, each in its own Try so that one failure does not block the
            ' other.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Try : If xlbook IsNot Nothing Then xlbook.Close(False)
            Catch : End Try
            Try : If xlapp IsNot Nothing Then xlapp.Quit()
            Catch : End Try
        End Try
    End Sub


End Class
End Namespace
