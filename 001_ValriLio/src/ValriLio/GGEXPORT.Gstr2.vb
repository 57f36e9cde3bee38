' Builds the purchase-side GSTR2 export for the chosen period, either by filling the sheets of a
' blank Excel template or by writing one CSV file per section under REPORTPATH. GSTR2Data runs the
' sections in a fixed order (b2b, b2bur, imps, impg, cdnr, cdnur, at, exempt, itcr, hsn), and each
' runs only when its own check box or ChkAll2 is ticked. Each section reads GPURCH purchases with
' their GGOODDET lines, or rows from GEXPENDITURE, GADVANCE or GITCR, groups the amounts and
' writes rows from row 5 onwards. The row counter i, the reader variables and the shared Summary
' arrays carry state from one section to the next. The Excel summary sheet is filled last from
' those arrays, then the workbook is saved or one CSV path is chosen for the result panel.
Imports Microsoft.Office.Interop
Imports ValriLio.plbs
Namespace ValriLio
Partial Public Class GGEXPORT
    Inherits Form

    ''' <summary>
    ''' Each section has its own Try blocks, so a failure in one section usually only ends that
    ''' section. An exception that escapes them reaches the outer Catch at the end, which shows the
    ''' message and quits any Excel instance that was started.
    ''' </summary>
    Private Sub GSTR2Data()
        ' Declared outside the Try so that the outer Catch can still reach the Excel instance and
        ' quit it when the export fails partway.
        Dim MyXLS As Excel.Application = Nothing
        Try
            ' The period tag used in every output name is the quarter text, the month text or
            ' "Annual", depending on the radio button. Otherwise it is the from and to date texts,
            ' each with its slashes removed, joined by an underscore.
            Dim MonthNo As String = IIf(RdQtr.Checked, CboQrt.Text, IIf(RdMonthly.Checked, CboMonth.Text, IIf(RdAnnaul.Checked, "Annual", DtFrom.Text.Replace("/", "") & "_" & DtTo.Text.Replace("/", ""))))
            ' Excel output path, built from the company GSTIN taken from CompArr and the period
            ' tag. Any file already at this path is deleted just before saving.
            Dim FileNm As String = REPORTPATH & "\GSTR2_" & CompArr(CGSTNO) & "_" & MonthNo & ".xls"
            ' The blank template workbook that is opened and filled in Excel mode. Its sheets are
            ' selected by name in each section.
            Dim PFileName As String = BLANKXLSPATH & "\GSTR2V1.0.xls"
            Dim MyXLSBook As Excel.Workbook = Nothing
            Dim MyXLSSheet As Excel.Worksheet = Nothing
            ' Shared row counter. Every section except cdnr and cdnur resets it to 5, the first
            ' data row, and the CSV sections test it against 5 afterwards to decide whether any
            ' row was written.
            Dim i As Integer = 5
            Dim SupType As String = ""
            Dim Gstin As String = ""
            Dim PState As String = ""
            Dim Cmd As OleDb.OleDbCommand = Nothing
            Dim Dr As OleDb.OleDbDataReader = Nothing
            Dim Cmd1 As OleDb.OleDbCommand = Nothing
            Dim Dr1 As OleDb.OleDbDataReader = Nothing
            ' Working list that is reused by every section with a different entry layout: 12-slot
            ' rate groups for purchases, 20-slot expenditure rows, 8-slot import groups and 4-slot
            ' advance groups. ArrIndex and ArrIndx are separate loop indexes, and both are read
            ' after their loops end.
            Dim B2BArr As New ArrayList, ArrIndex As Integer = 5
            ' Collects the HSN warnings for this run. It is deleted before any section runs and
            ' opened in Notepad at the end if anything was written to it.
            Dim ErrFile As String = REPORTPATH & "\ERR" & MonthNo & "_G2.TXT"
            ' In CSV mode each section writes its own file. The header is written first with
            ' append False, which replaces any earlier file, and every data row is then appended.
            Dim B2BCsv As String = REPORTPATH & "\B2B" & MonthNo & "_G2.CSV"
            Dim B2BUrCsv As String = REPORTPATH & "\B2BUR" & MonthNo & "_G2.CSV"
            Dim CdnrCsv As String = REPORTPATH & "\DBCRR" & MonthNo & "_G2.CSV"
            Dim CdnUrCsv As String = REPORTPATH & "\DBCRUR" & MonthNo & "_G2.CSV"
            Dim ExpCsv As String = REPORTPATH & "\IMPORTS" & MonthNo & "_G2.CSV"
            Dim ImpGCsv As String = REPORTPATH & "\IMPORTG" & MonthNo & "_G2.CSV"
            Dim AtCsv As String = REPORTPATH & "\ATPAID" & MonthNo & "_G2.CSV"
            Dim ExmptCsv As String = REPORTPATH & "\EXEMPT" & MonthNo & "_G2.CSV"
            Dim HSNCsv As String = REPORTPATH & "\HSN" & MonthNo & "_G2.CSV"
            Dim CsvStr As String = ""
            Dim ArrIndx As Integer = 0, ExmptCsvFlag As Boolean = False
            Dim TrnxQry As String = ""
            ' Mask passed to Transform for every amount column. The tax rate instead uses the
            ' "99.99" mask.
            Dim CheckLimit As String = "9999999999.99"
            ' Unlike the other CSV paths, this one is stored in CSVITCR, which is not declared in
            ' this method.
            CSVITCR = REPORTPATH & "\ITCR" & MonthNo & "_G2.CSV"


            ' Every array that the sections add into with += is passed to afill before any section
            ' runs. The totals built below start from whatever state afill leaves in these arrays.
            afill(SummaryB2BArr, 0, 0)
            afill(SummaryB2CLArr, 0, 0)
            afill(SummaryCDNRArr, 0, 0)
            afill(SummaryCDNURArr, 0, 0)
            afill(SummaryExpArr, 0, 0)
            afill(SummaryImpGArr, 0, 0)
            afill(SummaryExmptArr, 0, 0)
            afill(SummaryAdvRecArr, 0, 0)
            afill(SummaryHSNArr, 0, 0)
            afill(CompositionArr, 0, 0)
            afill(NILRateArr, 0, 0)
            afill(NonGSTArr, 0, 0)
            afill(ExmptArr, 0, 0)
            afill(SummaryITCRArr, 0, 0)
            ' In Excel mode a new Excel instance opens the template, which is then taken as the
            ' first workbook of that instance.
            If RdExcel.Checked Then
                MyXLS = New Excel.Application
                MyXLS.Workbooks.Open(PFileName)
                MyXLSBook = MyXLS.Workbooks(1)
                ' Fills the company block on the help sheet (cells B5 to B9) from CompArr. Any
                ' failure here is ignored, and the export continues without these cells.
                Try
                    MyXLSSheet = MyXLSBook.Worksheets("help")
                    MyXLSSheet.Cells(5, 2).VALUE = CompArr(CNAME)
                    MyXLSSheet.Cells(6, 2).VALUE = CompArr(CGSTNO)
                    MyXLSSheet.Cells(7, 2).VALUE = CompArr(CCATEGORY)
                    MyXLSSheet.Cells(8, 2).VALUE = CompArr(CMOBILE)
                    MyXLSSheet.Cells(9, 2).VALUE = CompArr(CEMAIL)
                Catch
                End Try
            End If
            ' Removing the previous error file means that a Notepad window at the end only shows
            ' warnings from this run.
            If My.Computer.FileSystem.FileExists(ErrFile) Then
                My.Computer.FileSystem.DeleteFile(ErrFile)
            End If

            'b
            If (ChkAll2.Checked = True Or Chkb2b2.Checked = True) Then
                ' First b2b pass, over GPURCH purchases. Any exception that escapes the per-row
                ' handling ends this pass silently, and the expenditure pass below still runs.
                Try
                    ' Excel mode writes into the b2b sheet. CSV mode starts the B2B file with its
                    ' header row, overwriting any previous file.
                    i = 5
                    If RdExcel.Checked Then
                        MyXLSSheet = MyXLSBook.Worksheets("b2b")
                    Else
                        My.Computer.FileSystem.WriteAllText(B2BCsv, "GSTIN of Supplier,Invoice Number,Invoice date,Invoice Value,Place Of Supply,Reverse Charge,Invoice Type,Rate,Taxable Value,Integrated Tax Paid,Central Tax Paid,State/UT Tax Paid,Cess Paid,Eligibility For ITC,Availed ITC Integrated Tax,Availed ITC Central Tax,Availed ITC State/UT Tax,Availed ITC Cess" & vbCrLf, False)
                    End If

                    'GSTR2
                    TrnxQry = "ENTFLAG = 1 AND ((EXFORMAT = 'B2B' AND INVCTYPE <> 3 AND INVCTYPE <> 5 AND INVCTYPE <> 6 AND INVCTYPE <> 7) OR INVCTYPE = 4 OR INVCTYPE = 8 OR INVCTYPE = 10) AND CNCLFLG <> 'Y'"

                    ' The count from the same filter sets the progress maximum, so it matches the
                    ' one ShowProgress call made per reader row.
                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GPURCH WHERE " & TrnxQry, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - B2B")
                    ' Reading in DATE, BILL order is what gives the output rows their order. Rows
                    ' are written as they are read.
                    Cmd = New OleDb.OleDbCommand("SELECT * FROM GPURCH WHERE " & TrnxQry & " ORDER BY DATE,BILL", structY.Con)
                    Dr = Cmd.ExecuteReader
                    While Dr.Read()
                        Try
                            ' Rows for which CheckEntry on the purchase date is false are skipped,
                            ' but they still advance the progress bar.
                            If CheckEntry(Dr("date")) Then
                                ' The GSTIN comes from the purchase row itself (CGSTNO) when CLINK
                                ' is positive and CPARTYNM is not blank. Otherwise it is looked up
                                ' in the PARTY table through structC by the PARTY serial. And
                                ' evaluates both sides, so both fields are read either way.
                                If Dr("CLINK") > 0 And Dr("CPARTYNM").ToString.Trim <> "" Then
                                    Gstin = Dr("CGSTNO")
                                Else
                                    Gstin = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & Dr("PARTY"), True)
                                End If

                                PState = GetGState(Dr("PSTATE"))
                                ' Only purchases with a non-blank GSTIN are written here. The
                                ' b2bur section takes the ones left blank.
                                If Gstin.Trim <> "" Then
                                    ' Invoice type shown in the sheet: INVCTYPE 4 gives "Deemed
                                    ' Exp". INVCTYPE 8 gives one of the two SEZ texts, depending
                                    ' on whether EXFORMAT reads exactly "Without Payment". Every
                                    ' other type gives "Regular".
                                    Select Case Dr("INVCTYPE")
                                        Case 4
                                            SupType = "Deemed Exp"
                                        Case 8
                                            SupType = IIf(Dr("EXFORMAT").ToString = "Without Payment", "SEZ Supplies Without Payment", "SEZ Supplies With Payment")
                                        Case Else
                                            SupType = "Regular"
                                    End Select
                                    ' A new list per invoice. Slot 0 holds the rate, 1 taxable
                                    ' value, 2 IGST, 3 CGST, 4 SGST, 5 cess, 6 to 9 the claimed
                                    ' IGST, CGST, SGST and cess, 10 the eligibility label and 11
                                    ' the raw ITCVAL.
                                    B2BArr = New ArrayList
                                    ' Lines that belong to this purchase are those with FLAG =
                                    ' BILL_IN and SLINK equal to the purchase serial.
                                    Cmd1 = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & BILL_IN & " AND SLINK = " & Dr("srno") & " ORDER BY DATE", structY.Con)
                                    Dr1 = Cmd1.ExecuteReader
                                    While Dr1.Read()
                                        Dim Arr(11) As Object
                                        ' Looks for an existing group with the same rate and the
                                        ' same ITCVAL. If the loop ends without Exit For, ArrIndx
                                        ' equals Count, and the next If treats that as "not
                                        ' found". For example, lines at rate 18 with ITCVAL 1, at
                                        ' rate 18 with ITCVAL 1 and at rate 5 with ITCVAL 1 give
                                        ' two groups.
                                        For ArrIndx = 0 To B2BArr.Count - 1
                                            If Dr1("GSTRATE") = B2BArr(ArrIndx)(0) And Dr1("ITCVAL") = B2BArr(ArrIndx)(11) Then
                                                Arr = B2BArr(ArrIndx)
                                                Exit For
                                            End If
                                        Next
                                        ' A new group gets its key fields here and is added to the
                                        ' list. ArrIndx is then pointed at it so that the
                                        ' additions below go into the new entry.
                                        If ArrIndx = B2BArr.Count Then
                                            Arr(0) = Dr1("GSTRATE")
                                            ' ITCVAL 1 gives Inputs, 2 Capital goods, 3 Input
                                            ' services, and any other value Ineligible. The raw
                                            ' value is kept in slot 11 so that later lines can be
                                            ' matched against it.
                                            Arr(10) = IIf(Dr1("ITCVAL") = 1, "Inputs", IIf(Dr1("ITCVAL") = 2, "Capital goods", IIf(Dr1("ITCVAL") = 3, "Input services", "Ineligible")))
                                            Arr(11) = Dr1("ITCVAL")
                                            B2BArr.Add(Arr)
                                            ArrIndx = B2BArr.Count - 1
                                        End If
                                        ' The amount slots of a new group start empty and are
                                        ' built up only by these additions. For example, two
                                        ' matching lines with GROSSWOTAX 100 and 50 leave 150 in
                                        ' slot 1.
                                        B2BArr(ArrIndx)(1) += Dr1("GROSSWOTAX")
                                        B2BArr(ArrIndx)(2) += Dr1("IGST")
                                        B2BArr(ArrIndx)(3) += Dr1("CGST")

                                        B2BArr(ArrIndx)(4) += Dr1("SGST")
                                        B2BArr(ArrIndx)(5) += Dr1("CESS")
                                        B2BArr(ArrIndx)(6) += Dr1("TICLAIM")
                                        B2BArr(ArrIndx)(7) += Dr1("TCCLAIM")
                                        B2BArr(ArrIndx)(8) += Dr1("TSCLAIM")
                                        B2BArr(ArrIndx)(9) += Dr1("TCSCLAIM")
                                    End While
                                    Dr1.Close()
                                    Cmd1.Dispose()

                                    Try
                                        ' Invoice-level totals for the summary sheet: slot 0
                                        ' counts invoices, and slots 1 to 3 take CGST, SGST and
                                        ' IGST from the purchase header. Cess (slot 4) is skipped
                                        ' for INVCTYPE 4. If any addition throws, the rest of this
                                        ' block is skipped, but the invoice's rows are still
                                        ' written.
                                        SummaryB2BArr(0) += 1
                                        SummaryB2BArr(1) += Dr("CGST")
                                        SummaryB2BArr(2) += Dr("SGST")
                                        SummaryB2BArr(3) += Dr("IGST")
                                        If Dr("INVCTYPE") <> 4 Then
                                            SummaryB2BArr(4) += Dr("Cess")
                                            Try
                                            Catch
                                            End Try
                                        End If
                                    Catch
                                    End Try
                                    ' GAddTaxable receives the finished groups and the purchase
                                    ' row after grouping and before writing. Whatever it leaves in
                                    ' the groups is what the rows below write and what slot 5 of
                                    ' the summary adds up.
                                    GAddTaxable(B2BArr, Dr, Nothing)

                                    ' One output row per rate and eligibility group, so the GSTIN,
                                    ' bill, date, value and place of supply repeat on every row of
                                    ' the same invoice.
                                    For ArrIndx = 0 To B2BArr.Count - 1
                                        If RdExcel.Checked Then
                                            MyXLSSheet.Cells(i, 1).VALUE = Gstin
                                            MyXLSSheet.Cells(i, 2).VALUE = Dr("BILL").ToString
                                            MyXLSSheet.Cells(i, 3).VALUE = GetXLDate(Dr("DATE").ToString)
                                            MyXLSSheet.Cells(i, 4).VALUE = Dr("AMOUNT")
                                            MyXLSSheet.Cells(i, 5).VALUE = PState
                                            ' Reverse charge is "Y" only when CATEGORY reads "2".
                                            MyXLSSheet.Cells(i, 6).VALUE = IIf(Dr("CATEGORY").ToString = "2", "Y", "N")
                                            MyXLSSheet.Cells(i, 7).VALUE = SupType
                                            ' Rate columns use the two-digit mask. Amount columns
                                            ' go through CheckLimit and are trimmed before being
                                            ' stored.
                                            MyXLSSheet.Cells(i, 8).VALUE = Transform(B2BArr(ArrIndx)(0), "99.99")
                                            MyXLSSheet.Cells(i, 9).VALUE = Transform(B2BArr(ArrIndx)(1), CheckLimit).Trim
                                            MyXLSSheet.Cells(i, 10).VALUE = Transform(B2BArr(ArrIndx)(2), CheckLimit).Trim
                                            MyXLSSheet.Cells(i, 11).VALUE = Transform(B2BArr(ArrIndx)(3), CheckLimit).Trim
                                            MyXLSSheet.Cells(i, 12).VALUE = Transform(B2BArr(ArrIndx)(4), CheckLimit).Trim
                                            MyXLSSheet.Cells(i, 13).VALUE = Transform(B2BArr(ArrIndx)(5), CheckLimit).Trim
                                            MyXLSSheet.Cells(i, 14).VALUE = B2BArr(ArrIndx)(10)
                                            MyXLSSheet.Cells(i, 15).VALUE = Transform(B2BArr(ArrIndx)(6), CheckLimit).Trim
                                            MyXLSSheet.Cells(i, 16).VALUE = Transform(B2BArr(ArrIndx)(7), CheckLimit).Trim
                                            MyXLSSheet.Cells(i, 17).VALUE = Transform(B2BArr(ArrIndx)(8), CheckLimit).Trim
                                            MyXLSSheet.Cells(i, 18).VALUE = Transform(B2BArr(ArrIndx)(9), CheckLimit).Trim
                                            ' Party name goes in column 19, after the 18 template
                                            ' columns. It is CPARTYNM when the row is linked
                                            ' (CLINK positive and CPARTYNM not blank), otherwise
                                            ' PARTYNM. A failure leaves the cell empty.
                                            Try
                                                MyXLSSheet.Cells(i, 19).VALUE = IIf(Dr("CLINK") > 0 And Dr("CPARTYNM").ToString.Trim <> "", Dr("CPARTYNM").ToString.Trim, Dr("PARTYNM").ToString.Trim)
                                            Catch
                                            End Try
                                        Else
                                            ' CSV fields follow the header order written above,
                                            ' and a party name field is added after the 18 header
                                            ' columns. Apart from the party name, which goes
                                            ' through CsvField, fields are joined with commas and
                                            ' nothing more.
                                            CsvStr = Gstin & ","
                                            CsvStr &= Dr("BILL").ToString & ","
                                            CsvStr &= GetXLDate(Dr("DATE").ToString) & ","
                                            CsvStr &= Transform(Dr("AMOUNT").ToString, "9999999999.99").Trim & ","
                                            CsvStr &= PState & ","
                                            CsvStr &= IIf(Dr("CATEGORY").ToString = "2", "Y", "N") & ","
                                            CsvStr &= SupType & ","
                                            CsvStr &= Transform(B2BArr(ArrIndx)(0), "99.99") & ","
                                            CsvStr &= Transform(B2BArr(ArrIndx)(1), CheckLimit).Trim & ","
                                            CsvStr &= Transform(B2BArr(ArrIndx)(2), CheckLimit).Trim & ","
                                            CsvStr &= Transform(B2BArr(ArrIndx)(3), CheckLimit).Trim & ","
                                            CsvStr &= Transform(B2BArr(ArrIndx)(4), CheckLimit).Trim & ","
                                            CsvStr &= Transform(B2BArr(ArrIndx)(5), CheckLimit).Trim & ","
                                            CsvStr &= B2BArr(ArrIndx)(10) & ","
                                            CsvStr &= Transform(B2BArr(ArrIndx)(6), CheckLimit).Trim & ","
                                            CsvStr &= Transform(B2BArr(ArrIndx)(7), CheckLimit).Trim & ","
                                            CsvStr &= Transform(B2BArr(ArrIndx)(8), CheckLimit).Trim & ","
                                            ' If the last amount or the party name fails, the row
                                            ' is still appended with whatever was built so far.
                                            Try
                                                CsvStr &= Transform(B2BArr(ArrIndx)(9), CheckLimit).Trim & ","
                                                CsvStr &= CsvField(IIf(Dr("CLINK") > 0 And Dr("CPARTYNM").ToString.Trim <> "", Dr("CPARTYNM").ToString.Trim, Dr("PARTYNM").ToString.Trim))
                                            Catch
                                            End Try
                                            ' Appends one line per group. The file is reopened for
                                            ' each row.
                                            My.Computer.FileSystem.WriteAllText(B2BCsv, CsvStr & vbCrLf, True)
                                        End If
                                        i += 1
                                        ' Summary slot 5 sums the taxable value of every written
                                        ' group. Slot 6 adds the invoice amount once per invoice,
                                        ' after the loop.
                                        SummaryB2BArr(5) += B2BArr(ArrIndx)(1)
                                    Next
                                    SummaryB2BArr(6) += Dr("AMOUNT")
                                End If
                            End If
                            ' Called for every row the reader returns, including rows filtered out
                            ' above, so the bar reaches the counted maximum.
                            PrgBar.ShowProgress()
                        Catch
                        End Try
                    End While
                    ' The reader, the command and the progress form are closed before the next
                    ' pass opens its own.
                    Dr.Close()
                    Cmd.Dispose()
                    PrgBar.Close()
                Catch
                End Try
            End If

            ' Second b2b pass over GEXPENDITURE. EXTYPE 1, 2 and 3 are left out because the exempt
            ' section counts them. i is not reset, so these rows continue below the purchase rows
            ' on the same sheet or in the same file.
            If (ChkAll2.Checked = True Or Chkb2b2.Checked = True) Then
            Try

                ' Each expenditure document becomes one 20-slot entry, with no grouping by rate.
                ' Slots 0 to 11 follow the purchase group layout, and slots 12 to 19 hold the
                ' document fields written before the amounts.
                B2BArr = New ArrayList
                Cmd = New OleDb.OleDbCommand("SELECT * FROM GEXPENDITURE WHERE EXTYPE <> 1 AND EXTYPE <> 2 AND EXTYPE <> 3 ORDER BY DOCDATE,DOCNO", structY.Con)
                Dr = Cmd.ExecuteReader
                While Dr.Read()
                    Try
                        ' The same CheckEntry date filter and GSTIN lookup as the purchase pass,
                        ' applied to DOCDATE.
                        If CheckEntry(Dr("DOCDATE")) Then
                            If Dr("CLINK") > 0 And Dr("CPARTYNM").ToString.Trim <> "" Then
                                Gstin = Dr("CGSTNO")
                            Else
                                Gstin = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & Dr("PARTY"), True)
                            End If
                            If Gstin.Trim <> "" Then
                                PState = GetGState(Dr("PSTATE"))
                                ' When the document has no place of supply, the company state from
                                ' CompArr is used instead.
                                If PState.Trim = "" Then PState = GetGState(CompArr(CSTATE))
                                Dim Arr(19) As Object

                                Arr(0) = Dr("GSTRATE")
                                Arr(1) = Dr("AMOUNT")
                                Arr(2) = Dr("IAMT")
                                Arr(3) = Dr("CAMT")
                                Arr(4) = Dr("SAMT")
                                Arr(5) = Dr("CSAMT")
                                ' The claimed ITC columns repeat the tax amounts of the document,
                                ' so each expenditure row shows its full tax as availed.
                                Arr(6) = Dr("IAMT")
                                Arr(7) = Dr("CAMT")
                                Arr(8) = Dr("SAMT")
                                Arr(9) = Dr("CSAMT")
                                Arr(10) = IIf(Dr("ITCVAL") = 1, "Inputs", IIf(Dr("ITCVAL") = 2, "Capital goods", IIf(Dr("ITCVAL") = 3, "Input services", "Ineligible")))
                                Arr(11) = Dr("ITCVAL")
                                Arr(12) = Gstin
                                Arr(13) = Dr("DOCNO").ToString
                                Arr(14) = Dr("DOCDATE").ToString
                                Arr(15) = Dr("TOTAL")
                                Arr(16) = PState
                                Arr(17) = IIf(Dr("CATEGORY").ToString = "2", "Y", "N")
                                Arr(18) = "Regular"
                                ' The party name uses the same linked-or-own rule as the purchase
                                ' rows, inside a Try so that the entry is still added if reading
                                ' it fails.
                                Try
                                    Arr(19) = IIf(Dr("CLINK") > 0 And Dr("CPARTYNM").ToString.Trim <> "", Dr("CPARTYNM").ToString.Trim, Dr("PARTYNM").ToString.Trim)
                                Catch
                                End Try

                                ' Entries are gathered while the reader is open and written only
                                ' after it is disposed.
                                B2BArr.Add(Arr)
                                ' Each document adds one to the invoice count and its CAMT, SAMT,
                                ' IAMT, CSAMT, AMOUNT and TOTAL to summary slots 1 to 6, in the
                                ' order used for purchases.
                                Try
                                    SummaryB2BArr(0) += 1
                                    SummaryB2BArr(1) += Dr("CAMT")
                                    SummaryB2BArr(2) += Dr("SAMT")
                                    SummaryB2BArr(3) += Dr("IAMT")
                                    SummaryB2BArr(4) += Dr("CSAMT")
                                    SummaryB2BArr(5) += Dr("AMOUNT")
                                    SummaryB2BArr(6) += Dr("TOTAL")
                                Catch
                                End Try
                            End If
                        End If
                    Catch
                    End Try
                End While
                ' DisposeCmd receives the command and the reader once the gathering loop ends,
                ' before the rows are written.
                DisposeCmd(Cmd, Dr, Nothing)

                ' Writes each gathered document at the current row, using the same columns as the
                ' purchase rows. The invoice type column is always "Regular" from slot 18, and the
                ' party name comes from slot 19.
                For ArrIndex = 0 To B2BArr.Count - 1
                    If RdExcel.Checked Then
                        MyXLSSheet.Cells(i, 1).VALUE = B2BArr(ArrIndex)(12)
                        MyXLSSheet.Cells(i, 2).VALUE = B2BArr(ArrIndex)(13)
                        MyXLSSheet.Cells(i, 3).VALUE = GetXLDate(B2BArr(ArrIndex)(14))
                        MyXLSSheet.Cells(i, 4).VALUE = B2BArr(ArrIndex)(15)
                        MyXLSSheet.Cells(i, 5).VALUE = B2BArr(ArrIndex)(16)
                        MyXLSSheet.Cells(i, 6).VALUE = B2BArr(ArrIndex)(17)
                        MyXLSSheet.Cells(i, 7).VALUE = B2BArr(ArrIndex)(18)
                        MyXLSSheet.Cells(i, 8).VALUE = Transform(B2BArr(ArrIndex)(0), "99.99")
                        MyXLSSheet.Cells(i, 9).VALUE = Transform(B2BArr(ArrIndex)(1), CheckLimit).Trim
                        MyXLSSheet.Cells(i, 10).VALUE = Transform(B2BArr(ArrIndex)(2), CheckLimit).Trim
                        MyXLSSheet.Cells(i, 11).VALUE = Transform(B2BArr(ArrIndex)(3), CheckLimit).Trim
                        MyXLSSheet.Cells(i, 12).VALUE = Transform(B2BArr(ArrIndex)(4), CheckLimit).Trim
                        MyXLSSheet.Cells(i, 13).VALUE = Transform(B2BArr(ArrIndex)(5), CheckLimit).Trim
                        MyXLSSheet.Cells(i, 14).VALUE = B2BArr(ArrIndex)(10)
                        MyXLSSheet.Cells(i, 15).VALUE = Transform(B2BArr(ArrIndex)(6), CheckLimit).Trim
                        MyXLSSheet.Cells(i, 16).VALUE = Transform(B2BArr(ArrIndex)(7), CheckLimit).Trim
                        MyXLSSheet.Cells(i, 17).VALUE = Transform(B2BArr(ArrIndex)(8), CheckLimit).Trim
                        MyXLSSheet.Cells(i, 18).VALUE = Transform(B2BArr(ArrIndex)(9), CheckLimit).Trim

                        Try
                            MyXLSSheet.Cells(i, 19).VALUE = B2BArr(ArrIndex)(19)
                        Catch
                        End Try
                    Else
                        CsvStr = B2BArr(ArrIndex)(12) & ","
                        CsvStr &= B2BArr(ArrIndex)(13) & ","
                        CsvStr &= GetXLDate(B2BArr(ArrIndex)(14)) & ","
                        CsvStr &= Transform(B2BArr(ArrIndex)(15), CheckLimit).Trim & ","
                        CsvStr &= B2BArr(ArrIndex)(16) & ","
                        CsvStr &= B2BArr(ArrIndex)(17) & ","
                        CsvStr &= B2BArr(ArrIndex)(18) & ","
                        CsvStr &= Transform(B2BArr(ArrIndex)(0), "99.99") & ","
                        CsvStr &= Transform(B2BArr(ArrIndex)(1), CheckLimit).Trim & ","
                        CsvStr &= Transform(B2BArr(ArrIndex)(2), CheckLimit).Trim & ","
                        CsvStr &= Transform(B2BArr(ArrIndex)(3), CheckLimit).Trim & ","
                        CsvStr &= Transform(B2BArr(ArrIndex)(4), CheckLimit).Trim & ","
                        CsvStr &= Transform(B2BArr(ArrIndex)(5), CheckLimit).Trim & ","
                        CsvStr &= B2BArr(ArrIndex)(10) & ","
                        CsvStr &= Transform(B2BArr(ArrIndex)(6), CheckLimit).Trim & ","
                        CsvStr &= Transform(B2BArr(ArrIndex)(7), CheckLimit).Trim & ","
                        CsvStr &= Transform(B2BArr(ArrIndex)(8), CheckLimit).Trim & ","
                        Try
                            CsvStr &= Transform(B2BArr(ArrIndex)(9), CheckLimit).Trim & ","
                            CsvStr &= CsvField(B2BArr(ArrIndex)(19))
                        Catch
                        End Try
                        My.Computer.FileSystem.WriteAllText(B2BCsv, CsvStr & vbCrLf, True)
                    End If
                    i += 1
                Next

            Catch ex As Exception
                ' Unlike the purchase pass, a failure here is reported in a message box. Rows
                ' already written stay in the output.
                MsgBox(Err.Description, vbCritical)
            End Try
                Try
                    ' In file mode a row counter still at 5 after both parts means no row was
                    ' written, so the header-only file is removed. Excel mode leaves the sheet as
                    ' it is.
                    If i = 5 And RdCSV.Checked = True Then
                        My.Computer.FileSystem.DeleteFile(B2BCsv)
                    End If
                Catch
                End Try
            End If

            'b2bur
            If (ChkAll2.Checked = True Or Chkb2bur2.Checked = True) Then
                ' The b2bur section has the same shape as b2b, but it keeps the purchases and
                ' expenditure documents that have no GSTIN, and its totals go to SummaryB2CLArr.
                Try
                    i = 5
                    If RdExcel.Checked Then
                        MyXLSSheet = MyXLSBook.Worksheets("b2bur")
                    Else
                        My.Computer.FileSystem.WriteAllText(B2BUrCsv, "Supplier Name,Invoice Number,Invoice date,Invoice Value,Place Of Supply,Supply Type,Rate,Taxable Value,Integrated Tax Paid,Central Tax Paid,State/UT Tax Paid,Cess Paid,Eligibility For ITC,Availed ITC Integrated Tax,Availed ITC Central Tax,Availed ITC State/UT Tax,Availed ITC Cess" & vbCrLf, False)
                    End If


                    'GSTR2
                    TrnxQry = "ENTFLAG = 1 AND ((EXFORMAT = 'B2BUR' AND INVCTYPE <> 3 AND INVCTYPE <> 5 AND INVCTYPE <> 6 AND INVCTYPE <> 7) OR INVCTYPE = 4 OR INVCTYPE = 8 OR INVCTYPE = 10) AND CNCLFLG <> 'Y'"

                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GPURCH WHERE " & TrnxQry, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - B2BUR")
                    Cmd = New OleDb.OleDbCommand("SELECT * FROM GPURCH WHERE " & TrnxQry & " ORDER BY DATE,BILL", structY.Con)
                    Dr = Cmd.ExecuteReader
                    While Dr.Read()
                        Try
                            If CheckEntry(Dr("date")) Then
                                If Dr("CLINK") > 0 And Dr("CPARTYNM").ToString.Trim <> "" Then
                                    Gstin = Dr("CGSTNO")
                                Else
                                    Gstin = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & Dr("PARTY"), True)
                                End If
                                PState = GetGState(Dr("PSTATE"))

                                ' With no GSTIN, the party name replaces it and is written in the
                                ' first column, whose header is Supplier Name.
                                If Gstin.Trim = "" Then
                                    Gstin = Dr("PARTYNM").ToString.Trim
                                    ' Groups the lines by rate and ITCVAL with the same 12-slot
                                    ' layout and search as the b2b section.
                                    B2BArr = New ArrayList
                                    Cmd1 = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & BILL_IN & " AND SLINK = " & Dr("srno") & " ORDER BY DATE", structY.Con)
                                    Dr1 = Cmd1.ExecuteReader
                                    While Dr1.Read()
                                        Dim Arr(11) As Object
                                        For ArrIndx = 0 To B2BArr.Count - 1
                                            If Dr1("GSTRATE") = B2BArr(ArrIndx)(0) And Dr1("ITCVAL") = B2BArr(ArrIndx)(11) Then
                                                Arr = B2BArr(ArrIndx)
                                                Exit For
                                            End If
                                        Next
                                        If ArrIndx = B2BArr.Count Then
                                            Arr(0) = Dr1("GSTRATE")
                                            Arr(10) = IIf(Dr1("ITCVAL") = 1, "Inputs", IIf(Dr1("ITCVAL") = 2, "Capital goods", IIf(Dr1("ITCVAL") = 3, "Input services", "Ineligible")))
                                            Arr(11) = Dr1("ITCVAL")
                                            B2BArr.Add(Arr)
                                            ArrIndx = B2BArr.Count - 1
                                        End If
                                        B2BArr(ArrIndx)(1) += Dr1("GROSSWOTAX")
                                        B2BArr(ArrIndx)(2) += Dr1("IGST")
                                        B2BArr(ArrIndx)(3) += Dr1("CGST")
                                        B2BArr(ArrIndx)(4) += Dr1("SGST")
                                        B2BArr(ArrIndx)(5) += Dr1("CESS")
                                        B2BArr(ArrIndx)(6) += Dr1("TICLAIM")
                                        B2BArr(ArrIndx)(7) += Dr1("TCCLAIM")
                                        B2BArr(ArrIndx)(8) += Dr1("TSCLAIM")
                                        B2BArr(ArrIndx)(9) += Dr1("TCSCLAIM")
                                    End While
                                    Dr1.Close()
                                    Cmd1.Dispose()

                                    Try
                                        ' Same invoice-level totals as in b2b, written to the
                                        ' b2bur summary array. Cess is skipped for INVCTYPE 4 here
                                        ' as well.
                                        SummaryB2CLArr(0) += 1
                                        SummaryB2CLArr(1) += Dr("CGST")
                                        SummaryB2CLArr(2) += Dr("SGST")
                                        SummaryB2CLArr(3) += Dr("IGST")
                                        If Dr("INVCTYPE") <> 4 Then
                                            SummaryB2CLArr(4) += Dr("Cess")
                                            Try
                                            Catch
                                            End Try
                                        End If
                                    Catch
                                    End Try
                                    ' GAddTaxable is again called after grouping, so the written
                                    ' rows and summary slot 5 reflect whatever it leaves in the
                                    ' groups.
                                    GAddTaxable(B2BArr, Dr, Nothing)

                                    For ArrIndx = 0 To B2BArr.Count - 1
                                        If RdExcel.Checked Then
                                            MyXLSSheet.Cells(i, 1).VALUE = Gstin
                                            MyXLSSheet.Cells(i, 2).VALUE = Dr("BILL").ToString
                                            MyXLSSheet.Cells(i, 3).VALUE = GetXLDate(Dr("DATE").ToString)
                                            MyXLSSheet.Cells(i, 4).VALUE = Dr("AMOUNT")
                                            MyXLSSheet.Cells(i, 5).VALUE = PState
                                            ' The sheet has no reverse-charge or invoice-type
                                            ' column, so BTYPE "2" gives "Inter State", anything
                                            ' else gives "Intra State", and every later column
                                            ' sits one place left of its b2b position.
                                            MyXLSSheet.Cells(i, 6).VALUE = IIf(Dr("BTYPE").ToString = "2", "Inter State", "Intra State")
                                            MyXLSSheet.Cells(i, 7).VALUE = Transform(B2BArr(ArrIndx)(0), "99.99")
                                            MyXLSSheet.Cells(i, 8).VALUE = Transform(B2BArr(ArrIndx)(1), CheckLimit).Trim
                                            MyXLSSheet.Cells(i, 9).VALUE = Transform(B2BArr(ArrIndx)(2), CheckLimit).Trim
                                            MyXLSSheet.Cells(i, 10).VALUE = Transform(B2BArr(ArrIndx)(3), CheckLimit).Trim
                                            MyXLSSheet.Cells(i, 11).VALUE = Transform(B2BArr(ArrIndx)(4), CheckLimit).Trim
                                            MyXLSSheet.Cells(i, 12).VALUE = Transform(B2BArr(ArrIndx)(5), CheckLimit).Trim
                                            MyXLSSheet.Cells(i, 13).VALUE = B2BArr(ArrIndx)(10)
                                            MyXLSSheet.Cells(i, 14).VALUE = Transform(B2BArr(ArrIndx)(6), CheckLimit).Trim
                                            MyXLSSheet.Cells(i, 15).VALUE = Transform(B2BArr(ArrIndx)(7), CheckLimit).Trim
                                            MyXLSSheet.Cells(i, 16).VALUE = Transform(B2BArr(ArrIndx)(8), CheckLimit).Trim
                                            MyXLSSheet.Cells(i, 17).VALUE = Transform(B2BArr(ArrIndx)(9), CheckLimit).Trim
                                            Try
                                                ' Party name goes in column 18 here, one place left
                                                ' of b2b.
                                                MyXLSSheet.Cells(i, 18).VALUE = IIf(Dr("CLINK") > 0 And Dr("CPARTYNM").ToString.Trim <> "", Dr("CPARTYNM").ToString.Trim, Dr("PARTYNM").ToString.Trim)
                                            Catch
                                            End Try
                                        Else
                                            CsvStr = Gstin & ","
                                            CsvStr &= Dr("BILL").ToString & ","
                                            CsvStr &= GetXLDate(Dr("DATE").ToString) & ","
                                            CsvStr &= Transform(Dr("AMOUNT").ToString, "9999999999.99").Trim & ","
                                            CsvStr &= PState & ","
                                            CsvStr &= IIf(Dr("BTYPE").ToString = "2", "Inter State", "Intra State") & ","
                                            CsvStr &= Transform(B2BArr(ArrIndx)(0), "99.99") & ","
                                            CsvStr &= Transform(B2BArr(ArrIndx)(1), CheckLimit).Trim & ","
                                            CsvStr &= Transform(B2BArr(ArrIndx)(2), CheckLimit).Trim & ","
                                            CsvStr &= Transform(B2BArr(ArrIndx)(3), CheckLimit).Trim & ","
                                            CsvStr &= Transform(B2BArr(ArrIndx)(4), CheckLimit).Trim & ","
                                            CsvStr &= Transform(B2BArr(ArrIndx)(5), CheckLimit).Trim & ","
                                            CsvStr &= B2BArr(ArrIndx)(10) & ","
                                            CsvStr &= Transform(B2BArr(ArrIndx)(6), CheckLimit).Trim & ","
                                            CsvStr &= Transform(B2BArr(ArrIndx)(7), CheckLimit).Trim & ","
                                            CsvStr &= Transform(B2BArr(ArrIndx)(8), CheckLimit).Trim & ","
                                            Try
                                                CsvStr &= Transform(B2BArr(ArrIndx)(9), CheckLimit).Trim & ","
                                                CsvStr &= CsvField(IIf(Dr("CLINK") > 0 And Dr("CPARTYNM").ToString.Trim <> "", Dr("CPARTYNM").ToString.Trim, Dr("PARTYNM").ToString.Trim))
                                            Catch
                                            End Try
                                            My.Computer.FileSystem.WriteAllText(B2BUrCsv, CsvStr & vbCrLf, True)
                                        End If
                                        i += 1
                                        SummaryB2CLArr(5) += B2BArr(ArrIndx)(1)
                                    Next
                                    SummaryB2CLArr(6) += Dr("AMOUNT")
                                End If
                            End If
                            PrgBar.ShowProgress()
                        Catch
                        End Try
                    End While
                    Dr.Close()
                    Cmd.Dispose()
                    PrgBar.Close()

                    ' Expenditure pass for documents without a GSTIN. Its own Try reports failures
                    ' in a message box, and the rows already written stay.
                    Try
                        B2BArr = New ArrayList
                        Cmd = New OleDb.OleDbCommand("SELECT * FROM GEXPENDITURE WHERE EXTYPE <> 1 AND EXTYPE <> 2 AND EXTYPE <> 3 ORDER BY DOCDATE,DOCNO", structY.Con)
                        Dr = Cmd.ExecuteReader
                        While Dr.Read()
                            Try
                                If CheckEntry(Dr("DOCDATE")) Then
                                    If Dr("CLINK") > 0 And Dr("CPARTYNM").ToString.Trim <> "" Then
                                        Gstin = Dr("CGSTNO")
                                    Else
                                        Gstin = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & Dr("PARTY"), True)
                                    End If
                                    ' Only documents whose GSTIN lookup is blank are taken, and
                                    ' their party name is used in its place.
                                    If Gstin.Trim = "" Then
                                        Gstin = Dr("PARTYNM").ToString.Trim

                                        PState = GetGState(Dr("PSTATE"))
                                        If PState.Trim = "" Then PState = GetGState(CompArr(CSTATE))
                                        Dim Arr(19) As Object

                                        Arr(0) = Dr("GSTRATE")
                                        Arr(1) = Dr("AMOUNT")
                                        Arr(2) = Dr("IAMT")
                                        Arr(3) = Dr("CAMT")
                                        Arr(4) = Dr("SAMT")
                                        Arr(5) = Dr("CSAMT")
                                        Arr(6) = Dr("IAMT")
                                        Arr(7) = Dr("CAMT")
                                        Arr(8) = Dr("SAMT")
                                        Arr(9) = Dr("CSAMT")
                                        Arr(10) = IIf(Dr("ITCVAL") = 1, "Inputs", IIf(Dr("ITCVAL") = 2, "Capital goods", IIf(Dr("ITCVAL") = 3, "Input services", "Ineligible")))
                                        Arr(11) = Dr("ITCVAL")
                                        Arr(12) = Gstin
                                        Arr(13) = Dr("DOCNO").ToString
                                        Arr(14) = Dr("DOCDATE").ToString
                                        Arr(15) = Dr("TOTAL")
                                        Arr(16) = PState
                                        ' The entry layout differs from the b2b expenditure entry:
                                        ' slot 17 holds the supply type and slot 18 the party
                                        ' name. There is no "Regular" slot. The party name is read
                                        ' outside a Try, so a failure there drops the whole
                                        ' document through the row Catch.
                                        Arr(17) = IIf(Dr("BTYPE").ToString = "2", "Inter State", "Intra State")
                                        Arr(18) = IIf(Dr("CLINK") > 0 And Dr("CPARTYNM").ToString.Trim <> "", Dr("CPARTYNM").ToString.Trim, Dr("PARTYNM").ToString.Trim)
                                        B2BArr.Add(Arr)
                                        Try
                                            SummaryB2CLArr(0) += 1
                                            SummaryB2CLArr(1) += Dr("CAMT")
                                            SummaryB2CLArr(2) += Dr("SAMT")
                                            SummaryB2CLArr(3) += Dr("IAMT")
                                            SummaryB2CLArr(4) += Dr("CSAMT")
                                            SummaryB2CLArr(5) += Dr("AMOUNT")
                                            SummaryB2CLArr(6) += Dr("TOTAL")
                                        Catch
                                        End Try
                                    End If
                                End If
                            Catch
                            End Try
                        End While
                        DisposeCmd(Cmd, Dr, Nothing)
                        ' Rows are written at the running row after the purchase rows, with the
                        ' same column layout as the b2bur purchase rows.
                        For ArrIndex = 0 To B2BArr.Count - 1
                            If RdExcel.Checked Then
                                MyXLSSheet.Cells(i, 1).VALUE = B2BArr(ArrIndex)(12)
                                MyXLSSheet.Cells(i, 2).VALUE = B2BArr(ArrIndex)(13)
                                MyXLSSheet.Cells(i, 3).VALUE = GetXLDate(B2BArr(ArrIndex)(14))
                                MyXLSSheet.Cells(i, 4).VALUE = B2BArr(ArrIndex)(15)
                                MyXLSSheet.Cells(i, 5).VALUE = B2BArr(ArrIndex)(16)
                                MyXLSSheet.Cells(i, 6).VALUE = B2BArr(ArrIndex)(17)
                                MyXLSSheet.Cells(i, 7).VALUE = Transform(B2BArr(ArrIndex)(0), "99.99")
                                MyXLSSheet.Cells(i, 8).VALUE = Transform(B2BArr(ArrIndex)(1), CheckLimit).Trim
                                MyXLSSheet.Cells(i, 9).VALUE = Transform(B2BArr(ArrIndex)(2), CheckLimit).Trim
                                MyXLSSheet.Cells(i, 10).VALUE = Transform(B2BArr(ArrIndex)(3), CheckLimit).Trim
                                MyXLSSheet.Cells(i, 11).VALUE = Transform(B2BArr(ArrIndex)(4), CheckLimit).Trim
                                MyXLSSheet.Cells(i, 12).VALUE = Transform(B2BArr(ArrIndex)(5), CheckLimit).Trim
                                MyXLSSheet.Cells(i, 13).VALUE = B2BArr(ArrIndex)(10)
                                MyXLSSheet.Cells(i, 14).VALUE = Transform(B2BArr(ArrIndex)(6), CheckLimit).Trim
                                MyXLSSheet.Cells(i, 15).VALUE = Transform(B2BArr(ArrIndex)(7), CheckLimit).Trim
                                MyXLSSheet.Cells(i, 16).VALUE = Transform(B2BArr(ArrIndex)(8), CheckLimit).Trim
                                MyXLSSheet.Cells(i, 17).VALUE = Transform(B2BArr(ArrIndex)(9), CheckLimit).Trim
                                MyXLSSheet.Cells(i, 18).VALUE = B2BArr(ArrIndex)(18)
                            Else
                                CsvStr = B2BArr(ArrIndex)(12) & ","
                                CsvStr &= B2BArr(ArrIndex)(13) & ","
                                CsvStr &= GetXLDate(B2BArr(ArrIndex)(14)) & ","
                                CsvStr &= Transform(B2BArr(ArrIndex)(15), CheckLimit).Trim & ","
                                CsvStr &= B2BArr(ArrIndex)(16) & ","
                                CsvStr &= B2BArr(ArrIndex)(17) & ","
                                CsvStr &= Transform(B2BArr(ArrIndex)(0), "99.99") & ","
                                CsvStr &= Transform(B2BArr(ArrIndex)(1), CheckLimit).Trim & ","
                                CsvStr &= Transform(B2BArr(ArrIndex)(2), CheckLimit).Trim & ","
                                CsvStr &= Transform(B2BArr(ArrIndex)(3), CheckLimit).Trim & ","
                                CsvStr &= Transform(B2BArr(ArrIndex)(4), CheckLimit).Trim & ","
                                CsvStr &= Transform(B2BArr(ArrIndex)(5), CheckLimit).Trim & ","
                                CsvStr &= B2BArr(ArrIndex)(10) & ","
                                CsvStr &= Transform(B2BArr(ArrIndex)(6), CheckLimit).Trim & ","
                                CsvStr &= Transform(B2BArr(ArrIndex)(7), CheckLimit).Trim & ","
                                CsvStr &= Transform(B2BArr(ArrIndex)(8), CheckLimit).Trim & ","
                                Try
                                    CsvStr &= Transform(B2BArr(ArrIndex)(9), CheckLimit).Trim & ","
                                    CsvStr &= CsvField(B2BArr(ArrIndex)(18))
                                Catch
                                End Try
                                My.Computer.FileSystem.WriteAllText(B2BUrCsv, CsvStr & vbCrLf, True)
                            End If
                            i += 1
                        Next
                    Catch ex As Exception
                        MsgBox(Err.Description, vbCritical)
                    End Try

                    Try
                        ' The file is removed only when no row was written in either pass, because
                        ' i is reset only once, at the start of the section.
                        If i = 5 And RdCSV.Checked = True Then
                            My.Computer.FileSystem.DeleteFile(B2BUrCsv)
                        End If
                    Catch
                    End Try
                Catch
                End Try
            End If

            'Imps
            If (ChkAll2.Checked = True Or ChkImps2.Checked = True) Then
                ' Import-of-services section. It reads purchases with INVCTYPE 3 and keeps only
                ' detail lines whose ITCVAL is 3 or 4 and whose goods GTYPE lookup returns 1.
                Try

                    i = 5
                    If RdExcel.Checked Then
                        MyXLSSheet = MyXLSBook.Worksheets("imps")
                    Else
                        My.Computer.FileSystem.WriteAllText(ExpCsv, "Invoice Number of Reg Recipient,Invoice Date,Invoice Value,Place Of Supply,Rate,Taxable Value,Integrated Tax Paid,Cess Paid,Eligibility For ITC,Availed ITC Integrated Tax,Availed ITC Cess" & vbCrLf, False)
                    End If

                    TrnxQry = "ENTFLAG = 1 AND INVCTYPE = 3 AND CNCLFLG <> 'Y'"

                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GPURCH WHERE " & TrnxQry, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - IMPS")
                    Cmd = New OleDb.OleDbCommand("SELECT * FROM GPURCH WHERE " & TrnxQry & " ORDER BY DATE,BILL", structY.Con)
                    Dr = Cmd.ExecuteReader
                    While Dr.Read()
                        Try
                            If CheckEntry(Dr("date")) Then
                                PState = GetGState(Dr("PSTATE"))
                                B2BArr = New ArrayList
                                ' The ITCVAL filter is part of the SQL, so lines with ITCVAL 1 or
                                ' 2 never reach this section. The impg section reads them instead.
                                Cmd1 = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & BILL_IN & " AND SLINK = " & Dr("srno") & " AND (ITCVAL = 3 OR ITCVAL = 4) ORDER BY DATE", structY.Con)
                                Dr1 = Cmd1.ExecuteReader
                                While Dr1.Read()
                                    ' One GGOODS lookup through structC for each detail line.
                                    ' Lines whose GTYPE is not 1 are skipped here, and the impg
                                    ' section picks up those with GTYPE 0.
                                    If GetValue(structC.Con, "SELECT GTYPE FROM GGOODS WHERE SRNO = " & Dr1("GOODS"), True) = 1 Then
                                        ' Import groups have 8 slots: 0 rate, 1 taxable value, 2
                                        ' IGST, 3 cess, 4 claimed IGST, 5 claimed cess, 6 label, 7
                                        ' raw ITCVAL. Lookup and creation work as in b2b.
                                        Dim Arr(7) As Object
                                        For ArrIndx = 0 To B2BArr.Count - 1
                                            If Dr1("GSTRATE") = B2BArr(ArrIndx)(0) And Dr1("ITCVAL") = B2BArr(ArrIndx)(7) Then
                                                Arr = B2BArr(ArrIndx)
                                                Exit For
                                            End If
                                        Next
                                        If ArrIndx = B2BArr.Count Then
                                            Arr(0) = Dr1("GSTRATE")
                                            ' Only ITCVAL 3 or 4 can reach this point, so the
                                            ' label is "Input services" for 3 and "Ineligible" for
                                            ' 4.
                                            Arr(6) = IIf(Dr1("ITCVAL") = 3, "Input services", "Ineligible")
                                            Arr(7) = Dr1("ITCVAL")
                                            B2BArr.Add(Arr)
                                            ArrIndx = B2BArr.Count - 1
                                        End If
                                        B2BArr(ArrIndx)(1) += Dr1("GROSSWOTAX")
                                        B2BArr(ArrIndx)(2) += Dr1("IGST")
                                        B2BArr(ArrIndx)(3) += Dr1("CESS")
                                        B2BArr(ArrIndx)(4) += Dr1("TICLAIM")
                                        B2BArr(ArrIndx)(5) += Dr1("TCSCLAIM")
                                    End If
                                End While
                                Dr1.Close()
                                Cmd1.Dispose()
                                GAddTaxable(B2BArr, Dr, Nothing)
                                For ArrIndx = 0 To B2BArr.Count - 1
                                    If RdExcel.Checked Then
                                        ' The sheet has no GSTIN column, so the bill number comes
                                        ' first. The party name ends up in column 12.
                                        MyXLSSheet.Cells(i, 1).VALUE = Dr("BILL").ToString
                                        MyXLSSheet.Cells(i, 2).VALUE = GetXLDate(Dr("DATE").ToString)
                                        MyXLSSheet.Cells(i, 3).VALUE = Dr("AMOUNT")
                                        MyXLSSheet.Cells(i, 4).VALUE = PState
                                        MyXLSSheet.Cells(i, 5).VALUE = Transform(B2BArr(ArrIndx)(0), "99.99")
                                        MyXLSSheet.Cells(i, 6).VALUE = Transform(B2BArr(ArrIndx)(1), CheckLimit).Trim
                                        MyXLSSheet.Cells(i, 7).VALUE = Transform(B2BArr(ArrIndx)(2), CheckLimit).Trim
                                        MyXLSSheet.Cells(i, 8).VALUE = Transform(B2BArr(ArrIndx)(3), CheckLimit).Trim
                                        MyXLSSheet.Cells(i, 9).VALUE = B2BArr(ArrIndx)(6)
                                        MyXLSSheet.Cells(i, 10).VALUE = Transform(B2BArr(ArrIndx)(4), CheckLimit).Trim
                                        MyXLSSheet.Cells(i, 11).VALUE = Transform(B2BArr(ArrIndx)(5), CheckLimit).Trim
                                        MyXLSSheet.Cells(i, 12).VALUE = IIf(Dr("CLINK") > 0 And Dr("CPARTYNM").ToString.Trim <> "", Dr("CPARTYNM").ToString.Trim, Dr("PARTYNM").ToString.Trim)
                                    Else
                                        CsvStr = Dr("BILL").ToString & ","
                                        CsvStr &= GetXLDate(Dr("DATE").ToString) & ","
                                        CsvStr &= Transform(Dr("AMOUNT"), "9999999999.99").Trim & ","
                                        CsvStr &= PState & ","
                                        CsvStr &= Transform(B2BArr(ArrIndx)(0), "99.99") & ","
                                        CsvStr &= Transform(B2BArr(ArrIndx)(1), CheckLimit).Trim & ","
                                        CsvStr &= Transform(B2BArr(ArrIndx)(2), CheckLimit).Trim & ","
                                        CsvStr &= Transform(B2BArr(ArrIndx)(3), CheckLimit).Trim & ","
                                        CsvStr &= B2BArr(ArrIndx)(6) & ","
                                        CsvStr &= Transform(B2BArr(ArrIndx)(4), CheckLimit).Trim & ","
                                        CsvStr &= Transform(B2BArr(ArrIndx)(5), CheckLimit).Trim & ","
                                        CsvStr &= CsvField(IIf(Dr("CLINK") > 0 And Dr("CPARTYNM").ToString.Trim <> "", Dr("CPARTYNM").ToString.Trim, Dr("PARTYNM").ToString.Trim))

                                        My.Computer.FileSystem.WriteAllText(ExpCsv, CsvStr & vbCrLf, True)
                                    End If
                                    i += 1
                                    ' Unlike b2b, slot 0 here counts written rows, not invoices.
                                    ' Slots 1 and 4 take IGST and cess, and slots 2 and 3 are left
                                    ' as they were. Slot 5 adds the taxable value per row, and
                                    ' slot 6 the invoice amount once per invoice.
                                    Try
                                        SummaryExpArr(0) += 1
                                        SummaryExpArr(1) += B2BArr(ArrIndx)(2)
                                        SummaryExpArr(4) += B2BArr(ArrIndx)(3)
                                    Catch
                                    End Try
                                    SummaryExpArr(5) += B2BArr(ArrIndx)(1)
                                Next
                                SummaryExpArr(6) += Dr("AMOUNT")
                            End If
                            PrgBar.ShowProgress()
                        Catch
                        End Try
                    End While
                    Dr.Close()
                    Cmd.Dispose()
                    PrgBar.Close()

                    Try
                        If i = 5 And RdCSV.Checked = True Then
                            My.Computer.FileSystem.DeleteFile(ExpCsv)
                        End If
                    Catch
                    End Try

                Catch
                End Try
            End If

            'Impg
            If (ChkAll2.Checked = True Or ChkImpg2.Checked = True) Then
                ' Import-of-goods section. It reads the same INVCTYPE 3 purchases as imps but
                ' keeps the lines with ITCVAL 1, 2 or 4 and GTYPE 0. Each import purchase is
                ' therefore split between the two sections by line.
                Try

                    i = 5

                    If RdExcel.Checked Then
                        MyXLSSheet = MyXLSBook.Worksheets("impg")
                    Else
                        My.Computer.FileSystem.WriteAllText(ImpGCsv, "Port Code,Bill Of Entry Number,Bill Of Entry Date,Bill Of Entry Value,Document type,GSTIN Of SEZ Supplier,Rate,Taxable Value,Integrated Tax Paid,Cess Paid,Eligibility For ITC,Availed ITC Integrated Tax,Availed ITC Cess" & vbCrLf, False)
                    End If

                    TrnxQry = "ENTFLAG = 1 AND INVCTYPE = 3 AND CNCLFLG <> 'Y'"

                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GPURCH WHERE " & TrnxQry, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - IMPG")
                    Cmd = New OleDb.OleDbCommand("SELECT * FROM GPURCH WHERE " & TrnxQry & " ORDER BY DATE,BILL", structY.Con)
                    Dr = Cmd.ExecuteReader
                    While Dr.Read()
                        Try
                            If CheckEntry(Dr("date")) Then
                                ' Fixed document type "Imports" for every row in this section.
                                SupType = "Imports"
                                If Dr("CLINK") > 0 And Dr("CPARTYNM").ToString.Trim <> "" Then
                                    ' The GSTIN, from the row or from the PARTY lookup, is written
                                    ' in the "GSTIN Of SEZ Supplier" column. It may be blank,
                                    ' because this section does not filter on it.
                                    Gstin = Dr("CGSTNO")
                                Else
                                    Gstin = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & Dr("PARTY"), True)
                                End If
                                PState = GetGState(Dr("PSTATE"))
                                B2BArr = New ArrayList
                                Cmd1 = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & BILL_IN & " AND SLINK = " & Dr("srno") & " AND (ITCVAL = 1 OR ITCVAL = 2 OR ITCVAL = 4) ORDER BY DATE", structY.Con)
                                Dr1 = Cmd1.ExecuteReader
                                While Dr1.Read()
                                    If GetValue(structC.Con, "SELECT GTYPE FROM GGOODS WHERE SRNO = " & Dr1("GOODS"), True) = 0 Then
                                        Dim Arr(7) As Object
                                        For ArrIndx = 0 To B2BArr.Count - 1
                                            If Dr1("GSTRATE") = B2BArr(ArrIndx)(0) And Dr1("ITCVAL") = B2BArr(ArrIndx)(7) Then
                                                Arr = B2BArr(ArrIndx)
                                                Exit For
                                            End If
                                        Next
                                        If ArrIndx = B2BArr.Count Then
                                            Arr(0) = Dr1("GSTRATE")
                                            ' Only ITCVAL 1, 2 or 4 reach this point. They map to
                                            ' Inputs, Capital goods and Ineligible.
                                            Arr(6) = IIf(Dr1("ITCVAL") = 1, "Inputs", IIf(Dr1("ITCVAL") = 2, "Capital goods", "Ineligible"))
                                            Arr(7) = Dr1("ITCVAL")
                                            B2BArr.Add(Arr)
                                            ArrIndx = B2BArr.Count - 1
                                        End If
                                        B2BArr(ArrIndx)(1) += Dr1("GROSSWOTAX")
                                        B2BArr(ArrIndx)(2) += Dr1("IGST")
                                        B2BArr(ArrIndx)(3) += Dr1("CESS")
                                        B2BArr(ArrIndx)(4) += Dr1("TICLAIM")
                                        B2BArr(ArrIndx)(5) += Dr1("TCSCLAIM")
                                    End If
                                End While
                                Dr1.Close()
                                Cmd1.Dispose()
                                GAddTaxable(B2BArr, Dr, Nothing)
                                For ArrIndx = 0 To B2BArr.Count - 1
                                    If RdExcel.Checked Then
                                        ' The purchase PORTNO is used as the port code, and the
                                        ' bill number and date are used as the bill of entry
                                        ' number and date.
                                        MyXLSSheet.Cells(i, 1).VALUE = Dr("PORTNO").ToString.Trim
                                        MyXLSSheet.Cells(i, 2).VALUE = Dr("BILL").ToString
                                        MyXLSSheet.Cells(i, 3).VALUE = GetXLDate(Dr("DATE").ToString)
                                        MyXLSSheet.Cells(i, 4).VALUE = Dr("AMOUNT")
                                        MyXLSSheet.Cells(i, 5).VALUE = SupType
                                        MyXLSSheet.Cells(i, 6).VALUE = Gstin
                                        MyXLSSheet.Cells(i, 7).VALUE = Transform(B2BArr(ArrIndx)(0), "99.99")
                                        MyXLSSheet.Cells(i, 8).VALUE = Transform(B2BArr(ArrIndx)(1), CheckLimit).Trim
                                        MyXLSSheet.Cells(i, 9).VALUE = Transform(B2BArr(ArrIndx)(2), CheckLimit).Trim
                                        MyXLSSheet.Cells(i, 10).VALUE = Transform(B2BArr(ArrIndx)(3), CheckLimit).Trim
                                        MyXLSSheet.Cells(i, 11).VALUE = B2BArr(ArrIndx)(6)
                                        MyXLSSheet.Cells(i, 12).VALUE = Transform(B2BArr(ArrIndx)(4), CheckLimit).Trim
                                        MyXLSSheet.Cells(i, 13).VALUE = Transform(B2BArr(ArrIndx)(5), CheckLimit).Trim
                                        MyXLSSheet.Cells(i, 14).VALUE = IIf(Dr("CLINK") > 0 And Dr("CPARTYNM").ToString.Trim <> "", Dr("CPARTYNM").ToString.Trim, Dr("PARTYNM").ToString.Trim)

                                    Else
                                        CsvStr = Dr("PORTNO").ToString.Trim & ","
                                        CsvStr &= Dr("BILL").ToString & ","
                                        CsvStr &= GetXLDate(Dr("DATE").ToString) & ","
                                        CsvStr &= Transform(Dr("AMOUNT"), "9999999999.99").Trim & ","
                                        CsvStr &= SupType & ","
                                        CsvStr &= Gstin & ","
                                        CsvStr &= Transform(B2BArr(ArrIndx)(0), "99.99") & ","
                                        CsvStr &= Transform(B2BArr(ArrIndx)(1), CheckLimit).Trim & ","
                                        CsvStr &= Transform(B2BArr(ArrIndx)(2), CheckLimit).Trim & ","
                                        CsvStr &= Transform(B2BArr(ArrIndx)(3), CheckLimit).Trim & ","
                                        CsvStr &= B2BArr(ArrIndx)(6) & ","
                                        CsvStr &= Transform(B2BArr(ArrIndx)(4), CheckLimit).Trim & ","
                                        CsvStr &= Transform(B2BArr(ArrIndx)(5), CheckLimit).Trim & ","
                                        CsvStr &= CsvField(IIf(Dr("CLINK") > 0 And Dr("CPARTYNM").ToString.Trim <> "", Dr("CPARTYNM").ToString.Trim, Dr("PARTYNM").ToString.Trim))
                                        My.Computer.FileSystem.WriteAllText(ImpGCsv, CsvStr & vbCrLf, True)
                                    End If

                                    i += 1
                                    Try
                                        ' Same per-row counting as imps, written to
                                        ' SummaryImpGArr: row count, IGST, cess, taxable value,
                                        ' and the invoice amount once per invoice.
                                        SummaryImpGArr(0) += 1
                                        SummaryImpGArr(1) += B2BArr(ArrIndx)(2)
                                        SummaryImpGArr(4) += B2BArr(ArrIndx)(3)
                                    Catch
                                    End Try
                                    SummaryImpGArr(5) += B2BArr(ArrIndx)(1)
                                Next
                                SummaryImpGArr(6) += Dr("AMOUNT")
                            End If
                            PrgBar.ShowProgress()
                        Catch
                        End Try
                    End While
                    Dr.Close()
                    Cmd.Dispose()
                    PrgBar.Close()

                    Try
                        If i = 5 And RdCSV.Checked = True Then
                            My.Computer.FileSystem.DeleteFile(ImpGCsv)
                        End If
                    Catch
                    End Try

                Catch
                End Try
            End If

            'Cdnr
            If (ChkAll2.Checked = True Or Chkcdr2.Checked = True) Then
                ' This section has no local Try, so an exception from FillDbCrNote2 goes to the
                ' method's outer Catch and ends the whole export. The header row is written here,
                ' before the rows that FillDbCrNote2 adds.
                If RdExcel.Checked Then
                    MyXLSSheet = MyXLSBook.Worksheets("cdnr")
                Else
                    My.Computer.FileSystem.WriteAllText(CdnrCsv, "GSTIN of Supplier,Note/Refund Voucher Number,Note/Refund Voucher date,Invoice/Advance Payment Voucher Number,Invoice/Advance Payment Voucher date,Pre GST,Document Type,Reason For Issuing document,Supply Type,Note/Refund Voucher Value,Rate,Taxable Value,Integrated Tax Paid,Central Tax Paid,State/UT Tax Paid,Cess Paid,Eligibility For ITC,Availed ITC Integrated Tax,Availed ITC Central Tax,Availed ITC State/UT Tax,Availed ITC Cess" & vbCrLf, False)
                End If
                ' The first call starts at row 5 with "D". Its return value is the starting row of
                ' the second call with "C", so both sets share one sheet or file. The True flag
                ' selects the registered variant, and the same summary array gets totals from both
                ' calls.
                i = FillDbCrNote2(MyXLSSheet, "D", CdnrCsv, True, 5, ErrFile, SummaryCDNRArr)
                FillDbCrNote2(MyXLSSheet, "C", CdnrCsv, True, i, ErrFile, SummaryCDNRArr)
            End If

            'Cdnur
            If (ChkAll2.Checked = True Or Chkcdur2.Checked = True) Then
                If RdExcel.Checked Then
                    MyXLSSheet = MyXLSBook.Worksheets("cdnur")
                Else
                    My.Computer.FileSystem.WriteAllText(CdnUrCsv, "Note/Voucher Number,Note/Voucher date,Invoice/Advance Payment Voucher number,Invoice/Advance Payment Voucher date,Pre GST,Document Type,Reason For Issuing document,Supply Type,Note/Voucher Value,Rate,Taxable Value,Integrated Tax Paid,Central Tax Paid,State/UT Tax Paid,Cess Paid,Eligibility For ITC,Availed ITC Integrated Tax,Availed ITC Central Tax,Availed ITC State/UT Tax,Availed ITC Cess" & vbCrLf, False)
                End If
                ' Same two-call pattern for cdnur, with the False flag, its own CSV path and
                ' SummaryCDNURArr.
                i = FillDbCrNote2(MyXLSSheet, "D", CdnUrCsv, False, 5, ErrFile, SummaryCDNURArr)
                FillDbCrNote2(MyXLSSheet, "C", CdnUrCsv, False, i, ErrFile, SummaryCDNURArr)
            End If

            'At
            If (ChkAll2.Checked = True Or ChkAT2.Checked = True) Then
                ' Advance-paid section. GADVANCE rows with ENTFLAG equal to
                ' GAdvance.ENTADVANCE_PAID are grouped by place of supply and rate.
                Try

                    i = 5

                    If RdExcel.Checked Then
                        MyXLSSheet = MyXLSBook.Worksheets("at")
                    Else
                        My.Computer.FileSystem.WriteAllText(AtCsv, "Place Of Supply,Rate,Gross Advance Paid,Cess Amount" & vbCrLf, False)
                    End If
                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GADVANCE WHERE ENTFLAG = " & GAdvance.ENTADVANCE_PAID, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - AT")
                    ' Advance groups have 4 slots: 0 rate, 1 summed AMOUNT, 2 summed CSAMT, 3
                    ' place of supply.
                    B2BArr = New ArrayList
                    Cmd = New OleDb.OleDbCommand("SELECT * FROM GADVANCE WHERE ENTFLAG = " & GAdvance.ENTADVANCE_PAID & " ORDER BY DOCDATE,DOCNO", structY.Con)
                    Dr = Cmd.ExecuteReader
                    While Dr.Read()
                        Try
                            If CheckEntry(Dr("DOCDATE")) Then
                                Dim Arr(3) As Object
                                ' The place of supply is computed first from the party's STATE,
                                ' looked up through structC and converted by GetGState, so that
                                ' the search can match on it.
                                Arr(3) = GetGState(GetValue(structC.Con, "SELECT STATE FROM PARTY WHERE SRNO = " & Dr("Party"), True))

                                For ArrIndex = 0 To B2BArr.Count - 1
                                    ' A group matches when both the place and GSTRATE agree. When
                                    ' the loop finds nothing, ArrIndex equals Count, and the new
                                    ' array is added with its rate.
                                    If Arr(3) = B2BArr(ArrIndex)(3) And Dr("GSTRATE") = B2BArr(ArrIndex)(0) Then
                                        Arr = B2BArr(ArrIndex)
                                        Exit For
                                    End If
                                Next
                                If ArrIndex = B2BArr.Count Then
                                    Arr(0) = Dr("GSTRATE")
                                    B2BArr.Add(Arr)
                                    ArrIndex = B2BArr.Count - 1
                                End If

                                B2BArr(ArrIndex)(1) += Dr("AMOUNT")
                                B2BArr(ArrIndex)(2) += Dr("CSAMT")
                                Try
                                    ' These totals are added per advance row. Summary slot 0 is
                                    ' filled later, from the number of distinct places.
                                    SummaryAdvRecArr(1) += Dr("CAMT")
                                    SummaryAdvRecArr(2) += Dr("SAMT")
                                    SummaryAdvRecArr(3) += Dr("IAMT")
                                    SummaryAdvRecArr(4) += Dr("CSAMT")
                                    SummaryAdvRecArr(5) += Dr("AMOUNT")
                                    SummaryAdvRecArr(6) += Dr("TOTAL")
                                Catch
                                End Try
                            End If
                            PrgBar.ShowProgress()
                        Catch
                        End Try
                    End While
                    Dr.Close()
                    Cmd.Dispose()

                    ' Summary slot 0 counts distinct places of supply, not groups. For example,
                    ' one state at rates 5 and 18 plus a second state at rate 18 gives three rows
                    ' but a count of 2.
                    Dim PlCodeArr As New ArrayList
                    For ArrIndex = 0 To B2BArr.Count - 1
                        If PlCodeArr.IndexOf(B2BArr(ArrIndex)(3)) = -1 Then
                            SummaryAdvRecArr(0) += 1
                            PlCodeArr.Add(B2BArr(ArrIndex)(3))
                        End If
                        ' Excel receives the raw grouped values. CSV formats the rate with the
                        ' two-digit mask and the amounts with CheckLimit.
                        If RdExcel.Checked Then
                            MyXLSSheet.Cells(i, 1).VALUE = B2BArr(ArrIndex)(3)
                            MyXLSSheet.Cells(i, 2).VALUE = B2BArr(ArrIndex)(0)
                            MyXLSSheet.Cells(i, 3).VALUE = B2BArr(ArrIndex)(1)
                            MyXLSSheet.Cells(i, 4).VALUE = B2BArr(ArrIndex)(2)
                        Else
                            CsvStr = B2BArr(ArrIndex)(3) & ","
                            CsvStr &= Transform(B2BArr(ArrIndex)(0), "99.99").Trim & ","
                            CsvStr &= Transform(B2BArr(ArrIndex)(1), CheckLimit).Trim & ","
                            CsvStr &= Transform(B2BArr(ArrIndex)(2), CheckLimit).Trim
                            My.Computer.FileSystem.WriteAllText(AtCsv, CsvStr & vbCrLf, True)
                        End If

                        i += 1
                    Next
                    PrgBar.Close()

                    Try
                        If i = 5 And RdCSV.Checked = True Then
                            My.Computer.FileSystem.DeleteFile(AtCsv)
                        End If
                    Catch
                    End Try

                Catch
                End Try
            End If

            'Exempt
            If (ChkAll2.Checked = True Or Chkexmp2.Checked = True) Then
                ' Exempt section. It adds up amounts in four buckets (composition, nil rated,
                ' non-GST, exempt). In each bucket array, slot 1 holds inter-state amounts, slot 2
                ' intra-state amounts, and slot 0 the count.
                Try

                    i = 5

                    If RdExcel.Checked Then
                        MyXLSSheet = MyXLSBook.Worksheets("exemp")
                    Else
                        My.Computer.FileSystem.WriteAllText(ExmptCsv, "Description,Composition taxable person,Nil Rated Supplies,Exempted (other than nil rated/non GST supply ),Non-GST supplies" & vbCrLf, False)
                    End If
                    ' The progress maximum counts only the purchases, but the expenditure pass
                    ' below also calls ShowProgress.
                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GPURCH WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y'", True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - EXEMPT")

                    Cmd = New OleDb.OleDbCommand("SELECT * FROM GPURCH WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y' ORDER BY DATE,BILL", structY.Con)

                    Dr = Cmd.ExecuteReader
                    While Dr.Read()
                        Try
                            If CheckEntry(Dr("date")) Then
                                Try
                                    ' BTYPE 2 goes to slot 1, anything else to slot 2. A party
                                    ' whose GREGID lookup returns 4 goes to CompositionArr before
                                    ' INVCTYPE is checked. Otherwise INVCTYPE 5, 6 and 2 select
                                    ' nil, non-GST and exempt, and every other type is not
                                    ' counted. For example, an intra-state INVCTYPE 5 purchase of
                                    ' 1000 from another party adds 1000 to NILRateArr(2).
                                    If Dr("BTYPE") = 2 Then
                                        If GetValue(structC.Con, "SELECT GREGID FROM PARTY WHERE SRNO = " & Dr("PARTY"), True) = 4 Then
                                            CompositionArr(1) += Dr("AMOUNT")
                                            CompositionArr(0) += 1
                                        ElseIf Dr("INVCTYPE") = 5 Then
                                            NILRateArr(1) += Dr("AMOUNT")
                                            NILRateArr(0) += 1
                                        ElseIf Dr("INVCTYPE") = 6 Then
                                            NonGSTArr(1) += Dr("AMOUNT")
                                            NonGSTArr(0) += 1
                                        ElseIf Dr("INVCTYPE") = 2 Then
                                            ExmptArr(1) += Dr("AMOUNT")
                                            ExmptArr(0) += 1
                                        End If
                                    Else
                                        If GetValue(structC.Con, "SELECT GREGID FROM PARTY WHERE SRNO = " & Dr("PARTY"), True) = 4 Then
                                            CompositionArr(2) += Dr("AMOUNT")
                                            CompositionArr(0) += 1
                                        ElseIf Dr("INVCTYPE") = 5 Then
                                            NILRateArr(2) += Dr("AMOUNT")
                                            NILRateArr(0) += 1
                                        ElseIf Dr("INVCTYPE") = 6 Then
                                            NonGSTArr(2) += Dr("AMOUNT")
                                            NonGSTArr(0) += 1
                                        ElseIf Dr("INVCTYPE") = 2 Then
                                            ExmptArr(2) += Dr("AMOUNT")
                                            ExmptArr(0) += 1
                                        End If
                                    End If
                                Catch
                                End Try
                            End If
                            PrgBar.ShowProgress()
                        Catch
                        End Try
                    End While
                    Dr.Close()
                    Cmd.Dispose()

                    ' Expenditure documents with EXTYPE 1, 2 or 3, the types left out of both b2b
                    ' passes, are bucketed the same way. EXTYPE 1 selects nil, 2 non-GST and 3
                    ' exempt, and the GREGID 4 test again comes first.
                    Cmd = New OleDb.OleDbCommand("SELECT * FROM GEXPENDITURE WHERE EXTYPE=1 OR EXTYPE=2 OR EXTYPE=3", structY.Con)
                    Dr = Cmd.ExecuteReader
                    While Dr.Read()
                        Try
                            If CheckEntry(Dr("DOCdate")) Then


                                Try
                                    If Dr("BTYPE") = 2 Then
                                        If GetValue(structC.Con, "SELECT GREGID FROM PARTY WHERE SRNO = " & Dr("PARTY"), True) = 4 Then
                                            CompositionArr(1) += Dr("AMOUNT")
                                            CompositionArr(0) += 1

                                        ElseIf Dr("EXTYPE") = 1 Then
                                            NILRateArr(1) += Dr("AMOUNT")
                                            NILRateArr(0) += 1

                                        ElseIf Dr("EXTYPE") = 2 Then
                                            NonGSTArr(1) += Dr("AMOUNT")
                                            NonGSTArr(0) += 1

                                        ElseIf Dr("EXTYPE") = 3 Then
                                            ExmptArr(1) += Dr("AMOUNT")
                                            ExmptArr(0) += 1

                                        End If
                                    Else
                                        If GetValue(structC.Con, "SELECT GREGID FROM PARTY WHERE SRNO = " & Dr("PARTY"), True) = 4 Then
                                            CompositionArr(2) += Dr("AMOUNT")
                                            CompositionArr(0) += 1

                                        ElseIf Dr("EXTYPE") = 1 Then
                                            NILRateArr(2) += Dr("AMOUNT")
                                            NILRateArr(0) += 1

                                        ElseIf Dr("EXTYPE") = 2 Then
                                            NonGSTArr(2) += Dr("AMOUNT")
                                            NonGSTArr(0) += 1

                                        ElseIf Dr("EXTYPE") = 3 Then
                                            ExmptArr(2) += Dr("AMOUNT")
                                            ExmptArr(0) += 1

                                        End If
                                    End If
                                Catch
                                End Try
                            End If
                            PrgBar.ShowProgress()
                        Catch
                        End Try
                    End While
                    Dr.Close()
                    Cmd.Dispose()
                    PrgBar.Close()
                    ' Writes two rows: j = 1 for the inter-state totals and j = 2 for the
                    ' intra-state ones. Excel fills columns 2 to 5 and leaves the description
                    ' column to the template. CSV writes the description itself. Columns follow
                    ' the header order: composition, nil, exempt, non-GST.
                    For j = 1 To 2
                        If RdExcel.Checked Then
                            MyXLSSheet.Cells(i, 2).VALUE = CompositionArr(j)
                            MyXLSSheet.Cells(i, 3).VALUE = NILRateArr(j)
                            MyXLSSheet.Cells(i, 4).VALUE = ExmptArr(j)
                            MyXLSSheet.Cells(i, 5).VALUE = NonGSTArr(j)
                        Else
                            Select Case j
                                Case 1 : CsvStr = "Inter-State supplies,"
                                Case 2 : CsvStr = "Intra-State supplies,"
                            End Select
                            CsvStr &= Transform(CompositionArr(j).ToString, CheckLimit).Trim & ","
                            CsvStr &= Transform(NILRateArr(j).ToString, CheckLimit).Trim & ","
                            CsvStr &= Transform(ExmptArr(j).ToString, CheckLimit).Trim & ","
                            CsvStr &= Transform(NonGSTArr(j).ToString, CheckLimit).Trim
                            My.Computer.FileSystem.WriteAllText(ExmptCsv, CsvStr & vbCrLf, True)

                        End If
                        i += 1
                    Next
                    ' The row counter cannot show emptiness here, because two rows are always
                    ' written. The CSV is deleted only when none of the eight amounts is positive.
                    Try
                        If RdCSV.Checked Then
                            ExmptCsvFlag = True
                            For j = 1 To 2
                                If CompositionArr(j) > 0 Or NILRateArr(j) > 0 Or ExmptArr(j) > 0 Or NonGSTArr(j) > 0 Then
                                    ExmptCsvFlag = False
                                    Exit For
                                End If
                            Next
                            If ExmptCsvFlag Then
                                My.Computer.FileSystem.DeleteFile(ExmptCsv)
                            End If
                        End If
                    Catch

                    End Try
                Catch
                End Try
            End If

            'Add Itcr
            If ChkAll2.Checked Then
                ' The ITCR section runs only with ChkAll2. It has no check box of its own.
                Try
                    i = 5
                    If RdExcel.Checked Then
                        MyXLSSheet = MyXLSBook.Worksheets("itcr")
                    Else
                        My.Computer.FileSystem.WriteAllText(CSVITCR, "Description for reversal of ITC,To be added or reduced from output liability,ITC Integrated Tax Amount,ITC Central Tax Amount,ITC State/UT Tax Amount,ITC Cess Amount" & vbCrLf, False)
                    End If

                    ' The month filter uses the month combo position plus one, whatever period
                    ' radio button is chosen. For example, SelectedIndex 0 selects IMONID = 1.
                    TrnxQry = "IMONID = " & CboMonth.SelectedIndex + 1


                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GITCR WHERE " & TrnxQry, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - ITCR")

                    ' Seven fixed descriptions. Position n - 1 in the array corresponds to ITYPE n
                    ' in GITCR, which is why the loop runs from 1 to Length and subtracts one.
                    Dim ITCRArr As New ArrayList, PtxtArr() As String = {"(a) Amount in terms of rule 37 (2)", "(b) Amount in terms of rule 42 (1) (m)", "(c) Amount in terms of rule 43(1) (h)",
                        "(d) Amount in terms of rule 42 (2)(a)", "(e) Amount in terms of rule 42(2)(b)", "(f) On account of amount paid subsequent to reversal of ITC",
                        "(g) Any other liability (Specify)"}
                    For ArrIndex = 1 To PtxtArr.Length
                        Dim Arr(6) As Object

                        Arr(1) = PtxtArr(ArrIndex - 1)
                        ' Four separate SUM queries per type fill slots 3 to 6 with the IGST,
                        ' CGST, SGST and cess totals. Slot 1 holds the description.
                        Arr(3) = GetValue(structY.Con, "SELECT SUM(IAMT) FROM GITCR WHERE " & TrnxQry & " AND ITYPE=" & ArrIndex, True)
                        Arr(4) = GetValue(structY.Con, "SELECT SUM(CAMT) FROM GITCR WHERE " & TrnxQry & " AND ITYPE=" & ArrIndex, True)
                        Arr(5) = GetValue(structY.Con, "SELECT SUM(SAMT) FROM GITCR WHERE " & TrnxQry & " AND ITYPE=" & ArrIndex, True)
                        Arr(6) = GetValue(structY.Con, "SELECT SUM(CSAMT) FROM GITCR WHERE " & TrnxQry & " AND ITYPE=" & ArrIndex, True)
                        ITCRArr.Add(Arr)
                    Next

                    ' One row per ITYPE, so all seven rows are written even when a type has no
                    ' amounts.
                    For ArrIndex = 0 To ITCRArr.Count - 1
                        If RdExcel.Checked Then
                            MyXLSSheet.Cells(i, 1).VALUE = ITCRArr(ArrIndex)(1)
                            MyXLSSheet.Cells(i, 2).VALUE = ITCRArr(ArrIndex)(2)
                            MyXLSSheet.Cells(i, 3).VALUE = Transform(ITCRArr(ArrIndex)(3), CheckLimit).Trim
                            MyXLSSheet.Cells(i, 4).VALUE = Transform(ITCRArr(ArrIndex)(4), CheckLimit).Trim
                            MyXLSSheet.Cells(i, 5).VALUE = Transform(ITCRArr(ArrIndex)(5), CheckLimit).Trim
                            MyXLSSheet.Cells(i, 6).VALUE = Transform(ITCRArr(ArrIndex)(6), CheckLimit).Trim
                        Else
                            CsvStr = ITCRArr(ArrIndex)(1) & ","
                            CsvStr &= ITCRArr(ArrIndex)(2) & ","
                            CsvStr &= Transform(ITCRArr(ArrIndex)(3), CheckLimit).Trim & ","
                            CsvStr &= Transform(ITCRArr(ArrIndex)(4), CheckLimit).Trim & ","
                            CsvStr &= Transform(ITCRArr(ArrIndex)(5), CheckLimit).Trim & ","
                            CsvStr &= Transform(ITCRArr(ArrIndex)(6), CheckLimit).Trim
                            My.Computer.FileSystem.WriteAllText(CSVITCR, CsvStr & vbCrLf, True)
                        End If
                        Try
                            ' Summary slot 0 counts the types with any positive amount. Slots 1 to
                            ' 4 take CGST, SGST, IGST and cess, read through Val. Any failure
                            ' skips the rest of that row's totals.
                            If Val(ITCRArr(ArrIndex)(4)) > 0 Or Val(ITCRArr(ArrIndex)(5)) > 0 Or Val(ITCRArr(ArrIndex)(3)) > 0 Or Val(ITCRArr(ArrIndex)(6)) > 0 Then SummaryITCRArr(0) += 1
                            SummaryITCRArr(1) += Val(ITCRArr(ArrIndex)(4))
                            SummaryITCRArr(2) += Val(ITCRArr(ArrIndex)(5))
                            SummaryITCRArr(3) += Val(ITCRArr(ArrIndex)(3))
                            SummaryITCRArr(4) += Val(ITCRArr(ArrIndex)(6))
                        Catch

                        End Try
                        i += 1
                    Next
                    PrgBar.ShowProgress()
                Catch

                End Try

                PrgBar.Close()
                Try
                    ' Because the seven rows are always written once the loop runs, this removal
                    ' only applies when the section fails before writing.
                    If i = 5 And RdCSV.Checked = True Then
                        My.Computer.FileSystem.DeleteFile(CSVITCR)
                    End If
                Catch
                End Try
            End If

            'hsn
            If (ChkAll2.Checked = True Or ChkHSN2.Checked = True) Then
                ' HSN summary. Every detail line of each active, non-cancelled purchase is merged
                ' into groups keyed by goods code and name, and the additional charges on the
                ' purchase are then merged in as well.
                Try
                    i = 5
                    If RdExcel.Checked Then
                        MyXLSSheet = MyXLSBook.Worksheets("hsnsum")
                    Else
                        My.Computer.FileSystem.WriteAllText(HSNCsv, "HSN,Description,UQC,Total Quantity,Total Value,Taxable Value,Integrated Tax Amount,Central Tax Amount,State/UT Tax Amount,Cess Amount" & vbCrLf, False)
                    End If


                    ' The maximum counts all GGOODDET lines with FLAG = BILL_IN, and the bar
                    ' advances once per detail line read below.
                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GGOODDET WHERE FLAG = " & BILL_IN, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - Summary For HSN")
                    Dim HSNArr As New ArrayList, Index As Integer = 0, FlagCheck As Boolean = False
                    Cmd = New OleDb.OleDbCommand("SELECT * FROM GPURCH WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y' ORDER BY DATE,BILL", structY.Con)
                    Dr = Cmd.ExecuteReader
                    While Dr.Read()
                        Try
                            If CheckEntry(Dr("date")) Then
                                ' Reset per purchase so that its RNDOFF is added only once, to the
                                ' first line whose goods row is found.
                                FlagCheck = False

                                Cmd1 = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & BILL_IN & " AND SLINK = " & Dr("srno") & " ORDER BY DATE", structY.Con)
                                Dr1 = Cmd1.ExecuteReader
                                While Dr1.Read()
                                    Try
                                        ' HSN entries use slots 1 to 10: code, name, unit,
                                        ' quantity, total value, taxable value, IGST, CGST, SGST,
                                        ' cess. Slot 0 is not used, and the output loops start at
                                        ' 1.
                                        Dim Arr(10) As Object

                                        Dim Cmd2 As OleDb.OleDbCommand = New OleDb.OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = " & Dr1("goods"), structC.Con)
                                        Dim Dr2 As OleDb.OleDbDataReader = Cmd2.ExecuteReader
                                        ' If GGOODS has no row for the goods serial, the code,
                                        ' name and unit stay empty, and the line is grouped under
                                        ' an empty key.
                                        Dr2.Read()
                                        If Dr2.HasRows Then
                                            Arr(1) = Dr2("GCODE").ToString
                                            Arr(2) = Dr2("NAME").ToString
                                            Arr(3) = Dr2("GUQCSTR").ToString
                                            ' When the goods row has no unit text, GetGUnit is
                                            ' used on UTYPESTR instead.
                                            If Dr2("GUQCSTR").ToString.Trim = "" Then
                                                Arr(3) = GetGUnit(Dr2("UTYPESTR").ToString)
                                            End If
                                            If Not FlagCheck Then
                                                ' Seeds the total value of this line with the
                                                ' purchase round-off before the line amounts are
                                                ' added. For example, RNDOFF 0.40 on a line with
                                                ' taxable value 100 and IGST 18 gives 118.40.
                                                Arr(5) = Dr("RNDOFF")
                                                FlagCheck = True
                                            End If
                                        End If
                                        Cmd2.Dispose()
                                        Dr2.Close()

                                        Arr(4) = GetTotalQty(Dr1)

                                        ' Total value is the taxable value plus IGST, CGST, SGST
                                        ' and cess for the line.
                                        Arr(5) += Dr1("GROSSWOTAX") + Dr1("IGST") + Dr1("CGST") + Dr1("SGST") + Dr1("CESS")
                                        Arr(6) = Dr1("GROSSWOTAX")
                                        Arr(7) = Dr1("IGST") : Arr(8) = Dr1("CGST") : Arr(9) = Dr1("SGST") : Arr(10) = Dr1("CESS")

                                        ' Linear search on code and name together. The same code
                                        ' with a different name becomes a separate group.
                                        Index = -1
                                        For i1 = 0 To HSNArr.Count - 1
                                            If HSNArr(i1)(1) = Arr(1) And HSNArr(i1)(2) = Arr(2) Then
                                                Index = i1
                                                Exit For
                                            End If
                                        Next

                                        If Index > -1 Then
                                            HSNArr(Index)(4) += Arr(4)
                                            HSNArr(Index)(5) += Arr(5)
                                            HSNArr(Index)(6) += Arr(6)
                                            HSNArr(Index)(7) += Arr(7)
                                            HSNArr(Index)(8) += Arr(8)
                                            HSNArr(Index)(9) += Arr(9)
                                            HSNArr(Index)(10) += Arr(10)
                                        Else
                                            Try
                                                ' Checked only when a new group is created, so each
                                                ' non-numeric code is logged once per group. Blank
                                                ' codes are not logged.
                                                If Arr(1) <> "" Then If Not IsNumeric(Arr(1)) Then My.Computer.FileSystem.WriteAllText(ErrFile, "HSN : Invalid HSN of '" & Arr(2) & "' !" & vbCrLf, True)
                                            Catch
                                            End Try
                                            HSNArr.Add(Arr)
                                        End If

                                    Catch

                                    End Try
                                    PrgBar.ShowProgress()
                                End While
                                Dr1.Close()
                                Cmd1.Dispose()

                                Try
                                    ' Five additional-charge slots are read from the purchase. A
                                    ' slot counts when its AlAmt is nonzero and its ALGRT is
                                    ' positive. Its ACODE and PARTICULAR from GADDLS become the
                                    ' key, and the slot is merged into HSNArr.
                                    For i1 = 1 To 5
                                        If Dr("AlAmt" & i1) <> 0 And Dr("ALGRT" & i1) > 0 Then
                                            Dim Acode As String = GetValue(structC.Con, "SELECT ACODE FROM GADDLS WHERE SRNO = " & Dr("Al" & i1), True)
                                            Dim Particular As String = GetValue(structC.Con, "SELECT PARTICULAR FROM GADDLS WHERE SRNO = " & Dr("Al" & i1), True)

                                            ' When no group matches, Index ends equal to Count,
                                            ' and a new entry is created with unit "UNT-UNITS",
                                            ' quantity "1" and cess "0". Charges merged into an
                                            ' existing group do not change its quantity.
                                            For Index = 0 To HSNArr.Count - 1
                                                If Acode = HSNArr(Index)(1) And Particular = HSNArr(Index)(2) Then
                                                    Exit For
                                                End If
                                            Next
                                            Dim Arr(10) As Object
                                            If Index = HSNArr.Count Then
                                                Arr(1) = Acode
                                                Arr(2) = GetValue(structC.Con, "SELECT PARTICULAR FROM GADDLS WHERE SRNO = " & Dr("Al" & i1), True)
                                                Arr(3) = "UNT-UNITS"
                                                Arr(4) = "1"
                                                Arr(10) = "0"
                                                HSNArr.Add(Arr)
                                                Index = HSNArr.Count - 1
                                            End If
                                            ' The total value adds the charge amount and its three
                                            ' taxes. Cess is not added for charges.
                                            HSNArr(Index)(5) += Dr("AlAmt" & i1) + Dr("AlIGST" & i1) + Dr("AlSGST" & i1) + Dr("AlCGST" & i1)
                                            HSNArr(Index)(6) += Dr("AlAmt" & i1)
                                            HSNArr(Index)(7) += Dr("AlIGST" & i1)
                                            HSNArr(Index)(8) += Dr("AlCGST" & i1)
                                            HSNArr(Index)(9) += Dr("AlSGST" & i1)
                                        End If
                                    Next
                                Catch ex As Exception
                                    ' A charge failure is shown in a message box, and the export
                                    ' continues with the next purchase.
                                    MsgBox(Err.Description)
                                End Try

                            End If
                        Catch

                        End Try
                    End While
                    Dr.Close()
                    Cmd.Dispose()

                    PrgBar.Close()

                    ' One output row per group. Summary slot 0 counts the groups.
                    ' HSNArr(i1).Length - 1 is 10, so columns 1 to 10 match slots 1 to 10.
                    For i1 = 0 To HSNArr.Count - 1
                        CsvStr = ""
                        SummaryHSNArr(0) += 1
                        For Index = 1 To HSNArr(i1).Length - 1
                            If RdExcel.Checked Then
                                MyXLSSheet.Cells(i, Index).VALUE = HSNArr(i1)(Index)
                            Else
                                ' In CSV, slots 1 to 4 are written as they are, each followed by a
                                ' comma. Slots 5 to 10 go through CheckLimit, and no comma follows
                                ' the last slot.
                                If Index >= 5 Then
                                    CsvStr += Transform(HSNArr(i1)(Index), CheckLimit).Trim & IIf(Index = HSNArr(i1).Length - 1, "", ",")
                                Else
                                    CsvStr += HSNArr(i1)(Index) & ","
                                End If
                            End If
                        Next
                        Try
                            ' HSN totals go to summary slots 1 to 6 in this order: SGST, CGST,
                            ' IGST, cess, taxable value, total value.
                            SummaryHSNArr(1) += HSNArr(i1)(9)
                            SummaryHSNArr(2) += HSNArr(i1)(8)
                            SummaryHSNArr(3) += HSNArr(i1)(7)
                            SummaryHSNArr(4) += HSNArr(i1)(10)
                            SummaryHSNArr(5) += HSNArr(i1)(6)
                            SummaryHSNArr(6) += HSNArr(i1)(5)
                        Catch
                        End Try
                        If Not RdExcel.Checked Then My.Computer.FileSystem.WriteAllText(HSNCsv, CsvStr & vbCrLf, True)
                        i += 1
                    Next
                    Try
                        If i = 5 And RdCSV.Checked = True Then
                            My.Computer.FileSystem.DeleteFile(HSNCsv)
                        End If
                    Catch
                    End Try
                Catch
                End Try
            End If

            ' Excel only. One summary row is written per section whose slot 0 is above zero. Rows
            ' are packed from row 5, so their positions depend on which sections had data. Columns
            ' 2 to 6 take slots 0 to 4, and slots 5 and 6 are not written.
            Try
                If RdExcel.Checked Then
                    i = 5
                    MyXLSSheet = MyXLSBook.Worksheets("summary")

                    If SummaryB2BArr(0) > 0 Then
                        MyXLSSheet.Cells(i, 1).VALUE = "Summary Of Supplies From Registered Suppliers B2B(3)"
                        For j = 0 To 4
                            MyXLSSheet.Cells(i, j + 2).VALUE = SummaryB2BArr(j)
                        Next
                        i += 1
                    End If

                    If SummaryB2CLArr(0) > 0 Then
                        MyXLSSheet.Cells(i, 1).VALUE = "Summary Of Supplies From Unregistered Suppliers B2BUR(4B)"
                        For j = 0 To 4
                            MyXLSSheet.Cells(i, j + 2).VALUE = SummaryB2CLArr(j)
                        Next
                        i += 1
                    End If

                    If SummaryExpArr(0) > 0 Then
                        MyXLSSheet.Cells(i, 1).VALUE = "Summary For IMPS (4C)"
                        For j = 0 To 4
                            MyXLSSheet.Cells(i, j + 2).VALUE = SummaryExpArr(j)
                        Next
                        i += 1
                    End If

                    If SummaryImpGArr(0) > 0 Then
                        MyXLSSheet.Cells(i, 1).VALUE = "Summary For IMPG (5)"
                        For j = 0 To 4
                            MyXLSSheet.Cells(i, j + 2).VALUE = SummaryImpGArr(j)
                        Next
                        i += 1
                    End If

                    If SummaryCDNRArr(0) > 0 Then
                        MyXLSSheet.Cells(i, 1).VALUE = "Summary For CDNR(6C)"
                        For j = 0 To 4
                            MyXLSSheet.Cells(i, j + 2).VALUE = SummaryCDNRArr(j)
                        Next
                        i += 1
                    End If

                    If SummaryCDNURArr(0) > 0 Then
                        MyXLSSheet.Cells(i, 1).VALUE = "Summary For CDNUR(6C)"
                        For j = 0 To 4
                            MyXLSSheet.Cells(i, j + 2).VALUE = SummaryCDNURArr(j)
                        Next
                        i += 1
                    End If

                    If SummaryAdvRecArr(0) > 0 Then
                        MyXLSSheet.Cells(i, 1).VALUE = "Summary For  Tax Liability on Advance Paid  under reverse charge(10 A) "
                        For j = 0 To 4
                            MyXLSSheet.Cells(i, j + 2).VALUE = SummaryAdvRecArr(j)
                        Next
                        i += 1
                    End If

                    If SummaryHSNArr(0) > 0 Then
                        MyXLSSheet.Cells(i, 1).VALUE = "Summary For HSN(13)"
                        For j = 0 To 4
                            MyXLSSheet.Cells(i, j + 2).VALUE = SummaryHSNArr(j)
                        Next
                        i += 1
                    End If

                    If SummaryITCRArr(0) > 0 Then
                        MyXLSSheet.Cells(i, 1).VALUE = "Summary For Input Tax credit Reversal/Reclaim"
                        For j = 0 To 4
                            MyXLSSheet.Cells(i, j + 2).VALUE = SummaryITCRArr(j)
                        Next
                        i += 1
                    End If

                End If
            Catch
            End Try

            ' Any old file at the output path is deleted, then the workbook is saved there. A save
            ' failure is shown and FileNm is cleared so that the result panel stays hidden. The
            ' workbook is closed and Excel quit either way.
            If RdExcel.Checked Then
                Try
                    If My.Computer.FileSystem.FileExists(FileNm) Then
                        My.Computer.FileSystem.DeleteFile(FileNm)
                    End If
                    MyXLSSheet.SaveAs(FileNm)
                Catch
                    MsgBox(Err.Description, vbCritical)
                    FileNm = ""
                End Try
                Try
                    MyXLSBook.Close()
                    MyXLS.Quit()
                Catch
                End Try
            Else
                ' In CSV mode only one file is shown: the first ticked section in this order.
                ' ChkAll2 always picks the B2B file, even if it was deleted for having no rows.
                If (ChkAll2.Checked = True Or Chkb2b2.Checked = True) Then
                    FileNm = B2BCsv
                ElseIf Chkb2bur2.Checked Then
                    FileNm = B2BUrCsv
                ElseIf Chkcdr2.Checked Then
                    FileNm = CdnrCsv
                ElseIf Chkcdur2.Checked Then
                    FileNm = CdnUrCsv
                ElseIf ChkImps2.Checked Then
                    FileNm = ExpCsv
                ElseIf ChkImpg2.Checked Then
                    FileNm = ImpGCsv
                ElseIf ChkAT2.Checked Then
                    FileNm = AtCsv
                ElseIf Chkexmp2.Checked Then
                    FileNm = ExmptCsv
                ElseIf ChkHSN2.Checked Then
                    FileNm = HSNCsv
                End If
            End If

            ' The panel is shown only when the chosen file exists.
            If My.Computer.FileSystem.FileExists(FileNm) Then
                LblFileNm.Text = FileNm
                ' The label uses the current date in dd/MM/yyyy form and the short current time.
                LblFileDate.Text = "File exported on " & Format(Now.Date, "dd/MM/yyyy") & " " & Now.ToShortTimeString
                PnlView.Visible = True
            Else
                PnlView.Visible = False
            End If

            ' The error file exists only if the HSN section logged an invalid code during this
            ' run.
            If My.Computer.FileSystem.FileExists(ErrFile) Then
                Shell("notepad """ & ErrFile & """", AppWinStyle.NormalFocus)
            End If
        Catch
            ' Reports the error that escaped the sections, then quits Excel if it was started.
            ' Quit errors are ignored.
            MsgBox(Err.Description, vbCritical)
            Try
                If MyXLS IsNot Nothing Then MyXLS.Quit()
            Catch
            End Try
        End Try
    End Sub

End Class
End Namespace
