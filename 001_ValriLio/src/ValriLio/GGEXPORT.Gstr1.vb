' Builds a GST outward-supply return from the sales, purchase, advance and job-work tables. It
' writes either one Excel workbook, opened from a blank template and saved under a new name, or
' one CSV file per section. GSTR1Data runs its sections in a fixed order: B2B, B2CL, B2CS, CDNR,
' CDNUR, EXP, AT, EXEMP, HSN and DOCS. Each section runs only when its own check box or ChkAll is
' ticked, groups amounts in ArrayLists of Object arrays, and writes its rows from row 5. Most
' sections also add into shared summary arrays, which go to the summary sheet at the end in Excel
' mode. Validation messages are appended to ERR.TXT, and Notepad opens that file when the run
' finishes.
Imports Excel = Microsoft.Office.Interop.Excel

Namespace ValriLio
Partial Public Class GGEXPORT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does the whole export in one call, driven by the form's controls: RdExcel or RdCSV picks the
    ''' output, the Chk* boxes pick sections, chkPreINV picks which invoice number to print, and
    ''' ChkHSNRatewise picks how HSN rows are grouped. Sections share ROW, ItemTaxArr, CSFILE and I,
    ''' so each section resets the ones it uses before it starts. Each section sits in its own Try
    ''' with an empty Catch, so a failure ends that section only and the later sections still run.
    ''' </summary>
    Private Sub GSTR1Data()
        ' Holds the current section's filter. The same text feeds the COUNT query that sizes the
        ' progress bar and the row query, so both always read the same condition.
        Dim strWhere As String = ""
        ' B2CSB, EXPORTNOREC and ARRCREDITNOTE are filled only by the B2CS section and read at the
        ' end for the b2csdbcr sheet. Each entry is a six-slot array holding the e-commerce GSTIN,
        ' place of supply, applicable-rate text, tax rate, taxable amount and cess, in that order.
        Dim B2CSB As New ArrayList
        Dim EXPORTNOREC As New ArrayList
        Dim ARRCREDITNOTE As New ArrayList
        ' Declared outside the main Try so that the outer Catch can still quit this Excel instance
        ' after a failure anywhere in the export.
        Dim ExcelApp As Excel.ApplicationClass = Nothing
        Try
            Dim GST_FilePath As String, Qrtr As String
            ' Period tag used in every output file name: the quarter text, the month text,
            ' "Annual", or, for a date range, the From and To texts with their slashes removed and
            ' joined by "_". IIf evaluates all of its branches, but every branch only reads
            ' control text, so nothing changes as a side effect.
            Qrtr = IIf(RdQtr.Checked, CboQrt.Text, IIf(RdMonthly.Checked, CboMonth.Text, IIf(RdAnnaul.Checked, "Annual", DtFrom.Text.Replace("/", "") & "_" & DtTo.Text.Replace("/", ""))))
            ' Name of the Excel output, for example REPORTPATH\GSTR1_<CompArr(CGSTNO)>_Annual.xls.
            ' In CSV mode this variable is overwritten near the end with one of the section CSV
            ' paths, so the success check looks at a file that exists.
            GST_FilePath = REPORTPATH & "\GSTR1_" & CompArr(CGSTNO) & "_" & Qrtr & ".xls"
            ' Excel mode looks up the template's sheets by name: help, b2b, b2cl, b2cs, cdnr,
            ' cdnur, exp, at, exemp, hsn, docs, summary and b2csdbcr. A name that is not found
            ' throws inside that section's Try, so the section is skipped.
            Dim BlankFile As String = BLANKXLSPATH & "\GSTR1V1.0.xls"
            Dim ExcelWrkbk As Excel.Workbook = Nothing
            Dim ExcelWrkst As Excel.Worksheet = Nothing
            ' ROW is the next sheet row in Excel mode. In CSV mode it still advances once per line
            ' written. Sections set it to 5 before writing, so a section that ends with ROW still
            ' at 5 has written no data row.
            Dim ROW As Integer = 5, CXLSTR As String = "", GSTNO As String = "", STATE As String = "", PARTY As String = ""
            Dim ITEMSRNO As Integer = 1, OPGSTNO As String = ""
            Dim TAXCur As OleDb.OleDbCommand = Nothing, TAXReader As OleDb.OleDbDataReader = Nothing
            Dim GOODSCur As OleDb.OleDbCommand = Nothing, GOODSReader As OleDb.OleDbDataReader = Nothing
            ' Working list of grouped amounts. B2B, B2CL and EXP rebuild it for each invoice.
            ' B2CS, AT and HSN keep one list across all rows of the period. The slot layout of its
            ' arrays differs by section and is described where each section fills it.
            Dim ItemTaxArr As New ArrayList, SROW As Integer = 5
            Dim ARRHELPDOC As New ArrayList
            ' Collects the messages written during this run. It is deleted below before any
            ' section runs, and every write to it appends.
            Dim ERRORFILE As String = REPORTPATH & "\ERR.TXT"
            ' One CSV path per section, all tagged with Qrtr. Each header write below passes
            ' append False, so a new run for the same period replaces the old file rather than
            ' adding to it.
            Dim B2BCSFILE = REPORTPATH & "\B2B_" & Qrtr & ".csv"
            Dim B2CLCSFILE = REPORTPATH & "\B2CL_" & Qrtr & ".csv"
            Dim B2CSCSFILE = REPORTPATH & "\B2CS._" & Qrtr & ".csv"
            Dim CDNRCSFILE = REPORTPATH & "\DBCRR_" & Qrtr & ".csv"
            Dim CDNURCSFILE = REPORTPATH & "\DBCRUR_" & Qrtr & ".csv"
            Dim EXPCSFILE = REPORTPATH & "\EXPORT_" & Qrtr & ".csv"
            Dim ATCSFILE = REPORTPATH & "\ATREC_" & Qrtr & ".csv"
            Dim EXMPCSFILE = REPORTPATH & "\EXEMPT_" & Qrtr & ".csv"
            Dim HSNCSFILE = REPORTPATH & "\HSN_" & Qrtr & ".csv"
            Dim DOCSCSFILE = REPORTPATH & "\DOCS_" & Qrtr & ".csv"
            Dim CSFILE As String = "", I As Integer = 0
            ' Number mask passed to Transform for every amount column. The invoice-value column
            ' uses the same mask written out as a literal.
            Dim USERLIMIT As String = "9999999999.99"
            ' Every summary array goes through AFill with zeros before any section touches it. The
            ' sections below only add to or subtract from these arrays, so their totals build on
            ' whatever they hold at this point. In B2B, B2CL, B2CS, EXP and AT, slot 0 counts
            ' entries, slots 1 to 4 take CGST, SGST, IGST and cess, slot 5 takes the taxable value
            ' and slot 6 the document value.
            AFill(SummaryB2BArr, 0, 0) : AFill(SummaryB2CLArr, 0, 0) : AFill(SummaryB2CSArr, 0, 0)
            AFill(SummaryCDNRArr, 0, 0) : AFill(SummaryCDNURArr, 0, 0) : AFill(SummaryExpArr, 0, 0)
            AFill(SummaryExmptArr, 0, 0) : AFill(SummaryAdvRecArr, 0, 0) : AFill(SummaryHSNArr, 0, 0)
            AFill(NILRateArr, 0, 0) : AFill(NonGSTArr, 0, 0) : AFill(ExmptArr, 0, 0)

            ' Filled by the DOCS section with one five-slot array per kind of document found, then
            ' read again after that section to total SummaryDoc.
            ARRHELPDOC = New ArrayList
            If RdExcel.Checked Then
                ' A new Excel instance is created here, so the template just opened is its only
                ' workbook and Item(1) refers to it.
                ExcelApp = New Excel.ApplicationClass
                ExcelApp.Workbooks.Open(BlankFile)
                ExcelWrkbk = ExcelApp.Workbooks.Item(1)
                Try
                    ' Company details go into column B, rows 5 to 9, of the help sheet. The empty
                    ' Catch lets a template without that sheet still produce the other sheets.
                    ExcelWrkst = ExcelWrkbk.Worksheets("help")
                    ExcelWrkst.Cells(5, 2).VALUE = CompArr(CNAME)
                    ExcelWrkst.Cells(6, 2).VALUE = CompArr(CGSTNO)
                    ExcelWrkst.Cells(7, 2).VALUE = CompArr(CCATEGORY)
                    ExcelWrkst.Cells(8, 2).VALUE = CompArr(CMOBILE)
                    ExcelWrkst.Cells(9, 2).VALUE = CompArr(CEMAIL)
                Catch

                End Try
            End If


            ' Removing the previous run's file matters because every message is appended. If the
            ' file exists when the run ends, a message was logged during this run, and the file is
            ' then opened in Notepad.
            If My.Computer.FileSystem.FileExists(ERRORFILE) = True Then
                My.Computer.FileSystem.DeleteFile(ERRORFILE)
            End If

            ' B2B section: one output row per GST rate within each registered-recipient invoice,
            ' including deemed exports and SEZ supplies.
            If ChkAll.Checked = True Or Chkb2b.Checked Then
                Try
                    ROW = 5
                    If RdExcel.Checked Then
                        ExcelWrkst = ExcelWrkbk.Worksheets("b2b")
                    Else
                        ' Header row. It matches, column for column, the fields each CSV line
                        ' below concatenates.
                        My.Computer.FileSystem.WriteAllText(B2BCSFILE, "GSTIN/UIN of Recipient,Receiver Name,Invoice Number,Invoice date,Invoice Value,Place Of Supply,Reverse Charge,Applicable % of Tax Rate,Invoice Type,E-Commerce GSTIN,Rate,Taxable Value,Cess Amount" & vbCrLf, False)
                    End If

                    ' Takes entry-flag-1 rows that are not cancelled and are either EXFORMAT 'B2B'
                    ' with an INVCTYPE other than 3, 5, 6 or 7, or INVCTYPE 4 or 8 whatever their
                    ' EXFORMAT. The parentheses are what let types 4 and 8 in when EXFORMAT is not
                    ' 'B2B'.
                    strWhere = "ENTFLAG = 1 AND ((EXFORMAT = 'B2B' AND INVCTYPE <> 3 AND INVCTYPE <> 5 AND INVCTYPE <> 6 AND INVCTYPE <> 7) OR INVCTYPE=4 OR INVCTYPE=8) AND CNCLFLG <> 'Y'"
                    ' The bar's maximum is the COUNT under the same filter, without the CheckEntry
                    ' test. ShowProgress is called for every row read, accepted or not, so the bar
                    ' tracks rows read. A row whose processing throws skips its ShowProgress call.
                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GSALE WHERE " & strWhere, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - B2B")
                    ' Ordering by DATE and then BILL makes the output rows appear in date order,
                    ' and in bill order within a day.
                    Dim SCUR As New OleDb.OleDbCommand("SELECT * FROM GSALE WHERE " & strWhere & " ORDER BY DATE,BILL", structY.Con)
                    Dim SREADER As OleDb.OleDbDataReader = SCUR.ExecuteReader

                    While SREADER.Read
                        Try
                            ' Only rows accepted by CheckEntry produce output or totals. A
                            ' rejected row still advances the progress bar, through the call after
                            ' this If.
                            If CheckEntry(SREADER!date) = True Then
                                ' Picks the Invoice Type column: INVCTYPE 4 gives "Deemed Exp", 8
                                ' gives one of the two SEZ labels, and every other type passing
                                ' the filter gives "Regular B2B".
                                Select Case SREADER!INVCTYPE
                                    Case 4
                                        CXLSTR = "Deemed Exp"
                                    Case 8
                                        ' Only the exact EXFORMAT text "Without Payment" selects
                                        ' the without-payment label. Any other text on a type-8
                                        ' row, blank included, is reported as with payment.
                                        CXLSTR = IIf(SREADER!EXFORMAT.ToString = "Without Payment", "SEZ Supplies Without Payment", "SEZ Supplies With Payment")
                                    Case Else
                                        CXLSTR = "Regular B2B"
                                End Select

                                ' When the invoice carries its own party link (CLINK above 0) and
                                ' a non-blank CPARTYNM, the GSTIN and name come from the invoice
                                ' row. Otherwise both are read from the PARTY master using the
                                ' invoice's PARTY serial.
                                If SREADER!CLINK > 0 And SREADER!CPARTYNM.ToString.Trim <> "" Then
                                    GSTNO = SREADER!CGSTNO
                                    PARTY = SREADER!CPARTYNM
                                Else
                                    GSTNO = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & SREADER!PARTY, True)
                                    PARTY = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & SREADER!PARTY, True)
                                End If

                                ' Place-of-supply text comes from GetGState applied to the
                                ' invoice's PSTATE.
                                STATE = GetGState(SREADER!PSTATE)
                                ' A positive OPID is taken as a PARTY serial, and that party's
                                ' GSTIN goes into the E-Commerce GSTIN column. Zero or a negative
                                ' value leaves that column blank.
                                If SREADER!OPID > 0 Then
                                    OPGSTNO = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & SREADER!OPID, True)
                                Else
                                    OPGSTNO = ""
                                End If

                                ' A blank recipient GSTIN is only logged, with bill number and
                                ' amount. The invoice is still exported with that column empty.
                                If GSTNO.Trim = "" Then
                                    My.Computer.FileSystem.WriteAllText(ERRORFILE, "B2B : GSTIN/UIN of Recipient is not entered in Invoice No.: '" & SREADER!BILL.ToString & "' and Invoice Amount: '" & SREADER!AMOUNT & "' !" & vbCrLf, True)
                                End If

                                ' A new list for each invoice, so rate groups never combine lines
                                ' from different invoices.
                                ItemTaxArr = New ArrayList

                                ' For rows with TOURFLG "Y" no item lines are read, and the list
                                ' reaches GAddTaxable empty.
                                If SREADER!TOURFLG.ToString <> "Y" Then
                                    ' Item lines are the GGOODDET rows flagged BILL_OUT whose
                                    ' SLINK equals this invoice's srno.
                                    GOODSCur = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & BILL_OUT & " AND SLINK = " & SREADER!srno & " ORDER BY DATE", structY.Con)
                                    GOODSReader = GOODSCur.ExecuteReader

                                    While GOODSReader.Read
                                        ' Groups item lines by GSTRATE into three-slot arrays:
                                        ' rate, taxable and cess. Dim with bounds inside the loop
                                        ' creates a fresh array on every pass, so each new group
                                        ' gets its own array. For example, lines at 18, 5 and 18
                                        ' with taxable 100, 50 and 200 end as two groups: 18 with
                                        ' 300, and 5 with 50.
                                        Dim ARR(2)
                                        For I = 0 To ItemTaxArr.Count - 1
                                            If GOODSReader!GSTRATE = ItemTaxArr(I)(0) Then
                                                ARR = ItemTaxArr(I)
                                                Exit For
                                            End If
                                        Next
                                        If I = ItemTaxArr.Count Then
                                            ARR(0) = GOODSReader!GSTRATE
                                            ItemTaxArr.Add(ARR)
                                            I = ItemTaxArr.Count - 1
                                        End If

                                        If CXLSTR = "SEZ Supplies Without Payment" Then
                                            ' For SEZ supplies without payment, the group's rate
                                            ' is set to 0 after grouping, so the Rate column
                                            ' prints 0.00 whatever the item rates were.
                                            ItemTaxArr(I)(0) = 0.0#
                                        End If
                                        ' The first += on a new group adds to an empty Object
                                        ' slot, which late binding treats as zero. The group then
                                        ' starts at that line's own amount.
                                        ItemTaxArr(I)(1) += GOODSReader!GROSSWOTAX
                                        ItemTaxArr(I)(2) += GOODSReader!CESS

                                    End While
                                    GOODSReader.Close()
                                    GOODSCur.Dispose()
                                End If

                                ' Invoice-level tax totals. Any failure inside this block stops
                                ' the remaining additions for this invoice, but the invoice's
                                ' output rows are still written.
                                Try
                                    SummaryB2BArr(0) += 1
                                    SummaryB2BArr(1) += SREADER!CGST
                                    SummaryB2BArr(2) += SREADER!SGST
                                    SummaryB2BArr(3) += SREADER!IGST
                                    ' Deemed-export invoices (type 4) leave their cess out of the
                                    ' summary's cess slot, although their item cess still appears
                                    ' in the Cess Amount column.
                                    If SREADER!INVCTYPE <> 4 Then
                                        SummaryB2BArr(4) += SREADER!Cess
                                    End If
                                Catch

                                End Try

                                ' GAddTaxable receives the grouped list, the current invoice row
                                ' and the summary array before any row is written. Anything it
                                ' leaves in the list is what the loop below prints.
                                GAddTaxable(ItemTaxArr, SREADER, SummaryB2BArr)

                                ' One output row per rate group, with the invoice-level columns
                                ' repeated on each. An invoice with 18% and 5% items gives two
                                ' rows with the same number, date and value.
                                For I = 0 To ItemTaxArr.Count - 1
                                    If RdExcel.Checked Then
                                        ExcelWrkst.Cells(ROW, 1).VALUE = GSTNO
                                        ExcelWrkst.Cells(ROW, 2).VALUE = PARTY
                                        ' chkPreINV switches the invoice-number column from BILL
                                        ' to PREBILLPOST. The CSV branch below makes the same
                                        ' switch.
                                        If chkPreINV.Checked Then
                                            ExcelWrkst.Cells(ROW, 3).VALUE = SREADER!PREBILLPOST.ToString
                                        Else
                                            ExcelWrkst.Cells(ROW, 3).VALUE = SREADER!BILL.ToString
                                        End If
                                        ExcelWrkst.Cells(ROW, 4).VALUE = GetXLDate(SREADER!DATE.ToString)
                                        ' Excel receives the raw AMOUNT value. The CSV branch
                                        ' formats it with the money mask.
                                        ExcelWrkst.Cells(ROW, 5).VALUE = SREADER!AMOUNT
                                        ExcelWrkst.Cells(ROW, 6).VALUE = STATE
                                        ' Reverse Charge is "Y" only when CATEGORY is "2". Every
                                        ' other value, blank included, gives "N".
                                        ExcelWrkst.Cells(ROW, 7).VALUE = IIf(SREADER!CATEGORY.ToString = "2", "Y", "N")
                                        ' Applicable % of Tax Rate is filled only for a positive
                                        ' APRATE, formatted with the "99.99" mask. Otherwise it is
                                        ' left empty.
                                        ExcelWrkst.Cells(ROW, 8).VALUE = IIf(SREADER!APRATE > 0, Transform(SREADER!APRATE, "99.99"), "")
                                        ExcelWrkst.Cells(ROW, 9).VALUE = CXLSTR
                                        ExcelWrkst.Cells(ROW, 10).VALUE = OPGSTNO
                                        ExcelWrkst.Cells(ROW, 11).VALUE = Transform(ItemTaxArr(I)(0), "99.99")
                                        ExcelWrkst.Cells(ROW, 12).VALUE = Transform(ItemTaxArr(I)(1), USERLIMIT).Trim
                                        ExcelWrkst.Cells(ROW, 13).VALUE = Transform(ItemTaxArr(I)(2), USERLIMIT).Trim
                                    Else
                                        ' The CSV line is built field by field in the header's
                                        ' column order. The last field has no trailing comma.
                                        CSFILE = GSTNO & ","
                                        CSFILE &= PARTY & ","
                                        If chkPreINV.Checked Then
                                            CSFILE &= SREADER!PREBILLPOST.ToString & ","
                                        Else
                                            CSFILE &= SREADER!BILL.ToString & ","
                                        End If
                                        CSFILE &= GetXLDate(SREADER!DATE.ToString) & ","
                                        CSFILE &= Transform(SREADER!AMOUNT.ToString, "9999999999.99").Trim & ","
                                        CSFILE &= STATE & ","
                                        CSFILE += IIf(SREADER!CATEGORY.ToString = "2", "Y", "N") & ","
                                        CSFILE += IIf(SREADER!APRATE > 0, Transform(SREADER!APRATE, "99.99"), "") & ","
                                        CSFILE &= CXLSTR & ","
                                        CSFILE &= OPGSTNO & ","
                                        CSFILE &= Transform(ItemTaxArr(I)(0), "99.99") & ","
                                        CSFILE &= Transform(ItemTaxArr(I)(1), USERLIMIT).Trim & ","
                                        CSFILE &= Transform(ItemTaxArr(I)(2), USERLIMIT).Trim
                                        ' Appends the line to the B2B file, whose header was
                                        ' written at the start of this section.
                                        My.Computer.FileSystem.WriteAllText(B2BCSFILE, CSFILE & vbCrLf, True)
                                    End If
                                    ' ROW advances in both modes, so the no-rows test after the
                                    ' loop works for CSV output too.
                                    ROW += 1
                                    ' Slot 5 takes the taxable value of each rate group. Slot 6,
                                    ' two lines down, takes the invoice value once per invoice, so
                                    ' an invoice with two groups is counted once in slot 6.
                                    SummaryB2BArr(5) += ItemTaxArr(I)(1)
                                Next
                                SummaryB2BArr(6) += SREADER!AMOUNT
                            End If
                            ' Advances the bar for every row read, including rows CheckEntry
                            ' rejected.
                            PrgBar.ShowProgress()
                        Catch

                        End Try
                    End While
                    SREADER.Close()
                    SCUR.Dispose()
                    PrgBar.Close()
                    Try
                        ' A CSV file that received only its header is deleted. The Excel sheet is
                        ' kept as it is.
                        If ROW = 5 And RdCSV.Checked Then My.Computer.FileSystem.DeleteFile(B2BCSFILE)
                    Catch

                    End Try
                Catch

                End Try
            End If

            ' B2CL section: large inter-state B2C invoices, one row per GST rate within each
            ' invoice.
            If ChkAll.Checked = True Or Chkb2cl.Checked Then
                Dim SCUR As OleDb.OleDbCommand
                Dim SREADER As OleDb.OleDbDataReader
                Try
                    ROW = 5
                    If RdExcel.Checked Then
                        ExcelWrkst = ExcelWrkbk.Worksheets("b2cl")
                    Else
                        My.Computer.FileSystem.WriteAllText(B2CLCSFILE, "Invoice Number,Invoice date,Invoice Value,Place Of Supply,Applicable % of Tax Rate,Rate,Taxable Value,Cess Amount,E-Commerce GSTIN" & vbCrLf, False)
                    End If
                    ' B2C rows with BTYPE 2 and AMOUNT above 250000, excluding INVCTYPE 3, 5, 6
                    ' and 7 and cancelled rows. B2CS takes the complement of the BTYPE and amount
                    ' part: a BTYPE 2 invoice of 300000 comes here, one of 200000 goes to B2CS,
                    ' and a BTYPE 1 invoice of any amount goes to B2CS.
                    strWhere = "ENTFLAG = 1 AND EXFORMAT = 'B2C' AND CNCLFLG <> 'Y' AND BTYPE = 2 AND AMOUNT > 250000 AND INVCTYPE <> 3 AND INVCTYPE <> 5 AND INVCTYPE <> 6 AND INVCTYPE <> 7"

                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GSALE WHERE " & strWhere, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - B2CL")
                    SCUR = New OleDb.OleDbCommand("SELECT * FROM GSALE WHERE " & strWhere & " ORDER BY DATE,BILL", structY.Con)
                    SREADER = SCUR.ExecuteReader

                    While SREADER.Read
                        Try
                            If CheckEntry(SREADER!date) = True Then

                                STATE = GetGState(SREADER!PSTATE)
                                If SREADER!OPID > 0 Then
                                    OPGSTNO = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & SREADER!OPID, True)
                                Else
                                    OPGSTNO = ""
                                End If

                                ' Per-invoice grouping by GSTRATE, as in B2B but without the SEZ
                                ' rate override.
                                ItemTaxArr = New ArrayList
                                If SREADER!TOURFLG.ToString <> "Y" Then
                                    GOODSCur = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & BILL_OUT & " AND SLINK = " & SREADER!srno & " ORDER BY DATE", structY.Con)
                                    GOODSReader = GOODSCur.ExecuteReader

                                    While GOODSReader.Read
                                        Dim ARR(2)
                                        For I = 0 To ItemTaxArr.Count - 1
                                            If GOODSReader!GSTRATE = ItemTaxArr(I)(0) Then
                                                ARR = ItemTaxArr(I)
                                                Exit For
                                            End If
                                        Next
                                        If I = ItemTaxArr.Count Then
                                            ARR(0) = GOODSReader!GSTRATE
                                            ItemTaxArr.Add(ARR)
                                            I = ItemTaxArr.Count - 1
                                        End If


                                        ItemTaxArr(I)(1) += GOODSReader!GROSSWOTAX
                                        ItemTaxArr(I)(2) += GOODSReader!CESS
                                    End While
                                    GOODSReader.Close()
                                    GOODSCur.Dispose()
                                End If

                                Try
                                    SummaryB2CLArr(0) += 1
                                    SummaryB2CLArr(1) += SREADER!CGST
                                    SummaryB2CLArr(2) += SREADER!SGST
                                    SummaryB2CLArr(3) += SREADER!IGST
                                    ' Unlike B2B, cess is added for every invoice in this section.
                                    SummaryB2CLArr(4) += SREADER!Cess
                                Catch

                                End Try
                                GAddTaxable(ItemTaxArr, SREADER, SummaryB2CLArr)

                                ' One row per rate group. Columns follow the B2CL header: number,
                                ' date, value, place, applicable rate, rate, taxable, cess, and
                                ' the e-commerce GSTIN last.
                                For I = 0 To ItemTaxArr.Count - 1
                                    If RdExcel.Checked Then
                                        If chkPreINV.Checked Then
                                            ExcelWrkst.Cells(ROW, 1).VALUE = SREADER!PREBILLPOST.ToString
                                        Else
                                            ExcelWrkst.Cells(ROW, 1).VALUE = SREADER!BILL.ToString
                                        End If
                                        ExcelWrkst.Cells(ROW, 2).VALUE = GetXLDate(SREADER!DATE.ToString)
                                        ExcelWrkst.Cells(ROW, 3).VALUE = SREADER!AMOUNT
                                        ExcelWrkst.Cells(ROW, 4).VALUE = STATE
                                        ExcelWrkst.Cells(ROW, 5).VALUE = IIf(SREADER!APRATE > 0, Transform(SREADER!APRATE, "99.99"), "")
                                        ExcelWrkst.Cells(ROW, 6).VALUE = Transform(ItemTaxArr(I)(0), "99.99")
                                        ExcelWrkst.Cells(ROW, 7).VALUE = Transform(ItemTaxArr(I)(1), USERLIMIT).Trim
                                        ExcelWrkst.Cells(ROW, 8).VALUE = Transform(ItemTaxArr(I)(2), USERLIMIT).Trim
                                        ExcelWrkst.Cells(ROW, 9).VALUE = OPGSTNO
                                    Else
                                        If chkPreINV.Checked Then
                                            CSFILE = SREADER!PREBILLPOST.ToString & ","
                                        Else
                                            CSFILE = SREADER!BILL.ToString & ","
                                        End If
                                        CSFILE &= GetXLDate(SREADER!DATE.ToString) & ","
                                        CSFILE &= Transform(SREADER!AMOUNT, "9999999999.99").Trim & ","
                                        CSFILE &= STATE & ","
                                        CSFILE += IIf(SREADER!APRATE > 0, Transform(SREADER!APRATE, "99.99"), "") & ","
                                        CSFILE &= Transform(ItemTaxArr(I)(0), "99.99") & ","
                                        CSFILE &= Transform(ItemTaxArr(I)(1), USERLIMIT).Trim & ","
                                        CSFILE &= Transform(ItemTaxArr(I)(2), USERLIMIT).Trim & ","
                                        CSFILE &= OPGSTNO
                                        My.Computer.FileSystem.WriteAllText(B2CLCSFILE, CSFILE & vbCrLf, True)
                                    End If
                                    ROW += 1
                                    SummaryB2CLArr(5) += ItemTaxArr(I)(1)
                                Next

                                ' Invoice value is added once per invoice. Slot 5 received the
                                ' per-group taxable amounts in the loop above.
                                SummaryB2CLArr(6) += SREADER!AMOUNT
                            End If
                            PrgBar.ShowProgress()
                        Catch

                        End Try
                    End While
                    SREADER.Close()
                    SCUR.Dispose()
                    PrgBar.Close()
                    Try
                        ' Removes the B2CL CSV when no data line was written.
                        If ROW = 5 And RdCSV.Checked = True Then My.Computer.FileSystem.DeleteFile(B2CLCSFILE)
                    Catch

                    End Try
                Catch

                End Try
            End If

            ' B2CS section: small B2C sales grouped for the whole period by e-commerce GSTIN,
            ' place of supply and rate, then adjusted by debit notes (added) and credit notes
            ' (subtracted) before any row is written.
            If ChkAll.Checked = True Or Chkb2cs.Checked Then
                ' OPTYPE1 marks whether the current row belongs to this section. It is recomputed
                ' for every invoice and every note.
                Dim OPTYPE1 As Boolean
                Dim SCUR As OleDb.OleDbCommand
                Dim SREADER As OleDb.OleDbDataReader


                Try
                    ROW = 5
                    If RdExcel.Checked Then
                        ExcelWrkst = ExcelWrkbk.Worksheets("b2cs")
                    Else
                        My.Computer.FileSystem.WriteAllText(B2CSCSFILE, "Type,Place Of Supply,Applicable % of Tax Rate,Rate,Taxable Value,Cess Amount,E-Commerce GSTIN" & vbCrLf, False)
                    End If
                    OPTYPE1 = False
                    ' The filter has no BTYPE or amount test. The split from B2CL is made in code
                    ' below, so both sections read the same B2C rows.
                    strWhere = "ENTFLAG = 1 AND CNCLFLG <> 'Y' AND EXFORMAT = 'B2C' AND INVCTYPE <> 3 AND INVCTYPE <> 5 AND INVCTYPE <> 6 AND INVCTYPE <> 7"
                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GSALE WHERE " & strWhere, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - B2CS")
                    SCUR = New OleDb.OleDbCommand("SELECT * FROM GSALE WHERE " & strWhere & " ORDER BY DATE,BILL", structY.Con)
                    SREADER = SCUR.ExecuteReader
                    ' Created once, before the loop, so groups build up across every invoice of
                    ' the period. Each group is a six-slot array: rate, taxable, cess, e-commerce
                    ' GSTIN, place of supply, applicable-rate text.
                    ItemTaxArr = New ArrayList
                    While SREADER.Read
                        Try
                            If CheckEntry(SREADER!date) = True Then
                                ' BTYPE 2 rows count only up to an AMOUNT of 250000 inclusive. All
                                ' other BTYPE values always count. This mirrors the B2CL filter,
                                ' which takes BTYPE 2 above 250000.
                                If SREADER!btype = 2 Then
                                    OPTYPE1 = IIf(SREADER!AMOUNT <= 250000, True, False)
                                Else
                                    OPTYPE1 = True
                                End If

                                If OPTYPE1 = True Then
                                    STATE = GetGState(SREADER!PSTATE)
                                    If SREADER!OPID > 0 Then
                                        OPGSTNO = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & SREADER!OPID, True)
                                    Else
                                        OPGSTNO = ""
                                    End If

                                    I = 0
                                    If SREADER!TOURFLG.ToString <> "Y" Then
                                        GOODSCur = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & BILL_OUT & " AND SLINK = " & SREADER!srno & " ORDER BY DATE", structY.Con)
                                        GOODSReader = GOODSCur.ExecuteReader

                                        While GOODSReader.Read
                                            Dim ARR(5)
                                            For I = 0 To ItemTaxArr.Count - 1
                                                ' A group is reused only when GSTIN, place of supply
                                                ' and rate all match. The same rate sold to two
                                                ' states gives two rows.
                                                If OPGSTNO = ItemTaxArr(I)(3) And STATE = ItemTaxArr(I)(4) And GOODSReader!GSTRATE = ItemTaxArr(I)(0) Then
                                                    ARR = ItemTaxArr(I)
                                                    Exit For
                                                End If
                                            Next
                                            If I = ItemTaxArr.Count Then
                                                ARR(0) = GOODSReader!GSTRATE
                                                ARR(3) = OPGSTNO
                                                ARR(4) = STATE
                                                ' The applicable-rate text is taken from the invoice
                                                ' that creates the group. Later invoices joining the
                                                ' group do not change it.
                                                ARR(5) = IIf(SREADER!APRATE > 0, Transform(SREADER!APRATE, "99.99"), "")
                                                ItemTaxArr.Add(ARR)
                                                I = ItemTaxArr.Count - 1
                                            End If
                                            ' Adds this line's taxable and cess to the shared
                                            ' group, so group totals cover every matching line of
                                            ' the period.
                                            ItemTaxArr(I)(1) += GOODSReader!GROSSWOTAX
                                            ItemTaxArr(I)(2) += GOODSReader!CESS
                                        End While
                                        GOODSReader.Close()
                                        GOODSCur.Dispose()
                                    End If

                                    ' Tax totals per invoice. No count is kept here, because slot
                                    ' 0 is counted per output group when rows are written below.
                                    Try
                                        SummaryB2CSArr(1) += SREADER!CGST
                                        SummaryB2CSArr(2) += SREADER!SGST
                                        SummaryB2CSArr(3) += SREADER!IGST
                                        SummaryB2CSArr(4) += SREADER!Cess
                                    Catch

                                    End Try

                                    ' GAddTaxable receives the shared, period-wide list, not a
                                    ' per-invoice one as in B2B.
                                    GAddTaxable(ItemTaxArr, SREADER, SummaryB2CSArr)
                                End If
                                ' Slot 6 takes the amount of every B2C invoice CheckEntry accepts,
                                ' including those with OPTYPE1 False, because this line sits
                                ' outside the OPTYPE1 test.
                                SummaryB2CSArr(6) += SREADER!AMOUNT
                            End If
                            PrgBar.ShowProgress()
                        Catch

                        End Try
                    End While

                    Try
                        Try
                            ' Snapshots the invoice-only groups, before any note changes them,
                            ' into B2CSB in the six-slot order used by the b2csdbcr sheet. The
                            ' arrays are new Object arrays, so the note adjustments below do not
                            ' alter this snapshot.
                            For I = 0 To ItemTaxArr.Count - 1
                                B2CSB.Add(New Object() {ItemTaxArr(I)(3), ItemTaxArr(I)(4), ItemTaxArr(I)(5), ItemTaxArr(I)(0), ItemTaxArr(I)(1), ItemTaxArr(I)(2)})
                            Next
                        Catch ex As Exception
                        End Try


                        ' GSALE rows with ENTFLAG 2 and INVCTYPESTR 'S'. The DOCS section counts
                        ' GSALE ENTFLAG 2 rows as debit notes. Their amounts are added to the B2CS
                        ' groups.
                        SCUR = New OleDb.OleDbCommand("SELECT * FROM GSALE WHERE CNCLFLG <> 'Y' AND ENTFLAG = 2 AND INVCTYPESTR='S'", structY.Con)
                        SREADER = SCUR.ExecuteReader
                        While SREADER.Read
                            If CheckEntry(SREADER!date) = True Then
                                Try
                                    OPTYPE1 = False
                                    ' Applies the B2CS test to the note's I-prefixed columns:
                                    ' IEXFORMAT 'B2C', IINVCTYPE not 3, 5, 6 or 7, and BTYPE not 2
                                    ' or IAMOUNT up to 250000. If evaluating it throws, OPTYPE1
                                    ' stays False and the note is skipped.
                                    If SREADER!IEXFORMAT = "B2C" And SREADER!IINVCTYPE <> 3 And SREADER!IINVCTYPE <> 5 And SREADER!IINVCTYPE <> 6 And SREADER!IINVCTYPE <> 7 And (SREADER!btype <> 2 Or (SREADER!btype = 2 And SREADER!IAMOUNT <= 250000)) Then OPTYPE1 = True
                                Catch

                                End Try

                                If OPTYPE1 = True Then
                                    STATE = GetGState(SREADER!PSTATE)
                                    ' The note's INVCTYPE value is used as a GSALE SRNO, and that
                                    ' row's OPID gives the e-commerce party. Notes and invoices
                                    ' therefore land in the same groups when GSTIN, state and rate
                                    ' agree.
                                    Dim OPID As Integer = GetValue(structY.Con, "SELECT OPID FROM GSALE WHERE SRNO = " & SREADER!INVCTYPE, True)
                                    If OPID > 0 Then
                                        OPGSTNO = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & OPID, True)
                                    Else
                                        OPGSTNO = ""
                                    End If
                                    ' GOODSYN 1 means the note's own GSTRATE, AMTAFTDISC and CESS
                                    ' are used as one amount. Any other value reads the note's
                                    ' GGOODDET lines (RET_SALE, G_OUT) one by one.
                                    If SREADER!GOODSYN = 1 Then
                                        I = -1
                                        For II = 0 To ItemTaxArr.Count - 1
                                            If OPGSTNO = ItemTaxArr(II)(3) And STATE = ItemTaxArr(II)(4) And SREADER!GSTRATE = ItemTaxArr(II)(0) Then
                                                I = II
                                                Exit For
                                            End If
                                        Next

                                        ' With no matching group, a new one is made from the note.
                                        ' Its applicable rate comes from the APRATE of the GSALE
                                        ' row whose SRNO is the note's INVCTYPE.
                                        If I = -1 Then
                                            Dim ARR(5)
                                            STATE = GetGState(SREADER!PSTATE)
                                            Dim APRate As Double = GetValue(structY.Con, "SELECT APRATE FROM GSALE WHERE SRNO = " & SREADER!INVCTYPE, True)
                                            ARR(0) = SREADER!GSTRATE
                                            ARR(3) = OPGSTNO
                                            ARR(4) = STATE
                                            ARR(5) = IIf(APRate > 0, Transform(APRate, "99.99"), "")
                                            ItemTaxArr.Add(ARR)
                                            I = ItemTaxArr.Count - 1
                                        End If

                                        If I > -1 Then
                                            ItemTaxArr(I)(1) += SREADER!AMTAFTDISC
                                            ItemTaxArr(I)(2) += SREADER!CESS
                                            Try
                                                SummaryB2CSArr(1) += SREADER!CGST
                                                SummaryB2CSArr(2) += SREADER!SGST
                                                SummaryB2CSArr(3) += SREADER!IGST
                                                SummaryB2CSArr(4) += SREADER!Cess
                                            Catch

                                            End Try

                                            ' Each note-level contribution is also recorded in
                                            ' EXPORTNOREC, which the b2csdbcr sheet lists under "-
                                            ' DEBIT NOTE -".
                                            EXPORTNOREC.Add(New Object() {ItemTaxArr(I)(3), ItemTaxArr(I)(4), ItemTaxArr(I)(5), ItemTaxArr(I)(0), SREADER!AMTAFTDISC, SREADER!CESS})
                                        End If
                                    Else
                                        ' Line-level path. Only lines whose GSTIN, state and rate
                                        ' match an existing group are added. No group is created
                                        ' here, so a line with a new combination leaves the groups
                                        ' unchanged.
                                        TAXCur = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE Flag = " & RET_SALE & " And TYPE = " & G_OUT & " AND SLINK = " & SREADER!srno & " ORDER BY DATE", structY.Con)
                                        TAXReader = TAXCur.ExecuteReader

                                        While TAXReader.Read
                                            I = -1
                                            For II = 0 To ItemTaxArr.Count - 1
                                                If OPGSTNO = ItemTaxArr(II)(3) And STATE = ItemTaxArr(II)(4) And TAXReader!gstrate = ItemTaxArr(II)(0) Then
                                                    I = II
                                                    Exit For
                                                End If
                                            Next

                                            If I > -1 Then
                                                ItemTaxArr(I)(1) += TAXReader!GROSSWOTAX
                                                ItemTaxArr(I)(2) += TAXReader!CESS
                                                Try
                                                    SummaryB2CSArr(1) += TAXReader!CGST
                                                    SummaryB2CSArr(2) += TAXReader!SGST
                                                    SummaryB2CSArr(3) += TAXReader!IGST
                                                    SummaryB2CSArr(4) += TAXReader!Cess
                                                Catch

                                                End Try
                                                ' Records the line's own taxable and cess, not the
                                                ' group's running total.
                                                EXPORTNOREC.Add(New Object() {ItemTaxArr(I)(3), ItemTaxArr(I)(4), ItemTaxArr(I)(5), ItemTaxArr(I)(0), TAXReader!GROSSWOTAX, TAXReader!CESS})
                                            End If
                                        End While
                                        DisposeCmd(TAXCur, TAXReader, Nothing)
                                    End If
                                    ' The note's total amount is added to slot 6 whenever the note
                                    ' passed the B2CS test, whichever path supplied the line
                                    ' amounts.
                                    SummaryB2CSArr(6) += SREADER!AMOUNT
                                End If
                            End If
                        End While
                        DisposeCmd(SCUR, SREADER, Nothing)
                    Catch

                    End Try
                    '************************
                    ' ---- FOR CREDIT NOTE ----
                    '************************
                    Try
                        ' GPURCH rows with ENTFLAG 2 and INVCTYPESTR 'S', which the DOCS section
                        ' counts as credit notes. This block mirrors the debit-note block but
                        ' subtracts. For example, a group holding 1000 taxable and a matching 200
                        ' note ends at 800.
                        SCUR = New OleDb.OleDbCommand("SELECT * FROM GPURCH WHERE CNCLFLG <> 'Y' AND ENTFLAG = 2 AND INVCTYPESTR='S'", structY.Con)
                        SREADER = SCUR.ExecuteReader
                        While SREADER.Read
                            If CheckEntry(SREADER!date) = True Then
                                Try
                                    OPTYPE1 = False
                                    If SREADER!IEXFORMAT = "B2C" And SREADER!IINVCTYPE <> 3 And SREADER!IINVCTYPE <> 5 And SREADER!IINVCTYPE <> 6 And SREADER!IINVCTYPE <> 7 And (SREADER!btype <> 2 Or (SREADER!btype = 2 And SREADER!IAMOUNT <= 250000)) Then OPTYPE1 = True
                                Catch

                                End Try

                                If OPTYPE1 = True Then
                                    STATE = GetGState(SREADER!PSTATE)
                                    Dim OPID As Integer = GetValue(structY.Con, "SELECT OPID FROM GSALE WHERE SRNO = " & SREADER!INVCTYPE, True)
                                    If OPID > 0 Then
                                        OPGSTNO = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & OPID, True)
                                    Else
                                        OPGSTNO = ""
                                    End If
                                    If SREADER!GOODSYN = 1 Then
                                        I = -1
                                        For II = 0 To ItemTaxArr.Count - 1
                                            If OPGSTNO = ItemTaxArr(II)(3) And STATE = ItemTaxArr(II)(4) And SREADER!GSTRATE = ItemTaxArr(II)(0) Then
                                                I = II
                                                Exit For
                                            End If
                                        Next

                                        If I = -1 Then
                                            Dim ARR(5)
                                            STATE = GetGState(SREADER!PSTATE)
                                            Dim APRate As Double = GetValue(structY.Con, "SELECT APRATE FROM GSALE WHERE SRNO = " & SREADER!INVCTYPE, True)
                                            ARR(0) = SREADER!GSTRATE
                                            ARR(3) = OPGSTNO
                                            ARR(4) = STATE
                                            ARR(5) = IIf(APRate > 0, Transform(APRate, "99.99"), "")
                                            ItemTaxArr.Add(ARR)
                                            I = ItemTaxArr.Count - 1
                                        End If

                                        If I > -1 Then
                                            ItemTaxArr(I)(1) -= SREADER!AMTAFTDISC
                                            ItemTaxArr(I)(2) -= SREADER!CESS
                                            Try
                                                SummaryB2CSArr(1) -= SREADER!CGST
                                                SummaryB2CSArr(2) -= SREADER!SGST
                                                SummaryB2CSArr(3) -= SREADER!IGST
                                                SummaryB2CSArr(4) -= SREADER!Cess
                                            Catch

                                            End Try

                                            ' Note-level credit amounts are recorded in
                                            ' EXPORTNOREC as positive values, the same list the
                                            ' debit-note block fills.
                                            EXPORTNOREC.Add(New Object() {ItemTaxArr(I)(3), ItemTaxArr(I)(4), ItemTaxArr(I)(5), ItemTaxArr(I)(0), SREADER!AMTAFTDISC, SREADER!CESS})
                                        End If
                                    Else
                                        ' Credit-note lines are the GGOODDET rows flagged RET_SALE
                                        ' with TYPE G_IN, linked by SLINK to the GPURCH srno.
                                        TAXCur = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE Flag = " & RET_SALE & " And TYPE = " & G_IN & " AND SLINK = " & SREADER!srno & " ORDER BY DATE", structY.Con)
                                        TAXReader = TAXCur.ExecuteReader

                                        While TAXReader.Read
                                            I = -1
                                            For II = 0 To ItemTaxArr.Count - 1
                                                If OPGSTNO = ItemTaxArr(II)(3) And STATE = ItemTaxArr(II)(4) And TAXReader!gstrate = ItemTaxArr(II)(0) Then
                                                    I = II
                                                    Exit For
                                                End If
                                            Next
                                            ' As in the debit path, only existing groups are
                                            ' reduced.
                                            If I > -1 Then
                                                ItemTaxArr(I)(1) -= TAXReader!GROSSWOTAX
                                                ItemTaxArr(I)(2) -= TAXReader!CESS
                                                Try
                                                    SummaryB2CSArr(1) -= TAXReader!CGST
                                                    SummaryB2CSArr(2) -= TAXReader!SGST
                                                    SummaryB2CSArr(3) -= TAXReader!IGST
                                                    SummaryB2CSArr(4) -= TAXReader!Cess
                                                Catch

                                                End Try
                                                ' Line-level credit amounts go to ARRCREDITNOTE,
                                                ' listed under "- CREDIT NOTE -" on the b2csdbcr
                                                ' sheet.
                                                ARRCREDITNOTE.Add(New Object() {ItemTaxArr(I)(3), ItemTaxArr(I)(4), ItemTaxArr(I)(5), ItemTaxArr(I)(0), TAXReader!GROSSWOTAX, TAXReader!CESS})
                                            End If
                                        End While
                                        DisposeCmd(TAXCur, TAXReader, Nothing)
                                    End If
                                    ' Slot 6 is reduced by the note's amount, so it ends as
                                    ' invoices minus credit notes plus debit notes.
                                    SummaryB2CSArr(6) -= SREADER!AMOUNT
                                End If
                            End If
                        End While
                        DisposeCmd(SCUR, SREADER, Nothing)
                    Catch

                    End Try


                    ' Rows are written only now, after both note passes, so every row shows net
                    ' figures. A group reduced to a negative amount is still written.
                    For I = 0 To ItemTaxArr.Count - 1
                        SummaryB2CSArr(0) += 1
                        If RdExcel.Checked Then
                            ' Type is "E" when the group carries an e-commerce GSTIN and "OE" when
                            ' it is blank.
                            ExcelWrkst.Cells(ROW, 1).VALUE = IIf(ItemTaxArr(I)(3) <> "", "E", "OE")
                            ExcelWrkst.Cells(ROW, 2).VALUE = ItemTaxArr(I)(4)
                            ExcelWrkst.Cells(ROW, 3).VALUE = ItemTaxArr(I)(5)
                            ExcelWrkst.Cells(ROW, 4).VALUE = Transform(ItemTaxArr(I)(0), "99.99").Trim
                            ExcelWrkst.Cells(ROW, 5).VALUE = Transform(ItemTaxArr(I)(1), USERLIMIT).Trim
                            ExcelWrkst.Cells(ROW, 6).VALUE = Transform(ItemTaxArr(I)(2), USERLIMIT).Trim
                            ExcelWrkst.Cells(ROW, 7).VALUE = ItemTaxArr(I)(3)
                        Else
                            CSFILE = IIf(ItemTaxArr(I)(3) <> "", "E", "OE") & ","
                            CSFILE += ItemTaxArr(I)(4) & ","
                            CSFILE += ItemTaxArr(I)(5) & ","
                            CSFILE += Transform(ItemTaxArr(I)(0), "99.99").Trim & ","
                            CSFILE += Transform(ItemTaxArr(I)(1), USERLIMIT).Trim & ","
                            CSFILE += Transform(ItemTaxArr(I)(2), USERLIMIT).Trim & ","
                            CSFILE += ItemTaxArr(I)(3)
                            My.Computer.FileSystem.WriteAllText(B2CSCSFILE, CSFILE & vbCrLf, True)
                        End If
                        ROW += 1
                        ' Slot 0 counts output groups and slot 5 sums their net taxable values.
                        SummaryB2CSArr(5) += ItemTaxArr(I)(1)
                    Next
                    PrgBar.Close()
                    Try
                        ' Removes the B2CS CSV when no group was written.
                        If ROW = 5 And RdCSV.Checked = True Then My.Computer.FileSystem.DeleteFile(B2CSCSFILE)
                    Catch

                    End Try
                Catch

                End Try
            End If

            ' ----- FOR CDNR -----
            If ChkAll.Checked = True Or Chkcdr.Checked Then
                ' CDNR section: the sheet or CSV header is prepared here, and the rows come from
                ' FillDbCrNote.
                If RdExcel.Checked Then
                    ExcelWrkst = ExcelWrkbk.Worksheets("cdnr")
                Else
                    My.Computer.FileSystem.WriteAllText(CDNRCSFILE, "GSTIN/UIN of Recipient,Receiver Name,Invoice/Advance Receipt Number,Invoice/Advance Receipt date,Note/Refund Voucher Number,Note/Refund Voucher date,Document Type,Place Of Supply,Note/Refund Voucher Value,Applicable % of Tax Rate,Rate,Taxable Value,Cess Amount,Pre GST" & vbCrLf, False)
                End If
                ' FillDbCrNote runs first for "D", starting at row 5. Its return value is the next
                ' free row, and the "C" call continues from there so both kinds share one sheet or
                ' file. True selects the registered variant, and SummaryCDNRArr receives the
                ' totals.
                ROW = FillDbCrNote(ExcelWrkst, "D", CDNRCSFILE, True, 5, ERRORFILE, SummaryCDNRArr)
                FillDbCrNote(ExcelWrkst, "C", CDNRCSFILE, True, ROW, ERRORFILE, SummaryCDNRArr)
            End If

            ' ----- FOR CDNUR -----
            If ChkAll.Checked = True Or Chkcdur.Checked Then
                If RdExcel.Checked Then
                    ExcelWrkst = ExcelWrkbk.Worksheets("cdnur")
                Else
                    My.Computer.FileSystem.WriteAllText(CDNURCSFILE, "UR Type,Note/Refund Voucher Number,Note/Refund Voucher date,Document Type,Invoice/Advance Receipt Number,Invoice/Advance Receipt date,Place Of Supply,Note/Refund Voucher Value,Applicable % of Tax Rate,Rate,Taxable Value,Cess Amount,Pre GST" & vbCrLf, False)
                End If
                ' Same two calls as CDNR, with False selecting the unregistered variant and
                ' SummaryCDNURArr receiving the totals.
                ROW = FillDbCrNote(ExcelWrkst, "D", CDNURCSFILE, False, 5, ERRORFILE, SummaryCDNURArr)
                FillDbCrNote(ExcelWrkst, "C", CDNURCSFILE, False, ROW, ERRORFILE, SummaryCDNURArr)
            End If

            'EXPORT

            If ChkAll.Checked = True Or Chkexp.Checked Then
                ' EXP section: export invoices, one row per GST rate within each invoice, with
                ' port and shipping-bill details repeated on each row.
                Dim SCUR As OleDb.OleDbCommand
                Dim SREADER As OleDb.OleDbDataReader
                Try
                    ROW = 5
                    If RdExcel.Checked Then
                        ExcelWrkst = ExcelWrkbk.Worksheets("exp")
                    Else
                        My.Computer.FileSystem.WriteAllText(EXPCSFILE, "Export Type,Invoice Number,Invoice date,Invoice Value,Port Code,Shipping Bill Number,Shipping Bill Date,Applicable % of Tax Rate,Rate,Taxable Value,Cess Amount" & vbCrLf, False)
                    End If
                    ' Only INVCTYPE 3 rows that are not cancelled, with entry flag 1.
                    strWhere = "ENTFLAG = 1 AND INVCTYPE = 3 AND CNCLFLG <> 'Y'"
                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GSALE WHERE " & strWhere, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - EXP")
                    SCUR = New OleDb.OleDbCommand("SELECT * FROM GSALE WHERE " & strWhere & " ORDER BY DATE,BILL", structY.Con)
                    SREADER = SCUR.ExecuteReader
                    While SREADER.Read
                        Try
                            If CheckEntry(SREADER!date) = True Then
                                Select Case SREADER!INVCTYPE
                                    Case 8
                                        CXLSTR = IIf(SREADER!EXFORMAT.ToString = "With Payment", "WPAY", "WOPAY")
                                    Case Else
                                        ' For rows under this filter, the Export Type column is
                                        ' the EXFORMAT text as stored.
                                        CXLSTR = SREADER!EXFORMAT.ToString
                                End Select

                                ' GSTNO is chosen by the same rule as in B2B.
                                If SREADER!CLINK > 0 And SREADER!CPARTYNM.ToString.Trim <> "" Then
                                    GSTNO = SREADER!CGSTNO
                                Else
                                    GSTNO = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & SREADER!PARTY, True)
                                End If
                                If SREADER!OPID > 0 Then
                                    OPGSTNO = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & SREADER!OPID, True)
                                Else
                                    OPGSTNO = ""
                                End If
                                ' Per-invoice grouping by GSTRATE. Unlike B2B, there is no TOURFLG
                                ' test, so item lines are always read.
                                ItemTaxArr = New ArrayList
                                GOODSCur = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & BILL_OUT & " AND SLINK = " & SREADER!srno & " ORDER BY DATE", structY.Con)
                                GOODSReader = GOODSCur.ExecuteReader

                                While GOODSReader.Read
                                    Dim ARR(2)
                                    For I = 0 To ItemTaxArr.Count - 1
                                        If GOODSReader!GSTRATE = ItemTaxArr(I)(0) Then
                                            ARR = ItemTaxArr(I)
                                            Exit For
                                        End If
                                    Next
                                    If I = ItemTaxArr.Count Then
                                        ARR(0) = GOODSReader!GSTRATE
                                        ItemTaxArr.Add(ARR)
                                        I = ItemTaxArr.Count - 1
                                    End If

                                    ItemTaxArr(I)(1) += GOODSReader!GROSSWOTAX
                                    ItemTaxArr(I)(2) += GOODSReader!CESS

                                End While
                                GOODSReader.Close()
                                GOODSCur.Dispose()

                                Try
                                    SummaryExpArr(0) += 1
                                    SummaryExpArr(1) += SREADER!CGST
                                    SummaryExpArr(2) += SREADER!SGST
                                    SummaryExpArr(3) += SREADER!IGST
                                    SummaryExpArr(4) += SREADER!Cess
                                Catch

                                End Try

                                GAddTaxable(ItemTaxArr, SREADER, SummaryExpArr)
                                For I = 0 To ItemTaxArr.Count - 1
                                    If RdExcel.Checked Then
                                        ExcelWrkst.Cells(ROW, 1).VALUE = CXLSTR
                                        If chkPreINV.Checked Then
                                            ExcelWrkst.Cells(ROW, 2).VALUE = SREADER!PREBILLPOST.ToString
                                        Else
                                            ExcelWrkst.Cells(ROW, 2).VALUE = SREADER!BILL.ToString
                                        End If
                                        ExcelWrkst.Cells(ROW, 3).VALUE = GetXLDate(SREADER!DATE.ToString)
                                        ExcelWrkst.Cells(ROW, 4).VALUE = SREADER!AMOUNT
                                        ' Port code, shipping bill number and shipping bill date
                                        ' come from PORTNO, EXNO and EXDATE. The date goes through
                                        ' GetXLDate like the invoice date.
                                        ExcelWrkst.Cells(ROW, 5).VALUE = SREADER!PORTNO.ToString.Trim
                                        ExcelWrkst.Cells(ROW, 6).VALUE = SREADER!EXNO.ToString
                                        ExcelWrkst.Cells(ROW, 7).VALUE = GetXLDate(SREADER!EXDATE.ToString)
                                        ExcelWrkst.Cells(ROW, 8).VALUE = IIf(SREADER!APRATE > 0, Transform(SREADER!APRATE, "99.99"), "")
                                        ExcelWrkst.Cells(ROW, 9).VALUE = Transform(ItemTaxArr(I)(0), "99.99")
                                        ExcelWrkst.Cells(ROW, 10).VALUE = Transform(ItemTaxArr(I)(1), USERLIMIT).Trim
                                        ExcelWrkst.Cells(ROW, 11).VALUE = Transform(ItemTaxArr(I)(2), USERLIMIT).Trim
                                    Else
                                        CSFILE = CXLSTR & ","
                                        If chkPreINV.Checked Then
                                            CSFILE &= SREADER!PREBILLPOST.ToString & ","
                                        Else
                                            CSFILE &= SREADER!BILL.ToString & ","
                                        End If
                                        CSFILE &= GetXLDate(SREADER!DATE.ToString) & ","
                                        CSFILE &= Transform(SREADER!AMOUNT, "9999999999.99").Trim & ","
                                        CSFILE &= SREADER!PORTNO.ToString.Trim & ","
                                        CSFILE &= SREADER!EXNO.ToString & ","
                                        CSFILE &= GetXLDate(SREADER!EXDATE.ToString) & ","
                                        CSFILE &= IIf(SREADER!APRATE > 0, Transform(SREADER!APRATE, "99.99"), "") & ","
                                        CSFILE &= Transform(ItemTaxArr(I)(0), "99.99") & ","
                                        CSFILE &= Transform(ItemTaxArr(I)(1), USERLIMIT).Trim & ","
                                        CSFILE &= Transform(ItemTaxArr(I)(2), USERLIMIT).Trim
                                        My.Computer.FileSystem.WriteAllText(EXPCSFILE, CSFILE & vbCrLf, True)
                                    End If
                                    ROW += 1
                                    ' Slot 5 takes taxable per group, and slot 6, after the loop,
                                    ' the invoice amount once.
                                    SummaryExpArr(5) += ItemTaxArr(I)(1)
                                Next
                                SummaryExpArr(6) += SREADER!AMOUNT
                            End If
                            PrgBar.ShowProgress()
                        Catch

                        End Try
                    End While
                    SREADER.Close()
                    SCUR.Dispose()
                    PrgBar.Close()
                    Try
                        ' Removes the export CSV when no data line was written.
                        If ROW = 5 And RdCSV.Checked = True Then My.Computer.FileSystem.DeleteFile(EXPCSFILE)
                    Catch

                    End Try
                Catch

                End Try
            End If


            'TAX LIABILITY ON ADVANCES RECEIVED
            If ChkAll.Checked = True Or ChkAT.Checked Then
                ' AT section: advances received, grouped for the whole period by place of supply
                ' and rate.
                Dim SCUR As OleDb.OleDbCommand
                Dim SREADER As OleDb.OleDbDataReader
                Try
                    ROW = 5
                    If RdExcel.Checked Then
                        ExcelWrkst = ExcelWrkbk.Worksheets("at")
                    Else
                        My.Computer.FileSystem.WriteAllText(ATCSFILE, "Place Of Supply,Applicable % of Tax Rate,Rate,Gross Advance Received,Cess Amount" & vbCrLf, False)
                    End If
                    ' The bar's maximum counts GADVANCE rows with the advance-received flag. Every
                    ' one of those rows is read and advances the bar.
                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GADVANCE WHERE ENTFLAG = " & GAdvance.ENTADVANCE_RECEIVED, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - AT")
                    SCUR = New OleDb.OleDbCommand("SELECT * FROM GADVANCE WHERE ENTFLAG = " & GAdvance.ENTADVANCE_RECEIVED & " ORDER BY DOCDATE,DOCNO", structY.Con)
                    SREADER = SCUR.ExecuteReader

                    ' Shared list of five-slot arrays: rate, advance amount, cess, place of
                    ' supply, applicable-rate text.
                    ItemTaxArr = New ArrayList
                    SCUR = New OleDb.OleDbCommand("SELECT * FROM GADVANCE WHERE ENTFLAG = " & GAdvance.ENTADVANCE_RECEIVED & " ORDER BY DOCDATE,DOCNO", structY.Con)
                    SREADER = SCUR.ExecuteReader
                    While SREADER.Read
                        Try
                            If CheckEntry(SREADER!DOCDATE) = True Then
                                Dim ARR(4)
                                ' Place of supply is the receiving party's STATE from the PARTY
                                ' master, passed through GetGState.
                                ARR(3) = GetGState(GetValue(structC.Con, "SELECT STATE FROM PARTY WHERE SRNO = " & SREADER!Party, True))
                                ARR(4) = IIf(SREADER!APRATE > 0, Transform(SREADER!APRATE, "99.99"), "")

                                ' A group matches on place and rate only. Two advances of 10000
                                ' and 5000 from the same state at 18% give one row of 15000. If a
                                ' match is found, ARR is replaced by the existing group, and the
                                ' new array built above is dropped.
                                For I = 0 To ItemTaxArr.Count - 1
                                    If ARR(3) = ItemTaxArr(I)(3) And SREADER!GSTRATE = ItemTaxArr(I)(0) Then
                                        ARR = ItemTaxArr(I)
                                        Exit For
                                    End If
                                Next
                                If I = ItemTaxArr.Count Then
                                    ARR(0) = SREADER!GSTRATE
                                    ItemTaxArr.Add(ARR)
                                    I = ItemTaxArr.Count - 1
                                End If

                                ' The advance AMOUNT is the Gross Advance Received column, and
                                ' CSAMT is cess.
                                ItemTaxArr(I)(1) += SREADER!AMOUNT
                                ItemTaxArr(I)(2) += SREADER!CSAMT
                                Try
                                    ' Summary slots take CAMT, SAMT, IAMT and CSAMT as the four
                                    ' tax amounts, AMOUNT as the taxable figure and TOTAL as the
                                    ' value.
                                    SummaryAdvRecArr(1) += SREADER!CAMT
                                    SummaryAdvRecArr(2) += SREADER!SAMT
                                    SummaryAdvRecArr(3) += SREADER!IAMT
                                    SummaryAdvRecArr(4) += SREADER!CSAMT
                                    SummaryAdvRecArr(5) += SREADER!AMOUNT
                                    SummaryAdvRecArr(6) += SREADER!TOTAL
                                Catch

                                End Try
                            End If
                            PrgBar.ShowProgress()
                        Catch

                        End Try
                    End While
                    SREADER.Close()
                    SCUR.Dispose()

                    ' ARR1 lists the states already seen, so slot 0 counts distinct places of
                    ' supply, not rows. Groups (state A, 18), (state A, 5) and (state B, 18) give
                    ' three rows and a count of 2.
                    Dim ARR1 As New ArrayList
                    For I = 0 To ItemTaxArr.Count - 1
                        If ARR1.IndexOf(ItemTaxArr(I)(3)) = -1 Then
                            SummaryAdvRecArr(0) += 1
                            ARR1.Add(ItemTaxArr(I)(3))
                        End If
                        ' Excel receives the raw group values. The CSV branch formats rate and
                        ' amounts with Transform.
                        If RdExcel.Checked Then
                            ExcelWrkst.Cells(ROW, 1).VALUE = ItemTaxArr(I)(3)
                            ExcelWrkst.Cells(ROW, 2).VALUE = ItemTaxArr(I)(4)
                            ExcelWrkst.Cells(ROW, 3).VALUE = ItemTaxArr(I)(0)
                            ExcelWrkst.Cells(ROW, 4).VALUE = ItemTaxArr(I)(1)
                            ExcelWrkst.Cells(ROW, 5).VALUE = ItemTaxArr(I)(2)
                        Else
                            CSFILE = ItemTaxArr(I)(3) & ","
                            CSFILE &= ItemTaxArr(I)(4) & ","
                            CSFILE &= Transform(ItemTaxArr(I)(0), "99.99").Trim & ","
                            CSFILE &= Transform(ItemTaxArr(I)(1), USERLIMIT).Trim & ","
                            CSFILE &= Transform(ItemTaxArr(I)(2), USERLIMIT).Trim
                            My.Computer.FileSystem.WriteAllText(ATCSFILE, CSFILE & vbCrLf, True)
                        End If
                        ROW += 1
                    Next

                    SREADER.Close()
                    SCUR.Dispose()
                    PrgBar.Close()
                    Try
                        If ROW = 5 And RdCSV.Checked = True Then My.Computer.FileSystem.DeleteFile(ATCSFILE)
                    Catch

                    End Try
                Catch

                End Try
            End If

            'EXEMPTED

            If ChkAll.Checked = True Or Chkexmp.Checked Then
                ' EXEMP section: nil-rated, exempted and non-GST sales totalled into four fixed
                ' rows, split by inter- or intra-state and by registered or unregistered buyer.
                Dim SCUR As OleDb.OleDbCommand
                Dim SREADER As OleDb.OleDbDataReader
                Try
                    ROW = 5
                    If RdExcel.Checked Then
                        ExcelWrkst = ExcelWrkbk.Worksheets("exemp")
                    Else
                        My.Computer.FileSystem.WriteAllText(EXMPCSFILE, "Description,Nil Rated Supplies,Exempted (other than nil rated/non GST supply )," & "Non-GST supplies" & vbCrLf, False)
                    End If
                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GSALE WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y'", True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - EXEMPT")
                    ' Index 0 of each array is unused. Indexes 1 to 4 are the four rows labelled
                    ' below: inter-state registered, intra-state registered, inter-state
                    ' unregistered, intra-state unregistered. INTERSTATEREGSAMT fills the Nil
                    ' Rated column, EXMP the Exempted column and INTERUNREGSAMT the Non-GST
                    ' column.
                    Dim INTERSTATEREGSAMT(4) As Double, INTERUNREGSAMT(4) As Double
                    Dim EXMP(4) As Double

                    SCUR = New OleDb.OleDbCommand("SELECT * FROM GSALE WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y' ORDER BY DATE,BILL", structY.Con)
                    SREADER = SCUR.ExecuteReader
                    While SREADER.Read
                        Try
                            If CheckEntry(SREADER!date) = True Then
                                Try
                                    ' The party's GREGID picks the treatment. For "3", "2" or "0"
                                    ' the GSTIN decides registered or unregistered. Any other
                                    ' value is always treated as registered.
                                    Dim TXT As Object = GetValue(structC.Con, "SELECT GREGID FROM PARTY WHERE SRNO = " & SREADER!PARTY, True)
                                    If TXT = "3" OrElse TXT = "2" OrElse TXT = "0" Then
                                        ' Uses the invoice's CGSTNO under the same override rule
                                        ' as B2B, but otherwise falls back to the invoice's own
                                        ' PGSTNO, not to the PARTY master.
                                        If SREADER!CLINK > 0 And SREADER!CPARTYNM.ToString.Trim <> "" Then
                                            GSTNO = SREADER!CGSTNO
                                        Else
                                            GSTNO = SREADER!PGSTNO
                                        End If

                                        If GSTNO.Trim = "" Then
                                            ' BTYPE 2 picks the inter-state index and any other
                                            ' value the intra-state one. INVCTYPE 5, 2 and 6 pick
                                            ' the Nil Rated, Exempted and Non-GST column
                                            ' respectively, and every other type adds nothing. For
                                            ' example, a blank-GSTIN, BTYPE 2, type 6 sale of 1000
                                            ' adds 1000 to INTERUNREGSAMT(3), the Non-GST column
                                            ' of the inter-state unregistered row.
                                            If SREADER!BTYPE = 2 Then
                                                If SREADER!INVCTYPE = 5 Then
                                                    INTERSTATEREGSAMT(3) += SREADER!AMOUNT
                                                ElseIf SREADER!INVCTYPE = 6 Then
                                                    INTERUNREGSAMT(3) += SREADER!AMOUNT
                                                ElseIf SREADER!INVCTYPE = 2 Then
                                                    EXMP(3) += SREADER!AMOUNT
                                                End If
                                            Else
                                                If SREADER!INVCTYPE = 5 Then
                                                    INTERSTATEREGSAMT(4) += SREADER!AMOUNT
                                                ElseIf SREADER!INVCTYPE = 6 Then
                                                    INTERUNREGSAMT(4) += SREADER!AMOUNT
                                                ElseIf SREADER!INVCTYPE = 2 Then
                                                    EXMP(4) += SREADER!AMOUNT
                                                End If
                                            End If
                                        Else
                                            If SREADER!BTYPE = 2 Then
                                                If SREADER!INVCTYPE = 5 Then
                                                    INTERSTATEREGSAMT(1) += SREADER!AMOUNT
                                                ElseIf SREADER!INVCTYPE = 6 Then
                                                    INTERUNREGSAMT(1) += SREADER!AMOUNT
                                                ElseIf SREADER!INVCTYPE = 2 Then
                                                    EXMP(1) += SREADER!AMOUNT
                                                End If
                                            Else
                                                If SREADER!INVCTYPE = 5 Then
                                                    INTERSTATEREGSAMT(2) += SREADER!AMOUNT
                                                ElseIf SREADER!INVCTYPE = 6 Then
                                                    INTERUNREGSAMT(2) += SREADER!AMOUNT
                                                ElseIf SREADER!INVCTYPE = 2 Then
                                                    EXMP(2) += SREADER!AMOUNT
                                                End If
                                            End If
                                        End If
                                    Else
                                        ' Registered branch for GREGID values outside "3", "2" and
                                        ' "0". It uses the same type-to-column mapping, on indexes
                                        ' 1 and 2 only.
                                        If SREADER!BTYPE = 2 Then
                                            If SREADER!INVCTYPE = 5 Then
                                                INTERSTATEREGSAMT(1) += SREADER!AMOUNT
                                            ElseIf SREADER!INVCTYPE = 6 Then
                                                INTERUNREGSAMT(1) += SREADER!AMOUNT
                                            ElseIf SREADER!INVCTYPE = 2 Then
                                                EXMP(1) += SREADER!AMOUNT
                                            End If
                                        Else
                                            If SREADER!INVCTYPE = 5 Then
                                                INTERSTATEREGSAMT(2) += SREADER!AMOUNT
                                            ElseIf SREADER!INVCTYPE = 6 Then
                                                INTERUNREGSAMT(2) += SREADER!AMOUNT
                                            ElseIf SREADER!INVCTYPE = 2 Then
                                                EXMP(2) += SREADER!AMOUNT
                                            End If
                                        End If
                                    End If
                                Catch

                                End Try
                            End If


                            PrgBar.ShowProgress()
                        Catch

                        End Try
                    End While
                    SREADER.Close()
                    SCUR.Dispose()
                    PrgBar.Close()

                    ' Always writes four rows, 5 to 8, even when every amount is zero. In Excel
                    ' mode only columns 2 to 4 are written.
                    For I = 1 To 4
                        If RdExcel.Checked Then
                            ExcelWrkst.Cells(ROW, 2).VALUE = INTERSTATEREGSAMT(I)
                            ExcelWrkst.Cells(ROW, 3).VALUE = EXMP(I)
                            ExcelWrkst.Cells(ROW, 4).VALUE = INTERUNREGSAMT(I)
                        Else
                            ' The row label fixes which buyer category each index stands for, so
                            ' indexes and labels must stay in this order.
                            Select Case I
                                Case 1
                                    CSFILE = "Inter-State supplies to registered persons,"
                                Case 2
                                    CSFILE = "Intra-State supplies to registered persons,"
                                Case 3
                                    CSFILE = "Inter-State supplies to unregistered persons,"
                                Case 4
                                    CSFILE = "Intra-State supplies to unregistered persons,"
                            End Select
                            CSFILE &= Transform(INTERSTATEREGSAMT(I).ToString, USERLIMIT).Trim & ","
                            CSFILE &= Transform(EXMP(I).ToString, USERLIMIT).Trim & ","
                            ' This line ends with a comma, so each exempt CSV line has an empty
                            ' trailing field.
                            CSFILE &= Transform(INTERUNREGSAMT(I).ToString, USERLIMIT).Trim & ","
                            My.Computer.FileSystem.WriteAllText(EXMPCSFILE, CSFILE & vbCrLf, True)
                        End If
                        ROW += 1
                    Next
                    Try
                        ' The CSV is removed only when no amount in any of the four rows is above
                        ' zero. A file whose totals are all zero or negative is removed as well.
                        If RdCSV.Checked Then
                            Dim BK As Boolean = True
                            For I = 1 To 4
                                If INTERSTATEREGSAMT(I) > 0 Or EXMP(I) > 0 Or INTERUNREGSAMT(I) > 0 Then
                                    BK = False
                                    Exit For
                                End If
                            Next
                            If BK = True Then My.Computer.FileSystem.DeleteFile(EXMPCSFILE)
                        End If
                    Catch

                    End Try
                Catch

                End Try
            End If


            'HSN WISE SUMMARY OF OUTWARD SUPPLIES

            If ChkAll.Checked = True Or ChkHSN.Checked Then
                ' HSN section: item lines of the period grouped by HSN code. Debit-note lines are
                ' then added to the groups and credit-note lines subtracted.
                Dim SCUR As OleDb.OleDbCommand
                Dim SREADER As OleDb.OleDbDataReader
                Dim HSNCur As OleDb.OleDbCommand, HSNReader As OleDb.OleDbDataReader
                Dim ADLS As String, ADLSNM As String
                Dim HSNADDL() As Object, ALSRNO As Integer
                Try
                    ROW = 5
                    If RdExcel.Checked Then
                        ExcelWrkst = ExcelWrkbk.Worksheets("hsn")
                    Else
                        ' The rate-wise header adds a Rate column between Total Value and Taxable
                        ' Value.
                        If ChkHSNRatewise.Checked Then
                            My.Computer.FileSystem.WriteAllText(HSNCSFILE, "HSN,Description,UQC,Total Quantity,Total Value,Rate,Taxable Value,Integrated Tax Amount,Central Tax Amount,State/UT Tax Amount,Cess Amount" & vbCrLf, False)
                        Else
                            My.Computer.FileSystem.WriteAllText(HSNCSFILE, "HSN,Description,UQC,Total Quantity,Total Value,Taxable Value,Integrated Tax Amount,Central Tax Amount,State/UT Tax Amount,Cess Amount" & vbCrLf, False)
                        End If
                    End If

                    ' The bar's maximum counts BILL_OUT item lines, and ShowProgress runs once per
                    ' item line read below, not once per invoice.
                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GGOODDET WHERE FLAG = " & BILL_OUT, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - Summary For HSN")
                    ' Shared list of twelve-slot arrays: 1 HSN code, 2 name, 3 unit, 4 quantity, 5
                    ' total value, 6 taxable, 7 IGST, 8 CGST, 9 SGST, 10 cess, 11 rate. Slot 0 is
                    ' never filled.
                    ItemTaxArr = New ArrayList
                    I = 0
                    Dim RNDOFF As Boolean = False
                    SCUR = New OleDb.OleDbCommand("SELECT * FROM GSALE WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y' ORDER BY DATE,BILL", structY.Con)
                    SREADER = SCUR.ExecuteReader

                    While SREADER.Read
                        Try
                            If CheckEntry(SREADER!date) = True Then
                                ' Reset for each invoice, so the invoice's RNDOFF is folded in
                                ' once, on its first item line that has a goods-master row.
                                RNDOFF = False
                                GOODSCur = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & BILL_OUT & " AND SLINK = " & SREADER!srno & " ORDER BY DATE", structY.Con)
                                GOODSReader = GOODSCur.ExecuteReader

                                While GOODSReader.Read
                                    Try
                                        Dim ARR(11)
                                        ' Rate defaults to 0, so items whose master has no usable
                                        ' GSTRT compare equal to other zero-rate items.
                                        ARR(11) = 0.0#
                                        ' Reads the GGOODS master row for the item's goods serial,
                                        ' which supplies the HSN code, name, unit and rate.
                                        HSNCur = New OleDb.OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = " & GOODSReader!goods, structC.Con)
                                        HSNReader = HSNCur.ExecuteReader
                                        HSNReader.Read()
                                        If HSNReader.HasRows Then
                                            ARR(1) = HSNReader!GCODE.ToString.Trim
                                            ARR(2) = HSNReader!NAME.ToString.Trim
                                            Try
                                                ' The Try lets a missing GUQCSTR column fall through
                                                ' to the GetGUnit fallback below.
                                                ARR(3) = HSNReader!GUQCSTR.ToString.Trim
                                            Catch

                                            End Try
                                            ' With no UQC text, the unit comes from GetGUnit
                                            ' applied to the master's UTYPESTR.
                                            If ARR(3) = "" Then
                                                ARR(3) = GetGUnit(HSNReader!UTYPESTR.ToString.Trim)
                                            End If
                                            Try
                                                ' Val turns the master's GSTRT text into a number,
                                                ' reading only its leading numeric part.
                                                ARR(11) = Val(HSNReader!GSTRT.ToString)
                                            Catch

                                            End Try
                                            ' Starting slot 5 with the invoice's round-off places
                                            ' it in one group only. For example, a first line of
                                            ' taxable 1000 with IGST 180 on an invoice rounded by
                                            ' 0.4 gives a total value of 1180.4.
                                            If RNDOFF = False Then
                                                ARR(5) = SREADER!RNDOFF
                                                RNDOFF = True
                                            End If
                                        End If

                                        HSNCur.Dispose()
                                        HSNReader.Close()
                                        ' Quantity comes from GetTotalQty applied to the current
                                        ' item row.
                                        ARR(4) = GetTotalQty(GOODSReader)
                                        ARR(6) = GOODSReader!GROSSWOTAX
                                        ARR(7) = GOODSReader!IGST
                                        ARR(8) = GOODSReader!CGST
                                        ARR(9) = GOODSReader!SGST
                                        ARR(10) = GOODSReader!CESS
                                        ' Total value is taxable plus all four tax amounts, added
                                        ' on top of any round-off already in slot 5.
                                        ARR(5) += GOODSReader!GROSSWOTAX + GOODSReader!IGST + GOODSReader!CGST + GOODSReader!SGST + GOODSReader!CESS

                                        I = -1
                                        For II = 0 To ItemTaxArr.Count - 1
                                            ' Groups always match on HSN code. Rate-wise they must
                                            ' also share unit and rate, otherwise they must share
                                            ' the item name. Two items with the same code and name
                                            ' but rates 12 and 18 make one row normally and two
                                            ' rows rate-wise.
                                            If ItemTaxArr(II)(1) = ARR(1) And IIf(ChkHSNRatewise.Checked, (ItemTaxArr(II)(3) = ARR(3) And ItemTaxArr(II)(11) = ARR(11)), ItemTaxArr(II)(2) = ARR(2)) Then
                                                I = II
                                                Exit For
                                            End If
                                        Next

                                        If I > -1 Then
                                            ItemTaxArr(I)(4) += ARR(4)
                                            ItemTaxArr(I)(5) += ARR(5)
                                            ItemTaxArr(I)(6) += ARR(6)
                                            ItemTaxArr(I)(7) += ARR(7)
                                            ItemTaxArr(I)(8) += ARR(8)
                                            ItemTaxArr(I)(9) += ARR(9)
                                            ItemTaxArr(I)(10) += ARR(10)
                                        Else
                                            ' A new group is checked once, when it is created. A
                                            ' non-blank code that is not numeric is logged with
                                            ' the item name.
                                            ItemTaxArr.Add(ARR)
                                            Try
                                                If ARR(1) <> "" Then
                                                    If Not IsNumeric(ARR(1)) Then
                                                        My.Computer.FileSystem.WriteAllText(ERRORFILE, "HSN : Invalid HSN of '" & ARR(2) & "' !" & vbCrLf, True)
                                                    End If
                                                End If
                                            Catch

                                            End Try
                                        End If
                                    Catch
                                        ' A failing item line shows its error and the loop moves
                                        ' on to the next line.
                                        MsgBox(Err.Description)
                                    End Try
                                    PrgBar.ShowProgress()
                                End While
                                GOODSReader.Close()
                                GOODSCur.Dispose()

                                Try

                                    ' Each invoice has five additional-charge slots, read through
                                    ' the column names AlAmt1 to AlAmt5, ALGRT1 to ALGRT5 and Al1
                                    ' to Al5.
                                    For iii As Integer = 1 To 5
                                        ' A charge is included only when its amount is non-zero
                                        ' and its rate is positive. The charge's GADDLS row
                                        ' supplies its code (ACODE) and name (PARTICULAR).
                                        If SREADER("AlAmt" & iii) <> 0 And SREADER("ALGRT" & iii) > 0 Then
                                            ADLS = GetValue(structC.Con, "SELECT ACODE FROM GADDLS WHERE SRNO = " & SREADER("Al" & iii), True)
                                            ADLSNM = GetValue(structC.Con, "SELECT PARTICULAR FROM GADDLS WHERE SRNO = " & SREADER("Al" & iii), True)
                                            For I = 0 To ItemTaxArr.Count - 1
                                                If ADLS = ItemTaxArr(I)(1) And IIf(ChkHSNRatewise.Checked, SREADER("ALGRT" & iii) = ItemTaxArr(I)(11), ADLSNM = ItemTaxArr(I)(2)) Then
                                                    Exit For
                                                End If
                                            Next
                                            ' A new charge group has unit "UNT-UNITS", quantity
                                            ' "0", total 0, cess "0" and the charge's rate. Its
                                            ' tax slots start empty and become numbers with the
                                            ' first addition.
                                            HSNADDL = New Object(11) {}
                                            If I = ItemTaxArr.Count Then
                                                HSNADDL(1) = ADLS
                                                HSNADDL(2) = GetValue(structC.Con, "SELECT PARTICULAR FROM GADDLS WHERE SRNO = " & SREADER("Al" & iii), True)
                                                HSNADDL(3) = "UNT-UNITS"
                                                HSNADDL(4) = "0"
                                                HSNADDL(5) = 0
                                                HSNADDL(10) = "0"
                                                HSNADDL(11) = SREADER("ALGRT" & iii)
                                                ItemTaxArr.Add(HSNADDL)
                                                I = ItemTaxArr.Count - 1
                                            End If
                                            ' A charge adds to the taxable, tax and total-value
                                            ' slots but never changes quantity or cess.
                                            ItemTaxArr(I)(6) += SREADER("AlAmt" & iii)
                                            ItemTaxArr(I)(7) += SREADER("AlIGST" & iii)
                                            ItemTaxArr(I)(8) += SREADER("AlSGST" & iii)
                                            ItemTaxArr(I)(9) += SREADER("AlCGST" & iii)
                                            ItemTaxArr(I)(5) += SREADER("AlAmt" & iii) + SREADER("AlIGST" & iii) + SREADER("AlSGST" & iii) + SREADER("AlCGST" & iii)
                                        End If
                                    Next

                                Catch
                                    MsgBox(Err.Description)
                                End Try

                            End If

                        Catch

                        End Try
                    End While
                    SREADER.Close()
                    SCUR.Dispose()
                    PrgBar.Close()
                    Try
                        '*************************
                        'FOR PURCHASE RETURN
                        '*************************
                        SCUR = New OleDb.OleDbCommand("SELECT * FROM GSALE WHERE ENTFLAG = 2 AND INVCTYPESTR='S'", structY.Con)
                        SREADER = SCUR.ExecuteReader
                        While SREADER.Read
                            Try
                                If CheckEntry(SREADER!date) = True Then
                                    TAXCur = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE Flag = " & RET_SALE & " And TYPE = " & G_OUT & " AND SLINK = " & SREADER!srno & " ORDER BY DATE", structY.Con)
                                    TAXReader = TAXCur.ExecuteReader
                                    While TAXReader.Read

                                        Try
                                            I = -1
                                            HSNCur = New OleDb.OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = " & TAXReader!goods, structC.Con)
                                            HSNReader = HSNCur.ExecuteReader
                                            HSNReader.Read()
                                            If HSNReader.HasRows Then
                                                For ii As Integer = 0 To ItemTaxArr.Count - 1
                                                    ' Looks for a group using the same key as the
                                                    ' invoice pass, built from the master row of the
                                                    ' line's goods. Val is applied to GSTRT here too, so
                                                    ' rates compare on the same basis.
                                                    If ItemTaxArr(ii)(1) = HSNReader!GCODE.ToString And IIf(ChkHSNRatewise.Checked, (ItemTaxArr(ii)(3) = HSNReader!GUQCSTR.ToString And ItemTaxArr(ii)(11) = Val(HSNReader!GSTRT.ToString)), ItemTaxArr(ii)(2) = HSNReader!NAME.ToString) Then
                                                        I = ii
                                                        Exit For
                                                    End If
                                                Next
                                            End If
                                            HSNCur.Dispose()
                                            HSNReader.Close()
                                            ' Only existing groups are changed. A line whose HSN
                                            ' key has no group adds nothing.
                                            If I > -1 Then
                                                Try
                                                    ItemTaxArr(I)(5) += TAXReader!GROSSWOTAX + TAXReader!IGST + TAXReader!CGST + TAXReader!SGST + TAXReader!CESS
                                                    ItemTaxArr(I)(6) += TAXReader!GROSSWOTAX
                                                    ItemTaxArr(I)(7) += TAXReader!IGST
                                                    ItemTaxArr(I)(8) += TAXReader!CGST
                                                    ItemTaxArr(I)(9) += TAXReader!SGST
                                                    ItemTaxArr(I)(10) += TAXReader!CESS
                                                    ' Debit-note lines also add their quantity through
                                                    ' GetTotalQty.
                                                    ItemTaxArr(I)(4) += GetTotalQty(TAXReader)
                                                Catch

                                                End Try

                                            End If
                                        Catch

                                        End Try
                                    End While
                                    DisposeCmd(TAXCur, TAXReader, Nothing)

                                End If
                            Catch

                            End Try
                        End While
                        DisposeCmd(SCUR, SREADER, Nothing)
                    Catch

                    End Try


                    Try
                        '*******************
                        'PURCHASE SCENARIO
                        '*******************
                        SCUR = New OleDb.OleDbCommand("SELECT * FROM GPURCH WHERE ENTFLAG = 2 AND INVCTYPESTR='S'", structY.Con)
                        SREADER = SCUR.ExecuteReader
                        While SREADER.Read
                            Try
                                If CheckEntry(SREADER!date) = True Then
                                    TAXCur = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE Flag = " & RET_SALE & " And TYPE = " & G_IN & " AND SLINK = " & SREADER!srno & " ORDER BY DATE", structY.Con)
                                    TAXReader = TAXCur.ExecuteReader
                                    While TAXReader.Read
                                        Try
                                            I = -1
                                            HSNCur = New OleDb.OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = " & TAXReader!goods, structC.Con)
                                            HSNReader = HSNCur.ExecuteReader
                                            HSNReader.Read()
                                            If HSNReader.HasRows Then
                                                For ii As Integer = 0 To ItemTaxArr.Count - 1
                                                    If ItemTaxArr(ii)(1) = HSNReader!GCODE.ToString And IIf(ChkHSNRatewise.Checked, (ItemTaxArr(ii)(3) = HSNReader!GUQCSTR.ToString And ItemTaxArr(ii)(11) = Val(HSNReader!GSTRT.ToString)), ItemTaxArr(ii)(2) = HSNReader!NAME.ToString) Then
                                                        I = ii
                                                        Exit For
                                                    End If
                                                Next
                                            End If
                                            HSNCur.Dispose()
                                            HSNReader.Close()
                                            If I > -1 Then
                                                ItemTaxArr(I)(5) = ItemTaxArr(I)(5) - (TAXReader!GROSSWOTAX + TAXReader!IGST + TAXReader!CGST + TAXReader!SGST + TAXReader!CESS)
                                                ItemTaxArr(I)(6) = ItemTaxArr(I)(6) - TAXReader!GROSSWOTAX
                                                ItemTaxArr(I)(7) = ItemTaxArr(I)(7) - TAXReader!IGST
                                                ItemTaxArr(I)(8) = ItemTaxArr(I)(8) - TAXReader!CGST
                                                ItemTaxArr(I)(9) = ItemTaxArr(I)(9) - TAXReader!SGST
                                                ItemTaxArr(I)(10) = ItemTaxArr(I)(10) - TAXReader!CESS
                                            End If
                                        Catch

                                        End Try
                                    End While
                                    DisposeCmd(TAXCur, TAXReader, Nothing)

                                End If
                            Catch

                            End Try
                        End While
                        DisposeCmd(SCUR, SREADER, Nothing)
                    Catch
                    End Try

                    ' Writes one row per group, with columns in the rate-wise header order: HSN,
                    ' description, UQC, quantity, total value, rate, taxable, IGST, CGST, SGST,
                    ' cess.
                    For I = 0 To ItemTaxArr.Count - 1
                        CSFILE = ""
                        For II As Integer = 1 To ItemTaxArr(I).Length - 1
                            ' Maps output column II to array slot ALSRNO. Column 6 reads slot 11
                            ' (rate), columns above 6 read the slot one lower, and the rest read
                            ' their own slot. For example, column 8 reads slot 7 (IGST) and column
                            ' 11 reads slot 10 (cess).
                            ALSRNO = IIf(II = 6, 11, II - IIf(II > 6, 1, 0))
                            If RdExcel.Checked Then
                                ExcelWrkst.Cells(ROW, II).VALUE = ItemTaxArr(I)(ALSRNO)
                            Else
                                ' From column 5 on, values go through the money mask, and the last
                                ' column gets no trailing comma. Earlier columns are written as
                                ' stored, each followed by a comma.
                                If II >= 5 Then
                                    CSFILE &= Transform(ItemTaxArr(I)(ALSRNO), USERLIMIT).Trim & IIf(II = ItemTaxArr(I).Length - 1, "", ",")
                                Else
                                    CSFILE &= ItemTaxArr(I)(ALSRNO) & ","
                                End If
                            End If
                        Next

                        Try
                            ' Slot 0 counts HSN rows. Slots 1 to 4 take array slots 9, 8, 7 and
                            ' 10, slot 5 takes taxable and slot 6 takes total value.
                            SummaryHSNArr(0) += 1
                            SummaryHSNArr(1) += ItemTaxArr(I)(9)
                            SummaryHSNArr(2) += ItemTaxArr(I)(8)
                            SummaryHSNArr(3) += ItemTaxArr(I)(7)
                            SummaryHSNArr(4) += ItemTaxArr(I)(10)
                            SummaryHSNArr(5) += ItemTaxArr(I)(6)
                            SummaryHSNArr(6) += ItemTaxArr(I)(5)
                        Catch

                        End Try

                        If Not RdExcel.Checked Then My.Computer.FileSystem.WriteAllText(HSNCSFILE, CSFILE & vbCrLf, True)
                        ROW += 1
                    Next
                    Try
                        ' Removes the HSN CSV when no group was written.
                        If ROW = 5 And RdCSV.Checked Then My.Computer.FileSystem.DeleteFile(HSNCSFILE)
                    Catch

                    End Try
                Catch

                End Try
            End If

            'For Document issued during the tax period
            If ChkAll.Checked = True Or ChkDoc.Checked = True Then
                ' DOCS section: for each kind of document, gives the lowest and highest number,
                ' how many were issued and how many were cancelled.
                Dim SCUR As OleDb.OleDbCommand
                Dim SREADER As OleDb.OleDbDataReader
                Try
                    ROW = 5
                    If RdExcel.Checked Then
                        ExcelWrkst = ExcelWrkbk.Worksheets("docs")
                    Else
                        My.Computer.FileSystem.WriteAllText(DOCSCSFILE, "Nature of Document,Sr. No. From,Sr. No. To,Total Number,Cancelled" & vbCrLf, False)
                    End If
                    ' Five slots: 0 label, 1 lowest number, 2 highest number, 3 count, 4 cancelled
                    ' count. Each kind starts from a fresh array.
                    Dim DOC(4)
                    Try
                        DOC(0) = "Invoices for outward supply"
                        ' All entry-flag-1 sales are read here, cancelled ones included, because
                        ' cancelled bills are counted in slot 4 rather than left out.
                        SCUR = New OleDb.OleDbCommand("SELECT * FROM GSALE WHERE ENTFLAG = 1 ORDER BY BILL", structY.Con)
                        SREADER = SCUR.ExecuteReader
                        While SREADER.Read
                            Try
                                If CheckEntry(SREADER!DATE) = True Then
                                    Try
                                        ' The first accepted bill seeds the minimum. The maximum
                                        ' starts from an empty slot, which late binding treats as
                                        ' zero. Bills "12", "15" and "13", with one cancelled,
                                        ' give 12, 15, 3 and 1.
                                        If IsNothing(DOC(1)) Then DOC(1) = Val(SREADER!BILL)
                                        ' Val compares bill numbers numerically from their leading
                                        ' digits, so a bill text with no leading digits counts as
                                        ' 0.
                                        DOC(1) = Math.Min(Val(SREADER!BILL), DOC(1))
                                        DOC(2) = Math.Max(Val(SREADER!BILL), DOC(2))
                                        DOC(3) += 1
                                        DOC(4) += IIf(SREADER!CNCLFLG.ToString = "Y", 1, 0)
                                    Catch

                                    End Try
                                End If
                            Catch

                            End Try
                        End While
                        SREADER.Close()
                        SCUR.Dispose()
                        ' A kind is listed only when at least one accepted document was counted.
                        If DOC(3) > 0 Then ARRHELPDOC.Add(DOC)
                    Catch

                    End Try

                    Try
                        DOC = New Object(4) {}
                        DOC(0) = "Invoices for inward supply from unregistered person"
                        SCUR = New OleDb.OleDbCommand("SELECT * FROM GPURCH WHERE ENTFLAG = 1 ORDER BY DATE,BILL", structY.Con)
                        SREADER = SCUR.ExecuteReader
                        While SREADER.Read
                            Try
                                If CheckEntry(SREADER!date) = True Then
                                    Try
                                        ' Only purchases from parties whose GREGID is "3", "2" or
                                        ' "0" are counted, the same set the EXEMP section checks
                                        ' for a GSTIN.
                                        Dim PTYPE As String = GetValue(structC.Con, "SELECT GREGID FROM PARTY WHERE SRNO = " & SREADER!PARTY, True).ToString.Trim
                                        If PTYPE = "3" Or PTYPE = "2" Or PTYPE = "0" Then
                                            If IsNothing(DOC(1)) Then DOC(1) = Val(SREADER!BILL)
                                            DOC(1) = Math.Min(Val(SREADER!BILL), DOC(1))
                                            DOC(2) = Math.Max(Val(SREADER!BILL), DOC(2))
                                            DOC(3) += 1
                                            DOC(4) += IIf(SREADER!CNCLFLG.ToString = "Y", 1, 0)
                                        End If
                                    Catch

                                    End Try
                                End If
                            Catch

                            End Try
                        End While
                        SREADER.Close()
                        SCUR.Dispose()
                        If DOC(3) > 0 Then ARRHELPDOC.Add(DOC)
                    Catch

                    End Try
                    Try
                        DOC = New Object(4) {}
                        DOC(0) = "Debit Note"
                        ' GSALE entry-flag-2 rows are counted as debit notes.
                        SCUR = New OleDb.OleDbCommand("SELECT * FROM GSALE WHERE ENTFLAG = 2 ORDER BY DATE,BILL", structY.Con)
                        SREADER = SCUR.ExecuteReader
                        While SREADER.Read
                            Try
                                If CheckEntry(SREADER!date) = True Then
                                    Try
                                        If IsNothing(DOC(1)) Then DOC(1) = Val(SREADER!BILL)
                                        DOC(1) = Math.Min(Val(SREADER!BILL), DOC(1))
                                        DOC(2) = Math.Max(Val(SREADER!BILL), DOC(2))
                                        DOC(3) += 1
                                        DOC(4) += IIf(SREADER!CNCLFLG.ToString = "Y", 1, 0)
                                    Catch

                                    End Try
                                End If
                            Catch

                            End Try
                        End While
                        SREADER.Close()
                        SCUR.Dispose()
                        If DOC(3) > 0 Then ARRHELPDOC.Add(DOC)
                    Catch

                    End Try

                    Try
                        DOC = New Object(4) {}
                        DOC(0) = "Credit Note"
                        ' GPURCH entry-flag-2 rows are counted as credit notes.
                        SCUR = New OleDb.OleDbCommand("SELECT * FROM GPURCH WHERE ENTFLAG = 2 ORDER BY DATE,BILL", structY.Con)
                        SREADER = SCUR.ExecuteReader
                        While SREADER.Read
                            Try
                                If CheckEntry(SREADER!date) = True Then
                                    Try
                                        If IsNothing(DOC(1)) Then DOC(1) = Val(SREADER!BILL)
                                        DOC(1) = Math.Min(Val(SREADER!BILL), DOC(1))
                                        DOC(2) = Math.Max(Val(SREADER!BILL), DOC(2))
                                        DOC(3) += 1
                                        DOC(4) += IIf(SREADER!CNCLFLG.ToString = "Y", 1, 0)
                                    Catch

                                    End Try
                                End If
                            Catch

                            End Try
                        End While
                        SREADER.Close()
                        SCUR.Dispose()
                        If DOC(3) > 0 Then ARRHELPDOC.Add(DOC)
                    Catch

                    End Try

                    Try
                        DOC = New Object(4) {}
                        DOC(0) = "Delivery Challan for job work"
                        ' Job-work challans have no cancellation flag here, so the cancelled count
                        ' is fixed at 0.
                        DOC(4) = 0
                        ' GJOBWORK rows with ENTFLAG 0 are numbered by DOCNO, not BILL.
                        SCUR = New OleDb.OleDbCommand("SELECT * FROM GJOBWORK WHERE ENTFLAG = 0", structY.Con)
                        SREADER = SCUR.ExecuteReader
                        While SREADER.Read
                            Try
                                If CheckEntry(SREADER!DATE) = True Then
                                    Try
                                        If IsNothing(DOC(1)) Then DOC(1) = Val(SREADER!DOCNO)
                                        DOC(1) = Math.Min(Val(SREADER!DOCNO), DOC(1))
                                        DOC(2) = Math.Max(Val(SREADER!DOCNO), DOC(2))
                                        DOC(3) += 1
                                    Catch

                                    End Try
                                End If
                            Catch

                            End Try
                        End While
                        SREADER.Close()
                        SCUR.Dispose()
                        If DOC(3) > 0 Then ARRHELPDOC.Add(DOC)
                    Catch

                    End Try
                    ' One row per kind of document, five columns wide. Each CSV line ends with a
                    ' comma after the cancelled count.
                    For I = 0 To ARRHELPDOC.Count - 1
                        CSFILE = ""
                        DOC = ARRHELPDOC(I)
                        For II = 0 To DOC.Length - 1
                            If RdExcel.Checked Then
                                ExcelWrkst.Cells(ROW, II + 1).VALUE = DOC(II)
                            Else
                                CSFILE &= DOC(II) & ","
                            End If
                        Next
                        If Not RdExcel.Checked Then My.Computer.FileSystem.WriteAllText(DOCSCSFILE, CSFILE & vbCrLf, True)
                        ROW += 1
                    Next
                    Try
                        If ROW = 5 And RdCSV.Checked = True Then My.Computer.FileSystem.DeleteFile(DOCSCSFILE)
                    Catch

                    End Try
                Catch

                End Try

            End If


            ' SummaryDoc slot 1 counts the kinds of document, slot 2 the documents issued and slot
            ' 3 the cancellations. ARRHELPDOC stays empty when DOCS did not run, so these totals
            ' add nothing.
            Try
                For I = 0 To ARRHELPDOC.Count - 1
                    SummaryDoc(1) += 1
                    SummaryDoc(2) += ARRHELPDOC(I)(3)
                    SummaryDoc(3) += ARRHELPDOC(I)(4)
                Next
            Catch

            End Try

            Try

                ' The summary sheet is written only in Excel mode. A section gets a line only when
                ' its slot 0 count is above zero, and ROW advances only then, so no blank lines
                ' appear between sections.
                If RdExcel.Checked Then

                    ROW = 5
                    ExcelWrkst = ExcelWrkbk.Worksheets("summary")


                    If SummaryB2BArr(0) > 0 Then
                        ExcelWrkst.Cells(ROW, 1).VALUE = "B2B Invoices - 4A, 4B, 4C, 6B, 6C"
                        ' Columns B onward receive the summary array from slot 0, so the count
                        ' lands in column B and the value total in column H.
                        For I = 0 To SummaryB2BArr.Length - 1
                            ExcelWrkst.Cells(ROW, I + 2).VALUE = SummaryB2BArr(I)
                        Next
                        ROW += 1
                    End If

                    If SummaryB2CLArr(0) > 0 Then
                        ExcelWrkst.Cells(ROW, 1).VALUE = "B2C(Large) Invoices - 5A, 5B"
                        For I = 0 To SummaryB2CLArr.Length - 1
                            ExcelWrkst.Cells(ROW, I + 2).VALUE = SummaryB2CLArr(I)
                        Next
                        ROW += 1
                    End If

                    If SummaryB2CSArr(0) > 0 Then
                        ExcelWrkst.Cells(ROW, 1).VALUE = "B2C(Small) Details - 7"
                        For I = 0 To SummaryB2CSArr.Length - 1
                            ExcelWrkst.Cells(ROW, I + 2).VALUE = SummaryB2CSArr(I)
                        Next
                        ROW += 1
                    End If

                    If SummaryCDNRArr(0) > 0 Then
                        ExcelWrkst.Cells(ROW, 1).VALUE = "Credit/Debit Notes(Registered) - 9B"
                        For I = 0 To SummaryCDNRArr.Length - 1
                            ExcelWrkst.Cells(ROW, I + 2).VALUE = SummaryCDNRArr(I)
                        Next
                        ROW += 1
                    End If

                    If SummaryCDNURArr(0) > 0 Then
                        ExcelWrkst.Cells(ROW, 1).VALUE = "Credit/Debit Notes(Unregistered) - 9B"
                        For I = 0 To SummaryCDNURArr.Length - 1
                            ExcelWrkst.Cells(ROW, I + 2).VALUE = SummaryCDNURArr(I)
                        Next
                        ROW += 1
                    End If

                    If SummaryExpArr(0) > 0 Then
                        ExcelWrkst.Cells(ROW, 1).VALUE = "Exports Invoices - 6A"
                        For I = 0 To SummaryExpArr.Length - 1
                            ExcelWrkst.Cells(ROW, I + 2).VALUE = SummaryExpArr(I)
                        Next
                        ROW += 1
                    End If

                    If SummaryAdvRecArr(0) > 0 Then
                        ExcelWrkst.Cells(ROW, 1).VALUE = "Tax Liability(Advances Recieved) - 11A(1), 11A(2)"
                        For I = 0 To SummaryAdvRecArr.Length - 1
                            ExcelWrkst.Cells(ROW, I + 2).VALUE = SummaryAdvRecArr(I)
                        Next
                        ROW += 1
                    End If

                    If SummaryHSNArr(0) > 0 Then
                        ExcelWrkst.Cells(ROW, 1).VALUE = "HSN-wise Summary of Outward Supplies - 12"
                        For I = 0 To SummaryHSNArr.Length - 1
                            ExcelWrkst.Cells(ROW, I + 2).VALUE = SummaryHSNArr(I)
                        Next
                        ROW += 1
                    End If
                End If
            Catch

            End Try

            Try
                ' B2CSB is filled only by the B2CS section. The sheet starts with the invoice-only
                ' groups under "- AS PER INVOICE -".
                If B2CSB.Count > 0 Then
                    ROW = 5
                    ExcelWrkst = ExcelWrkbk.Worksheets("b2csdbcr")
                    ExcelWrkst.Cells(ROW, 1).VALUE = "- AS PER INVOICE -"
                    ROW += 1
                    For I = 0 To B2CSB.Count - 1
                        ExcelWrkst.Cells(ROW, 1).VALUE = IIf(B2CSB(I)(0) <> "", "E", "OE")
                        ExcelWrkst.Cells(ROW, 2).VALUE = B2CSB(I)(1)
                        ExcelWrkst.Cells(ROW, 3).VALUE = B2CSB(I)(2)
                        ExcelWrkst.Cells(ROW, 4).VALUE = Transform(B2CSB(I)(3), "99.99").Trim
                        ExcelWrkst.Cells(ROW, 5).VALUE = Transform(B2CSB(I)(4), USERLIMIT).Trim
                        ExcelWrkst.Cells(ROW, 6).VALUE = Transform(B2CSB(I)(5), USERLIMIT).Trim
                        ExcelWrkst.Cells(ROW, 7).VALUE = B2CSB(I)(0)
                        ROW += 1
                    Next
                End If
            Catch

            End Try

            Try
                If EXPORTNOREC.Count > 0 Then
                    ' Leaves one empty row before the debit-note block and continues on the sheet
                    ' selected above, so this block follows the invoice block.
                    ROW = ROW + 1
                    ExcelWrkst.Cells(ROW, 1).VALUE = "- DEBIT NOTE -"
                    ROW += 1
                    For I = 0 To EXPORTNOREC.Count - 1
                        ExcelWrkst.Cells(ROW, 1).VALUE = IIf(EXPORTNOREC(I)(0) <> "", "E", "OE")
                        ExcelWrkst.Cells(ROW, 2).VALUE = EXPORTNOREC(I)(1)
                        ExcelWrkst.Cells(ROW, 3).VALUE = EXPORTNOREC(I)(2)
                        ExcelWrkst.Cells(ROW, 4).VALUE = Transform(EXPORTNOREC(I)(3), "99.99").Trim
                        ExcelWrkst.Cells(ROW, 5).VALUE = Transform(EXPORTNOREC(I)(4), USERLIMIT).Trim
                        ExcelWrkst.Cells(ROW, 6).VALUE = Transform(EXPORTNOREC(I)(5), USERLIMIT).Trim
                        ExcelWrkst.Cells(ROW, 7).VALUE = EXPORTNOREC(I)(0)
                        ROW += 1
                    Next
                End If
            Catch

            End Try

            Try
                'FOR CREDIT NOTE

                If ARRCREDITNOTE.Count > 0 Then
                    ' Same layout again for the credit-note lines, after another empty row.
                    ROW = ROW + 1
                    ExcelWrkst.Cells(ROW, 1).VALUE = "- CREDIT NOTE -"
                    ROW += 1
                    For I = 0 To ARRCREDITNOTE.Count - 1
                        ExcelWrkst.Cells(ROW, 1).VALUE = IIf(ARRCREDITNOTE(I)(0) <> "", "E", "OE")
                        ExcelWrkst.Cells(ROW, 2).VALUE = ARRCREDITNOTE(I)(1)
                        ExcelWrkst.Cells(ROW, 3).VALUE = ARRCREDITNOTE(I)(2)
                        ExcelWrkst.Cells(ROW, 4).VALUE = Transform(ARRCREDITNOTE(I)(3), "99.99").Trim
                        ExcelWrkst.Cells(ROW, 5).VALUE = Transform(ARRCREDITNOTE(I)(4), USERLIMIT).Trim
                        ExcelWrkst.Cells(ROW, 6).VALUE = Transform(ARRCREDITNOTE(I)(5), USERLIMIT).Trim
                        ExcelWrkst.Cells(ROW, 7).VALUE = ARRCREDITNOTE(I)(0)
                        ROW += 1
                    Next
                End If
            Catch

            End Try


            If RdExcel.Checked Then
                Try
                    ' Deleting the old file first means SaveAs never finds an existing file of the
                    ' same name.
                    If My.Computer.FileSystem.FileExists(GST_FilePath) Then My.Computer.FileSystem.DeleteFile(GST_FilePath)
                    ExcelWrkst.SaveAs(GST_FilePath)
                Catch
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                    ' Clearing the path on a failed save makes the existence check below hide the
                    ' result panel.
                    GST_FilePath = ""
                End Try
                Try
                    ' Closing the workbook and quitting the instance created at the start leaves
                    ' no Excel process running after the export.
                    ExcelWrkbk.Close()
                    ExcelApp.Quit()
                Catch

                End Try
            Else
                ' In CSV mode the path shown is the first ticked section's file, in check-box
                ' order, and ChkAll always gives the B2B file. If that section wrote no data line,
                ' its file was deleted, and the result panel stays hidden even when other CSV
                ' files were written.
                If ChkAll.Checked = True Or Chkb2b.Checked Then
                    GST_FilePath = B2BCSFILE
                ElseIf Chkb2cl.Checked Then
                    GST_FilePath = B2CLCSFILE
                ElseIf Chkb2cs.Checked Then
                    GST_FilePath = B2CSCSFILE
                ElseIf Chkcdr.Checked Then
                    GST_FilePath = CDNRCSFILE
                ElseIf Chkcdur.Checked Then
                    GST_FilePath = CDNURCSFILE
                ElseIf Chkexp.Checked Then
                    GST_FilePath = EXPCSFILE
                ElseIf ChkAT.Checked Then
                    GST_FilePath = ATCSFILE
                ElseIf Chkexmp.Checked Then
                    GST_FilePath = EXMPCSFILE
                ElseIf ChkHSN.Checked Then
                    GST_FilePath = HSNCSFILE
                ElseIf ChkDoc.Checked Then
                    GST_FilePath = DOCSCSFILE
                End If

            End If
            ' Success is judged only by whether the chosen output file exists on disk.
            If My.Computer.FileSystem.FileExists(GST_FilePath) Then
                Try
                    MsgBox("File genereated successfully ...", MsgBoxStyle.Information)
                Catch

                End Try
                LblFileNm.Text = GST_FilePath
                ' The label shows today's date in dd/MM/yyyy form, followed by the current short
                ' time.
                LblFileDate.Text = "File exported on " & Format(Now.Date, "dd/MM/yyyy") & " " & Now.ToShortTimeString
                PnlView.Visible = True
            Else
                PnlView.Visible = False
            End If
            If My.Computer.FileSystem.FileExists(ERRORFILE) Then
                ' The path is wrapped in double quotes so that a REPORTPATH containing spaces
                ' still opens in Notepad.
                Shell("notepad " & Chr(34) & ERRORFILE & Chr(34), AppWinStyle.NormalFocus)
            End If
        Catch
            ' Any error not handled inside a section ends the export here. The Excel instance is
            ' quit so that it does not stay running.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Try
                If ExcelApp IsNot Nothing Then ExcelApp.Quit()
            Catch
            End Try
        End Try
    End Sub

End Class
End Namespace
