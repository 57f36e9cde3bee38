' Exports debit notes (from GSALE) or credit notes (from GPURCH) to either an Excel worksheet or a
' CSV file, one output row per tax-rate and ITC group of each note. Each note header is read in
' date and bill order and filtered by party registration and invoice type. Its values are then
' grouped into an in-memory table, added to a caller-supplied summary array, and written out. The
' function returns the next free worksheet row, which lets the caller chain several sheets or
' parts.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel.ToolModule
Namespace ValriLio
Partial Public Class GGEXPORT
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' xCDType "D" selects debit notes and "C" selects credit notes, and this choice also sets the
   ''' sign used in SummaryArr. RegParty chooses registered or unregistered parties and adds the
   ''' GSTIN column. wStart is the first row to write and is advanced once per output row.
   ''' </summary>
   Private Function FillDbCrNote2(XLWS As Microsoft.Office.Interop.Excel.Worksheet, xCDType As String, _
                          xCSVFlName As String, Optional RegParty As Boolean = True, Optional wStart As Integer = 5, Optional ErrorFile As String = "", Optional SummaryArr As Double() = Nothing) As Integer
      Try
         Dim OK As Boolean = True
         Dim PartyGSTNo As String, Pstate As String, Pstatex As String
         Dim RStr As String = ""
         Dim SaleAmount As Double, i As Integer = 0
         Dim PartyName As String
         Dim ExFormat As String, IOES As Integer
         ' The count uses the same table and WHERE clause as the reader below, so the bar's
         ' maximum matches the number of header rows read.
         PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM " & IIf(xCDType = "D", "GSALE", "GPURCH") & " WHERE ENTFLAG = 2 AND (INVCTYPESTR='P' OR INVCTYPESTR='E')", True))
         PrgBar.ShowPrgsForm("PLEASE WAIT (" & IIf(xCDType = "D", "DEBIT", "CREDIT") & " NOTE)")
         Dim BBill As String = "", Bdate As String = ""
         Dim cmd As OleDbCommand
         cmd = New OleDbCommand("Select * FROM " & IIf(xCDType = "D", "GSALE", "GPURCH") & " WHERE ENTFLAG = 2 AND (INVCTYPESTR='P' OR INVCTYPESTR='E') ORDER BY Date, BILL", structY.Con)
         Dim R As OleDbDataReader = cmd.ExecuteReader
         Do While R.Read
            Try
               ' The party's GREGID drives the registered/unregistered split below: values "0",
               ' "2" and "3" count as unregistered, and any other value counts as registered.
               PartyName = GetValue(structC.Con, "SELECT GREGID FROM PARTY WHERE SRNO = " & R("PARTY"), True)
               ' These are reset before each row, so a failed read below leaves IOES 0, ExFormat
               ' blank and amount 0 instead of the previous row's values.
               IOES = 0 : ExFormat = "" : SaleAmount = 0
               Try
                  IOES = R("IINVCTYPE").ToString.Trim
                  ExFormat = R("IEXFORMAT").ToString.Trim
                  SaleAmount = Val(R("IAMOUNT").ToString)
               Catch
               End Try
               If RegParty = True Then
                  OK = IIf(PartyName <> "0" And PartyName <> "2" And PartyName <> "3", True, False)
               Else
                  OK = IIf(PartyName = "0" Or PartyName = "2" Or PartyName = "3", True, False)
               End If
               If OK Then
                  OK = False
                  ' IINVCTYPE 3 is accepted outright without the format checks. Types 5, 6 and 7
                  ' are rejected because OK stays False.
                  If IOES = 3 Then
                     OK = True
                     GoTo SkipLine
                  End If
                  If IOES <> 3 And IOES <> 5 And IOES <> 6 And IOES <> 7 Then
                     ' B2B rows pass only for registered parties. B2C rows pass only when BTYPE is
                     ' 2 and IAMOUNT exceeds 250000; for example, 300000 is exported but 200000 is
                     ' not. Any other format is dropped.
                     If ExFormat = "B2B" Then
                        If RegParty = True Then OK = True
                     ElseIf ExFormat = "B2C" Then
                        OK = IIf(R("BTYPE") = 2 And SaleAmount > 250000, True, False)
                     End If
                  End If
SkipLine:
               End If
               If OK Then
                  ' Rows that fail CheckEntry on their date are skipped entirely, with no output,
                  ' no summary totals and no error-file line.
                  If Not CheckEntry(R("date")) Then GoTo SkipEntry
                  Dim Artable As New ArrayList
                  PartyGSTNo = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & R("PARTY"), True)
                  Pstate = GetGState(R("PSTATE"))
                  ' BTYPE 2 marks an inter-state note, and the same test gates B2C acceptance
                  ' above.
                  Pstatex = IIf(R("BTYPE") = 2, "Inter State", "Intra State")
                  Try
                     ' A missing GSTIN for a registered party is only logged to ErrorFile. The row
                     ' is still exported with a blank GSTIN, and write failures on the log are
                     ' ignored.
                     If PartyGSTNo.Trim = "" And RegParty = True Then
                        My.Computer.FileSystem.WriteAllText(ErrorFile, XLWS.Name & " : GSTIN is not entered in Invoice No.: '" & R("BILL").ToString & "' and Invoice Amount: '" & R("AMOUNT") & "' !" & vbCrLf, True)
                     End If
                  Catch
                  End Try
                  Try
                     ' IBILL and IDATE hold the original invoice that the note refers to. They
                     ' fill the original-invoice columns, while BILL and DATE give the note's own
                     ' number and date.
                     BBill = R("IBILL").ToString.Trim
                     Bdate = GetXLDate(R("IDATE").ToString)
                     If R("INVCTYPESTR") = "S" Then
                        If chkPreINV.Checked Then BBill = gSetUpArr(GBPREFIX) & IIf(SetupArr(SGINVPFXMONTH) = 1, padleft(GetMon(Bdate, False), 2, "0"c), "") & IIf(SetupArr(SGINVPFXSEPTR) = 1, "/", "") & BBill & gSetUpArr(GBPOSTFIX)
                     End If
                  Catch
                  End Try
                  ' Artable entries are 12-slot arrays: rate, taxable value, IGST, CGST, SGST,
                  ' cess, four claim amounts, ITC label and ITC code. When GOODSYN is 1, a single
                  ' entry is built from the header's own totals, and the claim slots stay empty.
                  If R("GOODSYN") = 1 Then
                     Dim item(11) As Object
                     item(0) = R("GSTRATE")
                     Try
                        ' ITCVAL 1, 2 and 3 map to named ITC categories, and every other value
                        ' maps to "Ineligible". If the column cannot be read, code 4 is used so
                        ' that the label and code stay consistent.
                        item(10) = IIf(R("ITCVAL") = 1, "Inputs", IIf(R("ITCVAL") = 2, "Capital goods", IIf(R("ITCVAL") = 3, "Input services", "Ineligible")))
                        item(11) = R("ITCVAL")
                     Catch
                        item(10) = "Ineligible"
                        item(11) = 4
                     End Try
                     item(1) += R("AMTAFTDISC")
                     item(2) += R("IGST")
                     item(3) += R("CGST")
                     item(4) += R("SGST")
                     item(5) += R("CESS")
                     Artable.Add(item)
                  Else
                     ' Otherwise the note's detail lines from GGOODDET are read, linked by SLINK
                     ' to the header SRNO. The direction (G_OUT for debit, G_IN for credit) must
                     ' match the header table.
                     Dim gCmd As OleDbCommand = New OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & RET_PURC & " AND TYPE = " & IIf(xCDType = "D", G_OUT, G_IN) & " AND SLINK = " & R("srno") & " ORDER BY DATE", structY.Con)
                     Dim gR As OleDbDataReader = gCmd.ExecuteReader
                     Try
                     Do While gR.Read
                        Dim item(11) As Object
                        ' Detail lines are merged by the pair (GSTRATE, ITCVAL). For example,
                        ' lines at 18/1, 18/1 and 5/1 give two entries, and the two 18% lines are
                        ' summed into one.
                        For i = 0 To Artable.Count - 1
                           If gR("GSTRATE") = Artable(i)(0) And gR("ITCVAL") = Artable(i)(11) Then
                              item = Artable(i)
                              Exit For
                           End If
                        Next
                        ' When no entry matches, the For loop finishes with i equal to
                        ' Artable.Count; with an empty table the loop never runs and i is 0. That
                        ' value marks "not found", so a new entry is appended and i is pointed at
                        ' it.
                        If i = Artable.Count Then
                           item(0) = gR("GSTRATE")
                           item(10) = IIf(gR("ITCVAL") = 1, "Inputs", IIf(gR("ITCVAL") = 2, "Capital goods", IIf(gR("ITCVAL") = 3, "Input services", "Ineligible")))
                           item(11) = gR("ITCVAL")
                           Artable.Add(item)
                           i = Artable.Count - 1
                        End If
                        ' The entry is updated in place through Artable.Item(i), so repeated lines
                        ' at the same rate and ITC code add to one running total.
                        Artable.Item(i)(1) += gR("GROSSWOTAX")
                        Artable.Item(i)(2) += gR("IGST")
                        Artable.Item(i)(3) += gR("CGST")
                        Artable.Item(i)(4) += gR("SGST")
                        Artable.Item(i)(5) += gR("CESS")
                        Artable.Item(i)(6) += gR("TICLAIM")
                        Artable.Item(i)(7) += gR("TCCLAIM")
                        Artable.Item(i)(8) += gR("TSCLAIM")
                        Artable.Item(i)(9) += gR("TCSCLAIM")
                     Loop
                     Finally
                     ' The detail reader is closed in Finally because the header reader R stays
                     ' open on the same connection.
                     gR.Close()
                     gCmd.Dispose()
                     End Try
                  End If
                  Try
                     Dim TaxCalc(4) As Double
                     ' SummaryArr slots are 0 for note count, 1 to 4 for CGST, SGST, IGST and
                     ' cess, 5 for taxable value and 6 for note amount. If SummaryArr is Nothing,
                     ' the Catch skips the totals and the export goes on.
                     GAddTaxable(Artable, R, Nothing)
                     SummaryArr(0) += 1
                     ' Credit notes are subtracted and debit notes are added, so one SummaryArr
                     ' can net both when the caller passes the same array to both calls.
                     If xCDType = "C" Then
                        SummaryArr(1) -= (R("CGST") + TaxCalc(1))
                        SummaryArr(2) -= (R("SGST") + TaxCalc(2))
                        SummaryArr(3) -= (R("IGST") + TaxCalc(3))
                        SummaryArr(4) -= (R("CESS") + TaxCalc(4))
                        Try
                        Catch
                        End Try
                        SummaryArr(5) -= SumTaxable(Artable)
                        SummaryArr(6) -= R("AMOUNT")
                     Else
                        SummaryArr(1) += (R("CGST") + TaxCalc(1))
                        SummaryArr(2) += (R("SGST") + TaxCalc(2))
                        SummaryArr(3) += (R("IGST") + TaxCalc(3))
                        SummaryArr(4) += (R("CESS") + TaxCalc(4))
                        Try
                        Catch
                        End Try
                        SummaryArr(5) += SumTaxable(Artable)
                        SummaryArr(6) += R("AMOUNT")
                     End If
                  Catch
                  End Try
                  ' Each Artable entry becomes one output row that repeats the note header fields,
                  ' so a note with two rates produces two rows with the same bill and amount.
                  For i = 0 To Artable.Count - 1
                     If RdExcel.Checked Then
                        If RegParty = True Then
                           ' The registered layout has GSTIN in column 1, and every later column
                           ' sits one to the right of the unregistered layout.
                           XLWS.Cells(wStart, 1).VALUE = PartyGSTNo
                           XLWS.Cells(wStart, 2).VALUE = R("BILL")
                           XLWS.Cells(wStart, 3).VALUE = GetXLDate(R("DATE").ToString)
                           XLWS.Cells(wStart, 4).VALUE = BBill
                           XLWS.Cells(wStart, 5).VALUE = Bdate
                           XLWS.Cells(wStart, 6).VALUE = "N"
                           XLWS.Cells(wStart, 7).VALUE = xCDType
                           XLWS.Cells(wStart, 8).VALUE = GetNoteReason(R("DREASON").ToString)
                           XLWS.Cells(wStart, 9).VALUE = Pstatex
                           XLWS.Cells(wStart, 10).VALUE = R("AMOUNT")
                           XLWS.Cells(wStart, 11).VALUE = plbs.Transform(Artable(i)(0), "99.99").Trim  'Rate Of Tax
                           XLWS.Cells(wStart, 12).VALUE = plbs.Transform(Artable(i)(1), "9999999999.99").Trim 'Gross Value
                           XLWS.Cells(wStart, 13).VALUE = plbs.Transform(Artable(i)(2), "9999999999.99").Trim ' Integrated Tax Paid
                           XLWS.Cells(wStart, 14).VALUE = plbs.Transform(Artable(i)(3), "9999999999.99").Trim ' Central Tax Paid
                           XLWS.Cells(wStart, 15).VALUE = plbs.Transform(Artable(i)(4), "9999999999.99").Trim ' State/UT Tax Paid
                           XLWS.Cells(wStart, 16).VALUE = plbs.Transform(Artable(i)(5), "9999999999.99").Trim 'Cess Paid
                           XLWS.Cells(wStart, 17).VALUE = Artable(i)(10)
                           XLWS.Cells(wStart, 18).VALUE = plbs.Transform(Artable(i)(6), "9999999999.99").Trim 'TICLAIM
                           XLWS.Cells(wStart, 19).VALUE = plbs.Transform(Artable(i)(7), "9999999999.99").Trim 'TCCLAIM
                           XLWS.Cells(wStart, 20).VALUE = plbs.Transform(Artable(i)(8), "9999999999.99").Trim 'TSCLAIM
                           XLWS.Cells(wStart, 21).VALUE = plbs.Transform(Artable(i)(9), "9999999999.99").Trim 'TCSCLAIM
                           Try
                              ' The counter-party name is used when CLINK is positive and CPARTYNM
                              ' is non-blank; otherwise the main PARTYNM is used.
                              XLWS.Cells(wStart, 22).VALUE = IIf(R("CLINK") > 0 And R("CPARTYNM").ToString.Trim <> "", R("CPARTYNM").ToString.Trim, R("PARTYNM").ToString.Trim)
                           Catch
                           End Try
                        Else
                           XLWS.Cells(wStart, 1).VALUE = R("BILL")
                           XLWS.Cells(wStart, 2).VALUE = GetXLDate(R("DATE").ToString)
                           XLWS.Cells(wStart, 3).VALUE = BBill
                           XLWS.Cells(wStart, 4).VALUE = Bdate
                           XLWS.Cells(wStart, 5).VALUE = "N"
                           XLWS.Cells(wStart, 6).VALUE = xCDType
                           XLWS.Cells(wStart, 7).VALUE = GetNoteReason(R("DREASON").ToString)
                           XLWS.Cells(wStart, 8).VALUE = Pstatex
                           XLWS.Cells(wStart, 9).VALUE = R("AMOUNT")
                           XLWS.Cells(wStart, 10).VALUE = plbs.Transform(Artable(i)(0), "99.99").Trim  'Rate Of Tax
                           XLWS.Cells(wStart, 11).VALUE = plbs.Transform(Artable(i)(1), "9999999999.99").Trim 'Gross Value
                           XLWS.Cells(wStart, 12).VALUE = plbs.Transform(Artable(i)(2), "9999999999.99").Trim ' Integrated Tax Paid
                           XLWS.Cells(wStart, 13).VALUE = plbs.Transform(Artable(i)(3), "9999999999.99").Trim ' Central Tax Paid
                           XLWS.Cells(wStart, 14).VALUE = plbs.Transform(Artable(i)(4), "9999999999.99").Trim ' State/UT Tax Paid
                           XLWS.Cells(wStart, 15).VALUE = plbs.Transform(Artable(i)(5), "9999999999.99").Trim 'Cess Paid
                           XLWS.Cells(wStart, 16).VALUE = Artable(i)(10)
                           XLWS.Cells(wStart, 17).VALUE = plbs.Transform(Artable(i)(6), "9999999999.99").Trim 'TICLAIM
                           XLWS.Cells(wStart, 18).VALUE = plbs.Transform(Artable(i)(7), "9999999999.99").Trim 'TCCLAIM
                           XLWS.Cells(wStart, 19).VALUE = plbs.Transform(Artable(i)(8), "9999999999.99").Trim 'TSCLAIM
                           XLWS.Cells(wStart, 20).VALUE = plbs.Transform(Artable(i)(9), "9999999999.99").Trim 'TCSCLAIM
                           Try
                              XLWS.Cells(wStart, 21).VALUE = IIf(R("CLINK") > 0 And R("CPARTYNM").ToString.Trim <> "", R("CPARTYNM").ToString.Trim, R("PARTYNM").ToString.Trim)
                           Catch
                           End Try
                        End If
                     Else
                        ' The CSV row follows a different column order from the sheet, with the
                        ' original invoice (BBill, Bdate) before the note's BILL and DATE.
                        If RegParty = True Then
                           RStr = PartyGSTNo & ","
                        Else
                           RStr = ""
                        End If
                        RStr &= BBill & ","
                        RStr &= Bdate & ","
                        RStr += R("BILL") & ","
                        RStr &= GetXLDate(R("DATE").ToString) & ","
                        RStr &= "N" & ","
                        RStr &= xCDType & ","
                        RStr &= GetNoteReason(R("DREASON").ToString) & ","
                        RStr &= Pstatex & ","
                        RStr &= plbs.Transform(R("AMOUNT"), "9999999999.99").Trim & ","
                        RStr &= plbs.Transform(Artable(i)(0), "99.99").Trim & ","
                        RStr &= plbs.Transform(Artable(i)(1), "9999999999.99").Trim & ","
                        RStr &= plbs.Transform(Artable(i)(2), "9999999999.99").Trim & ","
                        RStr &= plbs.Transform(Artable(i)(3), "9999999999.99").Trim & ","
                        RStr &= plbs.Transform(Artable(i)(4), "9999999999.99").Trim & ","
                        RStr &= plbs.Transform(Artable(i)(5), "9999999999.99").Trim & ","
                        RStr += Artable(i)(10) & ","
                        RStr &= plbs.Transform(Artable(i)(6), "9999999999.99").Trim & ","
                        RStr &= plbs.Transform(Artable(i)(7), "9999999999.99").Trim & ","
                        RStr &= plbs.Transform(Artable(i)(8), "9999999999.99").Trim & ","
                        Try
                           RStr &= plbs.Transform(Artable(i)(9), "9999999999.99").Trim & ","
                           ' CsvField is applied only to the party name, the one free-text field
                           ' in the row.
                           RStr += CsvField(IIf(R("CLINK") > 0 And R("CPARTYNM").ToString.Trim <> "", R("CPARTYNM").ToString.Trim, R("PARTYNM").ToString.Trim))
                        Catch
                        End Try
                        ' Each row is appended to the CSV file as soon as it is built, so rows
                        ' written before a later failure remain in the file.
                        My.Computer.FileSystem.WriteAllText(xCSVFlName, RStr & vbCrLf, True)
                     End If
                     ' wStart also counts rows in CSV mode, which the final delete check and the
                     ' return value rely on.
                     wStart += 1
                  Next
SkipEntry:
               End If
               ' Progress advances here, inside the per-row Try, so a row that raises an error
               ' does not advance the bar.
               PrgBar.ShowProgress()
            Catch

            End Try
         Loop
         R.Close()
         cmd.Dispose()
         PrgBar.Close()
         Try
            ' If wStart is still 5 in CSV mode, no row was written, so the empty output file is
            ' deleted.
            If wStart = 5 And RdCSV.Checked = True Then My.Computer.FileSystem.DeleteFile(xCSVFlName)
         Catch
         End Try
      Catch
         ' Errors outside the per-row handler are shown to the user, and the function still
         ' returns the current wStart.
         MsgBox(Err.Description)
      End Try
      ' The return value is the next unused row, which equals the starting row plus the number of
      ' output rows written.
      FillDbCrNote2 = wStart
   End Function
End Class
End Namespace
