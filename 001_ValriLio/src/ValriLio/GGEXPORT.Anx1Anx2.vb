' Builds two GST annexure exports from the year's sale book (GSALE) and purchase book (GPURCH).
' ANX1Data walks a fixed list of table selections and appends one CSV line for each document and
' rate. ANX2Data first collects purchase invoices and notes from GPURCH, then notes from GSALE,
' into an in-memory list; only after both readers are closed does it write the list, either into a
' copy of a blank Excel template or into a CSV. Documents are read through structY.Con and party
' GSTIN and name through structC.Con. Both methods name the file by the GSTIN in CompArr(CGSTNO)
' and the period, and show PnlView only when the output file exists.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Namespace ValriLio
Partial Public Class GGEXPORT
    Inherits Form

    ''' <summary>
    ''' ANX-1 of the period: the ticked tables (labels set in Load) of outward supplies and of
    ''' inward supplies under reverse charge, one row per document and rate, written to
    ''' REPORTPATH\ANX1_GSTIN_period.csv: table, GSTIN, name, document number, date, value, place
    ''' of supply, rate, taxable value, IGST, CGST, SGST and cess.
    ''' </summary>
    Private Sub ANX1Data()
        Try
            ' The period label is the quarter text when quarterly is ticked, otherwise the month
            ' text when monthly is ticked, otherwise "Annual". It goes into the file name, so a
            ' quarter shown as "Q1" gives ANX1_<GSTIN>_Q1.csv.
            Dim Periods As String = IIf(RdQtr.Checked = True, CboQrt.Text, IIf(RdMonthly.Checked = True, CboMonth.Text, "Annual"))
            Dim FNM As String = REPORTPATH & "\ANX1_" & CompArr(CGSTNO) & "_" & Periods & ".csv"
            ' Table, check box, book, selection (the GSTR-1 sheet's rules for B2B/B2C/export/SEZ/DE).
            Dim xTables()() As Object = {
                New Object() {"3A B2C", Chkb2cl, "GSALE", "ENTFLAG = 1 AND EXFORMAT = 'B2C' AND INVCTYPE <> 3 AND INVCTYPE <> 5 AND INVCTYPE <> 6 AND INVCTYPE <> 7"},
                New Object() {"3B B2B", Chkb2b, "GSALE", "ENTFLAG = 1 AND EXFORMAT = 'B2B' AND INVCTYPE <> 3 AND INVCTYPE <> 4 AND INVCTYPE <> 5 AND INVCTYPE <> 6 AND INVCTYPE <> 7 AND INVCTYPE <> 8"},
                New Object() {"3C/3D EXP", Chkexp, "GSALE", "ENTFLAG = 1 AND INVCTYPE = 3"},
                New Object() {"3E/3F SEZ", Chkcdr, "GSALE", "ENTFLAG = 1 AND INVCTYPE = 8"},
                New Object() {"3G DE", Chkcdur, "GSALE", "ENTFLAG = 1 AND INVCTYPE = 4"},
                New Object() {"3H REV", Chkb2cs, "GPURCH", "ENTFLAG = 1 AND CATEGORY = 2 AND INVCTYPE <> 3 AND INVCTYPE <> 8"},
                New Object() {"3I IMPS", ChkAT, "GPURCH", "ENTFLAG = 1 AND INVCTYPE = 3 AND GOODSYN = 1"},
                New Object() {"3J IMPG", Chkexmp, "GPURCH", "ENTFLAG = 1 AND INVCTYPE = 3 AND GOODSYN <> 1"},
                New Object() {"3K IMPGSEZ", ChkHSN, "GPURCH", "ENTFLAG = 1 AND INVCTYPE = 8"},
                New Object() {"3L ECOM", ChkDoc, "GSALE", "ENTFLAG = 1 AND OPID > 0"}}
            ' Writing the header with append False truncates any earlier export for the same
            ' period, so a rerun starts fresh. Every later write appends.
            My.Computer.FileSystem.WriteAllText(FNM, "Table,GSTIN,Name,Document Number,Document Date,Value,Place of Supply,Rate,Taxable Value,Integrated Tax,Central Tax,State/UT Tax,Cess" & vbCrLf, False)
            Dim xCount As Integer = 0
            For Each xTable As Object() In xTables
                ' ChkAll selects every table whatever its own box says.
                If Not (ChkAll.Checked Or CType(xTable(1), CheckBox).Checked) Then Continue For
                ' Cancelled documents (CNCLFLG 'Y') are dropped from every selection, and rows
                ' come in date and bill order. A document that matches two selections is written
                ' under both. One example is a B2B sale whose OPID is above zero.
                Dim Cmd As New OleDbCommand("SELECT * FROM " & xTable(2) & " WHERE " & xTable(3) & " AND CNCLFLG <> 'Y' ORDER BY DATE,BILL", structY.Con)
                Dim Dr As OleDbDataReader = Cmd.ExecuteReader
                While Dr.Read
                    ' Rows that CheckEntry rejects by their date write nothing and leave xCount
                    ' unchanged.
                    If CheckEntry(Dr("DATE")) Then
                        ' For the e-commerce table, GSTIN and name come from the PARTY row whose
                        ' SRNO is OPID rather than PARTY.
                        Dim xPartyId As Object = IIf(xTable(0) = "3L ECOM", Dr("OPID"), Dr("PARTY"))
                        ' xHead is built once per document and repeated on each of its rate lines.
                        ' Commas in the party name become spaces because fields are written
                        ' unquoted.
                        Dim xHead As String = xTable(0) & "," & GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & xPartyId, True).ToString.Trim & "," & GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & xPartyId, True).ToString.Trim.Replace(",", " ") & "," & Dr("BILL").ToString & "," & GetXLDate(Dr("DATE").ToString) & "," & plbs.Transform(Dr("AMOUNT"), "9999999999.99").Trim & "," & GetGState(Dr("PSTATE").ToString)
                        ' BTYPE 2 puts the whole tax under Integrated Tax. Any other value splits
                        ' it equally between Central and State/UT Tax.
                        Dim xInter As Boolean = (Val(Dr("BTYPE").ToString) = 2)
                        For Each xItem As Object In GetJsonItems(Dr, IIf(xTable(2) = "GSALE", BILL_OUT, BILL_IN))
                            ' The item fields are used as rate, taxable value and cess. At rate 18
                            ' on 1000, tax is 180: 180 IGST when inter-state, otherwise 90 CGST
                            ' and 90 SGST.
                            Dim xTax As Double = xItem(1) * xItem(0) / 100
                            My.Computer.FileSystem.WriteAllText(FNM, xHead & "," & plbs.Transform(xItem(0), "99.99").Trim & "," & plbs.Transform(xItem(1), "9999999999.99").Trim & "," & plbs.Transform(IIf(xInter, xTax, 0), "9999999999.99").Trim & "," & plbs.Transform(IIf(xInter, 0, xTax / 2), "9999999999.99").Trim & "," & plbs.Transform(IIf(xInter, 0, xTax / 2), "9999999999.99").Trim & "," & plbs.Transform(xItem(2), "9999999999.99").Trim & vbCrLf, True)
                            ' xCount counts written lines, not documents, and only decides whether
                            ' the file is deleted.
                            xCount += 1
                        Next
                    End If
                End While
                ' The reader is closed before the next selection's command runs on the same
                ' connection.
                Dr.Close() : Cmd.Dispose()
            Next
            ' A file holding only its header is removed, which hides the view panel below.
            If xCount = 0 Then My.Computer.FileSystem.DeleteFile(FNM)
            ' The existence check follows the possible delete, so an empty export hides the panel
            ' instead of reporting success.
            If My.Computer.FileSystem.FileExists(FNM) = True Then
                Try : MsgBox("File genereated successfully ...", MsgBoxStyle.Information) : Catch : End Try
                LblFileNm.Text = FNM
                LblFileDate.Text = "File exported on " & Format(Now.Date, "dd/MM/yyyy") & " " & Now.ToShortTimeString
                PnlView.Visible = True
            Else
                PnlView.Visible = False
            End If
        Catch ex As Exception
            ' A failure part-way leaves the CSV holding whatever lines were already appended.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the ANX-2 purchase register as an Excel copy of ANX2GOV.xls or as PURCREG_period.csv,
    ''' chosen by RdExcel. Rows are filled into a 13-slot array (slot 0 unused), so slot n maps to
    ''' column n. Per-document problems go to A2ERR.TXT, which is opened in Notepad at the end.
    ''' </summary>
    Private Sub ANX2Data()
        ' ApplV is declared outside the Try so that the outer Catch can still quit Excel.
        Dim ApplV As Excel.Application = Nothing
        Try
            Dim Periods As String = IIf(RdQtr.Checked = True, CboQrt.Text, IIf(RdMonthly.Checked = True, CboMonth.Text, "Annual"))
            ' FNM is used only in Excel mode. CSV mode replaces it with CSVPath before the
            ' existence check.
            Dim FNM As String = REPORTPATH & "\ANX2_" & CompArr(CGSTNO) & "_" & Periods & ".xls"
            Dim SFNM As String = BLANKXLSPATH & "\ANX2GOV.xls"
            Dim ApplW As Excel.Workbook = Nothing
            Dim AppLS As Excel.Worksheet = Nothing
            Dim I As Integer = 1
            Dim Cmd2 As OleDbCommand = Nothing
            Dim DR2 As OleDbDataReader = Nothing
            Dim ArrDescp As New ArrayList
            Dim ErrFileNm As String = REPORTPATH & "\A2ERR.TXT"
            Dim CSVPath As String = REPORTPATH & "\PURCREG_" & Periods & ".csv"
            Dim CSVData As String = ""
            Dim j As Integer = 0
            Dim MaxLimit As String = "9999999999.99"

            Dim Wh, Wh2 As String : Wh = "" : Wh2 = ""
            If RdExcel.Checked = True Then
                '-- OPEN EXCEL
                ApplV = New Excel.ApplicationClass
                ' The template is opened from BLANKXLSPATH and saved later under FNM, so the
                ' template file itself is not written.
                ApplV.Workbooks.Open(SFNM)
                ApplW = ApplV.Workbooks.Item(1)
            End If
            ' Clearing the error file first means it holds only this run's messages. Its existence
            ' at the end is what triggers Notepad.
            If My.Computer.FileSystem.FileExists(ErrFileNm) = True Then My.Computer.FileSystem.DeleteFile(ErrFileNm)
            Try
                ' Quarter index 1, 2 and 3 give July-September, October-December and
                ' January-March. Any other index gives April-June. Without the quarterly option,
                ' the month text is used even in annual mode.
                Dim tPeriod As String = IIf(RdQtr.Checked = True, IIf(CboQrt.SelectedIndex = 1, "July-September", IIf(CboQrt.SelectedIndex = 2, "October-December", IIf(CboQrt.SelectedIndex = 3, "January-March", "April-June"))), CboMonth.Text)
                If RdExcel.Checked = True Then
                    AppLS = ApplW.Worksheets("Purchase Register")
                    AppLS.Cells(I, 3).VALUE = CompArr(CGSTNO)
                    ' Financial-year label: year yyyy followed by a dash and the last two digits
                    ' of yyyy+1, taken with Mid from position 3.
                    AppLS.Cells(I, 5).VALUE = CurrYear & "-" & Mid(CurrYear + 1, 3, 2)
                    AppLS.Cells(I + 1, 3).VALUE = CompArr(CNAME)
                    AppLS.Cells(I + 1, 5).VALUE = tPeriod
                Else
                    ' The CSV header mirrors the template's top cells. The leading comma puts
                    ' labels in column B, and the two blank lines plus the column header make data
                    ' start on line six, matching I = 6 in Excel mode.
                    My.Computer.FileSystem.WriteAllText(CSVPath, ",GSTIN of recipient* :," & CompArr(CGSTNO) & ",Financial year* :," & CurrYear & "-" & Mid(CurrYear + 1, 3, 2) & vbCrLf, False)
                    My.Computer.FileSystem.WriteAllText(CSVPath, ",Trade/Legal name:," & CompArr(CNAME) & ",Tax period* : ," & tPeriod & vbCrLf & vbCrLf & vbCrLf, True)
                    My.Computer.FileSystem.WriteAllText(CSVPath, "GSTIN of supplier *,Trade/Legal name,Type of inward supplies *,Document type *,Document number *,Document date *,Taxable value*,Total tax*,Integrated tax,Central tax,State/ UT tax,Cess" & vbCrLf, True)
                End If
                ' Wh2 selects ENTFLAG 2 note rows using the I-prefixed type and category columns.
                ' In Wh, these are combined with ENTFLAG 1 invoices from the purchase book.
                Wh2 = "(ENTFLAG=2 AND (IEXFORMAT='B2B' OR IINVCTYPE=1 OR IINVCTYPE=4 OR IINVCTYPE=8) AND ICATEGORY=1 AND (INVCTYPESTR='P' OR INVCTYPESTR='E'))"
                Wh = "((ENTFLAG=1 AND (EXFORMAT='B2B' OR INVCTYPE=1 OR INVCTYPE=4 OR INVCTYPE=8) AND CATEGORY=1) OR " & Wh2 & ") AND CNCLFLG<>'Y'"
                ' The progress maximum is the sum of both books' counts taken before date
                ' filtering. Rows that CheckEntry rejects still advance the bar, but rows that
                ' throw do not.
                PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GPURCH WHERE " & Wh, True))
                PrgBar.ProgressBar1.Maximum += Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GSALE WHERE " & Wh2, True))
                PrgBar.ShowPrgsForm("PLEASE WAIT - PURCHASE REGISTER")
                Cmd2 = New OleDbCommand("SELECT * FROM GPURCH WHERE " & Wh & " ORDER BY DATE,BILL", structY.Con)
                DR2 = Cmd2.ExecuteReader
                While DR2.Read
                    ' A row that throws is logged to the error file, skipped, and does not
                    ' advance the progress bar.
                    Try

                        If Me.CheckEntry(DR2("date")) = True Then
                            ' Slots 1 to 6 are text fields, 7 is taxable value, 8 is total tax,
                            ' and 9 to 12 are IGST, CGST, SGST and cess.
                            Dim arr2(12) As Object
                            ' Note rows (ENTFLAG 2) carry the supplier's GSTIN and name on the row
                            ' itself and are labelled Credit Note. Invoices take them from the
                            ' party link or PARTY.
                            If DR2("ENTFLAG") = 2 Then
                                arr2(1) = DR2("PGSTNO").ToString
                                arr2(2) = DR2("PARTYNM").ToString
                                Select Case DR2("IINVCTYPE")
                                    Case 4
                                        arr2(3) = "DE"
                                    Case 8
                                        ' An IEXFORMAT of exactly "With Payment" gives SEZWP; any
                                        ' other value gives SEZWOP.
                                        arr2(3) = "SEZ" & IIf(DR2("IEXFORMAT") = "With Payment", "WP", "WOP")
                                    Case Else
                                        arr2(3) = "B2B"
                                End Select
                                arr2(4) = "Credit Note"
                            Else
                                ' A linked party with a non-blank CPARTYNM supplies GSTIN and name
                                ' from the row's own C-columns. Otherwise both are looked up in
                                ' PARTY by SRNO.
                                If DR2("CLINK") > 0 And DR2("CPARTYNM").ToString.Trim <> "" Then
                                    arr2(1) = DR2("CGSTNO")
                                    arr2(2) = DR2("CPARTYNM")
                                Else
                                    arr2(1) = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO=" & DR2("PARTY"), True)
                                    arr2(2) = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO=" & DR2("PARTY"), True)
                                End If
                                Select Case DR2("INVCTYPE")
                                    Case 4
                                        arr2(3) = "DE"
                                    Case 8
                                        arr2(3) = "SEZ" & IIf(DR2("EXFORMAT") = "With Payment", "WP", "WOP")
                                    Case Else
                                        arr2(3) = "B2B"
                                End Select
                                arr2(4) = "Invoice"
                            End If
                            ' A blank GSTIN is only logged. The row is still kept and exported.
                            If arr2(1) = "" Then My.Computer.FileSystem.WriteAllText(ErrFileNm, "PURCREG : GSTIN of Recipient is not entered in Document No.: '" & DR2("BILL").ToString & "' and Document Amount: '" & DR2("AMOUNT") & "' !" & vbCrLf, True)
                            arr2(5) = DR2("BILL").ToString
                            arr2(6) = GetXLDate(DR2("DATE").ToString)
                            Try
                                ' Taxable value is AMTAFTDISC plus RNDOFF plus each of the five
                                ' allowance amounts whose rate ALGRT is above zero and whose
                                ' amount is nonzero. For example, 1000 + 0.40 + an allowance of 50
                                ' at a positive rate gives 1050.40. If a column read throws,
                                ' arr2(7) keeps whatever partial sum was reached and the document
                                ' is logged to the error file.
                                arr2(7) = DR2("AMTAFTDISC") + DR2("RNDOFF")
                                j = 1
                                Do
                                    If DR2("ALGRT" & j) > 0 And DR2("AlAmt" & j) <> 0 Then
                                        arr2(7) += DR2("AlAmt" & j)
                                    End If
                                    j += 1
                                Loop While j <= 5
                            Catch ex As Exception
                                My.Computer.FileSystem.WriteAllText(ErrFileNm, "PURCREG : Taxable value not read in Document No.: '" & DR2("BILL").ToString & "' : " & ex.Message & vbCrLf, True)
                            End Try
                            ' Tax amounts are copied as read; only their sum is rounded.
                            arr2(9) = DR2("IGST")
                            arr2(10) = DR2("CGST")
                            arr2(11) = DR2("SGST")
                            arr2(12) = DR2("CESS")
                            ' Total tax is the rounded sum of the four amounts: 90 + 90 + 0 + 5
                            ' gives 185. Only the CSV writes this slot; the Excel branch leaves
                            ' column 8 untouched.
                            arr2(8) = Math.Round(arr2(9) + arr2(10) + arr2(11) + arr2(12), 2)
                            ArrDescp.Add(arr2)
                        End If
                        PrgBar.ShowProgress()
                    Catch exRow As Exception
                        My.Computer.FileSystem.WriteAllText(ErrFileNm, "PURCREG : Row skipped - " & exRow.Message & vbCrLf, True)
                    End Try
                End While
                ' The purchase reader must be closed before the sale-book command runs on the
                ' shared connection.
                Dim CN As OleDbConnection = Nothing : DisposeCmd(Cmd2, DR2, CN)
                ' Wh2 has no cancellation filter of its own, so it is added here for the GSALE
                ' query.
                Wh = Wh2 & " AND CNCLFLG<>'Y'"
                Cmd2 = New OleDbCommand("SELECT * FROM GSALE WHERE " & Wh & " ORDER BY DATE,BILL", structY.Con)
                DR2 = Cmd2.ExecuteReader
                While DR2.Read
                    Try
                        If Me.CheckEntry(DR2("date")) = True Then
                            Dim arr2(12) As Object
                            arr2(1) = DR2("PGSTNO").ToString
                            arr2(2) = DR2("PARTYNM").ToString
                            Select Case DR2("IINVCTYPE")
                                Case 4
                                    arr2(3) = "DE"
                                Case 8
                                    arr2(3) = "SEZ" & IIf(DR2("IEXFORMAT") = "With Payment", "WP", "WOP")
                                Case Else
                                    arr2(3) = "B2B"
                            End Select
                            ' Every sale-book row selected here is a note with supplier details on
                            ' the row, labelled Debit Note.
                            arr2(4) = "Debit Note"
                            If arr2(1) = "" Then My.Computer.FileSystem.WriteAllText(ErrFileNm, "PURCREG : GSTIN of Recipient is not entered in Document No.: '" & DR2("BILL").ToString & "' and Document Amount: '" & DR2("AMOUNT") & "' !" & vbCrLf, True)
                            arr2(5) = DR2("BILL").ToString
                            arr2(6) = GetXLDate(DR2("DATE").ToString)
                            Try
                                arr2(7) = DR2("AMTAFTDISC") + DR2("RNDOFF")
                                j = 1
                                Do
                                    If DR2("ALGRT" & j) > 0 And DR2("AlAmt" & j) <> 0 Then
                                        arr2(7) += DR2("AlAmt" & j)
                                    End If
                                    j += 1
                                Loop While j <= 5
                            Catch ex As Exception
                                My.Computer.FileSystem.WriteAllText(ErrFileNm, "PURCREG : Taxable value not read in Document No.: '" & DR2("BILL").ToString & "' : " & ex.Message & vbCrLf, True)
                            End Try
                            arr2(9) = DR2("IGST")
                            arr2(10) = DR2("CGST")
                            arr2(11) = DR2("SGST")
                            arr2(12) = DR2("CESS")
                            arr2(8) = Math.Round(arr2(9) + arr2(10) + arr2(11) + arr2(12), 2)
                            ArrDescp.Add(arr2)
                        End If
                        PrgBar.ShowProgress()
                    Catch exRow As Exception
                        My.Computer.FileSystem.WriteAllText(ErrFileNm, "PURCREG : Row skipped - " & exRow.Message & vbCrLf, True)
                    End Try
                End While
                CN = Nothing : DisposeCmd(Cmd2, DR2, CN)
            Catch ex As Exception
                ' Any failure in either pass closes the open reader and the progress form, then
                ' rethrows to the outer Catch, which reports it and quits Excel.
                If DR2 IsNot Nothing AndAlso Not DR2.IsClosed Then DR2.Close()
                PrgBar.Close()
                Throw
            End Try
            PrgBar.Close()
            ' Data starts at row 6, below the header rows written or kept above.
            I = 6
            PrgBar.ProgressBar1.Maximum = ArrDescp.Count
            PrgBar.ShowPrgsForm("PLEASE WAIT - PURCHASE REGISTER")
            For j = 0 To ArrDescp.Count - 1
                If RdExcel.Checked = True Then
                    AppLS.Cells(I, 1).VALUE = ArrDescp(j)(1)
                    AppLS.Cells(I, 2).VALUE = ArrDescp(j)(2)
                    AppLS.Cells(I, 3).VALUE = ArrDescp(j)(3)
                    AppLS.Cells(I, 4).VALUE = ArrDescp(j)(4)
                    AppLS.Cells(I, 5).VALUE = ArrDescp(j)(5)
                    AppLS.Cells(I, 6).VALUE = ArrDescp(j)(6)
                    ' Amounts pass through the MaxLimit picture and are trimmed before being
                    ' placed as text.
                    AppLS.Cells(I, 7).VALUE = plbs.Transform(ArrDescp(j)(7), MaxLimit).Trim
                    AppLS.Cells(I, 9).VALUE = plbs.Transform(ArrDescp(j)(9), MaxLimit).Trim
                    AppLS.Cells(I, 10).VALUE = plbs.Transform(ArrDescp(j)(10), MaxLimit).Trim
                    AppLS.Cells(I, 11).VALUE = plbs.Transform(ArrDescp(j)(11), MaxLimit).Trim
                    AppLS.Cells(I, 12).VALUE = plbs.Transform(ArrDescp(j)(12), MaxLimit).Trim
                Else
                    CSVData = ArrDescp(j)(1) & ","
                    ' Only the party name goes through CsvField; the other fields are joined as
                    ' they stand.
                    CSVData += CsvField(ArrDescp(j)(2)) & ","
                    CSVData += ArrDescp(j)(3) & ","
                    CSVData += ArrDescp(j)(4) & ","
                    CSVData += ArrDescp(j)(5) & ","
                    CSVData += ArrDescp(j)(6) & ","
                    CSVData &= plbs.Transform(ArrDescp(j)(7), MaxLimit).Trim & ","
                    CSVData &= plbs.Transform(ArrDescp(j)(8), MaxLimit).Trim & ","
                    CSVData &= plbs.Transform(ArrDescp(j)(9), MaxLimit).Trim & ","
                    CSVData &= plbs.Transform(ArrDescp(j)(10), MaxLimit).Trim & ","
                    CSVData &= plbs.Transform(ArrDescp(j)(11), MaxLimit).Trim & ","
                    CSVData &= plbs.Transform(ArrDescp(j)(12), MaxLimit).Trim
                    My.Computer.FileSystem.WriteAllText(CSVPath, CSVData & vbCrLf, True)
                End If

                I += 1
                PrgBar.ShowProgress()
            Next
            PrgBar.Close()
            Try
                If I = 6 And RdCSV.Checked = True Then My.Computer.FileSystem.DeleteFile(CSVPath)
            Catch
            End Try
            If RdExcel.Checked = True Then
                Try
                    ' Excel mode always saves, even with no rows. An existing file is deleted
                    ' first, and a save error is shown without stopping the method.
                    If My.Computer.FileSystem.FileExists(FNM) = True Then My.Computer.FileSystem.DeleteFile(FNM)
                    AppLS.SaveAs(FNM)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                End Try
                Try
                    ' Closing and quitting errors are ignored, so the success report below still
                    ' runs.
                    ApplW.Close()
                    ApplV.Quit()
                    ApplV = Nothing
                Catch
                End Try
            Else
                FNM = CSVPath
            End If
            ' The panel shows the saved file's name and export time only when the file exists.
            If My.Computer.FileSystem.FileExists(FNM) = True Then
                Try : MsgBox("File genereated successfully ...", MsgBoxStyle.Information) : Catch : End Try
                LblFileNm.Text = FNM
                LblFileDate.Text = "File exported on " & Format(Now.Date, "dd/MM/yyyy") & " " & Now.ToShortTimeString
                PnlView.Visible = True
            Else
                PnlView.Visible = False
            End If
            ' Notepad opens only when at least one message was logged during this run.
            If My.Computer.FileSystem.FileExists(ErrFileNm) = True Then Shell("notepad """ & ErrFileNm & """", AppWinStyle.NormalFocus)
        Catch ex As Exception
            ' Errors rethrown from the reading passes also land here, and Excel is quit so it is
            ' not left running.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            If ApplV IsNot Nothing Then
                Try : ApplV.Quit() : Catch : End Try
            End If
        End Try
    End Sub
End Class
End Namespace
