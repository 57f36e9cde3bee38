' Builds an annual GST return export from the purchase and sale tables. It either fills a blank
' Excel template through Office interop or writes one CSV file per section into REPORTPATH. Each
' ticked section follows the same path: count the matching bills to size the progress bar, read
' the bills in date and bill order, pull each bill's item rows from GGOODDET, fold those items
' into an ArrayList of grouped totals, then write one sheet row or CSV line per group. The
' workbook, the current worksheet handle and the row counter are shared by all sections, so each
' section selects its own worksheet and resets RowCount before it writes. At the end the workbook
' is saved over any existing target, or for CSV one section file is picked for display, and the
' result panel is shown only if that file exists.
Imports Microsoft.Office.Interop
Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class GGEXPORT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the ticked sections in a fixed order: 4A B2B, 4B B2BRC, 4C URP, 4D IMPS, 5 CMP-08, then
    ''' 6 inward/outward. An error inside one bill is swallowed and that bill is skipped. An error
    ''' elsewhere in a section closes the open reader and progress form and is rethrown to the outer
    ''' handler, so no later section runs.
    ''' </summary>
    Private Sub GSTR4ANNUALData()
        Dim Str As String = ""
        ' Declared outside the Try so the outer Catch can still quit the Excel process when a
        ' section fails after Excel was started.
        Dim App As Excel.Application = Nothing

        Try
            ' The Excel target name includes the company GSTIN taken from CompArr. In CSV mode
            ' this variable is overwritten near the end with one of the section file names.
            Dim TargetFile As String = REPORTPATH & "\G4ANNUAL_" & CompArr(CGSTNO) & ".xls"
            Dim BlankFile As String = BLANKXLSPATH & "\G4YearGovxl.xls"

            Dim wBk As Excel.Workbook = Nothing
            Dim wSh As Excel.Worksheet = Nothing
            ' Row 7 is where data starts on the template sheets. In CSV mode, a counter still at 7
            ' after the write loop means no data lines were produced, and that test decides
            ' whether the file is deleted.
            Dim RowCount As Integer = 7
            Dim PState As String = ""
            Dim Bstate As String = ""
            Dim PType As String = ""
            Dim ICType As String = ""

            Dim SqlCmd As OleDbCommand = Nothing
            Dim SqlDr As OleDbDataReader = Nothing
            Dim CmdG As OleDbCommand = Nothing
            Dim DrG As OleDbDataReader = Nothing

            ' Each entry is one output group, stored as an Object or Double array. Every section
            ' replaces the list with a new one, so totals never carry over between sections.
            Dim Ary As New ArrayList
            Dim Ary1() As Object
            Dim FNm As String = REPORTPATH & "\G4ANNUAL_B2B.csv"
            Dim FNm1 As String = REPORTPATH & "\G4ANNUAL_B2BRC.csv"
            Dim FNm2 As String = REPORTPATH & "\G4ANNUAL_URP.csv"
            Dim FNm3 As String = REPORTPATH & "\G4ANNUAL_IMPS.csv"
            Dim FNm4 As String = REPORTPATH & "\G4ANNUAL_CMP08.csv"
            Dim FNm5 As String = REPORTPATH & "\G4ANNUAL_INOUT.csv"

            Dim Str1 As String = ""
            Dim I As Integer = 0
            ' Picture string passed to plbs.Transform for money columns. Rates use the shorter
            ' 99.99 picture instead.
            Dim AryFMax As String = "9999999999.99"

            ' Only the first workbook of the opened template is used. Writes to the Home sheet are
            ' wrapped in their own Try, so a failure there does not stop the sections below.
            If RdExcel.Checked = True Then
                App = New Excel.Application
                App.Workbooks.Open(BlankFile)
                wBk = App.Workbooks(1)
                Try
                    wSh = wBk.Worksheets("Home")
                    wSh.Cells(RowCount, 2).VALUE = CmpGSTIN
                    ' The financial-year label is CurrYear, a hyphen, then the third and fourth
                    ' digits of CurrYear + 1. For a four-digit year Y, that is Y followed by the
                    ' last two digits of the next year.
                    wSh.Cells(RowCount, 3).VALUE = CurrYear & "-" & Mid(CStr(CurrYear + 1), 3, 2)
                Catch
                End Try
            End If

            'B2B...
            If ChkAll.Checked = True Or Chkb2b.Checked = True Then
                ' Fresh accumulator for the B2B section. It lives only until its rows are written
                ' below.
                Ary = New ArrayList
                Try
                    RowCount = 7
                    If RdExcel.Checked = True Then
                        wSh = wBk.Worksheets("4A. B2B")
                    Else
                        ' The header is written with append set to False, which replaces any file
                        ' left by an earlier run. All data lines after it are appended.
                        My.Computer.FileSystem.WriteAllText(FNm, "GSTIN of Supplier*,Place of Supply*,Supply Type*,Taxable Value*,Rate*,Integrated tax,Central Tax,State/UT tax,Cess,Action*" & vbCrLf, False)
                    End If
                    ' A bill qualifies when ENTFLAG is 1, it is not cancelled, and either it has
                    ' EXFORMAT B2B with INVCTYPE not 3, 5, 6 or 7, or its INVCTYPE is 4, 8 or 10.
                    ' CATEGORY<>2 keeps these bills apart from the 4B section, which uses the same
                    ' filter with CATEGORY=2.
                    Str = "ENTFLAG = 1 AND ((EXFORMAT = 'B2B' AND INVCTYPE <> 3 AND INVCTYPE <> 5 AND INVCTYPE <> 6 AND INVCTYPE <> 7) OR INVCTYPE = 4 OR INVCTYPE = 8 OR INVCTYPE = 10) AND CATEGORY<>2 AND CNCLFLG <> 'Y'"

                    ' The COUNT uses the same WHERE text as the main query, so the bar gets one
                    ' step per bill read. This includes bills later skipped for having no GSTIN.
                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GPURCH WHERE " & Str, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - B2B")

                    ' Ordering by DATE then BILL fixes the order in which groups are first
                    ' created, and that order is the order of the output rows.
                    SqlCmd = New OleDbCommand("SELECT * FROM GPURCH WHERE " & Str & " ORDER BY DATE,BILL", structY.Con)
                    SqlDr = SqlCmd.ExecuteReader
                    While SqlDr.Read
                        Try
                            ' The supplier GSTIN comes from the bill's own CGSTNO when CLINK is
                            ' positive and a party name is stored on the bill. Otherwise it is
                            ' read from the PARTY table on the structC connection, using the
                            ' bill's PARTY serial.
                            If SqlDr("CLINK") > 0 And SqlDr("CPARTYNM").ToString.Trim <> "" Then
                                PType = SqlDr("CGSTNO")
                            Else
                                PType = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & SqlDr("PARTY"), True)
                            End If
                            ' A bill whose supplier resolves to a blank GSTIN adds nothing to this
                            ' section, but it still advances the progress bar.
                            If PType.Trim <> "" Then
                                PState = GetGState(SqlDr("PSTATE"))
                                ' BTYPE 2 marks the bill as Inter-State. Any other value,
                                ' including an empty one, gives Intra-State.
                                Bstate = IIf(SqlDr("BTYPE").ToString = "2", "Inter-State", "Intra-State")
                                ' Item rows are tied to the bill by SLINK = bill srno and FLAG =
                                ' BILL_IN. This second reader runs on structY.Con while the bill
                                ' reader on the same connection is still open.
                                CmdG = New OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & BILL_IN & " AND SLINK = " & SqlDr("srno") & " ORDER BY DATE", structY.Con)
                                DrG = CmdG.ExecuteReader

                                While DrG.Read()
                                    ' A new nine-slot array is prepared for each item, with these
                                    ' slots: 0 rate, 1 taxable value, 2 IGST, 3 CGST, 4 SGST, 5
                                    ' cess, 6 place of supply, 7 supply type, 8 supplier GSTIN. It
                                    ' is kept only if no existing group matches.
                                    Ary1 = New Object(8) {}
                                    ' Groups are keyed on supplier GSTIN, supply type and rate.
                                    ' Place of supply is not part of the key, so a group keeps the
                                    ' place of supply of the bill that created it.
                                    For I = 0 To Ary.Count - 1
                                        If PType = Ary(I)(8) AndAlso Bstate = Ary(I)(7) AndAlso DrG("GSTRATE") = Ary(I)(0) Then
                                            Ary1 = Ary(I)
                                            Exit For
                                        End If
                                    Next
                                    If I = Ary.Count Then
                                        Ary1(0) = DrG("GSTRATE")
                                        Ary1(6) = PState
                                        Ary1(7) = Bstate
                                        Ary1(8) = PType
                                        Ary.Add(Ary1)
                                        I = Ary.Count - 1
                                    End If
                                    ' Slots 1 to 5 of a new group start as Nothing, which
                                    ' late-bound addition treats as zero. Example: two items from
                                    ' one supplier, both Inter-State at rate 5, with taxable
                                    ' values 100 and 200 and IGST 5 and 10, end in one group
                                    ' holding 300 and 15. A third item at rate 12 opens a second
                                    ' group.
                                    Ary(I)(1) += DrG("GROSSWOTAX")
                                    Ary(I)(2) += DrG("IGST")
                                    Ary(I)(3) += DrG("CGST")
                                    Ary(I)(4) += DrG("SGST")
                                    Ary(I)(5) += DrG("CESS")
                                End While
                                ' The item reader and command are released after each bill, before
                                ' the outer reader moves on and the next bill opens its own item
                                ' reader.
                                DrG.Close()
                                CmdG.Dispose()

                                ' Called once per qualifying bill with the section's group list,
                                ' after all of that bill's items have been folded in.
                                GAddTaxable(Ary, SqlDr, Nothing)
                            End If
                            ' The progress step sits inside the per-bill Try, so a bill whose
                            ' processing throws does not advance the bar.
                            PrgBar.ShowProgress()
                        Catch
                            ' The error for this bill is dropped after its item reader and command
                            ' are released, and the loop goes on to the next bill. Any sums
                            ' already added from this bill stay in Ary.
                            If DrG IsNot Nothing AndAlso Not DrG.IsClosed Then DrG.Close()
                            If CmdG IsNot Nothing Then CmdG.Dispose()
                        End Try
                    End While
                    SqlDr.Close()
                    SqlCmd.Dispose()

                    ' Rows are written in group creation order. Excel columns 2 to 11 and the CSV
                    ' fields share one order: GSTIN, place of supply, supply type, taxable value,
                    ' rate, IGST, CGST, SGST, cess, then the fixed action Add.
                    For I = 0 To Ary.Count - 1
                        If RdExcel.Checked = True Then
                            wSh.Cells(RowCount, 2).VALUE = Ary(I)(8)
                            wSh.Cells(RowCount, 3).VALUE = Ary(I)(6)
                            wSh.Cells(RowCount, 4).VALUE = Ary(I)(7)
                            wSh.Cells(RowCount, 5).VALUE = plbs.Transform(Ary(I)(1), AryFMax).Trim()
                            wSh.Cells(RowCount, 6).VALUE = plbs.Transform(Ary(I)(0), "99.99")
                            wSh.Cells(RowCount, 7).VALUE = plbs.Transform(Ary(I)(2), AryFMax).Trim()
                            wSh.Cells(RowCount, 8).VALUE = plbs.Transform(Ary(I)(3), AryFMax).Trim()
                            wSh.Cells(RowCount, 9).VALUE = plbs.Transform(Ary(I)(4), AryFMax).Trim()
                            wSh.Cells(RowCount, 10).VALUE = plbs.Transform(Ary(I)(5), AryFMax).Trim()
                            wSh.Cells(RowCount, 11).VALUE = "Add"
                        Else
                            ' Each data row holds the header's fields in order. The sheet leaves
                            ' column 1 empty and starts data at column 2.
                            Str1 = ""
                            Str1 += Ary(I)(8) & ","
                            Str1 += Ary(I)(6) & ","
                            Str1 += Ary(I)(7) & ","
                            Str1 += plbs.Transform(Ary(I)(1), AryFMax).Trim() & ","
                            Str1 += plbs.Transform(Ary(I)(0), "99.99") & ","
                            Str1 += plbs.Transform(Ary(I)(2), AryFMax).Trim() & ","
                            Str1 += plbs.Transform(Ary(I)(3), AryFMax).Trim() & ","
                            Str1 += plbs.Transform(Ary(I)(4), AryFMax).Trim() & ","
                            Str1 += plbs.Transform(Ary(I)(5), AryFMax).Trim() & ","
                            Str1 += "Add"
                            My.Computer.FileSystem.WriteAllText(FNm, Str1 & vbCrLf, True)
                        End If
                        RowCount += 1
                    Next
                    ' The progress form is closed here so the next section can reopen it with its
                    ' own maximum and caption.
                    PrgBar.Close()

                    Try
                        ' If the loop wrote nothing, the CSV holds only its header and is deleted.
                        ' A failed delete is ignored.
                        If RowCount = 7 And RdCSV.Checked = True Then My.Computer.FileSystem.DeleteFile(FNm)
                    Catch
                    End Try
                Catch
                    ' On a section-level failure, the bill reader and progress form are released
                    ' and the error is rethrown. The outer handler then reports it, and no later
                    ' section runs.
                    If SqlDr IsNot Nothing AndAlso Not SqlDr.IsClosed Then SqlDr.Close()
                    PrgBar.Close()
                    Throw
                End Try

            End If

            'B2B Reverse charge...
            If ChkAll.Checked = True Or Chkb2cl.Checked = True Then
                ' The reverse-charge B2B section is driven by the Chkb2cl checkbox. It repeats the
                ' B2B grouping and columns but writes to the 4B. B2BRC sheet or to FNm1.
                Ary = New ArrayList
                Try
                    RowCount = 7
                    If RdExcel.Checked = True Then
                        wSh = wBk.Worksheets("4B. B2BRC")
                    Else
                        My.Computer.FileSystem.WriteAllText(FNm1, "GSTIN of Supplier*,Place of Supply*,Supply Type*,Taxable Value*,Rate*,Integrated tax,Central Tax,State/UT tax,Cess,Action*" & vbCrLf, False)
                    End If
                    ' Identical to the B2B filter except for CATEGORY=2, so no bill can appear in
                    ' both the 4A and 4B sections.
                    Str = "ENTFLAG = 1 AND ((EXFORMAT = 'B2B' AND INVCTYPE <> 3 AND INVCTYPE <> 5 AND INVCTYPE <> 6 AND INVCTYPE <> 7) OR INVCTYPE = 4 OR INVCTYPE = 8 OR INVCTYPE = 10) AND CATEGORY=2 AND CNCLFLG <> 'Y'"

                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GPURCH WHERE " & Str, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - B2BRC")

                    SqlCmd = New OleDbCommand("SELECT * FROM GPURCH WHERE " & Str & " ORDER BY DATE,BILL", structY.Con)
                    SqlDr = SqlCmd.ExecuteReader
                    While SqlDr.Read
                        Try
                            ' Supplier GSTIN lookup, the blank-GSTIN skip and the Inter-State test
                            ' follow the same rules as in the B2B section.
                            If SqlDr("CLINK") > 0 And SqlDr("CPARTYNM").ToString.Trim <> "" Then
                                PType = SqlDr("CGSTNO")
                            Else
                                PType = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & SqlDr("PARTY"), True)
                            End If
                            If PType.Trim <> "" Then
                                PState = GetGState(SqlDr("PSTATE"))
                                Bstate = IIf(SqlDr("BTYPE").ToString = "2", "Inter-State", "Intra-State")
                                CmdG = New OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & BILL_IN & " AND SLINK = " & SqlDr("srno") & " ORDER BY DATE", structY.Con)
                                DrG = CmdG.ExecuteReader

                                While DrG.Read()
                                    ' Same nine-slot layout as B2B. The group key is again GSTIN,
                                    ' supply type and rate, and place of supply comes from the
                                    ' first bill of each group.
                                    Ary1 = New Object(8) {}
                                    For I = 0 To Ary.Count - 1
                                        If PType = Ary(I)(8) AndAlso Bstate = Ary(I)(7) AndAlso DrG("GSTRATE") = Ary(I)(0) Then
                                            Ary1 = Ary(I)
                                            Exit For
                                        End If
                                    Next
                                    If I = Ary.Count Then
                                        Ary1(0) = DrG("GSTRATE")
                                        Ary1(6) = PState
                                        Ary1(7) = Bstate
                                        Ary1(8) = PType
                                        Ary.Add(Ary1)
                                        I = Ary.Count - 1
                                    End If
                                    Ary(I)(1) += DrG("GROSSWOTAX")
                                    Ary(I)(2) += DrG("IGST")
                                    Ary(I)(3) += DrG("CGST")
                                    Ary(I)(4) += DrG("SGST")
                                    Ary(I)(5) += DrG("CESS")
                                End While
                                DrG.Close()
                                CmdG.Dispose()

                                ' Called once per qualifying reverse-charge bill, after its items
                                ' are summed.
                                GAddTaxable(Ary, SqlDr, Nothing)
                            End If
                            PrgBar.ShowProgress()
                        Catch
                            If DrG IsNot Nothing AndAlso Not DrG.IsClosed Then DrG.Close()
                            If CmdG IsNot Nothing Then CmdG.Dispose()
                        End Try
                    End While
                    SqlDr.Close()
                    SqlCmd.Dispose()

                    ' Output columns and CSV field order match the 4A section.
                    For I = 0 To Ary.Count - 1
                        If RdExcel.Checked = True Then
                            wSh.Cells(RowCount, 2).VALUE = Ary(I)(8)
                            wSh.Cells(RowCount, 3).VALUE = Ary(I)(6)
                            wSh.Cells(RowCount, 4).VALUE = Ary(I)(7)
                            wSh.Cells(RowCount, 5).VALUE = plbs.Transform(Ary(I)(1), AryFMax).Trim()
                            wSh.Cells(RowCount, 6).VALUE = plbs.Transform(Ary(I)(0), "99.99")
                            wSh.Cells(RowCount, 7).VALUE = plbs.Transform(Ary(I)(2), AryFMax).Trim()
                            wSh.Cells(RowCount, 8).VALUE = plbs.Transform(Ary(I)(3), AryFMax).Trim()
                            wSh.Cells(RowCount, 9).VALUE = plbs.Transform(Ary(I)(4), AryFMax).Trim()
                            wSh.Cells(RowCount, 10).VALUE = plbs.Transform(Ary(I)(5), AryFMax).Trim()
                            wSh.Cells(RowCount, 11).VALUE = "Add"
                        Else
                            Str1 = ""
                            Str1 += Ary(I)(8) & ","
                            Str1 += Ary(I)(6) & ","
                            Str1 += Ary(I)(7) & ","
                            Str1 += plbs.Transform(Ary(I)(1), AryFMax).Trim() & ","
                            Str1 += plbs.Transform(Ary(I)(0), "99.99") & ","
                            Str1 += plbs.Transform(Ary(I)(2), AryFMax).Trim() & ","
                            Str1 += plbs.Transform(Ary(I)(3), AryFMax).Trim() & ","
                            Str1 += plbs.Transform(Ary(I)(4), AryFMax).Trim() & ","
                            Str1 += plbs.Transform(Ary(I)(5), AryFMax).Trim() & ","
                            Str1 += "Add"
                            My.Computer.FileSystem.WriteAllText(FNm1, Str1 & vbCrLf, True)
                        End If
                        RowCount += 1
                    Next
                    PrgBar.Close()

                    Try
                        ' A CSV holding only the header row is deleted when no group was written.
                        If RowCount = 7 And RdCSV.Checked = True Then My.Computer.FileSystem.DeleteFile(FNm1)
                    Catch
                    End Try
                Catch
                    If SqlDr IsNot Nothing AndAlso Not SqlDr.IsClosed Then SqlDr.Close()
                    PrgBar.Close()
                    Throw
                End Try

            End If

            'URP...
            If ChkAll.Checked = True Or Chkb2cs.Checked = True Then
                ' The unregistered-purchase section is driven by Chkb2cs. It adds a reverse-charge
                ' flag to the group key and writes one extra column.
                Ary = New ArrayList
                Try
                    RowCount = 7
                    If RdExcel.Checked = True Then
                        wSh = wBk.Worksheets("4C. URP")
                    Else
                        My.Computer.FileSystem.WriteAllText(FNm2, "PAN,Reverse Charge*,Place of Supply*,Supply Type*,Taxable Value*,Rate,Integrated tax,Central Tax,State/UT tax,Cess,Action*" & vbCrLf, False)
                    End If
                    ' Selects EXFORMAT B2BUR bills under the same INVCTYPE rules as B2B, with no
                    ' CATEGORY filter. Here CATEGORY sets the reverse-charge column instead of
                    ' splitting sections.
                    Str = "ENTFLAG = 1 AND ((EXFORMAT = 'B2BUR' AND INVCTYPE <> 3 AND INVCTYPE <> 5 AND INVCTYPE <> 6 AND INVCTYPE <> 7) OR INVCTYPE = 4 OR INVCTYPE = 8 OR INVCTYPE = 10) AND CNCLFLG <> 'Y'"

                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GPURCH WHERE " & Str, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - URP")

                    SqlCmd = New OleDbCommand("SELECT * FROM GPURCH WHERE " & Str & " ORDER BY DATE,BILL", structY.Con)
                    SqlDr = SqlCmd.ExecuteReader
                    While SqlDr.Read
                        Try
                            ' When the bill is linked and its trimmed CGSTNO is exactly 12
                            ' characters long, Mid takes ten characters starting at the third
                            ' character of the stored value. Otherwise PANO is read from the PARTY
                            ' table. A bill that ends with a blank value is skipped.
                            If SqlDr("CLINK") > 0 And SqlDr("CGSTNO").ToString.Trim.Length = 12 Then
                                PType = Mid(SqlDr("CGSTNO"), 3, 10)
                            Else
                                PType = GetValue(structC.Con, "SELECT PANO FROM PARTY WHERE SRNO = " & SqlDr("PARTY"), True)
                            End If
                            If PType.Trim <> "" Then
                                PState = GetGState(SqlDr("PSTATE"))
                                ' BTYPE 2 gives Inter-State and any other value gives Intra-State,
                                ' as in the B2B sections.
                                Bstate = IIf(SqlDr("BTYPE").ToString = "2", "Inter-State", "Intra-State")
                                ' CATEGORY 2 gives Yes and any other value gives No.
                                ICType = IIf(SqlDr("CATEGORY").ToString = "2", "Yes", "No")

                                ' Item rows are linked to the bill through SLINK and FLAG =
                                ' BILL_IN, as in the other purchase sections.
                                CmdG = New OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & BILL_IN & " AND SLINK = " & SqlDr("srno") & " ORDER BY DATE", structY.Con)
                                DrG = CmdG.ExecuteReader
                                While DrG.Read()
                                    ' Ten slots: the nine used by B2B, plus slot 9 for the
                                    ' reverse-charge flag. The flag joins the match key, so Yes
                                    ' and No bills at the same rate and supply type stay in
                                    ' separate rows.
                                    Ary1 = New Object(9) {}
                                    For I = 0 To Ary.Count - 1
                                        If PType = Ary(I)(8) AndAlso ICType = Ary(I)(9) AndAlso Bstate = Ary(I)(7) AndAlso DrG("GSTRATE") = Ary(I)(0) Then
                                            Ary1 = Ary(I)
                                            Exit For
                                        End If
                                    Next
                                    If I = Ary.Count Then
                                        Ary1(0) = DrG("GSTRATE")
                                        Ary1(6) = PState
                                        Ary1(7) = Bstate
                                        Ary1(8) = PType
                                        Ary1(9) = ICType
                                        Ary.Add(Ary1)
                                        I = Ary.Count - 1
                                    End If
                                    Ary(I)(1) += DrG("GROSSWOTAX")
                                    Ary(I)(2) += DrG("IGST")
                                    Ary(I)(3) += DrG("CGST")
                                    Ary(I)(4) += DrG("SGST")
                                    Ary(I)(5) += DrG("CESS")
                                End While
                                DrG.Close()
                                CmdG.Dispose()

                                ' Called once per qualifying bill after its items are folded in.
                                GAddTaxable(Ary, SqlDr, Nothing)
                            End If
                            PrgBar.ShowProgress()
                        Catch
                            If DrG IsNot Nothing AndAlso Not DrG.IsClosed Then DrG.Close()
                            If CmdG IsNot Nothing Then CmdG.Dispose()
                        End Try
                    End While
                    SqlDr.Close()
                    SqlCmd.Dispose()

                    ' Columns sit one place further right than in B2B, because the reverse-charge
                    ' flag is written in column 3 right after the identifier.
                    For I = 0 To Ary.Count - 1
                        If RdExcel.Checked = True Then
                            wSh.Cells(RowCount, 2).VALUE = Ary(I)(8)
                            wSh.Cells(RowCount, 3).VALUE = Ary(I)(9)
                            wSh.Cells(RowCount, 4).VALUE = Ary(I)(6)
                            wSh.Cells(RowCount, 5).VALUE = Ary(I)(7)
                            wSh.Cells(RowCount, 6).VALUE = plbs.Transform(Ary(I)(1), AryFMax).Trim()
                            wSh.Cells(RowCount, 7).VALUE = plbs.Transform(Ary(I)(0), "99.99")
                            wSh.Cells(RowCount, 8).VALUE = plbs.Transform(Ary(I)(2), AryFMax).Trim()
                            wSh.Cells(RowCount, 9).VALUE = plbs.Transform(Ary(I)(3), AryFMax).Trim()
                            wSh.Cells(RowCount, 10).VALUE = plbs.Transform(Ary(I)(4), AryFMax).Trim()
                            wSh.Cells(RowCount, 11).VALUE = plbs.Transform(Ary(I)(5), AryFMax).Trim()
                            wSh.Cells(RowCount, 12).VALUE = "Add"
                        Else
                            Str1 = ""
                            Str1 += Ary(I)(8) & ","
                            Str1 += Ary(I)(9) & ","
                            Str1 += Ary(I)(6) & ","
                            Str1 += Ary(I)(7) & ","
                            Str1 += plbs.Transform(Ary(I)(1), AryFMax).Trim() & ","
                            Str1 += plbs.Transform(Ary(I)(0), "99.99") & ","
                            Str1 += plbs.Transform(Ary(I)(2), AryFMax).Trim() & ","
                            Str1 += plbs.Transform(Ary(I)(3), AryFMax).Trim() & ","
                            Str1 += plbs.Transform(Ary(I)(4), AryFMax).Trim() & ","
                            Str1 += plbs.Transform(Ary(I)(5), AryFMax).Trim() & ","
                            Str1 += "Add"
                            My.Computer.FileSystem.WriteAllText(FNm2, Str1 & vbCrLf, True)
                        End If
                        RowCount += 1
                    Next
                    PrgBar.Close()

                    Try
                        ' The URP CSV is removed when it holds only its header.
                        If RowCount = 7 And RdCSV.Checked = True Then My.Computer.FileSystem.DeleteFile(FNm2)
                    Catch
                    End Try
                Catch
                    If SqlDr IsNot Nothing AndAlso Not SqlDr.IsClosed Then SqlDr.Close()
                    PrgBar.Close()
                    Throw
                End Try
            End If

            'IMPS...
            If ChkAll.Checked = True Or Chkexp.Checked = True Then
                ' The import-of-services section is driven by Chkexp. Only IGST and cess are
                ' reported, so slots 3 and 4 of its seven-slot arrays are never filled.
                Ary = New ArrayList
                Try
                    RowCount = 7
                    If RdExcel.Checked = True Then
                        wSh = wBk.Worksheets("4D. IMPS")
                    Else
                        My.Computer.FileSystem.WriteAllText(FNm3, "Place of Supply*,Taxable Value*,Rate*,Integrated tax,Cess,Action*" & vbCrLf, False)
                    End If
                    ' Only INVCTYPE 3 bills are selected, and the B2B, B2BRC and URP filters all
                    ' exclude them.
                    Str = "ENTFLAG = 1 AND INVCTYPE = 3 AND CNCLFLG <> 'Y'"

                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GPURCH WHERE " & Str, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - IMPS")

                    SqlCmd = New OleDbCommand("SELECT * FROM GPURCH WHERE " & Str & " ORDER BY DATE,BILL", structY.Con)
                    SqlDr = SqlCmd.ExecuteReader
                    While SqlDr.Read
                        Try
                            ' There is no supplier identifier here, so bills are kept or skipped
                            ' only on whether their place of supply resolves to a non-blank name.
                            PState = GetGState(SqlDr("PSTATE"))
                            If PState.Trim <> "" Then
                                ' The item query adds the condition that ITCVAL is 3 or 4.
                                CmdG = New OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & BILL_IN & " AND SLINK = " & SqlDr("srno") & " AND (ITCVAL = 3 OR ITCVAL = 4) ORDER BY DATE", structY.Con)
                                DrG = CmdG.ExecuteReader
                                While DrG.Read()
                                    ' The goods master is queried once per item, and only items
                                    ' whose GTYPE is 1 are summed. Every other item on the bill is
                                    ' ignored.
                                    If GetValue(structC.Con, "SELECT GTYPE FROM GGOODS WHERE SRNO = " & DrG("GOODS"), True) = 1 Then
                                        Ary1 = New Object(6) {}
                                        For I = 0 To Ary.Count - 1
                                            ' Place of supply and rate together form the whole
                                            ' group key for this section.
                                            If PState = Ary(I)(6) AndAlso DrG("GSTRATE") = Ary(I)(0) Then
                                                Ary1 = Ary(I)
                                                Exit For
                                            End If
                                        Next
                                        If I = Ary.Count Then
                                            Ary1(0) = DrG("GSTRATE")
                                            Ary1(6) = PState
                                            Ary.Add(Ary1)
                                            I = Ary.Count - 1
                                        End If
                                        ' Only taxable value, IGST and cess are accumulated. Slots
                                        ' start as Nothing and add as zero.
                                        Ary(I)(1) += DrG("GROSSWOTAX")
                                        Ary(I)(2) += DrG("IGST")
                                        Ary(I)(5) += DrG("CESS")
                                    End If
                                End While
                                DrG.Close()
                                CmdG.Dispose()

                                GAddTaxable(Ary, SqlDr, Nothing)
                            End If
                            PrgBar.ShowProgress()
                        Catch
                            If DrG IsNot Nothing AndAlso Not DrG.IsClosed Then DrG.Close()
                            If CmdG IsNot Nothing Then CmdG.Dispose()
                        End Try
                    End While
                    SqlDr.Close()
                    SqlCmd.Dispose()

                    ' Writes place of supply, taxable value, rate, IGST, cess and Add in columns 2
                    ' to 7, and the CSV lines use the same order.
                    For I = 0 To Ary.Count - 1
                        If RdExcel.Checked = True Then
                            wSh.Cells(RowCount, 2).VALUE = Ary(I)(6)
                            wSh.Cells(RowCount, 3).VALUE = plbs.Transform(Ary(I)(1), AryFMax).Trim()
                            wSh.Cells(RowCount, 4).VALUE = plbs.Transform(Ary(I)(0), "99.99")
                            wSh.Cells(RowCount, 5).VALUE = plbs.Transform(Ary(I)(2), AryFMax).Trim()
                            wSh.Cells(RowCount, 6).VALUE = plbs.Transform(Ary(I)(5), AryFMax).Trim()
                            wSh.Cells(RowCount, 7).VALUE = "Add"
                        Else
                            Str1 = ""
                            Str1 += Ary(I)(6) & ","
                            Str1 += plbs.Transform(Ary(I)(1), AryFMax).Trim() & ","
                            Str1 += plbs.Transform(Ary(I)(0), "99.99") & ","
                            Str1 += plbs.Transform(Ary(I)(2), AryFMax).Trim() & ","
                            Str1 += plbs.Transform(Ary(I)(5), AryFMax).Trim() & ","
                            Str1 += "Add"
                            My.Computer.FileSystem.WriteAllText(FNm3, Str1 & vbCrLf, True)
                        End If
                        RowCount += 1
                    Next
                    PrgBar.Close()

                    Try
                        ' An IMPS CSV with no data lines is removed.
                        If RowCount = 7 And RdCSV.Checked = True Then My.Computer.FileSystem.DeleteFile(FNm3)
                    Catch
                    End Try
                Catch
                    If SqlDr IsNot Nothing AndAlso Not SqlDr.IsClosed Then SqlDr.Close()
                    PrgBar.Close()
                    Throw
                End Try

            End If

            'CMP08  ********
            If ChkAll.Checked = True Or Chkcdr.Checked = True Then
                ' The CMP-08 summary section is driven by Chkcdr. It reads no bills itself and
                ' writes three fixed rows from two arrays filled by GetCMP8Data.
                Ary = New ArrayList
                Try
                    RowCount = 7
                    If RdExcel.Checked = True Then
                        wSh = wBk.Worksheets("5. CMP-08")
                    Else
                        My.Computer.FileSystem.WriteAllText(FNm4, "Sr no.,Description,Value,Integrated tax,Central Tax,State/UT tax,Cess" & vbCrLf, False)
                    End If
                    ' Each array has six slots. The loops below output slots 1 to 5, which fall
                    ' under Value, Integrated tax, Central Tax, State/UT tax and Cess in header
                    ' order. Slot 0 is never written.
                    Dim AryT0(5) As Double
                    Dim AryT2(5) As Double
                    GetCMP8Data(AryT0, AryT2)

                    If RdExcel.Checked = True Then
                        wSh.Cells(RowCount, 1).VALUE = 1
                        wSh.Cells(RowCount, 2).VALUE = "Outward supplies (including exempt supplies)"
                    Else
                        Str1 = "1,Outward supplies (including exempt supplies),"
                    End If

                    For I = 1 To AryT0.Length - 1
                        If RdExcel.Checked = True Then
                            wSh.Cells(RowCount, I + 2).VALUE = AryT0(I)
                        Else
                            Str1 += AryT0(I).ToString & ","
                        End If
                    Next
                    If RdExcel.Checked = False Then My.Computer.FileSystem.WriteAllText(FNm4, Str1 & vbCrLf, True)
                    RowCount += 1

                    If RdExcel.Checked = True Then
                        wSh.Cells(RowCount, 1).VALUE = 2
                        wSh.Cells(RowCount, 2).VALUE = "Inward supplies attracting reverse charge including import of services"
                    Else
                        Str1 = "2,Inward supplies attracting reverse charge including import of services,"
                    End If

                    ' Row 2 takes its five amounts from AryT2 in the same column layout as row 1.
                    For I = 1 To AryT2.Length - 1
                        If RdExcel.Checked = True Then
                            wSh.Cells(RowCount, I + 2).VALUE = AryT2(I)
                        Else
                            Str1 += AryT2(I).ToString & ","
                        End If
                    Next
                    If RdExcel.Checked = False Then My.Computer.FileSystem.WriteAllText(FNm4, Str1 & vbCrLf, True)
                    RowCount += 1

                    If RdExcel.Checked = True Then
                        wSh.Cells(RowCount, 1).VALUE = 3
                        wSh.Cells(RowCount, 2).VALUE = "Tax Payable(1 + 2)"
                    Else
                        Str1 = "3,Tax Payable(1 + 2),"
                    End If

                    ' Row 3 is the slot-by-slot sum of rows 1 and 2. For example, 40 in AryT0 and
                    ' 60 in AryT2 in the same slot give 100.
                    For I = 1 To AryT2.Length - 1
                        If RdExcel.Checked = True Then
                            wSh.Cells(RowCount, I + 2).VALUE = AryT0(I) + AryT2(I)
                        Else
                            Str1 += (AryT0(I) + AryT2(I)).ToString & ","
                        End If
                    Next
                    If RdExcel.Checked = False Then My.Computer.FileSystem.WriteAllText(FNm4, Str1 & vbCrLf, True)
                    RowCount += 1

                    PrgBar.Close()

                    ' RowCount is 10 after the three rows, so neither empty-file check in this
                    ' section deletes FNm4.
                    Try
                        If RowCount = 7 And RdCSV.Checked = True Then My.Computer.FileSystem.DeleteFile(FNm4)
                    Catch
                    End Try

                    Try
                        If RowCount = 7 And RdCSV.Checked = True Then My.Computer.FileSystem.DeleteFile(FNm4)
                    Catch
                    End Try
                Catch
                    ' No bill reader is opened in this section, so this check only acts on a
                    ' reader left from an earlier section.
                    If SqlDr IsNot Nothing AndAlso Not SqlDr.IsClosed Then SqlDr.Close()
                    PrgBar.Close()
                    Throw
                End Try
            End If

            'Out Ward Supplies and inward Supplies
            If ChkAll.Checked = True Or Chkcdur.Checked = True Then
                ' The inward/outward section is driven by Chkcdur. It totals sale items into five
                ' fixed rate buckets rather than discovered groups.
                Try
                    RowCount = 7
                    ' Each rate gets one Double array with these slots: 0 the rate itself, 1
                    ' taxable value, 2 IGST, 3 CGST, 4 SGST, 5 cess. Every bucket exists even when
                    ' nothing matches it, so all five rows are written.
                    Dim TRate() As Integer = {0, 1, 2, 5, 6}
                    Ary = New ArrayList
                    For I = 0 To TRate.Length - 1
                        Dim arrd(5) As Double
                        arrd(0) = TRate(I)
                        Ary.Add(arrd)
                    Next
                    ' Data for this section starts at row 18, eleven rows below the first data row
                    ' of the other sheets.
                    RowCount += 11
                    If RdExcel.Checked = True Then
                        wSh = wBk.Worksheets("6. Inward outward supplies")
                    Else
                        My.Computer.FileSystem.WriteAllText(FNm5, "Sr no.,Type of supply,Rate,Value,Integrated tax,Central Tax,State/UT tax,Cess" & vbCrLf, False)
                    End If

                    ' Reads sale bills that are entered, not cancelled, CATEGORY 2 and BTYPE 1, a
                    ' value the purchase sections treat as Intra-State.
                    Str = "ENTFLAG = 1 AND CATEGORY=2 AND BTYPE=1 AND CNCLFLG <> 'Y'"
                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GSALE WHERE " & Str, True))

                    PrgBar.ShowPrgsForm("PLEASE WAIT - B2B")

                    SqlCmd = New OleDbCommand("SELECT * FROM GSALE WHERE " & Str & " ORDER BY DATE,BILL", structY.Con)
                    SqlDr = SqlCmd.ExecuteReader

                    While SqlDr.Read
                        Try
                            PState = GetGState(SqlDr("PSTATE"))
                            ' Items are linked with FLAG = BILL_OUT. The SQL keeps only the rates
                            ' listed in TRate, so each item read is compared against the same five
                            ' buckets.
                            CmdG = New OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & BILL_OUT & " AND SLINK = " & SqlDr("srno") & " AND GSTRATE IN(0,1,2,5,6) ORDER BY DATE", structY.Con)
                            DrG = CmdG.ExecuteReader
                            While DrG.Read
                                For I = 0 To Ary.Count - 1
                                    ' An item is added to the bucket whose slot 0 equals its
                                    ' GSTRATE. Customer and place of supply play no part in this
                                    ' grouping.
                                    If DrG("GSTRATE") = Ary(I)(0) Then
                                        Ary(I)(1) += DrG("GROSSWOTAX")
                                        Ary(I)(2) += DrG("IGST")
                                        Ary(I)(3) += DrG("CGST")
                                        Ary(I)(4) += DrG("SGST")
                                        Ary(I)(5) += DrG("CESS")
                                        Exit For
                                    End If
                                Next
                            End While
                            DrG.Close()
                            CmdG.Dispose()

                            ' Called once per sale bill after its items are added to the rate
                            ' buckets.
                            GAddTaxable(Ary, SqlDr, Nothing)
                            PrgBar.ShowProgress()
                        Catch
                            If DrG IsNot Nothing AndAlso Not DrG.IsClosed Then DrG.Close()
                            If CmdG IsNot Nothing Then CmdG.Dispose()
                        End Try
                    End While
                    SqlDr.Close()
                    SqlCmd.Dispose()

                    ' Excel receives only the taxable value, in column 5 of rows 18 to 22. The CSV
                    ' numbers its rows I + 12, which gives 12 to 16, writes the rate with a
                    ' percent sign, leaves the integrated-tax field empty and ends with the state
                    ' tax, so no cess field follows.
                    For I = 0 To Ary.Count - 1
                        If RdExcel.Checked = True Then
                            wSh.Cells(RowCount, 5).VALUE = Ary(I)(1)
                        Else
                            Str1 = ""
                            Str1 += (I + 12) & ","
                            Str1 += "Outward supplies,"
                            Str1 += Ary(I)(0) & "%,"
                            Str1 += plbs.Transform(Ary(I)(1), AryFMax).Trim() & ","
                            Str1 += ","
                            Str1 += plbs.Transform(Ary(I)(3), AryFMax).Trim() & ","
                            Str1 += plbs.Transform(Ary(I)(4), AryFMax).Trim()
                            My.Computer.FileSystem.WriteAllText(FNm5, Str1 & vbCrLf, True)
                        End If
                        RowCount += 1
                    Next
                    PrgBar.Close()
                    Try
                        If RowCount = 7 And RdCSV.Checked = True Then My.Computer.FileSystem.DeleteFile(FNm5)
                    Catch
                    End Try
                Catch
                    If SqlDr IsNot Nothing AndAlso Not SqlDr.IsClosed Then SqlDr.Close()
                    PrgBar.Close()
                    Throw
                End Try
            End If

            ' For Excel, any existing target is deleted first. A save failure is shown in a
            ' message box, but the workbook is still closed and Excel quit in the next block.
            If RdExcel.Checked = True Then
                Try
                    If My.Computer.FileSystem.FileExists(TargetFile) Then My.Computer.FileSystem.DeleteFile(TargetFile)
                    wSh.SaveAs(TargetFile)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                End Try
                Try
                    wBk.Close()
                    App.Quit()
                    App = Nothing
                Catch
                End Try
            Else
                ' For CSV, one file is chosen to display, by priority: B2B, B2BRC, URP, IMPS,
                ' CMP-08, then INOUT. With ChkAll, the B2B file is chosen, and if it was deleted
                ' as empty, the existence check below hides the panel.
                If ChkAll.Checked = True Or Chkb2b.Checked = True Then
                    TargetFile = FNm
                ElseIf Chkb2cl.Checked = True Then
                    TargetFile = FNm1
                ElseIf Chkb2cs.Checked = True Then
                    TargetFile = FNm2
                ElseIf Chkexp.Checked = True Then
                    TargetFile = FNm3
                ElseIf Chkcdr.Checked = True Then
                    TargetFile = FNm4
                ElseIf Chkcdur.Checked = True Then
                    TargetFile = FNm5
                End If
            End If

            ' Success is judged only by the chosen file existing. The labels show its path and the
            ' current date with the short time.
            If My.Computer.FileSystem.FileExists(TargetFile) Then
                Try
                    MsgBox("File genereated successfully ...", MsgBoxStyle.Information)
                Catch
                End Try
                LblFileNm.Text = TargetFile
                LblFileDate.Text = "File exported on " & Format(Now.Date, "dd/MM/yyyy") & " " & Now.ToShortTimeString
                PnlView.Visible = True
            Else
                PnlView.Visible = False
            End If
        Catch
            ' Reached when setup fails or a section rethrows. Err.Description supplies the
            ' message, and a started Excel instance is asked to quit, with any error from Quit
            ' ignored.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            If App IsNot Nothing Then
                Try : App.Quit() : Catch : End Try
            End If
        End Try
    End Sub

End Class
End Namespace
