' Exports debit notes (from GSALE) or credit notes (from GPURCH) to an Excel worksheet or to a CSV
' file, one line for each GST rate in each note. FillDbCrNote reads the matching note headers. It
' keeps a note only if the party's registration matches RegParty and its date passes CheckEntry.
' For each kept note it groups the linked GGOODDET lines by rate and writes every rate group as a
' row. It also adds counts and tax totals into the caller's SummaryArr, using the form-level
' SuppArr and InvArr to count distinct suppliers and notes.
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports gtool.plbs

Namespace ValriLio
Partial Public Class GEXPORTG4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' xCDType "D" selects GSALE with G_OUT lines; any other value selects GPURCH with G_IN lines.
    ''' The note label is "CredIt Note" only for "C". wStart is the first sheet row and advances
    ''' once per rate row for both Excel and CSV output, so the returned value is the next free row.
    ''' Missing-GSTIN warnings are appended to ErrorFile.
    ''' </summary>
    Private Function FillDbCrNote(ByVal XLWS As Excel.Worksheet, ByVal xCDType As String, ByVal xCSVFlName As String, Optional ByVal RegParty As Boolean = True, Optional ByVal wStart As Integer = 7, Optional ByVal ErrorFile As String = "", Optional ByVal SummaryArr() As Double = Nothing) As Integer
        Try
            Dim Chk As Boolean = True
            Dim tStr As String = ""
            Dim tTyp As Integer = 0, tRw As Integer
            Dim tBType As String = ""
            Dim PartyGSTIN As String = "", tGState As String, tSupplyState As String
            Dim tAmount As Double = 0
            Dim iCategory As Integer = 0
            Dim GrpInvoices As String = "", InvDate As String
            ' The maximum counts every matching header before the party and date filters, so the
            ' bar can finish short when rows throw.
            PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM " & IIf(xCDType = "D", "GSALE", "GPURCH") & " WHERE ENTFLAG = 2 AND (INVCTYPESTR='P' OR INVCTYPESTR='E')", True))
            PrgBar.ShowPrgsForm("PLEASE WAIT (" & IIf(xCDType = "D", "DEBIT", "CREDIT") & " NOTE)")
            Dim GrpBillArr As New ArrayList
            SuppArr = New ArrayList
            InvArr = New ArrayList
            Dim objCmdE As New OleDb.OleDbCommand("SELECT * FROM " & IIf(xCDType = "D", "GSALE", "GPURCH") & " WHERE ENTFLAG = 2 AND (INVCTYPESTR='P' OR INVCTYPESTR='E') ORDER BY DATE,BILL", structY.Con)
            Dim objDRE As OleDb.OleDbDataReader = objCmdE.ExecuteReader
            Try
            Do While objDRE.Read = True
                Try
                    PartyGSTIN = GetValue(structC.Con, "SELECT GREGID FROM PARTY WHERE SRNO = " & objDRE("PARTY"), True)
                    tTyp = 0 : tStr = "" : tAmount = 0 : iCategory = 0
                    Try
                        tTyp = objDRE("IINVCTYPE").ToString
                        tStr = objDRE("IEXFORMAT").ToString
                        tAmount = objDRE("IAMOUNT").ToString
                        iCategory = objDRE("ICATEGORY").ToString
                    Catch

                    End Try
                    If RegParty Then
                        ' Chk passes a note only when the party's registration matches the kind of
                        ' sheet being filled.
                        Chk = PartyGSTIN <> "0" And PartyGSTIN <> "2" And PartyGSTIN <> "3"
                    Else
                        Chk = PartyGSTIN = "0" Or PartyGSTIN = "2" Or PartyGSTIN = "3"
                    End If

                    If Chk = True Then
                        If CheckEntry(objDRE("date").ToString()) = True Then
                            Dim ch As New ArrayList
                            tGState = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & objDRE("PARTY"), True)
                            tSupplyState = GetGState(objDRE("PSTATE"))
                            tBType = IIf(objDRE("BTYPE") = 2, "Inter State", "Intra State")
                            Try
                                ' A blank GSTIN is only logged. The note is still exported with an
                                ' empty GSTIN column.
                                If (tGState.Trim = "") And RegParty Then
                                    My.Computer.FileSystem.WriteAllText(ErrorFile, ((XLWS.Name) & " : " & "GSTIN is not entered in Invoice No.: " & "'" & objDRE("BILL").ToString & "' and Invoice Amount: " & "'" & objDRE("AMOUNT") & "' !") & vbCrLf, True)
                                End If
                            Catch

                            End Try

                            GrpInvoices = "" : InvDate = ""
                            Try
                                GrpInvoices = objDRE("IBILL").ToString
                                InvDate = GetXLDate(objDRE("IDATE").ToString)
                            Catch

                            End Try
                            ' SLINK ties each detail line to its note header through the header's
                            ' srno.
                            Dim objCmd As New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & RET_PURC & " AND TYPE = " & IIf(xCDType = "D", G_OUT, G_IN) & " AND SLINK = " & objDRE("srno") & " ORDER BY DATE", structY.Con)
                            Dim objDR As OleDbDataReader = objCmd.ExecuteReader
                            Try
                            Do While objDR.Read = True
                                ' ch holds one six-slot array per distinct GSTRATE: rate, taxable
                                ' value, IGST, CGST, SGST and cess.
                                Dim tRt(5) As Object
                                'Fill Tax Rate
                                For tRw = 0 To ch.Count - 1
                                    If objDR("GSTRATE") = ch(tRw)(0) Then
                                        tRt = ch(tRw)
                                        Exit For
                                    End If
                                Next
                                ' When no entry matches, the For loop finishes with tRw equal to
                                ' ch.Count. Example: rates 5 and 12 already exist and a line has
                                ' 18, so tRw ends at 2, a new entry is appended, and tRw stays 2.
                                If tRw = ch.Count Then
                                    tRt(0) = objDR("GSTRATE")
                                    ch.Add(tRt)
                                    tRw = ch.Count - 1
                                End If
                                ' A new entry's slots start empty and act as zero in the first
                                ' late-bound addition.
                                ch(tRw)(1) = ch(tRw)(1) + objDR("GROSSWOTAX")
                                ch(tRw)(2) = ch(tRw)(2) + objDR("IGST")
                                ch(tRw)(3) = ch(tRw)(3) + objDR("CGST")
                                ch(tRw)(4) = ch(tRw)(4) + objDR("SGST")
                                ch(tRw)(5) = ch(tRw)(5) + objDR("CESS")
                            Loop
                            Finally
                                objDR.Close()
                                objCmd.Dispose()
                            End Try
                            Try
                                Dim ChVal(4) As Double
                                GAddTaxable(ch, objDRE, Nothing)
                                ' SummaryArr layout: 0 distinct notes, 1 IGST, 2 CGST, 3 SGST, 4
                                ' cess, 5 taxable, 6 note amount, 7 distinct supplier GSTINs, 8
                                ' distinct original invoices.
                                If SuppArr.IndexOf(tGState) = -1 Then
                                    ' When SummaryArr is not passed, this access throws and the
                                    ' catch at the end of this block skips the totals. The rows
                                    ' are still written.
                                    SummaryArr(7) += 1
                                    SuppArr.Add(tGState)
                                End If
                                ' A bill number is counted, and its AMOUNT added, only the first
                                ' time it appears in this export.
                                If InvArr.IndexOf(objDRE("BILL").ToString) = -1 Then
                                    SummaryArr(0) += 1
                                    SummaryArr(6) += objDRE("AMOUNT")
                                    InvArr.Add(objDRE("BILL").ToString)
                                End If
                                If GrpBillArr.IndexOf(GrpInvoices) = -1 Then
                                    SummaryArr(8) += 1
                                    GrpBillArr.Add(GrpInvoices)
                                End If
                                ' Tax totals come from the header's own fields once per header,
                                ' not from the per-rate groups.
                                SummaryArr(1) += objDRE("IGST") + ChVal(3)
                                SummaryArr(2) += objDRE("CGST") + ChVal(1)
                                SummaryArr(3) += objDRE("SGST") + ChVal(2)
                                SummaryArr(4) += objDRE("CESS") + ChVal(4)
                                Try
                                    ' ACESS adds to the cess total when it can be read. A failure
                                    ' here is ignored.
                                    SummaryArr(4) += objDRE("ACESS")
                                Catch

                                End Try


                                ' The taxable total is the sum of every rate group's taxable value
                                ' for this note.
                                For tRw = 0 To ch.Count - 1
                                    SummaryArr(5) += ch(tRw)(1)
                                Next
                            Catch

                            End Try
                            ' Output is one row per rate group. A note with no detail lines writes
                            ' no row but has already added to SummaryArr.
                            For tRw = 0 To ch.Count - 1
                                If RdExcel.Checked Then
                                    If RegParty Then
                                        XLWS.Cells(wStart, 2).VALUE = tGState
                                        XLWS.Cells(wStart, 3).VALUE = objDRE("BILL")
                                        XLWS.Cells(wStart, 4).VALUE = GetXLDate(objDRE("DATE").ToString)
                                        XLWS.Cells(wStart, 5).VALUE = GrpInvoices
                                        XLWS.Cells(wStart, 6).VALUE = InvDate
                                        XLWS.Cells(wStart, 7).VALUE = IIf(xCDType = "C", "CredIt Note", "Debit Note")
                                        XLWS.Cells(wStart, 8).VALUE = tBType
                                        ' ICATEGORY 2 is written as "Yes", any other value as
                                        ' "No".
                                        XLWS.Cells(wStart, 9).VALUE = IIf(iCategory = 2, "Yes", "No")
                                        XLWS.Cells(wStart, 10).VALUE = objDRE("AMOUNT")
                                        XLWS.Cells(wStart, 11).VALUE = plbs.Transform(ch(tRw)(0), "99.99").Trim
                                        XLWS.Cells(wStart, 12).VALUE = plbs.Transform(ch(tRw)(1), "9999999999.99").Trim
                                        ' A failure writing columns 13 to 15 skips the rest of
                                        ' them, but cess in column 16 is still written.
                                        Try
                                            XLWS.Cells(wStart, 13).VALUE = plbs.Transform(ch(tRw)(2), "9999999999.99").Trim
                                            XLWS.Cells(wStart, 14).VALUE = plbs.Transform(ch(tRw)(3), "9999999999.99").Trim
                                            XLWS.Cells(wStart, 15).VALUE = plbs.Transform(ch(tRw)(4), "9999999999.99").Trim
                                        Catch

                                        End Try
                                        XLWS.Cells(wStart, 16).VALUE = plbs.Transform(ch(tRw)(5), "9999999999.99").Trim
                                    Else
                                        XLWS.Cells(wStart, 2).VALUE = objDRE("BILL")
                                        XLWS.Cells(wStart, 3).VALUE = GetXLDate(objDRE("DATE").ToString)
                                        XLWS.Cells(wStart, 4).VALUE = GrpInvoices
                                        XLWS.Cells(wStart, 5).VALUE = InvDate
                                        XLWS.Cells(wStart, 6).VALUE = IIf(xCDType = "C", "CredIt Note", "Debit Note")
                                        XLWS.Cells(wStart, 7).VALUE = tBType
                                        ' IINVCTYPE 3 is written as "IMPS", any other value as
                                        ' "B2BUR".
                                        XLWS.Cells(wStart, 8).VALUE = IIf(tTyp = 3, "IMPS", "B2BUR")
                                        XLWS.Cells(wStart, 9).VALUE = objDRE("AMOUNT")
                                        XLWS.Cells(wStart, 10).VALUE = plbs.Transform(ch(tRw)(0), "99.99").Trim
                                        XLWS.Cells(wStart, 11).VALUE = plbs.Transform(ch(tRw)(1), "9999999999.99").Trim
                                        Try
                                            XLWS.Cells(wStart, 12).VALUE = plbs.Transform(ch(tRw)(2), "9999999999.99").Trim
                                            XLWS.Cells(wStart, 13).VALUE = plbs.Transform(ch(tRw)(3), "9999999999.99").Trim
                                            XLWS.Cells(wStart, 14).VALUE = plbs.Transform(ch(tRw)(4), "9999999999.99").Trim
                                        Catch

                                        End Try
                                        XLWS.Cells(wStart, 15).VALUE = plbs.Transform(ch(tRw)(5), "9999999999.99").Trim
                                    End If
                                Else
                                    ' The leading comma leaves the first CSV column empty,
                                    ' matching the Excel layout that starts at column 2.
                                    tStr = ","
                                    If RegParty Then
                                        tStr = tStr & tGState & ","
                                    End If
                                    ' Commas in the bill texts become spaces so that each line
                                    ' keeps the same number of fields.
                                    tStr += objDRE("BILL").ToString.Replace(",", " ") & ","
                                    tStr = tStr + GetXLDate(objDRE("DATE").ToString) & ","
                                    tStr = tStr + GrpInvoices.Replace(",", " ") & ","
                                    tStr = tStr + InvDate & ","
                                    tStr += IIf(xCDType = "C", "CredIt Note", "Debit Note") & ","
                                    tStr = tStr + tBType + ","
                                    If RegParty Then
                                        tStr += IIf(iCategory = 2, "Yes", "No") & ","
                                    Else
                                        tStr += IIf(tTyp = 3, "IMPS", "B2BUR") & ","
                                    End If
                                    ' Unlike the Excel path, which writes AMOUNT raw, the CSV
                                    ' amount is formatted to two decimals.
                                    tStr = tStr + plbs.Transform(objDRE("AMOUNT"), "9999999999.99").Trim + ","
                                    tStr = tStr + plbs.Transform(ch(tRw)(0), "99.99").Trim + ","
                                    tStr = tStr + plbs.Transform(ch(tRw)(1), "9999999999.99").Trim + ","
                                    tStr = tStr + plbs.Transform(ch(tRw)(2), "9999999999.99").Trim + ","
                                    tStr = tStr + plbs.Transform(ch(tRw)(3), "9999999999.99").Trim + ","
                                    tStr = tStr + plbs.Transform(ch(tRw)(4), "9999999999.99").Trim + ","
                                    tStr = tStr + plbs.Transform(ch(tRw)(5), "9999999999.99").Trim
                                    ' Each line is appended, so the file builds up across rows and
                                    ' notes.
                                    My.Computer.FileSystem.WriteAllText(xCSVFlName, tStr & vbCrLf, True)
                                End If
                                wStart += 1
                            Next
                        End If
                    End If
                    ' Notes that fail the filters still advance the bar. A note that throws skips
                    ' this step.
                    PrgBar.ShowProgress()
                Catch
                End Try
            Loop
            Finally
                ' The header reader is closed even if the loop ends early, before the progress
                ' form is closed.
                objDRE.Close()
                objCmdE.Dispose()
            End Try
            PrgBar.Close()
            Try
                ' A wStart still at 7 means no rows were written from the default start, so the
                ' empty CSV is removed. A failed delete, such as when the file was never created,
                ' is ignored.
                If wStart = 7 And RdCSV.Checked Then
                    My.Computer.FileSystem.DeleteFile(xCSVFlName)
                End If
            Catch

            End Try

        Catch
            ' An error outside the per-note handling closes the progress form and reports the
            ' message. The function still returns the row it had reached.
            PrgBar.Close()
            MsgBox(Err.Description)
        End Try
        Return wStart
    End Function

End Class
End Namespace
