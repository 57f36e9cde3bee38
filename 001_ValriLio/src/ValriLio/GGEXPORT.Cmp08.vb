' Builds a quarterly tax summary from sale and purchase records and exports it as an Excel sheet
' or a CSV file. GetCMP8Data runs six filtered scans over GSALE and GPURCH, plus per-bill detail
' lines from GGOODDET, and adds or subtracts each row's value, IGST, CGST, SGST and cess into two
' caller-owned arrays. GSTRCMP8Data then adds those arrays into a third total row and writes all
' three rows. Both methods share the form's connections (structY.Con, structC.Con), the PrgBar
' progress form and the report path settings.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq


Namespace ValriLio
Partial Public Class GGEXPORT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both arrays must have indexes 1 to 5, which hold value, IGST, CGST, SGST and cess; index 0
    ''' is never touched. Each of the six blocks below has its own Try, so a failure in one block
    ''' skips only that block's remaining rows and the later blocks still run.
    ''' </summary>
    Private Sub GetCMP8Data(ByRef OutwardArr As Double(), ByRef InwardArr As Double())
        Try
            Dim wQRY As String = ""
            Dim cmd As OleDb.OleDbCommand
            Dim dr As OleDb.OleDbDataReader

            Dim cmd1 As OleDb.OleDbCommand
            Dim dr1 As OleDb.OleDbDataReader

            Try
                ' Block 1 adds GSALE rows with ENTFLAG 1 that are not cancelled to the outward
                ' totals.
                wQRY = "ENTFLAG = 1 AND CNCLFLG <> 'Y'"
                ' The progress maximum comes from a count using the same WHERE clause as the scan,
                ' so there is one ShowProgress tick per row read.
                PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GSALE WHERE " & wQRY, True))
                PrgBar.ShowPrgsForm("PLEASE WAIT")
                cmd = New OleDb.OleDbCommand("SELECT * FROM GSALE WHERE " & wQRY & " ORDER BY DATE,BILL", structY.Con)
                dr = cmd.ExecuteReader
                Do While dr.Read
                    ' A row that throws, for example when a field cannot convert to Double, is
                    ' skipped without a message and adds no progress tick.
                    Try
                        ' Only rows for which CheckEntry accepts the date are summed; the date
                        ' range lives in CheckEntry.
                        If CheckEntry(dr("date")) = True Then
                            ' The order of this array sets the slot mapping: AMTAFTDISC goes to
                            ' index 1, IGST to 2, CGST to 3, SGST to 4 and Cess to 5.
                            Dim xAmt As Double() = {dr("AMTAFTDISC"), dr("IGST"), dr("CGST"), dr("SGST"), dr("Cess")}
                            OutwardArr(1) += xAmt(0)
                            OutwardArr(2) += xAmt(1)
                            OutwardArr(3) += xAmt(2)
                            OutwardArr(4) += xAmt(3)
                            OutwardArr(5) += xAmt(4)
                        End If
                        PrgBar.ShowProgress()
                    Catch
                    End Try
                Loop
                dr.Close()
                cmd.Dispose()
                PrgBar.Close()
            Catch
            End Try
            Try
                ' Block 2 adds GSALE rows with ENTFLAG 2 and INVCTYPESTR 'S' to the outward
                ' totals, in the same way as block 1.
                wQRY = "ENTFLAG = 2 AND INVCTYPESTR='S' AND CNCLFLG <> 'Y'"
                PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GSALE WHERE " & wQRY, True))
                PrgBar.ShowPrgsForm("PLEASE WAIT")
                cmd = New OleDb.OleDbCommand("SELECT * FROM GSALE WHERE " & wQRY & " ORDER BY DATE,BILL", structY.Con)
                dr = cmd.ExecuteReader
                Do While dr.Read
                    Try
                        If CheckEntry(dr("date")) = True Then
                            Dim xAmt As Double() = {dr("AMTAFTDISC"), dr("IGST"), dr("CGST"), dr("SGST"), dr("Cess")}
                            OutwardArr(1) += xAmt(0)
                            OutwardArr(2) += xAmt(1)
                            OutwardArr(3) += xAmt(2)
                            OutwardArr(4) += xAmt(3)
                            OutwardArr(5) += xAmt(4)
                        End If
                        PrgBar.ShowProgress()
                    Catch
                    End Try
                Loop
                dr.Close()
                cmd.Dispose()
                PrgBar.Close()
            Catch
            End Try
            Try
                ' Block 3 uses the same filter on GPURCH, but subtracts those rows from the
                ' outward totals. A bill of 1000 value and 180 IGST lowers OutwardArr(1) by 1000
                ' and OutwardArr(2) by 180.
                wQRY = "ENTFLAG = 2 AND INVCTYPESTR='S' AND CNCLFLG <> 'Y'"
                PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GPURCH WHERE " & wQRY, True))
                PrgBar.ShowPrgsForm("PLEASE WAIT")
                cmd = New OleDb.OleDbCommand("SELECT * FROM GPURCH WHERE " & wQRY & " ORDER BY DATE,BILL", structY.Con)
                dr = cmd.ExecuteReader
                Do While dr.Read
                    Try
                        If CheckEntry(dr("date")) = True Then
                            Dim xAmt As Double() = {dr("AMTAFTDISC"), dr("IGST"), dr("CGST"), dr("SGST"), dr("Cess")}
                            OutwardArr(1) -= xAmt(0)
                            OutwardArr(2) -= xAmt(1)
                            OutwardArr(3) -= xAmt(2)
                            OutwardArr(4) -= xAmt(3)
                            OutwardArr(5) -= xAmt(4)
                        End If
                        PrgBar.ShowProgress()
                    Catch
                    End Try
                Loop
                dr.Close()
                cmd.Dispose()
                PrgBar.Close()
            Catch
            End Try

            Try
                ' Block 4 adds GPURCH rows with ENTFLAG 1 and CATEGORY 2 or INVCTYPE 3 to the
                ' inward totals. How each bill is summed depends on INVCTYPE.
                wQRY = "ENTFLAG = 1 AND (CATEGORY=2 OR INVCTYPE=3) AND CNCLFLG <> 'Y'"
                PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GPURCH WHERE " & wQRY, True))
                PrgBar.ShowPrgsForm("PLEASE WAIT")
                cmd = New OleDb.OleDbCommand("SELECT * FROM GPURCH WHERE " & wQRY & " ORDER BY DATE,BILL", structY.Con)
                dr = cmd.ExecuteReader
                Do While dr.Read
                    Try
                        If CheckEntry(dr("date")) = True Then
                            ' For INVCTYPE 3 the header totals are not used. The bill's detail
                            ' lines are summed instead, and only goods whose GTYPE is 1 count.
                            If dr("INVCTYPE") = 3 Then
                                ' Detail lines are tied to the header through SLINK = srno, and
                                ' FLAG picks the transaction kind (here Transactions.BILL_IN).
                                cmd1 = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & Transactions.BILL_IN & " AND SLINK = " & dr("srno") & " ORDER BY DATE", structY.Con)
                                dr1 = cmd1.ExecuteReader
                                ' xLine holds this one bill's line totals in the same 1 to 5
                                ' layout. It is built first and then added to InwardArr in one
                                ' step.
                                Dim xLine(5) As Double
                                Try
                                Do While dr1.Read
                                    ' GTYPE is read from structC.Con with one query per detail
                                    ' line. Lines take GROSSWOTAX as their value, where header
                                    ' rows use AMTAFTDISC.
                                    If GetValue(structC.Con, "SELECT GTYPE FROM GGOODS WHERE SRNO = " & dr1("GOODS"), True) = 1 Then
                                        xLine(1) += dr1("GROSSWOTAX")
                                        xLine(2) += dr1("IGST")
                                        xLine(3) += dr1("CGST")
                                        xLine(4) += dr1("SGST")
                                        xLine(5) += dr1("Cess")
                                    End If
                                Loop
                                Finally
                                ' The Finally closes the detail reader even when a line throws,
                                ' before the outer row Catch drops the bill.
                                dr1.Close()
                                cmd1.Dispose()
                                End Try
                                ' Line sums are added here only after every detail line has been
                                ' read without error.
                                InwardArr(1) += xLine(1)
                                InwardArr(2) += xLine(2)
                                InwardArr(3) += xLine(3)
                                InwardArr(4) += xLine(4)
                                InwardArr(5) += xLine(5)
                            Else
                                Dim xAmt As Double() = {dr("AMTAFTDISC"), dr("IGST"), dr("CGST"), dr("SGST"), dr("Cess")}
                                InwardArr(1) += xAmt(0)
                                InwardArr(2) += xAmt(1)
                                InwardArr(3) += xAmt(2)
                                InwardArr(4) += xAmt(3)
                                InwardArr(5) += xAmt(4)
                            End If
                        End If
                        PrgBar.ShowProgress()
                    Catch
                    End Try
                Loop
                dr.Close()
                cmd.Dispose()
                PrgBar.Close()
            Catch
            End Try
            Try
                ' Block 5 adds GSALE rows with ENTFLAG 2, INVCTYPESTR 'P' and ICATEGORY 2 or
                ' IINVCTYPE 3 to the inward totals. These use the I-prefixed fields and FLAG
                ' Transactions.RET_PURC for detail lines.
                wQRY = "ENTFLAG = 2 AND INVCTYPESTR='P' AND (ICATEGORY=2 OR IINVCTYPE=3) AND CNCLFLG <> 'Y'"
                PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GSALE WHERE " & wQRY, True))
                PrgBar.ShowPrgsForm("PLEASE WAIT")
                cmd = New OleDb.OleDbCommand("SELECT * FROM GSALE WHERE " & wQRY & " ORDER BY DATE,BILL", structY.Con)
                dr = cmd.ExecuteReader
                Do While dr.Read
                    Try
                        If CheckEntry(dr("date")) = True Then
                            ' This branch tests IINVCTYPE rather than INVCTYPE, so the detail-line
                            ' path here follows the I-prefixed column.
                            If dr("IINVCTYPE") = 3 Then
                                cmd1 = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & Transactions.RET_PURC & " AND SLINK = " & dr("srno") & " ORDER BY DATE", structY.Con)
                                dr1 = cmd1.ExecuteReader
                                Dim xLine(5) As Double
                                Try
                                Do While dr1.Read
                                    If GetValue(structC.Con, "SELECT GTYPE FROM GGOODS WHERE SRNO = " & dr1("GOODS"), True) = 1 Then
                                        xLine(1) += dr1("GROSSWOTAX")
                                        xLine(2) += dr1("IGST")
                                        xLine(3) += dr1("CGST")
                                        xLine(4) += dr1("SGST")
                                        xLine(5) += dr1("Cess")
                                    End If
                                Loop
                                Finally
                                dr1.Close()
                                cmd1.Dispose()
                                End Try
                                InwardArr(1) += xLine(1)
                                InwardArr(2) += xLine(2)
                                InwardArr(3) += xLine(3)
                                InwardArr(4) += xLine(4)
                                InwardArr(5) += xLine(5)
                            Else
                                Dim xAmt As Double() = {dr("AMTAFTDISC"), dr("IGST"), dr("CGST"), dr("SGST"), dr("Cess")}
                                InwardArr(1) += xAmt(0)
                                InwardArr(2) += xAmt(1)
                                InwardArr(3) += xAmt(2)
                                InwardArr(4) += xAmt(3)
                                InwardArr(5) += xAmt(4)
                            End If
                        End If
                        PrgBar.ShowProgress()
                    Catch
                    End Try
                Loop
                dr.Close()
                cmd.Dispose()
                PrgBar.Close()
            Catch
            End Try
            Try
                ' Block 6 applies the block 5 filter to GPURCH and subtracts the result from the
                ' inward totals, both for detail-line bills and for header-only bills.
                wQRY = "ENTFLAG = 2 AND INVCTYPESTR='P' AND (ICATEGORY=2 OR IINVCTYPE=3) AND CNCLFLG <> 'Y'"
                PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GPURCH WHERE " & wQRY, True))
                PrgBar.ShowPrgsForm("PLEASE WAIT")
                cmd = New OleDb.OleDbCommand("SELECT * FROM GPURCH WHERE " & wQRY & " ORDER BY DATE,BILL", structY.Con)
                dr = cmd.ExecuteReader
                Do While dr.Read
                    Try
                        If CheckEntry(dr("date")) = True Then
                            If dr("IINVCTYPE") = 3 Then
                                cmd1 = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & Transactions.RET_PURC & " AND SLINK = " & dr("srno") & " ORDER BY DATE", structY.Con)
                                dr1 = cmd1.ExecuteReader
                                Dim xLine(5) As Double
                                Try
                                Do While dr1.Read
                                    If GetValue(structC.Con, "SELECT GTYPE FROM GGOODS WHERE SRNO = " & dr1("GOODS"), True) = 1 Then
                                        xLine(1) += dr1("GROSSWOTAX")
                                        xLine(2) += dr1("IGST")
                                        xLine(3) += dr1("CGST")
                                        xLine(4) += dr1("SGST")
                                        xLine(5) += dr1("Cess")
                                    End If
                                Loop
                                Finally
                                dr1.Close()
                                cmd1.Dispose()
                                End Try
                                ' Example: detail lines of 500 and 300 value with GTYPE 1 give
                                ' xLine(1) = 800, and InwardArr(1) drops by 800.
                                InwardArr(1) -= xLine(1)
                                InwardArr(2) -= xLine(2)
                                InwardArr(3) -= xLine(3)
                                InwardArr(4) -= xLine(4)
                                InwardArr(5) -= xLine(5)
                            Else
                                Dim xAmt As Double() = {dr("AMTAFTDISC"), dr("IGST"), dr("CGST"), dr("SGST"), dr("Cess")}
                                InwardArr(1) -= xAmt(0)
                                InwardArr(2) -= xAmt(1)
                                InwardArr(3) -= xAmt(2)
                                InwardArr(4) -= xAmt(3)
                                InwardArr(5) -= xAmt(4)
                            End If
                        End If
                        PrgBar.ShowProgress()
                    Catch
                    End Try
                Loop
                dr.Close()
                cmd.Dispose()
                PrgBar.Close()
            Catch
            End Try
        Catch ex As Exception
            ' This is reached only by failures outside the six inner Try blocks, because each of
            ' those catches its own errors.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' CMP-08 of the chosen quarter: outward supplies, inward supplies under reverse charge and
    ''' the tax payable (their sum), as value, IGST, CGST, SGST and cess (GetCMP8Data). Written to
    ''' REPORTPATH\CMP08_GSTIN_quarter as a sheet (template CMP08.xls) or a CSV file.
    ''' </summary>
    Private Sub GSTRCMP8Data()
        ' App is declared outside the Try so the Catch can still quit Excel if an export fails
        ' partway.
        Dim App As Microsoft.Office.Interop.Excel.Application = Nothing
        Try
            ' The file name is the GSTIN from CompArr(CGSTNO) plus the quarter text. The extension
            ' follows the Excel/CSV radio button, so quarter "Q1" in CSV mode gives
            ' REPORTPATH\CMP08_{GSTIN}_Q1.csv.
            Dim FNM As String = REPORTPATH & "\CMP08_" & CompArr(CGSTNO) & "_" & CboQrt.Text & IIf(RdExcel.Checked, ".xls", ".csv")
            ' Both arrays have six slots, 0 to 5, to match the 1 to 5 layout that GetCMP8Data
            ' fills. New Double arrays start at zero, so the sums there begin from nothing.
            Dim OutArr(5) As Double, InArr(5) As Double
            GetCMP8Data(OutArr, InArr)
            ' Each entry is {serial, description, amount array}. Both writers below read index 0,
            ' index 1 and then indexes 1 to 5 of the array.
            Dim xRows As New ArrayList
            xRows.Add(New Object() {1, "Outward supplies (including exempt supplies)", OutArr})
            xRows.Add(New Object() {2, "Inward supplies attracting reverse charge including import of services", InArr})
            Dim TotArr(5) As Double
            ' Row 3 is the slot-by-slot sum of rows 1 and 2. For example, OutArr(2) = 1800 and
            ' InArr(2) = 200 give TotArr(2) = 2000.
            For I As Integer = 1 To 5
                TotArr(I) = OutArr(I) + InArr(I)
            Next
            xRows.Add(New Object() {3, "Tax Payable(1 + 2)", TotArr})
            ' Removing an old file first means the FileExists check after writing can only succeed
            ' if this run created the file.
            If My.Computer.FileSystem.FileExists(FNM) Then My.Computer.FileSystem.DeleteFile(FNM)
            If RdExcel.Checked Then
                App = New Microsoft.Office.Interop.Excel.Application
                ' The workbook is built from the CMP08.xls template under BLANKXLSPATH, so labels
                ' and layout come from the template and this code fills only values.
                App.Workbooks.Open(BLANKXLSPATH & "\CMP08.xls")
                Dim wSh As Microsoft.Office.Interop.Excel.Worksheet = App.Workbooks(1).Worksheets(1)
                ' B1 gets the GSTIN, D1 the financial year as the current year, a dash and the
                ' last two digits of the next year (from Mid), and F1 the quarter text.
                wSh.Cells(1, 2).VALUE = CompArr(CGSTNO) : wSh.Cells(1, 4).VALUE = CurrYear & "-" & Mid(CStr(CurrYear + 1), 3, 2) : wSh.Cells(1, 6).VALUE = CboQrt.Text
                ' Data starts on sheet row 3, so R = 0 to 2 fills rows 3 to 5. Column A holds the
                ' serial, B the description, and C to G the five amounts (I + 2).
                For R As Integer = 0 To xRows.Count - 1
                    wSh.Cells(R + 3, 1).VALUE = xRows(R)(0) : wSh.Cells(R + 3, 2).VALUE = xRows(R)(1)
                    For I As Integer = 1 To 5
                        wSh.Cells(R + 3, I + 2).VALUE = xRows(R)(2)(I)
                    Next
                Next
                App.Workbooks(1).SaveAs(FNM)
                ' App is set to Nothing after Quit so the Catch does not try to quit an instance
                ' that is already closed.
                App.Workbooks(1).Close() : App.Quit() : App = Nothing
            Else
                ' The first write overwrites with the header, and each row after it is appended.
                My.Computer.FileSystem.WriteAllText(FNM, "Sr no.,Description,Value,Integrated tax,Central Tax,State/UT tax,Cess" & vbCrLf, False)
                For Each xRow As Object In xRows
                    Dim Str1 As String = xRow(0) & "," & xRow(1)
                    For I As Integer = 1 To 5
                        ' Each amount goes through plbs.Transform with the picture "9999999999.99"
                        ' and is trimmed. Descriptions are written without quoting, which works
                        ' only because none of the three contains a comma.
                        Str1 &= "," & plbs.Transform(xRow(2)(I), "9999999999.99").Trim
                    Next
                    My.Computer.FileSystem.WriteAllText(FNM, Str1 & vbCrLf, True)
                Next
            End If
            ' The success message, file label and view panel appear only when the file really
            ' exists on disk. Otherwise the panel is hidden.
            If My.Computer.FileSystem.FileExists(FNM) = True Then
                Try : MsgBox("File genereated successfully ...", MsgBoxStyle.Information) : Catch : End Try
                LblFileNm.Text = FNM
                LblFileDate.Text = "File exported on " & Format(Now.Date, "dd/MM/yyyy") & " " & Now.ToShortTimeString
                PnlView.Visible = True
            Else
                PnlView.Visible = False
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            ' Excel is quit only when it was started and not already closed on the success path.
            ' Errors from Quit are ignored so the error message above stays the one shown.
            If App IsNot Nothing Then
                Try : App.Quit() : Catch : End Try
            End If
        End Try
    End Sub

End Class

End Namespace
