' Exports GST return data for the entries that CheckEntry accepts. The output is either an Excel
' workbook copied from a blank template or a set of CSV files under REPORTPATH, chosen by RdExcel.
' One click handler walks the ticked sections in a fixed order: outward sales, inward purchases
' followed by expenses, debit notes then credit notes, and advances received. Each section reads
' its documents and their item rows through structY.Con and looks up party and item master rows
' through structC.Con. Every item row becomes one sheet row or one CSV line, with document-level
' fields repeated on each. Working variables such as DocIdx, SrNo, the party and label strings and
' AddTaxableArr are shared by all sections and reassigned per record, and the Excel instance is
' created up front in both modes and quit either after a successful save or in the closing
' Finally.
Imports mySWTOOL.melraRel.ToolModule
Imports Microsoft.Office.Interop
Namespace ValriLio
Partial Public Class GExport
    Inherits Form

    ''' <summary>
    ''' Runs the whole export synchronously inside the click event. An exception inside a single
    ''' document is counted in SkipCount and reported once at the end. An exception outside those
    ''' per-document handlers abandons the remaining sections and is shown in a message box, and the
    ''' Finally block still shuts Excel down.
    ''' </summary>
    Private Sub BtnImport_Click(sender As Object, e As EventArgs) Handles BtnImport.Click
        ' Declared outside the Try so the Finally block can reach them. MyBook stays Nothing in
        ' CSV mode, and the Finally relies on that to skip closing a workbook.
        Dim MyExcel As Excel.Application = Nothing, MyBook As Excel.Workbook = Nothing
        Try
            ' Target path of the Excel export. In CSV mode this variable is later repointed at one
            ' of the CSV paths so the view panel at the end has a single file to show.
            Dim XLSFILE As String = REPORTPATH & "\EASYGST_INVOICE.XLS"
            ' The blank template has the same file name as the report but lives under
            ' BLANKXLSPATH. The template is opened, and the filled copy is written to XLSFILE with
            ' SaveAs, so the template file itself is not overwritten.
            Dim BLANKFILE As String = BLANKXLSPATH & "\EASYGST_INVOICE.XLS"
            ' The Excel instance is started in both modes, even when only CSV files are written,
            ' so the Finally block has to quit it on every path.
            MyExcel = New Excel.Application
            Dim MySheet As Excel.Worksheet = Nothing
            ' Company details go into column 2 (column B) of rows 4 to 10 on the first sheet.
            Const DATACOLINDEX As Integer = 2
            ' DocIdx is the next worksheet row to fill; each section sets it to 5 and advances it
            ' once per exported line, not once per document. SrNo is the item serial within a
            ' document; it restarts at 1 for each document in every loop except the expense loop.
            Dim DocIdx As Integer = 4, SrNo As Integer = 0, EntryType As String = ""
            Dim PartyNm As String = "", PartyGSTN As String = ""
            ' Place of supply and e-commerce operator values for the current document; each loop
            ' assigns them before writing, and the operator pair is explicitly cleared when a
            ' document has none.
            Dim DPlace As String = "", OPNm As String = "", OPGSTN As String = "", AdvertTaxStatus As String = ""
            ' InvoiceNo carries the type label written to the first column, such as "Registered
            ' Person" or "Export", rather than a bill number.
            Dim InvoiceNo As String = "", InvoiceDt As String = "", CreditDebitNoteNo As String = "", CreditDebitNoteDt As String = "", ADVRECEIPTNO As String = "", ADVRECEIPTDT As String = ""

            ' Cmd and RS hold the current section's document query. They are reassigned per
            ' section, and each section closes its reader before the next section reuses the
            ' variables.
            Dim Cmd As OleDb.OleDbCommand = Nothing
            Dim RS As OleDb.OleDbDataReader = Nothing

            ' CSV mode writes one file per section; the inward file also receives the expense
            ' lines.
            Dim OutwardCsvFile As String = REPORTPATH & "\OUTWARD.CSV"
            Dim InwardCsvFile As String = REPORTPATH & "\INWARD.CSV"
            Dim DBCRCsvFile As String = REPORTPATH & "\DBCR.CSV"
            Dim AdvanceReceivedCsvFile As String = REPORTPATH & "\ADVREC.CSV"
            ' Buffer for one CSV line. It is rebuilt from scratch for each item row and appended
            ' to its file with a trailing CRLF.
            Dim txtFile As String = ""
            ' Counts documents, or expense rows, whose per-record handler caught an exception. The
            ' export carries on past them, and the total is shown once at the end.
            Dim SkipCount As Integer = 0

            ' List handed to GAddTaxable. The outward and inward loops replace it with a new empty
            ' list before each invoice's items, so whatever is gathered in it stays within one
            ' invoice.
            Dim AddTaxableArr As ArrayList
            AddTaxableArr = New ArrayList
            ' Excel mode opens the template and fills in the company block on the first sheet; CSV
            ' mode clears earlier CSV output instead.
            If RdExcel.Checked = True Then
                MyExcel.Workbooks.Open(BLANKFILE)
                MyBook = MyExcel.Workbooks.Item(1)
                ' Sheet 1 takes the company block; the sections below switch MySheet to sheets 2
                ' to 5.
                MySheet = CType(MyBook.Worksheets(1), Excel.Worksheet)
                MySheet.Cells(4, DATACOLINDEX).VALUE = "Regular Assessee"
                MySheet.Cells(5, DATACOLINDEX).VALUE = CompArr(CGSTNO)
                MySheet.Cells(6, DATACOLINDEX).VALUE = CompArr(CNAME)
                MySheet.Cells(7, DATACOLINDEX).VALUE = CompArr(CPAN)
                ' The company state passes through GetGState, the same conversion that is later
                ' applied to every document's place of supply.
                MySheet.Cells(8, DATACOLINDEX).VALUE = GetGState(CStr(CompArr(CSTATE)))
                MySheet.Cells(9, DATACOLINDEX).VALUE = CompArr(CMOBILE)
                MySheet.Cells(10, DATACOLINDEX).VALUE = CompArr(CEMAIL)
            Else
                ' All four CSV files are deleted whatever sections are ticked, because every later
                ' write uses append mode. Without this, a new header and new rows would be added
                ' to the end of the previous export, and files for unticked sections would stay
                ' from an earlier run.
                If My.Computer.FileSystem.FileExists(OutwardCsvFile) = True Then My.Computer.FileSystem.DeleteFile(OutwardCsvFile)
                If My.Computer.FileSystem.FileExists(InwardCsvFile) = True Then My.Computer.FileSystem.DeleteFile(InwardCsvFile)
                If My.Computer.FileSystem.FileExists(DBCRCsvFile) = True Then My.Computer.FileSystem.DeleteFile(DBCRCsvFile)
                If My.Computer.FileSystem.FileExists(AdvanceReceivedCsvFile) = True Then My.Computer.FileSystem.DeleteFile(AdvanceReceivedCsvFile)
            End If
            'OUTWARD EXPORT---------------------------------------------------
            If ChkOutward.Checked = True Or ChkAll.Checked = True Then
                ' Outward rows start at sheet row 5. In CSV mode DocIdx still advances but is
                ' never read.
                DocIdx = 5
                ' The maximum equals the number of rows the next query returns, namely
                ' non-cancelled entries with ENTFLAG 1. Val turns an empty or non-numeric lookup
                ' result into 0.
                PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GSALE WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y'", True))
                ' The progress form stays open for the whole outward loop and is closed after the
                ' reader is closed.
                PrgBar.ShowPrgsForm("PLEASE WAIT (OUTWARD DETAIL)!")

                If RdExcel.Checked = True Then
                    ' Sheet 2 of the template receives outward lines; columns 1 to 30 are filled
                    ' per item in the same order as the CSV header below.
                    MySheet = MyBook.Worksheets(2)
                Else
                    ' The header is written with append on, which starts a fresh file because the
                    ' file was deleted above. It lists 29 columns, and each outward line adds the
                    ' round-off value as a thirtieth field.
                    My.Computer.FileSystem.WriteAllText(OutwardCsvFile, "Invoice Type,Invoice Number,Invoice Date,Name of Recipient,GSTIN / UIN of Recipient,Type of Receipient,Place of Supply, Invoice Total Value,Sr No for Item Details,Goods / Services,HSN or SAC of Goods or Services,Description of goods sold,Unit,Quantity of goods sold,Goods or Services Rate,Taxable value,GST Rate,IGST Tax Amount,CGST Tax Amount,SGST Tax Amount,Cess Rate,Cess Amount,Name of  E-Commerce Operator (if applicable),GSTIN of E-Commerce Operator (if applicable),With/Without payment of GST,Shipping Bill No. or Bill of Export No,Shipping Bill Date. or Bill of Export Date,Shipping Bill Port Code,Is Reverse charge (if applicable)" & vbCrLf, True)
                End If
                ' Invoices are read in date order, then bill order, so sheet rows and CSV lines
                ' follow that order with all items of one invoice kept together.
                Cmd = New OleDb.OleDbCommand("SELECT * FROM GSALE WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y' ORDER BY DATE,BILL", structY.Con)
                RS = Cmd.ExecuteReader
                ' Each iteration handles one invoice; its item rows are read with a nested reader
                ' on the same connection while this reader stays open.
                Do While RS.Read = True
                    'SET DATA IN PRINT LAYOUT
                    Try
                        ' Entries rejected by CheckEntry produce no rows but still reach
                        ' ShowProgress, which keeps the bar in step with the count.
                        If CheckEntry(RS.Item("date")) = True Then
                            ' Item serials restart at 1 for each invoice and fill column 9.
                            SrNo = 1
                            ' The party type chooses the label for ordinary invoices in the Case
                            ' Else below and is written to the recipient-type column. It is
                            ' recomputed when the invoice carries its own party name.
                            EntryType = GetPartyType(RS.Item("Party"))
                            ' Maps the numeric invoice type to the column-1 label: 2 is Exempted,
                            ' 3 is Export, 4 is Deemed Export, 5 is Nil Rated, 6 is NonGST, 7 is
                            ' Zero Rated, and 8 or 10 is an SEZ label. Any other value falls back
                            ' to a label chosen from the party type.
                            Select Case RS.Item("INVCTYPE")
                                Case 2
                                    InvoiceNo = "Exempted"
                                Case 3, 4
                                    InvoiceNo = IIf(RS.Item("INVCTYPE") = 4, "Deemed Export", "Export")
                                Case 5
                                    InvoiceNo = "Nil Rated"
                                Case 6
                                    InvoiceNo = "NonGST"
                                Case 7
                                    InvoiceNo = "Zero Rated"
                                Case 8, 10
                                    ' The SEZ label tests EXFORMAT for the exact text "Without
                                    ' Payment"; any other value, including an empty one, gives the
                                    ' With Payment label. The export columns further down test the
                                    ' same field for "WOPAY" instead.
                                    InvoiceNo = If(RS.Item("EXFORMAT").ToString = "Without Payment", "SEZ Supplies Without Payment", "SEZ Supplies With Payment")
                                Case Else
                                    ' For example, a type-1 invoice to a party that GetPartyType
                                    ' reports as "Regular" matches none of these cases and is
                                    ' labelled "Registered Person".
                                    Select Case EntryType
                                        Case "Consumer"
                                            InvoiceNo = "Consumer"
                                        Case "Unregistered"
                                            InvoiceNo = "Unregistered Person"
                                        Case Else
                                            InvoiceNo = "Registered Person"
                                    End Select
                            End Select
                            ' When CLINK is above 0 and CPARTYNM is not blank, the name and GSTIN
                            ' come from the invoice row itself instead of the PARTY master. Both
                            ' the party type and the label are then re-derived from that GSTIN.
                            If RS.Item("CLINK") > 0 And RS.Item("CPARTYNM").ToString.Trim <> "" Then
                                PartyNm = RS.Item("CPARTYNM")
                                PartyGSTN = RS.Item("CGSTNO")
                                ' A blank GSTIN makes the party Unregistered unless EXFORMAT is
                                ' "B2B", which keeps it Regular.
                                EntryType = IIf(PartyGSTN.Trim <> "" Or RS.Item("EXFORMAT").ToString = "B2B", "Regular", "Unregistered")
                                ' Only the "Registered Person" label is downgraded, and only when
                                ' the GSTIN is blank. For example, CGSTNO "" with EXFORMAT "B2B"
                                ' yields type Regular but label Unregistered Person. Export, SEZ
                                ' and other labels are left as chosen above.
                                InvoiceNo = IIf(PartyGSTN.Trim = "" And InvoiceNo = "Registered Person", "Unregistered Person", InvoiceNo)
                            Else
                                ' Otherwise the name and GSTIN come from the PARTY master on
                                ' structC.Con, through two separate queries keyed by the invoice's
                                ' PARTY id.
                                PartyNm = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & RS.Item("PARTY"), True)
                                PartyGSTN = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & RS.Item("PARTY"), True)
                            End If
                            ' Place of supply comes from the invoice's own PSTATE, not from the
                            ' party master's state.
                            DPlace = GetGState(RS.Item("PSTATE"))
                            ' A positive OPID names another party whose name and GSTIN fill the
                            ' e-commerce operator columns. Zero or less clears both, so nothing
                            ' carries over from the previous invoice.
                            If RS.Item("OPID") > 0 Then
                                OPNm = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & RS.Item("OPID"), True)
                                OPGSTN = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & RS.Item("OPID"), True)
                            Else
                                OPNm = "" : OPGSTN = ""
                            End If
                            AddTaxableArr = New ArrayList
                            ' Item rows of this invoice are the GGOODDET rows with FLAG BILL_OUT
                            ' and SLINK equal to the invoice's srno, in date order. An invoice
                            ' with no item rows writes nothing but still advances the progress
                            ' bar.
                            Using RD As New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & BILL_OUT & " AND SLINK = " & RS.Item("srno") & " ORDER BY DATE", structY.Con)
                            Using RDS As OleDb.OleDbDataReader = RD.ExecuteReader
                            Do While RDS.Read = True
                                ' The Excel and CSV branches produce the same fields in the same
                                ' order, so a change to one normally needs the matching change in
                                ' the other.
                                If RdExcel.Checked = True Then
                                    MySheet.Cells(DocIdx, 1).VALUE = InvoiceNo
                                    ' With chkPreINV ticked, the bill number is wrapped in the
                                    ' prefix and postfix from GSetupArr. For example, prefix "A/",
                                    ' bill 15 and an empty postfix give "A/15".
                                    If chkPreINV.Checked = True Then
                                        MySheet.Cells(DocIdx, 2).VALUE = GSetupArr(GBPREFIX) & RS.Item("BILL").ToString & GSetupArr(GBPOSTFIX)
                                    Else
                                        MySheet.Cells(DocIdx, 2).VALUE = RS.Item("BILL").ToString
                                    End If
                                    ' Dates are passed to SetDateInShowFormat as strings; the same
                                    ' conversion is used for the export bill date further down.
                                    MySheet.Cells(DocIdx, 3).VALUE = SetDateInShowFormat(RS.Item("DATE").ToString)
                                    MySheet.Cells(DocIdx, 4).VALUE = PartyNm
                                    MySheet.Cells(DocIdx, 5).VALUE = PartyGSTN
                                    MySheet.Cells(DocIdx, 6).VALUE = EntryType
                                    MySheet.Cells(DocIdx, 7).VALUE = DPlace
                                    ' Document-level values such as total, party and place are
                                    ' repeated on every item row of the invoice; only columns 9
                                    ' onward change from item to item.
                                    MySheet.Cells(DocIdx, 8).VALUE = RS.Item("AMOUNT")
                                    MySheet.Cells(DocIdx, 9).VALUE = SrNo
                                    ' Item master data comes from GGOODS on the other connection.
                                    ' The Using blocks close this reader even if a cell write
                                    ' throws, and the explicit Dispose and Close below do the same
                                    ' on the normal path.
                                    Using RD1 As New OleDb.OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = " & RDS.Item("goods"), structC.Con)
                                    Using RDS1 As OleDb.OleDbDataReader = RD1.ExecuteReader
                                    ' The result of Read is not used. HasRows decides whether the
                                    ' item was found, and when it was not, columns 10 to 13 are
                                    ' simply left empty.
                                    RDS1.Read()
                                    If RDS1.HasRows = True Then
                                        ' GTYPE "1" is written as S and every other value as G in
                                        ' the Goods / Services column.
                                        MySheet.Cells(DocIdx, 10).VALUE = IIf(RDS1.Item("GTYPE").ToString = "1", "S", "G")
                                        MySheet.Cells(DocIdx, 11).VALUE = RDS1.Item("GCODE").ToString
                                        MySheet.Cells(DocIdx, 12).VALUE = RDS1.Item("NAME").ToString
                                        MySheet.Cells(DocIdx, 13).VALUE = GetGUnit(RDS1.Item("UTYPESTR").ToString)
                                    End If
                                    RD1.Dispose() : RDS1.Close()
                                    End Using
                                    End Using
                                    ' Quantity comes from GetTotalQty, which is given the whole
                                    ' current item row.
                                    MySheet.Cells(DocIdx, 14).VALUE = GetTotalQty(RDS)
                                    ' This is the rate net of the item's percentage discount,
                                    ' rounded to 2 places. For example, RATE 250 with GDISC 4
                                    ' gives 250 - 10 = 240, and a GDISC of 0 leaves the rate
                                    ' unchanged.
                                    MySheet.Cells(DocIdx, 15).VALUE = Math.Round(RDS.Item("RATE") - ((RDS.Item("RATE") * RDS.Item("GDISC")) / 100), 2)
                                    ' GAddTaxable receives the invoice row, the current item row
                                    ' and this invoice's list, and returns four amounts. These are
                                    ' added to taxable value, IGST, CGST and SGST in that order,
                                    ' while cess values are written straight from the item row. It
                                    ' is called exactly once per item in either branch.
                                    Dim TaxArr() As Double = GAddTaxable(RS, RDS, AddTaxableArr)
                                    MySheet.Cells(DocIdx, 16).VALUE = RDS.Item("GROSSWOTAX") + TaxArr(0)
                                    MySheet.Cells(DocIdx, 17).VALUE = RDS.Item("GSTRATE")
                                    MySheet.Cells(DocIdx, 18).VALUE = RDS.Item("IGST") + TaxArr(1)
                                    MySheet.Cells(DocIdx, 19).VALUE = RDS.Item("CGST") + TaxArr(2)
                                    MySheet.Cells(DocIdx, 20).VALUE = RDS.Item("SGST") + TaxArr(3)
                                    MySheet.Cells(DocIdx, 21).VALUE = RDS.Item("CESSRT")
                                    MySheet.Cells(DocIdx, 22).VALUE = RDS.Item("CESS")
                                    MySheet.Cells(DocIdx, 23).VALUE = OPNm
                                    MySheet.Cells(DocIdx, 24).VALUE = OPGSTN
                                    ' Export columns 25 to 27 are filled only for types 3 and 4;
                                    ' EXFORMAT "WOPAY" gives Without GST and anything else gives
                                    ' With GST. Column 28, the port code, is not written in this
                                    ' branch.
                                    If RS.Item("INVCTYPE") = 3 Or RS.Item("INVCTYPE") = 4 Then
                                        MySheet.Cells(DocIdx, 25).VALUE = If(RS.Item("EXFORMAT").ToString = "WOPAY", "Without GST", "With GST")
                                        MySheet.Cells(DocIdx, 26).VALUE = RS.Item("EXNO").ToString
                                        MySheet.Cells(DocIdx, 27).VALUE = SetDateInShowFormat(RS.Item("EXDATE").ToString)
                                    End If
                                    ' Column 29, the reverse-charge flag, is Yes only when
                                    ' CATEGORY is "2".
                                    MySheet.Cells(DocIdx, 29).VALUE = If(RS.Item("CATEGORY").ToString = "2", "Yes", "No")
                                    ' The round-off value is written inside its own Try that
                                    ' discards errors, so a failure reading RNDOFF leaves column
                                    ' 30 empty without skipping the invoice.
                                    Try
                                        MySheet.Cells(DocIdx, 30).VALUE = RDS.Item("RNDOFF").ToString
                                    Catch ex As Exception
                                    End Try
                                Else
                                    ' Builds the CSV line for the same item field by field, with a
                                    ' comma after each field. Party, item and operator names go
                                    ' through CsvField, while numbers, GSTINs and labels are
                                    ' appended as they are.
                                    txtFile = InvoiceNo & ","
                                    If chkPreINV.Checked = True Then
                                        txtFile += GSetupArr(GBPREFIX) & RS.Item("BILL").ToString & GSetupArr(GBPOSTFIX) & ","
                                    Else
                                        txtFile += RS.Item("BILL").ToString & ","
                                    End If
                                    txtFile += SetDateInShowFormat(RS.Item("DATE").ToString) & ","
                                    txtFile += CsvField(PartyNm) & ","
                                    txtFile += PartyGSTN & ","
                                    txtFile += EntryType & ","
                                    txtFile += DPlace & ","
                                    txtFile += RS.Item("AMOUNT") & ","
                                    txtFile += CStr(SrNo) & ","
                                    Dim RD1 As OleDb.OleDbCommand
                                    Dim RDS1 As OleDb.OleDbDataReader
                                    RD1 = New OleDb.OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = " & RDS.Item("goods"), structC.Con)
                                    RDS1 = RD1.ExecuteReader
                                    RDS1.Read()
                                    If RDS1.HasRows = True Then
                                        txtFile += IIf(RDS1.Item("GTYPE").ToString = "1", "S", "G") & ","
                                        txtFile += RDS1.Item("GCODE").ToString & ","
                                        txtFile += CsvField(RDS1.Item("NAME").ToString) & ","
                                        txtFile += GetGUnit(RDS1.Item("UTYPESTR").ToString) & ","
                                    Else
                                        ' Four empty fields keep the later fields in their header
                                        ' positions when the item is missing from GGOODS.
                                        txtFile += "," : txtFile += "," : txtFile += "," : txtFile += ","
                                    End If
                                    RD1.Dispose() : RDS1.Close()
                                    txtFile += GetTotalQty(RDS) & ","
                                    txtFile += Math.Round(RDS.Item("RATE") - ((RDS.Item("RATE") * RDS.Item("GDISC")) / 100), 2) & ","
                                    Dim TaxArr() As Double = GAddTaxable(RS, RDS, AddTaxableArr)
                                    ' Because + binds tighter than &, the item's taxable value and
                                    ' the first GAddTaxable amount are summed before the comma is
                                    ' appended. For example, 1000 and 50 give "1050,".
                                    txtFile += RDS.Item("GROSSWOTAX") + TaxArr(0) & ","
                                    txtFile += RDS.Item("GSTRATE") & ","
                                    txtFile += RDS.Item("IGST") + TaxArr(1) & ","
                                    txtFile += RDS.Item("CGST") + TaxArr(2) & ","
                                    txtFile += RDS.Item("SGST") + TaxArr(3) & ","
                                    txtFile += RDS.Item("CESSRT") & ","
                                    txtFile += RDS.Item("CESS") & ","
                                    txtFile += CsvField(OPNm) & ","
                                    txtFile += OPGSTN & ","
                                    If RS.Item("INVCTYPE") = 3 Or RS.Item("INVCTYPE") = 4 Then
                                        txtFile += If(RS.Item("EXFORMAT").ToString = "WOPAY", "Without GST", "With GST") & ","
                                        txtFile += RS.Item("EXNO").ToString & ","
                                        txtFile += SetDateInShowFormat(RS.Item("EXDATE").ToString) & ","
                                    Else
                                        ' Non-export invoices get three empty fields, so the port
                                        ' code and reverse-charge values stay in fields 28 and 29.
                                        txtFile += "," : txtFile += "," : txtFile += ","
                                    End If
                                    txtFile += "," 'Port Code
                                    txtFile += If(RS.Item("CATEGORY").ToString = "2", "Yes", "No") & ","
                                    ' RNDOFF is the thirtieth and last field, with no trailing
                                    ' comma. This read is not wrapped the way the Excel branch's
                                    ' is, so an error here goes to the invoice's Catch.
                                    txtFile += RDS.Item("RNDOFF").ToString
                                    ' Each line is appended with its own WriteAllText call, which
                                    ' opens, writes and closes the file, so lines already written
                                    ' remain if a later item fails.
                                    My.Computer.FileSystem.WriteAllText(OutwardCsvFile, txtFile & vbCrLf, True)
                                End If
                                ' SrNo numbers items within this invoice. DocIdx keeps counting
                                ' across invoices, so the next invoice's first item lands on the
                                ' following sheet row.
                                SrNo += 1
                                DocIdx += 1
                            Loop
                            RDS.Close() : RD.Dispose()
                            End Using
                            End Using
                        End If
                        ' This call is skipped for an invoice that throws, because the Catch takes
                        ' over before it is reached.
                        PrgBar.ShowProgress()
                    Catch ex As Exception
                        ' An exception in an invoice abandons its remaining items. Rows or lines
                        ' already written for it stay in the output, and DocIdx does not move
                        ' back.
                        SkipCount += 1
                    End Try
                Loop
                ' The outward reader is closed before the inward section reassigns Cmd and RS.
                RS.Close() : Cmd.Dispose()
                PrgBar.Close()
            End If
            'INWARD EXPORT---------------------------------------------------
            If ChkInward.Checked = True Or ChkAll.Checked = True Then
                ' Inward purchases go to sheet 3 or INWARD.CSV, and the expenses are appended
                ' after them in the same place.
                DocIdx = 5
                If RdExcel.Checked = True Then
                    MySheet = MyBook.Worksheets(3)
                Else
                    ' The inward header has 34 columns, adding ITC eligibility and the four
                    ' claimed tax amounts. Each purchase line also appends RNDOFF and a trailing
                    ' comma after those.
                    My.Computer.FileSystem.WriteAllText(InwardCsvFile, "Invoice Type,Invoice Number,Invoice Date,Name of Supplier,GSTIN / UIN of Supplier,Type of Supplier,Place of Supply, Invoice Total Value,Sr No for Item Details,Goods / Services,HSN or SAC of Goods or Services,Description of goods sold,Unit,Quantity of goods sold,Goods or Services Rate,Taxable value,GST Rate,IGST Tax Amount,CGST Tax Amount,SGST Tax Amount,Cess Rate,Cess Amount,Name of E-commerce Operator (if applicable),GSTIN of E-commerce Operator (if applicable),With/Without payment of GST,Shipping Bill No. or Bill of Import No,Shipping Bill Date. or Bill of Import Date,Shipping Bill Port Code,Is Reverse charge (if applicable),Eligibility (if applicable),IGST Tax Amount,CGST Tax Amount,SGST Tax Amount,Cess Amount" & vbCrLf, True)
                End If
                ' The maximum counts only non-cancelled purchase entries; the expense loop later
                ' in this section shares the same bar.
                PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GPURCH WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y'", True))
                PrgBar.ShowPrgsForm("PLEASE WAIT (INWARD DETAIL)!")
                ' Purchases are read in date order, then bill order, as sales are.
                Cmd = New OleDb.OleDbCommand("SELECT * FROM GPURCH WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y' ORDER BY DATE,BILL", structY.Con)
                RS = Cmd.ExecuteReader
                Do While RS.Read = True
                    'SET DATA IN PRINT LAYOUT
                    Try
                        If CheckEntry(RS.Item("date")) = True Then
                            EntryType = GetPartyType(RS.Item("Party"))
                            Select Case RS.Item("INVCTYPE")
                                Case 2
                                    InvoiceNo = "Exempted"
                                Case 3, 4
                                    ' Same mapping as the outward section, except that type 3 is
                                    ' labelled Import.
                                    InvoiceNo = IIf(RS.Item("INVCTYPE") = 4, "Deemed Export", "Import")
                                Case 5
                                    InvoiceNo = "Nil Rated"
                                Case 6
                                    InvoiceNo = "NonGST"
                                Case 7
                                    InvoiceNo = "Zero Rated"
                                Case 8, 10
                                    InvoiceNo = If(RS.Item("EXFORMAT").ToString = "Without Payment", "SEZ Supplies Without Payment", "SEZ Supplies With Payment")
                                Case Else
                                    Select Case EntryType
                                        Case "Consumer"
                                            InvoiceNo = "Consumer"
                                        Case "Unregistered"
                                            InvoiceNo = "Unregistered Person"
                                        Case Else
                                            InvoiceNo = "Registered Person"
                                    End Select
                            End Select
                            ' When the purchase row has its own party name (CLINK above 0 and
                            ' CPARTYNM not blank), the name and GSTIN are taken from the row and
                            ' trimmed. The same B2B and Registered Person rules as the outward
                            ' section then apply.
                            If RS.Item("CLINK") > 0 And RS.Item("CPARTYNM").ToString.Trim <> "" Then
                                PartyNm = RS.Item("CPARTYNM").ToString.Trim
                                PartyGSTN = RS.Item("CGSTNO").ToString.Trim
                                EntryType = IIf(PartyGSTN.Trim <> "" Or RS.Item("EXFORMAT").ToString = "B2B", "Regular", "Unregistered")
                                InvoiceNo = IIf(PartyGSTN.Trim = "" And InvoiceNo = "Registered Person", "Unregistered Person", InvoiceNo)
                            Else
                                PartyNm = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & RS.Item("PARTY"), True)
                                PartyGSTN = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & RS.Item("PARTY"), True)
                            End If
                            ' The operator lookup mirrors the outward section. Here it runs before
                            ' the place of supply is set, which changes nothing because neither
                            ' value depends on the other.
                            If RS.Item("OPID") > 0 Then
                                OPNm = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & RS.Item("OPID"), True)
                                OPGSTN = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & RS.Item("OPID"), True)
                            Else
                                OPNm = "" : OPGSTN = ""
                            End If
                            DPlace = GetGState(RS.Item("PSTATE"))
                            ' A new list per purchase keeps GAddTaxable's input limited to this
                            ' purchase's items.
                            AddTaxableArr = New ArrayList
                            SrNo = 1
                            Dim RD As OleDb.OleDbCommand
                            Dim RDS As OleDb.OleDbDataReader
                            ' Purchase item rows carry FLAG BILL_IN and are linked through SLINK
                            ' to this purchase's srno.
                            RD = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & BILL_IN & " AND SLINK = " & RS.Item("srno") & " ORDER BY DATE", structY.Con)
                            RDS = RD.ExecuteReader
                            ' The Finally closes the item reader whether the loop ends normally or
                            ' an item throws into the outer Catch.
                            Try
                            Do While RDS.Read = True
                                If RdExcel.Checked = True Then
                                    MySheet.Cells(DocIdx, 1).VALUE = InvoiceNo
                                    ' The supplier's bill number is written as stored. The
                                    ' GSetupArr prefix and postfix apply only to outward bills and
                                    ' to notes that refer to sales.
                                    MySheet.Cells(DocIdx, 2).VALUE = RS.Item("BILL").ToString
                                    MySheet.Cells(DocIdx, 3).VALUE = SetDateInShowFormat(RS.Item("DATE").ToString)
                                    MySheet.Cells(DocIdx, 4).VALUE = PartyNm
                                    MySheet.Cells(DocIdx, 5).VALUE = PartyGSTN
                                    MySheet.Cells(DocIdx, 6).VALUE = EntryType
                                    MySheet.Cells(DocIdx, 7).VALUE = DPlace
                                    MySheet.Cells(DocIdx, 8).VALUE = RS.Item("AMOUNT")
                                    MySheet.Cells(DocIdx, 9).VALUE = SrNo
                                    Dim RD1 As OleDb.OleDbCommand
                                    Dim RDS1 As OleDb.OleDbDataReader
                                    RD1 = New OleDb.OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = " & RDS.Item("goods"), structC.Con)
                                    RDS1 = RD1.ExecuteReader
                                    RDS1.Read()
                                    If RDS1.HasRows = True Then
                                        MySheet.Cells(DocIdx, 10).VALUE = IIf(RDS1.Item("GTYPE").ToString = "1", "S", "G")
                                        MySheet.Cells(DocIdx, 11).VALUE = RDS1.Item("GCODE").ToString
                                        MySheet.Cells(DocIdx, 12).VALUE = RDS1.Item("NAME").ToString
                                        MySheet.Cells(DocIdx, 13).VALUE = GetGUnit(RDS1.Item("UTYPESTR").ToString)
                                    End If
                                    RD1.Dispose() : RDS1.Close()
                                    MySheet.Cells(DocIdx, 14).VALUE = GetTotalQty(RDS)
                                    MySheet.Cells(DocIdx, 15).VALUE = Math.Round(RDS.Item("RATE") - ((RDS.Item("RATE") * RDS.Item("GDISC")) / 100), 2)
                                    Dim TaxArr() As Double = GAddTaxable(RS, RDS, AddTaxableArr)
                                    MySheet.Cells(DocIdx, 16).VALUE = RDS.Item("GROSSWOTAX") + TaxArr(0)
                                    MySheet.Cells(DocIdx, 17).VALUE = RDS.Item("GSTRATE")
                                    MySheet.Cells(DocIdx, 18).VALUE = RDS.Item("IGST") + TaxArr(1)
                                    MySheet.Cells(DocIdx, 19).VALUE = RDS.Item("CGST") + TaxArr(2)
                                    MySheet.Cells(DocIdx, 20).VALUE = RDS.Item("SGST") + TaxArr(3)
                                    MySheet.Cells(DocIdx, 21).VALUE = RDS.Item("CESSRT")
                                    MySheet.Cells(DocIdx, 22).VALUE = RDS.Item("CESS")
                                    MySheet.Cells(DocIdx, 23).VALUE = OPNm
                                    MySheet.Cells(DocIdx, 24).VALUE = OPGSTN
                                    If RS.Item("INVCTYPE") = 3 Or RS.Item("INVCTYPE") = 4 Then
                                        MySheet.Cells(DocIdx, 25).VALUE = If(RS.Item("EXFORMAT").ToString = "WOPAY", "Without GST", "With GST")
                                        MySheet.Cells(DocIdx, 26).VALUE = RS.Item("EXNO").ToString
                                        MySheet.Cells(DocIdx, 27).VALUE = SetDateInShowFormat(RS.Item("EXDATE").ToString)
                                    End If
                                    MySheet.Cells(DocIdx, 29).VALUE = If(RS.Item("CATEGORY").ToString = "2", "Yes", "No")
                                    ' Eligibility label from ITCVAL: 1 is Input Purchase, 2 is
                                    ' Capital Purchase, 3 is Input Services, and any other value
                                    ' is Not Eligible.
                                    MySheet.Cells(DocIdx, 30).VALUE = If(RDS.Item("ITCVAL") = 1, "Input Purchase", If(RDS.Item("ITCVAL") = 2, "Capital Purchase", If(RDS.Item("ITCVAL") = 3, "Input Services", "Not Eligible")))
                                    ' Columns 31 to 34 hold the claimed IGST, CGST, SGST and cess
                                    ' amounts, taken as stored on the item row.
                                    MySheet.Cells(DocIdx, 31).VALUE = RDS.Item("TICLAIM")
                                    MySheet.Cells(DocIdx, 32).VALUE = RDS.Item("TCCLAIM")
                                    MySheet.Cells(DocIdx, 33).VALUE = RDS.Item("TSCLAIM")
                                    MySheet.Cells(DocIdx, 34).VALUE = RDS.Item("TCSCLAIM")
                                Else
                                    txtFile = InvoiceNo & ","
                                    txtFile += RS.Item("BILL").ToString & ","
                                    txtFile += SetDateInShowFormat(RS.Item("DATE").ToString) & ","
                                    txtFile += CsvField(PartyNm) & ","
                                    txtFile += PartyGSTN & ","
                                    txtFile += EntryType & ","
                                    txtFile += DPlace & ","
                                    txtFile += RS.Item("AMOUNT") & ","
                                    txtFile += CStr(SrNo) & ","
                                    Dim RD1 As OleDb.OleDbCommand
                                    Dim RDS1 As OleDb.OleDbDataReader
                                    RD1 = New OleDb.OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = " & RDS.Item("goods"), structC.Con)
                                    RDS1 = RD1.ExecuteReader
                                    RDS1.Read()
                                    If RDS1.HasRows = True Then
                                        txtFile += IIf(RDS1.Item("GTYPE").ToString = "1", "S", "G") & ","
                                        txtFile += RDS1.Item("GCODE").ToString & ","
                                        txtFile += CsvField(RDS1.Item("NAME").ToString) & ","
                                        txtFile += GetGUnit(RDS1.Item("UTYPESTR").ToString) & ","
                                    Else
                                        txtFile += "," : txtFile += "," : txtFile += "," : txtFile += ","
                                    End If
                                    RD1.Dispose() : RDS1.Close()
                                    txtFile += GetTotalQty(RDS) & ","
                                    txtFile += Math.Round(RDS.Item("RATE") - ((RDS.Item("RATE") * RDS.Item("GDISC")) / 100), 2) & ","
                                    Dim TaxArr() As Double = GAddTaxable(RS, RDS, AddTaxableArr)
                                    txtFile += RDS.Item("GROSSWOTAX") + TaxArr(0) & ","
                                    txtFile += RDS.Item("GSTRATE") & ","
                                    txtFile += RDS.Item("IGST") + TaxArr(1) & ","
                                    txtFile += RDS.Item("CGST") + TaxArr(2) & ","
                                    txtFile += RDS.Item("SGST") + TaxArr(3) & ","
                                    txtFile += RDS.Item("CESSRT") & ","
                                    txtFile += RDS.Item("CESS") & ","
                                    txtFile += CsvField(OPNm) & ","
                                    txtFile += OPGSTN & ","
                                    If RS.Item("INVCTYPE") = 3 Or RS.Item("INVCTYPE") = 4 Then
                                        txtFile += If(RS.Item("EXFORMAT").ToString = "WOPAY", "Without GST", "With GST") & ","
                                        txtFile += RS.Item("EXNO").ToString & ","
                                        txtFile += SetDateInShowFormat(RS.Item("EXDATE").ToString) & ","
                                    Else
                                        txtFile += "," : txtFile += "," : txtFile += ","
                                    End If
                                    txtFile += "," 'Port Code
                                    txtFile += If(RS.Item("CATEGORY").ToString = "2", "Yes", "No") & ","
                                    txtFile += If(RDS.Item("ITCVAL") = 1, "Input Purchase", If(RDS.Item("ITCVAL") = 2, "Capital Purchase", If(RDS.Item("ITCVAL") = 3, "Input Services", "Not Eligible"))) & ","
                                    txtFile += RDS.Item("TICLAIM") & ","
                                    txtFile += RDS.Item("TCCLAIM") & ","
                                    txtFile += RDS.Item("TSCLAIM") & ","
                                    txtFile += RDS.Item("TCSCLAIM") & ","
                                    ' RNDOFF follows the 34 header fields and is followed by one
                                    ' more comma, so each purchase line ends with an empty last
                                    ' field.
                                    txtFile += RDS.Item("RNDOFF").ToString & ","
                                    My.Computer.FileSystem.WriteAllText(InwardCsvFile, txtFile & vbCrLf, True)
                                End If
                                SrNo += 1
                                DocIdx += 1
                            Loop
                            Finally
                            RDS.Close() : RD.Dispose()
                            End Try
                        End If
                        PrgBar.ShowProgress()
                    Catch ex As Exception
                        SkipCount += 1
                    End Try
                Loop
                ' DocIdx is not reset after this, so expense rows continue directly below the last
                ' purchase row on sheet 3.
                RS.Close() : Cmd.Dispose()
                'EXPENSE EXPORT---------------------------------------------------------------------------------
                Try
                    ' SrNo is set once for all expenses and grows by one per expense row. In this
                    ' loop it therefore numbers expense lines consecutively across documents
                    ' instead of restarting per document.
                    SrNo = 1
                    ' Every GEXPENDITURE row is read in document date order, then document number
                    ' order. There is no cancellation or ENTFLAG filter, and each row becomes
                    ' exactly one output line with no item lookup.
                    Cmd = New OleDb.OleDbCommand("SELECT * FROM GEXPENDITURE ORDER BY DOCDATE,DOCNO", structY.Con)
                    RS = Cmd.ExecuteReader
                    Do While RS.Read = True
                        'SET DATA IN PRINT LAYOUT
                        Try
                            ' Expenses are filtered on DOCDATE, not on a DATE column.
                            If CheckEntry(RS.Item("DOCDATE")) = True Then
                                EntryType = GetPartyType(RS.Item("Party"))
                                ' When the expense row has its own party name, a present GSTIN
                                ' gives Regular and a blank one gives Unregistered. The B2B
                                ' exception used for invoices does not apply here.
                                If RS.Item("CLINK") > 0 And RS.Item("CPARTYNM").ToString.Trim <> "" Then
                                    PartyNm = RS.Item("CPARTYNM").ToString.Trim
                                    PartyGSTN = RS.Item("CGSTNO").ToString.Trim
                                    EntryType = IIf(PartyGSTN.Trim <> "", "Regular", "Unregistered")
                                Else
                                    PartyNm = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & RS.Item("PARTY"), True)
                                    PartyGSTN = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & RS.Item("PARTY"), True)
                                End If
                                ' Place of supply is the state on the PARTY master row for the
                                ' expense's PARTY id, even when the name and GSTIN came from the
                                ' row's own CPARTYNM and CGSTNO.
                                DPlace = GetGState(GetValue(structC.Con, "SELECT STATE FROM PARTY WHERE SRNO = " & RS.Item("PARTY"), True))
                                OPNm = "" : OPGSTN = ""
                                ' An Unregistered party gets the Unregistered Person label.
                                ' Otherwise, CATEGORY "2" also gives Unregistered Person, and any
                                ' other value gives Registered Person.
                                If EntryType = "Unregistered" Then
                                    InvoiceNo = "Unregistered Person"
                                Else
                                    InvoiceNo = IIf(RS.Item("CATEGORY").ToString = "2", "Unregistered Person", "Registered Person")
                                End If
                                ' EXTYPE 1, 2 or 3 overrides the label with Nil Rated, NonGST or
                                ' Exempted. Any other value keeps the label from above, and an
                                ' error reading EXTYPE is discarded with the same result.
                                Try
                                    Select Case RS.Item("EXTYPE")
                                        Case 1 : InvoiceNo = "Nil Rated"
                                        Case 2 : InvoiceNo = "NonGST"
                                        Case 3 : InvoiceNo = "Exempted"
                                    End Select
                                Catch ex As Exception
                                End Try
                                If RdExcel.Checked = True Then
                                    MySheet.Cells(DocIdx, 1).VALUE = InvoiceNo
                                    MySheet.Cells(DocIdx, 2).VALUE = RS.Item("DOCNO").ToString
                                    MySheet.Cells(DocIdx, 3).VALUE = SetDateInShowFormat(RS.Item("DOCDATE").ToString)
                                    MySheet.Cells(DocIdx, 4).VALUE = PartyNm
                                    MySheet.Cells(DocIdx, 5).VALUE = PartyGSTN
                                    MySheet.Cells(DocIdx, 6).VALUE = EntryType
                                    MySheet.Cells(DocIdx, 7).VALUE = DPlace
                                    ' The document TOTAL goes in the invoice-value column and
                                    ' AMOUNT goes in the taxable-value column; columns 10 to 13
                                    ' are not touched.
                                    MySheet.Cells(DocIdx, 8).VALUE = RS.Item("TOTAL")
                                    MySheet.Cells(DocIdx, 9).VALUE = SrNo
                                    ' Quantity, rate and cess rate are written as empty strings
                                    ' because an expense row has no item detail.
                                    MySheet.Cells(DocIdx, 14).VALUE = ""
                                    MySheet.Cells(DocIdx, 15).VALUE = ""
                                    MySheet.Cells(DocIdx, 16).VALUE = RS.Item("AMOUNT")
                                    MySheet.Cells(DocIdx, 17).VALUE = RS.Item("GSTRATE")
                                    MySheet.Cells(DocIdx, 18).VALUE = RS.Item("IAMT")
                                    MySheet.Cells(DocIdx, 19).VALUE = RS.Item("CAMT")
                                    MySheet.Cells(DocIdx, 20).VALUE = RS.Item("SAMT")
                                    MySheet.Cells(DocIdx, 21).VALUE = ""

                                    MySheet.Cells(DocIdx, 22).VALUE = RS.Item("CSAMT")
                                    MySheet.Cells(DocIdx, 23).VALUE = OPNm
                                    MySheet.Cells(DocIdx, 24).VALUE = OPGSTN
                                    ' Reverse charge is Yes when CATEGORY is "2", the same value
                                    ' that gave a party which is not Unregistered the Unregistered
                                    ' Person label above.
                                    MySheet.Cells(DocIdx, 29).VALUE = If(RS.Item("CATEGORY").ToString = "2", "Yes", "No")
                                    MySheet.Cells(DocIdx, 30).VALUE = If(RS.Item("ITCVAL") = 1, "Input Purchase", If(RS.Item("ITCVAL") = 2, "Capital Purchase", If(RS.Item("ITCVAL") = 3, "Input Services", "Not Eligible")))
                                    ' ITCVAL 4 writes the eligibility label but leaves the four
                                    ' claimed amounts empty. Any other value copies IAMT, CAMT,
                                    ' SAMT and CSAMT into them.
                                    If RS.Item("ITCVAL") <> 4 Then
                                        MySheet.Cells(DocIdx, 31).VALUE = RS.Item("IAMT")
                                        MySheet.Cells(DocIdx, 32).VALUE = RS.Item("CAMT")
                                        MySheet.Cells(DocIdx, 33).VALUE = RS.Item("SAMT")
                                        MySheet.Cells(DocIdx, 34).VALUE = RS.Item("CSAMT")
                                    End If
                                Else
                                    txtFile = InvoiceNo & ","
                                    txtFile += RS.Item("DOCNO").ToString & ","
                                    txtFile += SetDateInShowFormat(RS.Item("DOCDATE").ToString) & ","
                                    txtFile += CsvField(PartyNm) & ","
                                    txtFile += PartyGSTN & ","
                                    txtFile += EntryType & ","
                                    txtFile += DPlace & ","
                                    txtFile += RS.Item("TOTAL") & ","
                                    txtFile += CStr(SrNo) & ","
                                    ' Four empty fields for goods/services, HSN, description and
                                    ' unit, then two for quantity and rate, keep AMOUNT in the
                                    ' sixteenth field as in the header.
                                    txtFile += "," : txtFile += "," : txtFile += "," : txtFile += ","
                                    txtFile += "," : txtFile += "," 'Quantity of goods sold,Goods or Services Rate
                                    txtFile += RS.Item("AMOUNT") & ","
                                    txtFile += RS.Item("GSTRATE") & ","
                                    txtFile += RS.Item("IAMT") & ","
                                    txtFile += RS.Item("CAMT") & ","
                                    txtFile += RS.Item("SAMT") & ","
                                    txtFile += "," 'CESSRT
                                    txtFile += RS.Item("CSAMT") & ","
                                    txtFile += CsvField(OPNm) & ","
                                    txtFile += OPGSTN & ","
                                    txtFile += "," : txtFile += "," : txtFile += "," : txtFile += "," 'With/Without payment of GST,Shipping Bill No. or Bill of Export No,Shipping Bill Date. or Bill of Export Date,Shipping Bill Port Code
                                    txtFile += IIf(RS.Item("CATEGORY").ToString = "2", "Yes", "No") & ","
                                    txtFile += If(RS.Item("ITCVAL") = 1, "Input Purchase", If(RS.Item("ITCVAL") = 2, "Capital Purchase", If(RS.Item("ITCVAL") = 3, "Input Services", "Not Eligible"))) & ","
                                    ' The CSV line writes the four tax amounts into the claimed
                                    ' fields whatever ITCVAL is, and it ends at the thirty-fourth
                                    ' field with no round-off value.
                                    txtFile += RS.Item("IAMT") & ","
                                    txtFile += RS.Item("CAMT") & ","
                                    txtFile += RS.Item("SAMT") & ","
                                    txtFile += RS.Item("CSAMT").ToString
                                    ' Expense lines are appended to the inward CSV after the
                                    ' purchase lines.
                                    My.Computer.FileSystem.WriteAllText(InwardCsvFile, txtFile & vbCrLf, True)
                                End If
                                DocIdx += 1 : SrNo += 1
                            End If
                            PrgBar.ShowProgress()
                        Catch ex As Exception
                            SkipCount += 1
                        End Try
                    Loop
                    RS.Close() : Cmd.Dispose()
                Catch ex As Exception
                End Try
                ' This is reached even if the expense query fails, because the Try around the
                ' expense export discards errors that escape its per-row handlers; the later
                ' sections still run.
                PrgBar.Close()
            End If
            'DBCR EXPORT---------------------------------------------------
            If ChkDbCr.Checked = True Or ChkAll.Checked = True Then
                ' Debit and credit notes share sheet 4 or DBCR.CSV, debit notes first. DocIdx is
                ' reset only here, so credit rows continue below the debit rows.
                DocIdx = 5
                If RdExcel.Checked = True Then
                    MySheet = MyBook.Worksheets(4)
                Else
                    ' The 28-column note header puts the referenced invoice's number and date in
                    ' fields 6 and 7, and the note's own number and date in fields 9 and 10.
                    My.Computer.FileSystem.WriteAllText(DBCRCsvFile, "Note Category,Credit or Debit or Refund Voucher?,Name of Recipient/Supplier,GSTIN / UIN of Recipient / Supplier,Type of Recipeint / Supplier,Invoice Number,Invoice Date,Place of Supply,Credit / Debit Note Number,Credit / Debit Note Date,Note/Refund Voucher Total Value,Sr No for Item Details,Goods / Services,HSN or SAC of Goods or Services,Description of goods sold,Unit,Quantity of goods sold,Goods or Services Rate,Taxable value,GST Rate,IGST Tax Amount,CGST Tax Amount,SGST Tax Amount,Cess Rate,Cess Amount,Reason for Issuing,Invoice Type(if Unregister Person),Is this related to supplies made before 1st July 2017" & vbCrLf, True)
                End If
                ' The bar's maximum is the total of ENTFLAG 2 entries in both GSALE and GPURCH,
                ' with no cancellation filter, which matches the two loops that follow.
                PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GSALE WHERE ENTFLAG = 2", True)) + Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GPURCH WHERE ENTFLAG = 2", True))
                PrgBar.ShowPrgsForm("PLEASE WAIT (DEBIT NOTE)!")
                ' Debit notes are the GSALE rows with ENTFLAG 2, read in date order, then bill
                ' order.
                Cmd = New OleDb.OleDbCommand("SELECT * FROM GSALE WHERE ENTFLAG = 2 ORDER BY DATE,BILL", structY.Con)
                RS = Cmd.ExecuteReader
                Do While RS.Read = True
                    'SET DATA IN PRINT LAYOUT
                    Try
                        If CheckEntry(RS.Item("date")) = True Then
                            EntryType = GetPartyType(RS.Item("Party"))
                            ' Notes always take the name and GSTIN from the PARTY master; the
                            ' row's own party fields are not consulted in either note loop.
                            PartyNm = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & RS.Item("PARTY"), True)
                            PartyGSTN = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & RS.Item("PARTY"), True)
                            DPlace = GetGState(RS.Item("PSTATE"))
                            Try
                                ' IBILL and IDATE on the note row fill the Invoice Number and
                                ' Invoice Date fields, with the prefix and postfix added when
                                ' chkPreINV is ticked. The Try lets a note whose IBILL or IDATE
                                ' cannot be read still be exported.
                                CreditDebitNoteNo = RS.Item("IBILL").ToString : CreditDebitNoteDt = SetDateInShowFormat(RS.Item("IDATE").ToString)
                                If chkPreINV.Checked = True Then CreditDebitNoteNo = GSetupArr(GBPREFIX) & CreditDebitNoteNo & GSetupArr(GBPOSTFIX)
                            Catch ex As Exception
                            End Try
                            SrNo = 1
                            Dim RD As OleDb.OleDbCommand
                            Dim RDS As OleDb.OleDbDataReader
                            ' Note item rows may carry either flag, RET_SALE or RET_PURC, as long
                            ' as SLINK points at this note.
                            RD = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE (FLAG = " & RET_SALE & " OR FLAG = " & RET_PURC & ") AND SLINK = " & RS.Item("srno") & " ORDER BY DATE", structY.Con)
                            RDS = RD.ExecuteReader
                            Try
                            Do While RDS.Read = True
                                If RdExcel.Checked = True Then
                                    ' Note category is Outward when INVCTYPESTR is "S" and Inward
                                    ' for any other value.
                                    MySheet.Cells(DocIdx, 1).VALUE = IIf(RS.Item("INVCTYPESTR") = "S", "Outward", "Inward")
                                    MySheet.Cells(DocIdx, 2).VALUE = "Debit"
                                    MySheet.Cells(DocIdx, 3).VALUE = PartyNm
                                    MySheet.Cells(DocIdx, 4).VALUE = PartyGSTN
                                    MySheet.Cells(DocIdx, 5).VALUE = EntryType
                                    MySheet.Cells(DocIdx, 6).VALUE = CreditDebitNoteNo
                                    MySheet.Cells(DocIdx, 7).VALUE = CreditDebitNoteDt
                                    MySheet.Cells(DocIdx, 8).VALUE = DPlace
                                    ' The note's own BILL and DATE fill the note number and date
                                    ' columns. AMOUNT is the note's total, repeated on each item
                                    ' row.
                                    MySheet.Cells(DocIdx, 9).VALUE = RS.Item("BILL")
                                    MySheet.Cells(DocIdx, 10).VALUE = SetDateInShowFormat(RS.Item("DATE").ToString)
                                    MySheet.Cells(DocIdx, 11).VALUE = RS.Item("AMOUNT")
                                    MySheet.Cells(DocIdx, 12).VALUE = SrNo
                                    Dim RD1 As OleDb.OleDbCommand
                                    Dim RDS1 As OleDb.OleDbDataReader
                                    RD1 = New OleDb.OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = " & RDS.Item("goods"), structC.Con)
                                    RDS1 = RD1.ExecuteReader
                                    RDS1.Read()
                                    If RDS1.HasRows = True Then
                                        MySheet.Cells(DocIdx, 13).VALUE = IIf(RDS1.Item("GTYPE").ToString = "1", "S", "G")
                                        MySheet.Cells(DocIdx, 14).VALUE = RDS1.Item("GCODE").ToString
                                        MySheet.Cells(DocIdx, 15).VALUE = RDS1.Item("NAME").ToString
                                        MySheet.Cells(DocIdx, 16).VALUE = GetGUnit(RDS1.Item("UTYPESTR").ToString)
                                    End If
                                    RD1.Dispose() : RDS1.Close()
                                    MySheet.Cells(DocIdx, 17).VALUE = GetTotalQty(RDS)
                                    MySheet.Cells(DocIdx, 18).VALUE = Math.Round(RDS.Item("RATE") - ((RDS.Item("RATE") * RDS.Item("GDISC")) / 100), 2)
                                    ' Note items use the stored taxable and tax amounts as they
                                    ' are; GAddTaxable is not applied to notes.
                                    MySheet.Cells(DocIdx, 19).VALUE = RDS.Item("GROSSWOTAX")
                                    MySheet.Cells(DocIdx, 20).VALUE = RDS.Item("GSTRATE")
                                    MySheet.Cells(DocIdx, 21).VALUE = RDS.Item("IGST")
                                    MySheet.Cells(DocIdx, 22).VALUE = RDS.Item("CGST")
                                    MySheet.Cells(DocIdx, 23).VALUE = RDS.Item("SGST")
                                    MySheet.Cells(DocIdx, 24).VALUE = RDS.Item("CESSRT")
                                    MySheet.Cells(DocIdx, 25).VALUE = RDS.Item("CESS")
                                    ' Reason codes map as follows: 2 is Sales Return, 3 is Post
                                    ' Sale Discount, 4 is Deficiency in Service, 5 is Correction
                                    ' in Invoice, 6 is Change in POS, and 7 is Finalization in
                                    ' Provisional Assessment. Any other value, including an empty
                                    ' one, becomes Others.
                                    Select Case RS.Item("DREASON").ToString
                                        Case "2" : MySheet.Cells(DocIdx, 26).VALUE = "Sales Return"
                                        Case "3" : MySheet.Cells(DocIdx, 26).VALUE = "Post Sale Discount"
                                        Case "4" : MySheet.Cells(DocIdx, 26).VALUE = "Deficiency in Service"
                                        Case "5" : MySheet.Cells(DocIdx, 26).VALUE = "Correction in Invoice"
                                        Case "6" : MySheet.Cells(DocIdx, 26).VALUE = "Change in POS"
                                        Case "7" : MySheet.Cells(DocIdx, 26).VALUE = "Finalization in Provisional Assessment"
                                        Case Else : MySheet.Cells(DocIdx, 26).VALUE = "Others"
                                    End Select
                                    ' Column 27, the invoice type for an unregistered person, is
                                    ' left empty, and column 28 is always No.
                                    MySheet.Cells(DocIdx, 28).VALUE = "No"
                                Else
                                    txtFile = IIf(RS.Item("INVCTYPESTR") = "S", "Outward", "Inward") & ","
                                    txtFile += "Debit" & ","
                                    txtFile += CsvField(PartyNm) & ","
                                    txtFile += PartyGSTN & ","
                                    txtFile += EntryType & ","
                                    txtFile += CreditDebitNoteNo & ","
                                    txtFile += CreditDebitNoteDt & ","
                                    txtFile += DPlace & ","
                                    txtFile += RS.Item("BILL") & ","
                                    txtFile += SetDateInShowFormat(RS.Item("DATE").ToString) & ","
                                    txtFile += RS.Item("AMOUNT") & ","
                                    txtFile += CStr(SrNo) & ","
                                    Dim RD1 As OleDb.OleDbCommand
                                    Dim RDS1 As OleDb.OleDbDataReader
                                    RD1 = New OleDb.OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = " & RDS.Item("goods"), structC.Con)
                                    RDS1 = RD1.ExecuteReader
                                    RDS1.Read()
                                    If RDS1.HasRows = True Then
                                        txtFile += IIf(RDS1.Item("GTYPE").ToString = "1", "S", "G") & ","
                                        txtFile += RDS1.Item("GCODE").ToString & ","
                                        txtFile += CsvField(RDS1.Item("NAME").ToString) & ","
                                        txtFile += GetGUnit(RDS1.Item("UTYPESTR").ToString) & ","
                                    Else
                                        txtFile += "," : txtFile += "," : txtFile += "," : txtFile += ","
                                    End If
                                    RD1.Dispose() : RDS1.Close()
                                    txtFile += GetTotalQty(RDS) & ","
                                    txtFile += Math.Round(RDS.Item("RATE") - ((RDS.Item("RATE") * RDS.Item("GDISC")) / 100), 2) & ","
                                    txtFile += RDS.Item("GROSSWOTAX") & ","
                                    txtFile += RDS.Item("GSTRATE") & ","
                                    txtFile += RDS.Item("IGST") & ","
                                    txtFile += RDS.Item("CGST") & ","
                                    txtFile += RDS.Item("SGST") & ","
                                    txtFile += RDS.Item("CESSRT") & ","
                                    txtFile += RDS.Item("CESS") & ","
                                    Select Case RS.Item("DREASON").ToString
                                        Case "2" : txtFile += "Sales Return"
                                        Case "3" : txtFile += "Post Sale Discount"
                                        Case "4" : txtFile += "Deficiency in Service"
                                        Case "5" : txtFile += "Correction in Invoice"
                                        Case "6" : txtFile += "Change in POS"
                                        Case "7" : txtFile += "Finalization in Provisional Assessment"
                                        Case Else : txtFile += "Others"
                                    End Select
                                    ' The reason is followed by an empty field 27 and a fixed No
                                    ' in field 28, so the line has the header's 28 fields with no
                                    ' trailing comma.
                                    txtFile += ",,No"
                                    My.Computer.FileSystem.WriteAllText(DBCRCsvFile, txtFile & vbCrLf, True)
                                End If
                                SrNo += 1 : DocIdx += 1
                            Loop
                            Finally
                            RDS.Close() : RD.Dispose()
                            End Try
                        End If
                        PrgBar.ShowProgress()
                    Catch ex As Exception
                        SkipCount += 1
                    End Try
                Loop
                RS.Close() : Cmd.Dispose()
                ' The bar is reused for credit notes without being closed; the maximum set above
                ' already includes the GPURCH notes.
                PrgBar.ShowPrgsForm("PLEASE WAIT (CREDIT NOTE)!")
                ' Credit notes are the GPURCH rows with ENTFLAG 2, read in date order, then bill
                ' order.
                Cmd = New OleDb.OleDbCommand("SELECT * FROM GPURCH WHERE ENTFLAG = 2 ORDER BY DATE,BILL", structY.Con)
                RS = Cmd.ExecuteReader
                Do While RS.Read = True
                    'SET DATA IN PRINT LAYOUT
                    Try
                        If CheckEntry(RS.Item("date")) = True Then
                            EntryType = GetPartyType(RS.Item("Party"))
                            DPlace = GetGState(RS.Item("PSTATE"))
                            PartyNm = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & RS.Item("PARTY"), True)
                            PartyGSTN = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & RS.Item("PARTY"), True)
                            ' For a credit note, INVCTYPE holds the srno of the referenced
                            ' document. With INVCTYPESTR "S", the bill and date are looked up in
                            ' GSALE and get the prefix when chkPreINV is ticked; otherwise they
                            ' come from GPURCH unchanged. For example, INVCTYPESTR "S" with
                            ' INVCTYPE 42 reads BILL and DATE of GSALE row 42.
                            If RS.Item("INVCTYPESTR") = "S" Then
                                CreditDebitNoteNo = GetValue(structY.Con, "SELECT BILL FROM GSALE WHERE SRNO = " & RS.Item("INVCTYPE"), True)
                                If chkPreINV.Checked = True Then CreditDebitNoteNo = GSetupArr(GBPREFIX) & CreditDebitNoteNo & GSetupArr(GBPOSTFIX)
                                CreditDebitNoteDt = SetDateInShowFormat(GetValue(structY.Con, "SELECT DATE FROM GSALE WHERE SRNO = " & RS.Item("INVCTYPE"), True))
                            Else
                                CreditDebitNoteNo = GetValue(structY.Con, "SELECT BILL FROM GPURCH WHERE SRNO = " & RS.Item("INVCTYPE"), True)
                                CreditDebitNoteDt = SetDateInShowFormat(GetValue(structY.Con, "SELECT DATE FROM GPURCH WHERE SRNO = " & RS.Item("INVCTYPE"), True))
                            End If
                            SrNo = 1
                            Dim RD As OleDb.OleDbCommand
                            Dim RDS As OleDb.OleDbDataReader
                            ' Same item selection as for debit notes, keyed by this credit note's
                            ' srno.
                            RD = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE (FLAG = " & RET_SALE & " Or FLAG = " & RET_PURC & ") AND SLINK = " & RS.Item("srno") & " ORDER BY DATE", structY.Con)
                            RDS = RD.ExecuteReader
                            Try
                            Do While RDS.Read = True
                                If RdExcel.Checked = True Then
                                    MySheet.Cells(DocIdx, 1).VALUE = IIf(RS.Item("INVCTYPESTR") = "S", "Outward", "Inward")
                                    ' The only differences from the debit rows are the literal
                                    ' Credit in the second column and the way the referenced
                                    ' invoice was found.
                                    MySheet.Cells(DocIdx, 2).VALUE = "Credit"
                                    MySheet.Cells(DocIdx, 3).VALUE = PartyNm
                                    MySheet.Cells(DocIdx, 4).VALUE = PartyGSTN
                                    MySheet.Cells(DocIdx, 5).VALUE = EntryType
                                    MySheet.Cells(DocIdx, 6).VALUE = CreditDebitNoteNo
                                    MySheet.Cells(DocIdx, 7).VALUE = CreditDebitNoteDt
                                    MySheet.Cells(DocIdx, 8).VALUE = DPlace
                                    MySheet.Cells(DocIdx, 9).VALUE = RS.Item("BILL")
                                    MySheet.Cells(DocIdx, 10).VALUE = SetDateInShowFormat(RS.Item("DATE").ToString)
                                    MySheet.Cells(DocIdx, 11).VALUE = RS.Item("AMOUNT")
                                    MySheet.Cells(DocIdx, 12).VALUE = SrNo
                                    Dim RD1 As OleDb.OleDbCommand
                                    Dim RDS1 As OleDb.OleDbDataReader
                                    RD1 = New OleDb.OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = " & RDS.Item("goods"), structC.Con)
                                    RDS1 = RD1.ExecuteReader
                                    RDS1.Read()
                                    If RDS1.HasRows = True Then
                                        MySheet.Cells(DocIdx, 13).VALUE = IIf(RDS1.Item("GTYPE").ToString = "1", "S", "G")
                                        MySheet.Cells(DocIdx, 14).VALUE = RDS1.Item("GCODE").ToString
                                        MySheet.Cells(DocIdx, 15).VALUE = RDS1.Item("NAME").ToString
                                        MySheet.Cells(DocIdx, 16).VALUE = GetGUnit(RDS1.Item("UTYPESTR").ToString)
                                    End If
                                    RD1.Dispose() : RDS1.Close()
                                    MySheet.Cells(DocIdx, 17).VALUE = GetTotalQty(RDS)
                                    MySheet.Cells(DocIdx, 18).VALUE = Math.Round(RDS.Item("RATE") - ((RDS.Item("RATE") * RDS.Item("GDISC")) / 100), 2)
                                    MySheet.Cells(DocIdx, 19).VALUE = RDS.Item("GROSSWOTAX")
                                    MySheet.Cells(DocIdx, 20).VALUE = RDS.Item("GSTRATE")
                                    MySheet.Cells(DocIdx, 21).VALUE = RDS.Item("IGST")
                                    MySheet.Cells(DocIdx, 22).VALUE = RDS.Item("CGST")
                                    MySheet.Cells(DocIdx, 23).VALUE = RDS.Item("SGST")
                                    MySheet.Cells(DocIdx, 24).VALUE = RDS.Item("CESSRT")
                                    MySheet.Cells(DocIdx, 25).VALUE = RDS.Item("CESS")
                                    Select Case RS.Item("DREASON").ToString
                                        Case "2" : MySheet.Cells(DocIdx, 26).VALUE = "Sales Return"
                                        Case "3" : MySheet.Cells(DocIdx, 26).VALUE = "Post Sale Discount"
                                        Case "4" : MySheet.Cells(DocIdx, 26).VALUE = "Deficiency in Service"
                                        Case "5" : MySheet.Cells(DocIdx, 26).VALUE = "Correction in Invoice"
                                        Case "6" : MySheet.Cells(DocIdx, 26).VALUE = "Change in POS"
                                        Case "7" : MySheet.Cells(DocIdx, 26).VALUE = "Finalization in Provisional Assessment"
                                        Case Else : MySheet.Cells(DocIdx, 26).VALUE = "Others"
                                    End Select
                                    MySheet.Cells(DocIdx, 28).VALUE = "No"
                                Else
                                    txtFile = IIf(RS.Item("INVCTYPESTR") = "S", "Outward", "Inward") & ","
                                    txtFile += "Credit" & ","
                                    txtFile += CsvField(PartyNm) & ","
                                    txtFile += PartyGSTN & ","
                                    txtFile += EntryType & ","
                                    txtFile += CreditDebitNoteNo & ","
                                    txtFile += CreditDebitNoteDt & ","
                                    txtFile += DPlace & ","
                                    txtFile += RS.Item("BILL") & ","
                                    txtFile += SetDateInShowFormat(RS.Item("DATE").ToString) & ","
                                    txtFile += RS.Item("AMOUNT") & ","
                                    txtFile += CStr(SrNo) & ","
                                    Dim RD1 As OleDb.OleDbCommand
                                    Dim RDS1 As OleDb.OleDbDataReader
                                    RD1 = New OleDb.OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = " & RDS.Item("goods"), structC.Con)
                                    RDS1 = RD1.ExecuteReader
                                    RDS1.Read()
                                    If RDS1.HasRows = True Then
                                        txtFile += IIf(RDS1.Item("GTYPE").ToString = "1", "S", "G") & ","
                                        txtFile += RDS1.Item("GCODE").ToString & ","
                                        txtFile += CsvField(RDS1.Item("NAME").ToString) & ","
                                        txtFile += GetGUnit(RDS1.Item("UTYPESTR").ToString) & ","
                                    Else
                                        txtFile += "," : txtFile += "," : txtFile += "," : txtFile += ","
                                    End If
                                    RD1.Dispose() : RDS1.Close()
                                    txtFile += GetTotalQty(RDS) & ","
                                    txtFile += Math.Round(RDS.Item("RATE") - ((RDS.Item("RATE") * RDS.Item("GDISC")) / 100), 2) & ","
                                    txtFile += RDS.Item("GROSSWOTAX") & ","
                                    txtFile += RDS.Item("GSTRATE") & ","
                                    txtFile += RDS.Item("IGST") & ","
                                    txtFile += RDS.Item("CGST") & ","
                                    txtFile += RDS.Item("SGST") & ","
                                    txtFile += RDS.Item("CESSRT") & ","
                                    txtFile += RDS.Item("CESS") & ","
                                    Select Case RS.Item("DREASON").ToString
                                        Case "2" : txtFile += "Sales Return"
                                        Case "3" : txtFile += "Post Sale Discount"
                                        Case "4" : txtFile += "Deficiency in Service"
                                        Case "5" : txtFile += "Correction in Invoice"
                                        Case "6" : txtFile += "Change in POS"
                                        Case "7" : txtFile += "Finalization in Provisional Assessment"
                                        Case Else : txtFile += "Others"
                                    End Select
                                    txtFile += ",,No"
                                    My.Computer.FileSystem.WriteAllText(DBCRCsvFile, txtFile & vbCrLf, True)
                                End If
                                SrNo += 1 : DocIdx += 1
                            Loop
                            Finally
                            RDS.Close() : RD.Dispose()
                            End Try
                        End If
                        PrgBar.ShowProgress()
                    Catch ex As Exception
                        SkipCount += 1
                    End Try
                Loop
                RS.Close() : Cmd.Dispose()
                ' Closed once, after both note loops.
                PrgBar.Close()
            End If
            'ADVANCE RECEIVED DETAIL---------------------------
            If ChkAdvRec.Checked = True Or ChkAll.Checked = True Then
                ' Advances received go to sheet 5 or ADVREC.CSV, one row per detail line of each
                ' advance document.
                DocIdx = 5
                If RdExcel.Checked = True Then
                    MySheet = MyBook.Worksheets(5)
                Else
                    ' This is a 21-column header with no e-commerce, export or reverse-charge
                    ' fields.
                    My.Computer.FileSystem.WriteAllText(AdvanceReceivedCsvFile, "Document Number,Document Date,Name of Recipient,GSTIN / UIN of Recipient,Type of Recipient,Place of Supply,Total Value,Sr No for Item Details,Goods / Services,HSN or SAC of Goods or Services,Description of goods sold,Unit,Quantity of goods sold,Goods or Services Rate,Taxable value,GST Rate,IGST Tax Amount,CGST Tax Amount,SGST Tax Amount,Cess Rate,Cess Amount" & vbCrLf, True)
                End If
                ' Only GADVANCE rows whose ENTFLAG equals GAdvance.ENTADVANCE_RECEIVED are counted
                ' and exported.
                PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GADVANCE WHERE ENTFLAG = " & GAdvance.ENTADVANCE_RECEIVED, True))
                PrgBar.ShowPrgsForm("PLEASE WAIT (ADVANCE RECEIVED DETAIL)!")
                ' HsnCode is reset for every CSV line and carries the item's CESSRT into the Cess
                ' Rate field; it stays empty when no item is looked up.
                Dim HsnCode As String = ""
                Cmd = New OleDb.OleDbCommand("SELECT * FROM GADVANCE WHERE ENTFLAG = " & GAdvance.ENTADVANCE_RECEIVED & " ORDER BY DOCDATE,DOCNO", structY.Con)
                RS = Cmd.ExecuteReader
                Do While RS.Read = True
                    'SET DATA IN PRINT LAYOUT
                    Try
                        ' Filtered on DOCDATE, as in the expense loop.
                        If CheckEntry(RS.Item("docdate")) = True Then
                            PartyNm = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & RS.Item("PARTY"), True)
                            PartyGSTN = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & RS.Item("PARTY"), True)
                            EntryType = GetPartyType(RS.Item("Party"))
                            ' Place of supply is the party master's state, not a field of the
                            ' advance row.
                            DPlace = GetGState(GetValue(structC.Con, "SELECT state FROM PARTY WHERE SRNO = " & RS.Item("PARTY"), True))
                            SrNo = 1
                            ' AdvTaxableFlag decides whether the quantity is written. It is set
                            ' back to True on each detail row before the item lookup may clear it.
                            Dim AdvTaxableFlag As Boolean = True
                            Dim RD As OleDb.OleDbCommand
                            Dim RDS As OleDb.OleDbDataReader
                            ' Detail lines of the advance are the GADVNDET rows whose SLINK is
                            ' this document's srno, in date order.
                            RD = New OleDb.OleDbCommand("SELECT * FROM GADVNDET WHERE SLINK = " & RS.Item("srno") & " ORDER BY DATE", structY.Con)
                            RDS = RD.ExecuteReader
                            Try
                            Do While RDS.Read = True
                                If RdExcel.Checked = True Then
                                    MySheet.Cells(DocIdx, 1).VALUE = RS.Item("DOCNO")
                                    MySheet.Cells(DocIdx, 2).VALUE = SetDateInShowFormat(RS.Item("DOCDATE").ToString)
                                    MySheet.Cells(DocIdx, 3).VALUE = PartyNm
                                    MySheet.Cells(DocIdx, 4).VALUE = PartyGSTN
                                    MySheet.Cells(DocIdx, 5).VALUE = EntryType
                                    MySheet.Cells(DocIdx, 6).VALUE = DPlace
                                    MySheet.Cells(DocIdx, 7).VALUE = RS.Item("AMOUNT")
                                    MySheet.Cells(DocIdx, 8).VALUE = SrNo
                                    AdvTaxableFlag = True
                                    ' With GOODSYN 1 or 2, the detail row's goods id is looked up
                                    ' in GGOODS. Any other value writes the document's GNAME as
                                    ' the description and leaves the goods/services, code and unit
                                    ' columns empty.
                                    If RS.Item("GOODSYN") = 1 Or RS.Item("GOODSYN") = 2 Then
                                        Dim RD1 As OleDb.OleDbCommand
                                        Dim RDS1 As OleDb.OleDbDataReader
                                        RD1 = New OleDb.OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = " & RDS.Item("goods"), structC.Con)
                                        RDS1 = RD1.ExecuteReader
                                        RDS1.Read()
                                        If RDS1.HasRows = True Then
                                            MySheet.Cells(DocIdx, 9).VALUE = IIf(RDS1.Item("GTYPE").ToString = "1", "S", "G")
                                            MySheet.Cells(DocIdx, 10).VALUE = RDS1.Item("GCODE").ToString
                                            MySheet.Cells(DocIdx, 11).VALUE = RDS1.Item("NAME").ToString
                                            MySheet.Cells(DocIdx, 12).VALUE = GetGUnit(RDS1.Item("UTYPESTR").ToString)
                                            ' The cess rate here is read from the item master, not
                                            ' from the detail row, while the cess amount below
                                            ' comes from the detail row.
                                            MySheet.Cells(DocIdx, 20).VALUE = RDS1.Item("CESSRT")
                                            ' Items written as S (GTYPE "1") get an empty quantity
                                            ' unless ChkPrintServQ is ticked; all other items
                                            ' always show QTY.
                                            If RDS1.Item("GTYPE").ToString = "1" And ChkPrintServQ.Checked = False Then AdvTaxableFlag = False
                                        End If
                                        RD1.Dispose() : RDS1.Close()
                                    Else
                                        ' Without an item lookup the flag stays True, so the
                                        ' quantity is written.
                                        MySheet.Cells(DocIdx, 11).VALUE = RS.Item("GNAME")
                                    End If
                                    If AdvTaxableFlag = True Then
                                        MySheet.Cells(DocIdx, 13).VALUE = RDS.Item("QTY")
                                    Else
                                        MySheet.Cells(DocIdx, 13).VALUE = ""
                                    End If
                                    MySheet.Cells(DocIdx, 14).VALUE = RDS.Item("RATE")
                                    MySheet.Cells(DocIdx, 15).VALUE = RDS.Item("GROSSWOTAX")
                                    MySheet.Cells(DocIdx, 16).VALUE = RDS.Item("GSTRATE")
                                    MySheet.Cells(DocIdx, 17).VALUE = RDS.Item("IGST")
                                    MySheet.Cells(DocIdx, 18).VALUE = RDS.Item("CGST")
                                    MySheet.Cells(DocIdx, 19).VALUE = RDS.Item("SGST")
                                    MySheet.Cells(DocIdx, 21).VALUE = RDS.Item("CESS")
                                Else
                                    ' DOCNO is written as stored, without the chkPreINV prefix.
                                    txtFile = RS.Item("DOCNO") & ","
                                    txtFile += SetDateInShowFormat(RS.Item("DOCDATE").ToString) & ","
                                    txtFile += CsvField(PartyNm) & ","
                                    txtFile += PartyGSTN & ","
                                    txtFile += EntryType & ","
                                    txtFile += DPlace & ","
                                    txtFile += RS.Item("AMOUNT") & ","
                                    txtFile += CStr(SrNo) & ","
                                    HsnCode = ""
                                    AdvTaxableFlag = True
                                    If RS.Item("GOODSYN") = 1 Or RS.Item("GOODSYN") = 2 Then
                                        Dim RD1 As OleDb.OleDbCommand
                                        Dim RDS1 As OleDb.OleDbDataReader
                                        RD1 = New OleDb.OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = " & RDS.Item("goods"), structC.Con)
                                        RDS1 = RD1.ExecuteReader
                                        RDS1.Read()
                                        If RDS1.HasRows = True Then
                                            txtFile += IIf(RDS1.Item("GTYPE").ToString = "1", "S", "G") & ","
                                            txtFile += RDS1.Item("GCODE").ToString & ","
                                            txtFile += CsvField(RDS1.Item("NAME").ToString) & ","
                                            txtFile += GetGUnit(RDS1.Item("UTYPESTR").ToString) & ","
                                            ' Assigning the object to the String variable converts
                                            ' CESSRT to text for the twentieth field.
                                            HsnCode = RDS1.Item("CESSRT")
                                            If RDS1.Item("GTYPE").ToString = "1" And ChkPrintServQ.Checked = False Then AdvTaxableFlag = False
                                        Else
                                            txtFile += "," : txtFile += "," : txtFile += "," : txtFile += ","
                                        End If
                                        RD1.Dispose() : RDS1.Close()
                                    Else
                                        ' Writes two empty fields, GNAME as the description, then
                                        ' one empty unit field: four fields, the same count the
                                        ' lookup branch writes.
                                        txtFile += ",," & CsvField(RS.Item("GNAME").ToString) & ",,"
                                    End If
                                    ' The field is QTY when AdvTaxableFlag is True and empty
                                    ' otherwise. IIf evaluates both arms, which has no effect
                                    ' here.
                                    txtFile += IIf(AdvTaxableFlag, RDS.Item("QTY"), "") & ","
                                    txtFile += RDS.Item("RATE") & ","
                                    txtFile += RDS.Item("GROSSWOTAX") & ","
                                    txtFile += RDS.Item("GSTRATE") & ","
                                    txtFile += RDS.Item("IGST") & ","
                                    txtFile += RDS.Item("CGST") & ","
                                    txtFile += RDS.Item("SGST") & ","
                                    txtFile += HsnCode & ","
                                    txtFile += RDS.Item("CESS").ToString
                                    My.Computer.FileSystem.WriteAllText(AdvanceReceivedCsvFile, txtFile & vbCrLf, True)
                                End If
                                SrNo += 1 : DocIdx += 1
                            Loop
                            Finally
                            RDS.Close() : RD.Dispose()
                            End Try
                        End If
                        PrgBar.ShowProgress()
                    Catch ex As Exception
                        SkipCount += 1
                    End Try
                Loop
                RS.Close() : Cmd.Dispose()
                PrgBar.Close()
            End If
            '-----------------------------------------------------
            If RdExcel.Checked = True Then
                ' Saving is wrapped separately, so a failed save shows its own message and the
                ' skip count and view panel are still updated.
                Try
                    ' Any earlier export at XLSFILE is deleted first, so SaveAs writes a new file
                    ' instead of meeting an existing one.
                    If My.Computer.FileSystem.FileExists(XLSFILE) = True Then My.Computer.FileSystem.DeleteFile(XLSFILE)
                    ' SaveAs is called on the last sheet assigned, which is the sheet of the last
                    ' ticked section, or the first sheet when none was ticked.
                    MySheet.SaveAs(XLSFILE)
                    MyBook.Close()
                    ' Quitting here and setting MyExcel to Nothing leaves nothing for the Finally
                    ' block below to close.
                    MyExcel.Quit()
                    MyExcel = Nothing
                Catch ex As Exception
                    ' Err.Description holds the message of the exception just caught.
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End Try
            Else
                ' In CSV mode the panel shows one file: the first ticked section in the order
                ' Outward (or All), Inward, DbCr, AdvRec. If nothing is ticked, XLSFILE keeps the
                ' workbook path, so the panel depends on whether that file exists from an earlier
                ' run.
                If ChkAll.Checked = True Or ChkOutward.Checked = True Then
                    XLSFILE = OutwardCsvFile
                ElseIf ChkInward.Checked = True Then
                    XLSFILE = InwardCsvFile
                ElseIf ChkDbCr.Checked = True Then
                    XLSFILE = DBCRCsvFile
                ElseIf ChkAdvRec.Checked = True Then
                    XLSFILE = AdvanceReceivedCsvFile
                End If
            End If
            ' The count covers documents and expense rows from every section together.
            If SkipCount > 0 Then MsgBox(SkipCount & " record(s) could not be exported.", MsgBoxStyle.Exclamation)
            ' The panel appears only when the chosen file exists after the export; otherwise it is
            ' hidden.
            If My.Computer.FileSystem.FileExists(XLSFILE) = True Then
                LblFileNm.Text = XLSFILE
                ' The timestamp uses the current date in dd/MM/yyyy form followed by the short
                ' time string.
                LblFileDate.Text = "File exported on " & Format(Now.Date, "dd/MM/yyyy") & " " & Now.ToShortTimeString
                PnlView.Visible = True
            Else
                PnlView.Visible = False
            End If
        Catch ex As Exception
            ' Errors that escape the per-record handlers end the export here; examples are a
            ' failing count query or Excel failing to open the template. Sections not yet reached
            ' are not written, and rows already written stay in their files.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        Finally
            ' In CSV mode, and when the Excel path failed before the save, the instance created at
            ' the start is still running. The workbook is closed without saving and Excel is quit,
            ' with any error discarded so the Finally itself never throws.
            If MyExcel IsNot Nothing Then
                Try
                    If MyBook IsNot Nothing Then MyBook.Close(False)
                    MyExcel.Quit()
                Catch
                End Try
            End If
        End Try
    End Sub
End Class
End Namespace
