' Builds an annual GST return workbook from the year's sales, purchase, expenditure and advance
' tables and saves it as an .xls file through Excel automation. It opens a blank template and
' fills the GSTR-9A sheet when the company is flagged composite, or the GSTR-9 sheet otherwise.
' Each pass streams one table through an OleDbDataReader and, by entry flag, invoice type,
' category and export format, hands each row to GetGSTR9Arr, FillHSNArr or SetITCAvailable, or
' adds its amounts directly into running-total arrays. Those arrays live outside this method, so
' the ReDim step must run before any pass, and every pass must finish before the cells are
' written. An exception inside one pass is shown and ends that pass only; later passes, the
' write-out and the save still run with whatever totals exist.
Imports Microsoft.Office.Interop
Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class GGEXPORT
    Inherits Form

    Public Sub GSTR9Data()
        Dim qry As String = ""
        Dim ExA As Excel.Application = Nothing
        Try
            ' The name ends in 9A for a composite company and 9 otherwise, followed by the GST
            ' number, so each run for the same company overwrites the same file.
            Dim XlsFileNm As String = REPORTPATH & "\GSTR" & IIf(CompArr(CREGCOMPOSITE) = "Y", "9A", "9") & "_" & CompArr(CGSTNO) & ".xls"
            Dim xlspath As String = BLANKXLSPATH & "\GSTR9ANNUAL.xls"
            ' ExA is declared before the Try so the outer Catch can still quit this Excel instance
            ' if anything below fails.
            ExA = New Excel.ApplicationClass
            Dim Xlw As Excel.Workbook = Nothing, Xls As Excel.Worksheet = Nothing
            Dim x1 As Integer = 5, R As Integer = 0
            Dim cmd As OleDbCommand = Nothing
            Dim Dr As OleDbDataReader = Nothing
            ' ReDim without Preserve gives each listed array fresh zeroed slots, so totals never
            ' carry over between runs. Arrays that are not listed here, such as ExmptArr,
            ' NILRateArr, NonGSTArr, SummaryB2BArr and SummaryB2CSArr, are not reset by this
            ' method. Where this method adds amounts itself, slot 1 holds AMOUNT, 2 CAMT, 3 SAMT,
            ' 4 IAMT, 5 CSAMT and 6 TOTAL; slot 0 is never written.
            ReDim DeemExportArr(6), AdvancePaidTArr(6), ZeroRateTArr(6), SEZTArr(6)
            ReDim CrNtOwArr(6), DbNtOwArr(6), CrNtIwArr(6), DbNtIwArr(6), ZeroRateWTArr(6), SEZWTArr(6)
            ReDim RevChargeIwArr(6), RevChargeOwArr(6), ImpGoodsArr(6), ImpServiceArr(6), InRevCRegArr(6), InRevCUnRegArr(6), InRegArr(6), TaxableArr(6)
            ' The ITC arrays use a different layout: slot 0 SAMT, 1 CAMT, 2 IAMT, 3 CSAMT. The
            ' GSTR-9 write-out therefore remaps indices instead of reusing the slot number.
            ReDim ITCAvailF3BArr(4), ITCImpGoodsIPArr(4), ITCImpGoodsCPArr(4), ITCImpServiceArr(4), ITCInRevCRegIPArr(4), ITCInRevCRegCPArr(4), ITCInRevCRegISArr(4), ITCInRevCUnRegIPArr(4), ITCInRevCUnRegCPArr(4), ITCInRevCUnRegISArr(4), ITCInRegIPArr(4), ITCInRegCPArr(4), ITCInRegISArr(4), ITCFromISD(4), ITCOther(4)
            ' Workbooks(1) is the template, because this newly started instance has no other
            ' workbook open.
            ExA.Workbooks.Open(xlspath) : Xlw = ExA.Workbooks(1)


            If CompArr(CREGCOMPOSITE) = "Y" Then
                Xls = Xlw.Worksheets("GSTR-9A")
                Try
                    ' + binds tighter than &, so this writes CurrYear, a dash, then the following
                    ' year.
                    Xls.Cells(7, "L").VALUE = CurrYear & "-" & CurrYear + 1
                    Xls.Cells(8, "L").VALUE = CompArr(CGSTNO)
                    Xls.Cells(9, "L").VALUE = CompArr(CNAME)
                    Xls.Cells(11, "R").VALUE = "01/04/" & CurrYear & "-31/03/" & CurrYear + 1
                Catch
                End Try
                Try
                    qry = "CNCLFLG <> 'Y'"
                    ' Only rows whose CNCLFLG is not Y are counted and read. Under SQL comparison
                    ' rules, a row with a NULL CNCLFLG also fails this test and is skipped.
                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GSALE WHERE " & qry, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - GSTR9A")
                    cmd = New OleDbCommand("SELECT * FROM GSALE WHERE " & qry & " ORDER BY DATE,BILL", structY.Con)
                    Dr = cmd.ExecuteReader()
                    Do While Dr.Read()
                        ' ENTFLAG 2 rows are notes, split by INVCTYPESTR "S". ENTFLAG 1 rows are
                        ' invoices, and rows with any other ENTFLAG are ignored in this pass. A
                        ' DBNull in a compared column raises, which ends the pass in the Catch
                        ' below.
                        If Dr("ENTFLAG") = 2 Then
                            If Dr("INVCTYPESTR").ToString = "S" Then
                                GetGSTR9Arr(DbNtOwArr, Dr)
                            Else
                                GetGSTR9Arr(DbNtIwArr, Dr)
                            End If
                        ElseIf Dr("ENTFLAG") = 1 Then
                            ' INVCTYPE 2 and 5 are both counted in ExmptArr here, whereas the
                            ' GSTR-9 branch sends type 5 to NILRateArr.
                            If Dr("INVCTYPE") = 2 Or Dr("INVCTYPE") = 5 Then
                                GetGSTR9Arr(ExmptArr, Dr)
                            Else
                                GetGSTR9Arr(TaxableArr, Dr)
                            End If
                        End If
                    Loop
                    Dr.Close() : cmd.Dispose()
                    PrgBar.Close()
                Catch
                    ' The reader is closed because the next pass opens a new reader on the same
                    ' connection. Totals added before the failure are kept.
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                    If Dr IsNot Nothing AndAlso Not Dr.IsClosed Then Dr.Close()
                End Try
                Dim RET As String()
                Dim TaxableA As Double(), ExmptA As Double()
                Try
                    qry = "CNCLFLG <> 'Y'"
                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GPURCH WHERE " & qry, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - GSTR9A")
                    cmd = New OleDbCommand("SELECT * FROM GPURCH WHERE " & qry & " ORDER BY DATE,BILL", structY.Con)
                    Dr = cmd.ExecuteReader()
                    Do While Dr.Read()
                        ' The purchase pass has no ENTFLAG 1 test. Every row that is not a note
                        ' falls into the Else branch below.
                        If Dr("ENTFLAG") = 2 Then
                            If Dr("INVCTYPESTR").ToString = "S" Then
                                GetGSTR9Arr(CrNtOwArr, Dr)
                            Else
                                ' Notes other than "S" are counted only when ICATEGORY is 2.
                                If Dr("ICATEGORY") = 2 Then
                                    GetGSTR9Arr(CrNtIwArr, Dr)
                                End If
                            End If
                        Else
                            ' CATEGORY 2 rows are split by whether PGSTNO has any non-blank text.
                            If Dr("CATEGORY") = 2 Then
                                If Dr("PGSTNO").ToString.Trim <> "" Then
                                    GetGSTR9Arr(InRevCRegArr, Dr)
                                Else
                                    GetGSTR9Arr(InRevCUnRegArr, Dr)
                                End If
                            Else
                                If Dr("INVCTYPE") = 3 Then
                                    ' For INVCTYPE 3, the header is not used; its line items are
                                    ' summed instead. These are GGOODDET rows whose SLINK equals
                                    ' the header's srno, with FLAG BILL_IN and ITCVAL of 1, 2 or
                                    ' 3. This reader opens while the outer reader is still open on
                                    ' the same connection.
                                    Dim Cmd1 As New OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & Transactions.BILL_IN & " AND SLINK = " & Dr("srno") & " AND (ITCVAL = 1 OR ITCVAL = 2 OR ITCVAL = 3) ORDER BY DATE", structY.Con)
                                    Dim Rs1 As OleDbDataReader = Cmd1.ExecuteReader()
                                    Try
                                    Do While Rs1.Read()
                                        ' GTYPE is looked up for each line on structC.Con. A value
                                        ' of 0 counts the line as goods; any other value counts it
                                        ' as a service. Only slots 1, 4, 5 and 6 are filled, so
                                        ' slots 2 and 3 of both import arrays stay zero.
                                        If GetValue(structC.Con, "SELECT GTYPE FROM GGOODS WHERE SRNO = " & Rs1("GOODS"), True) = 0 Then
                                            ImpGoodsArr(1) += Rs1("GROSSWOTAX")
                                            ImpGoodsArr(4) += Rs1("IGST")
                                            ImpGoodsArr(5) += Rs1("CESS")
                                            ImpGoodsArr(6) += Rs1("AMTWITHTAX")
                                        Else
                                            ImpServiceArr(1) += Rs1("GROSSWOTAX")
                                            ImpServiceArr(4) += Rs1("IGST")
                                            ImpServiceArr(5) += Rs1("CESS")
                                            ImpServiceArr(6) += Rs1("AMTWITHTAX")
                                        End If
                                    Loop
                                    Finally
                                    ' Finally closes the inner reader even when a line throws,
                                    ' before the exception reaches the outer Catch.
                                    Rs1.Close() : Cmd1.Dispose()
                                    End Try
                                Else
                                    'InRegArr
                                    If Dr("PGSTNO").ToString.Trim <> "" Then
                                        GetGSTR9Arr(InRegArr, Dr)
                                    End If
                                End If
                            End If
                        End If
                    Loop
                    Dr.Close() : cmd.Dispose()
                    PrgBar.Close()
                Catch
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                    If Dr IsNot Nothing AndAlso Not Dr.IsClosed Then Dr.Close()
                End Try
                Try
                    ' RET maps a slot number to a sheet column: 1 to L, 2 to O, 3 to R, 4 to U, 5
                    ' to X and 6 to AA.
                    RET = New String() {"", "L", "O", "R", "U", "X", "AA"}
                    ReDim TaxableA(RET.Length - 1), ExmptA(RET.Length - 1)
                    ' Rows 18 and 19 take the TOTAL slot in L, the rate from GSetupArr in O, and
                    ' slots 2 and 3 in R and U.
                    Xls.Cells(18, RET(1)).VALUE = TaxableArr(6)
                    Xls.Cells(18, RET(2)).VALUE = GSetupArr(GCOMPRATE)
                    Xls.Cells(18, RET(3)).VALUE = TaxableArr(2)
                    Xls.Cells(18, RET(4)).VALUE = TaxableArr(3)

                    Xls.Cells(19, RET(1)).VALUE = ExmptArr(6)
                    Xls.Cells(19, RET(2)).VALUE = GSetupArr(GCOMPRATE)
                    Xls.Cells(19, RET(3)).VALUE = ExmptArr(2)
                    Xls.Cells(19, RET(4)).VALUE = ExmptArr(3)

                    For R = 1 To 5
                        ' For slots 3 to 5 the column shifts one to the right, so column R is
                        ' skipped in rows 24 to 29. For example, R = 3 writes slot 3 into RET(4),
                        ' which is U, while R = 2 writes slot 2 into O.
                        If R = 3 Or R = 4 Or R = 5 Then
                            Xls.Cells(24, RET(R + 1)).VALUE = InRevCRegArr(R)
                            Xls.Cells(25, RET(R + 1)).VALUE = InRevCUnRegArr(R)
                            ' Row 27 is the sum of rows 24, 25 and 26 for the same slot.
                            Xls.Cells(27, RET(R + 1)).VALUE = InRevCRegArr(R) + InRevCUnRegArr(R) + ImpServiceArr(R)
                            Xls.Cells(29, RET(R + 1)).VALUE = InRegArr(R)
                        Else
                            Xls.Cells(24, RET(R)).VALUE = InRevCRegArr(R)
                            Xls.Cells(25, RET(R)).VALUE = InRevCUnRegArr(R)
                            Xls.Cells(27, RET(R)).VALUE = InRevCRegArr(R) + InRevCUnRegArr(R) + ImpServiceArr(R)
                            Xls.Cells(29, RET(R)).VALUE = InRegArr(R)
                        End If

                        ' The import rows 26 and 30 are written only for slots 1, 4 and 5, which
                        ' go to L, X and AA. Rows 44 to 47 always use RET(R + 1): for R = 1 the
                        ' TOTAL slot goes to O, then slots 2 to 5 go to R, U, X and AA. Column L
                        ' is never written in those rows.
                        If R = 1 Then
                            Xls.Cells(26, RET(R)).VALUE = ImpServiceArr(R)
                            Xls.Cells(30, RET(R)).VALUE = ImpGoodsArr(R)
                            Xls.Cells(44, RET(R + 1)).VALUE = DbNtOwArr(6)
                            Xls.Cells(45, RET(R + 1)).VALUE = DbNtIwArr(6)

                            Xls.Cells(46, RET(R + 1)).VALUE = CrNtOwArr(6)
                            Xls.Cells(47, RET(R + 1)).VALUE = CrNtIwArr(6)
                        ElseIf R = 4 Or R = 5 Then
                            Xls.Cells(26, RET(R + 1)).VALUE = ImpServiceArr(R)
                            Xls.Cells(30, RET(R + 1)).VALUE = ImpGoodsArr(R)
                            Xls.Cells(44, RET(R + 1)).VALUE = DbNtOwArr(R)
                            Xls.Cells(45, RET(R + 1)).VALUE = DbNtIwArr(R)

                            Xls.Cells(46, RET(R + 1)).VALUE = CrNtOwArr(R)
                            Xls.Cells(47, RET(R + 1)).VALUE = CrNtIwArr(R)
                        Else
                            Xls.Cells(44, RET(R + 1)).VALUE = DbNtOwArr(R)
                            Xls.Cells(45, RET(R + 1)).VALUE = DbNtIwArr(R)

                            Xls.Cells(46, RET(R + 1)).VALUE = CrNtOwArr(R)
                            Xls.Cells(47, RET(R + 1)).VALUE = CrNtIwArr(R)
                        End If
                    Next
                Catch
                End Try
            Else
                ' GSTRHSNDet and GSTRTaxable collect the rows FillHSNArr adds. After all passes
                ' they are written as two tables starting at row 141.
                Dim GSTRTaxable As New ArrayList, GSTRHSNDet As New ArrayList, RET As String()
                Try
                    qry = "CNCLFLG <> 'Y'"
                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GSALE WHERE " & qry, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - GSTR9")
                    cmd = New OleDbCommand("SELECT * FROM GSALE WHERE " & qry & " ORDER BY DATE,BILL", structY.Con)
                    Dr = cmd.ExecuteReader()
                    Do While Dr.Read()
                        If Dr("ENTFLAG") = 2 Then

                            If Dr("INVCTYPESTR").ToString = "S" Then
                                ' B2C and B2BUR notes are kept out of the note totals, but they
                                ' still reach FillHSNArr.
                                If Dr("EXFORMAT").ToString <> "B2C" And Dr("EXFORMAT").ToString <> "B2BUR" Then
                                    GetGSTR9Arr(DbNtOwArr, Dr)
                                End If
                                ' "S" notes go to GSTRHSNDet and other notes go to GSTRTaxable,
                                ' each tagged with a transaction code and the G_OUT direction.
                                FillHSNArr(Dr, GSTRHSNDet, Transactions.RET_SALE, Transactions.G_OUT)
                            Else
                                If Dr("EXFORMAT").ToString <> "B2C" And Dr("EXFORMAT").ToString <> "B2BUR" Then
                                    GetGSTR9Arr(DbNtIwArr, Dr)
                                End If
                                FillHSNArr(Dr, GSTRTaxable, Transactions.RET_PURC, Transactions.G_OUT)
                            End If
                            Dim RCYN As Boolean = False
                            Try
                                ' Any error reading or converting ICATEGORY is swallowed and
                                ' leaves RCYN False.
                                RCYN = IIf(Dr("ICATEGORY").ToString = "2", True, False)
                            Catch
                            End Try
                            ' On the sales side, P or E notes reach SetITCAvailable with -1 only
                            ' when ICATEGORY is not 2. The purchase side passes +1 and has no such
                            ' test.
                            If (Dr("INVCTYPESTR").ToString = "P" Or Dr("INVCTYPESTR").ToString = "E") And Not RCYN Then
                                SetITCAvailable(Dr, -1)
                            End If
                        Else
                            ' CATEGORY 2 is tested first, so reverse-charge invoices never reach
                            ' the INVCTYPE tests. EXFORMAT B2B or B2C decides only when INVCTYPE
                            ' is none of 2 to 8. A row with any other format is counted in no
                            ' summary array but still feeds the HSN list.
                            If Dr("CATEGORY") = 2 Then
                                GetGSTR9Arr(RevChargeOwArr, Dr)
                            Else
                                If Dr("INVCTYPE") = 3 Or Dr("INVCTYPE") = 7 Then
                                    ' Both spellings, WOPAY and "Without Payment", count as
                                    ' without payment. Any other format counts as with payment.
                                    If Dr("EXFORMAT").ToString = "WOPAY" Or Dr("EXFORMAT").ToString = "Without Payment" Then
                                        GetGSTR9Arr(ZeroRateWTArr, Dr)
                                    Else
                                        GetGSTR9Arr(ZeroRateTArr, Dr)
                                    End If
                                ElseIf Dr("INVCTYPE") = 8 Then
                                    If Dr("EXFORMAT").ToString = "WOPAY" Or Dr("EXFORMAT").ToString = "Without Payment" Then
                                        GetGSTR9Arr(SEZWTArr, Dr)
                                    Else
                                        GetGSTR9Arr(SEZTArr, Dr)
                                    End If
                                ElseIf Dr("INVCTYPE") = 2 Then
                                    GetGSTR9Arr(ExmptArr, Dr)
                                ElseIf Dr("INVCTYPE") = 4 Then
                                    GetGSTR9Arr(DeemExportArr, Dr)
                                ElseIf Dr("INVCTYPE") = 5 Then
                                    GetGSTR9Arr(NILRateArr, Dr)
                                ElseIf Dr("INVCTYPE") = 6 Then
                                    GetGSTR9Arr(NonGSTArr, Dr)
                                ElseIf Dr("EXFORMAT").ToString = "B2B" Then
                                    GetGSTR9Arr(SummaryB2BArr, Dr)
                                ElseIf Dr("EXFORMAT").ToString = "B2C" Then
                                    GetGSTR9Arr(SummaryB2CSArr, Dr)
                                End If
                            End If
                            ' Every invoice in this pass, reverse charge included, feeds
                            ' GSTRHSNDet.
                            FillHSNArr(Dr, GSTRHSNDet, Transactions.BILL_OUT, -1)
                        End If
                    Loop
                    Dr.Close() : cmd.Dispose()
                    PrgBar.Close()
                Catch
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                    If Dr IsNot Nothing AndAlso Not Dr.IsClosed Then Dr.Close()
                End Try
                Try
                    qry = "CNCLFLG <> 'Y'"
                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GPURCH WHERE " & qry, True))
                    PrgBar.ShowPrgsForm("PLEASE WAIT - GSTR9")
                    cmd = New OleDbCommand("SELECT * FROM GPURCH WHERE " & qry & " ORDER BY DATE,BILL", structY.Con)
                    Dr = cmd.ExecuteReader()
                    Do While Dr.Read()
                        If Dr("ENTFLAG") = 2 Then
                            If Dr("INVCTYPESTR").ToString = "S" Then
                                ' As in the sales pass, B2C and B2BUR notes skip the note totals
                                ' but still feed the HSN lists, this time tagged G_IN.
                                If Dr("EXFORMAT").ToString <> "B2C" And Dr("EXFORMAT").ToString <> "B2BUR" Then
                                    GetGSTR9Arr(CrNtOwArr, Dr)
                                End If
                                FillHSNArr(Dr, GSTRHSNDet, Transactions.RET_SALE, Transactions.G_IN)
                            Else
                                If Dr("EXFORMAT").ToString <> "B2C" And Dr("EXFORMAT").ToString <> "B2BUR" Then
                                    GetGSTR9Arr(CrNtIwArr, Dr)
                                End If
                                FillHSNArr(Dr, GSTRTaxable, Transactions.RET_PURC, Transactions.G_IN)
                            End If
                            If Dr("INVCTYPESTR").ToString = "P" Or Dr("INVCTYPESTR").ToString = "E" Then
                                SetITCAvailable(Dr, 1)
                            End If
                        Else
                            If Dr("CATEGORY") = 2 Then
                                GetGSTR9Arr(RevChargeIwArr, Dr)
                            Else
                            End If
                            ' Every purchase invoice, whether reverse charge or not, goes to
                            ' GSTRTaxable and then to SetITCAvailable with +1.
                            FillHSNArr(Dr, GSTRTaxable, Transactions.BILL_IN, -1)
                            SetITCAvailable(Dr, 1)
                        End If
                    Loop
                    Dr.Close() : cmd.Dispose()
                    PrgBar.Close()
                Catch
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                    If Dr IsNot Nothing AndAlso Not Dr.IsClosed Then Dr.Close()
                End Try
                Try
                    ' This pass reads every expenditure row with no cancel filter. It uses the
                    ' shared structY.Cmd and structY.Dr, which DisposeCmd releases afterwards.
                    structY.Cmd = New OleDbCommand("SELECT * FROM GEXPENDITURE ORDER BY DOCDATE,DOCNO", structY.Con)
                    structY.Dr = structY.Cmd.ExecuteReader()
                    Do While structY.Dr.Read()
                        ' The per-row Try swallows an error on one row so the loop moves on to the
                        ' next.
                        Try
                            ' Val on the text gives 0 for a blank or non-numeric ITCVAL, so such
                            ' rows pass the <= 3 test. For example, "2" is included in the ITC
                            ' totals, while "4" is left out of them but still reaches
                            ' RevChargeIwArr below when CATEGORY is 2.
                            Dim ITCVAL As Double = Val(structY.Dr("ITCVAL").ToString)
                            If ITCVAL <= 3 Then
                                ITCAvailF3BArr(0) += structY.Dr("SAMT")
                                ITCAvailF3BArr(1) += structY.Dr("CAMT")
                                ITCAvailF3BArr(2) += structY.Dr("IAMT")
                                ITCAvailF3BArr(3) += structY.Dr("CSAMT")

                                ' ITC amounts are split the same way as purchases: CATEGORY 2 by
                                ' whether PGSTNO is blank, and everything else into ITCOther.
                                If structY.Dr("CATEGORY") = 2 Then
                                    If structY.Dr("PGSTNO").ToString.Trim <> "" Then
                                        ITCInRevCRegIPArr(0) += structY.Dr("SAMT")
                                        ITCInRevCRegIPArr(1) += structY.Dr("CAMT")
                                        ITCInRevCRegIPArr(2) += structY.Dr("IAMT")
                                        ITCInRevCRegIPArr(3) += structY.Dr("CSAMT")
                                    Else
                                        ITCInRevCUnRegIPArr(0) += structY.Dr("SAMT")
                                        ITCInRevCUnRegIPArr(1) += structY.Dr("CAMT")
                                        ITCInRevCUnRegIPArr(2) += structY.Dr("IAMT")
                                        ITCInRevCUnRegIPArr(3) += structY.Dr("CSAMT")
                                    End If
                                Else
                                    ITCOther(0) += structY.Dr("SAMT")
                                    ITCOther(1) += structY.Dr("CAMT")
                                    ITCOther(2) += structY.Dr("IAMT")
                                    ITCOther(3) += structY.Dr("CSAMT")
                                End If
                            End If

                            ' This check is independent of ITCVAL. Here slot 2 takes CAMT and slot
                            ' 3 takes SAMT, the reverse of the ITC arrays' 0 and 1.
                            If structY.Dr("CATEGORY") = 2 Then
                                RevChargeIwArr(1) += structY.Dr("AMOUNT") 'AMOUNT
                                RevChargeIwArr(2) += structY.Dr("CAMT") 'CAMT
                                RevChargeIwArr(3) += structY.Dr("SAMT") 'SAMT
                                RevChargeIwArr(4) += structY.Dr("IAMT") 'IAMT
                                RevChargeIwArr(5) += structY.Dr("CSAMT") 'CESS
                                RevChargeIwArr(6) += structY.Dr("TOTAL") 'TOTAL
                            End If
                        Catch
                        End Try
                    Loop
                    DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                Catch ex As Exception
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End Try
                Try
                    ' Only paid advances are read. The progress form is stepped per row but is not
                    ' reopened for this pass.
                    PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GADVANCE WHERE ENTFLAG = " & GAdvance.ENTADVANCE_PAID, True))
                    cmd = New OleDbCommand("SELECT * FROM GADVANCE WHERE ENTFLAG = " & GAdvance.ENTADVANCE_PAID & " ORDER BY DOCDATE,DOCNO", structY.Con)
                    Dr = cmd.ExecuteReader()
                    Do While Dr.Read()
                        Try
                            ' Rows for which CheckEntry on DOCDATE returns False add nothing, but
                            ' they still advance the progress bar.
                            If CheckEntry(Dr("DOCDATE")) Then
                                If Dr("CATEGORY") = 2 Then
                                    RevChargeIwArr(1) += Dr("AMOUNT") 'AMOUNT
                                    RevChargeIwArr(2) += Dr("CAMT") 'CAMT
                                    RevChargeIwArr(3) += Dr("SAMT") 'SAMT
                                    RevChargeIwArr(4) += Dr("IAMT") 'IAMT
                                    RevChargeIwArr(5) += Dr("CSAMT") 'CESS
                                    RevChargeIwArr(6) += Dr("TOTAL") 'TOTAL
                                Else
                                    AdvancePaidTArr(1) += Dr("AMOUNT") 'AMOUNT
                                    AdvancePaidTArr(2) += Dr("CAMT") 'CAMT
                                    AdvancePaidTArr(3) += Dr("SAMT") 'SAMT
                                    AdvancePaidTArr(4) += Dr("IAMT") 'IAMT
                                    AdvancePaidTArr(5) += Dr("CSAMT") 'CESS
                                    AdvancePaidTArr(6) += Dr("TOTAL") 'TOTAL
                                End If
                            End If
                            PrgBar.ShowProgress()
                        Catch
                        End Try
                    Loop
                    Dr.Close() : cmd.Dispose()
                Catch
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                    If Dr IsNot Nothing AndAlso Not Dr.IsClosed Then Dr.Close()
                End Try
                ' For GSTR-9, slot 1 goes to O and slots 2 to 5 go to R, U, X and AA.
                RET = New String() {"", "O", "R", "U", "X", "AA"}
                Xls = Xlw.Worksheets("GSTR-9")
                Try
                    'add company info
                    Xls.Cells(7, "L").VALUE = CurrYear & "-" & CurrYear + 1
                    Xls.Cells(8, "L").VALUE = CompArr(CGSTNO)
                    Xls.Cells(9, "L").VALUE = CompArr(CNAME)
                Catch
                End Try
                'sheet D
                Try
                    ' TOTALABC and TOTALDF are reused for the inward and then the outward totals
                    ' of each column. ARR accumulates the column's ITC total and starts at zero.
                    Dim TOTALABC(RET.Length - 1) As Double, TOTALDF(RET.Length - 1) As Double, ARR(RET.Length - 1) As Double
                    For R = 1 To RET.Length - 1
                        ARR(R) = 0
                        Xls.Cells(16, RET(R)).VALUE = SummaryB2CSArr(R)
                        Xls.Cells(17, RET(R)).VALUE = SummaryB2BArr(R)
                        ' Rows 18 and 19 are filled only in O, X and AA, yet TOTALABC below still
                        ' adds slots 2 and 3 of those arrays.
                        If R = 1 Or R >= 4 Then
                            Xls.Cells(18, RET(R)).VALUE = ZeroRateTArr(R)
                            Xls.Cells(19, RET(R)).VALUE = SEZTArr(R)
                        End If
                        Xls.Cells(20, RET(R)).VALUE = DeemExportArr(R)
                        Xls.Cells(21, RET(R)).VALUE = AdvancePaidTArr(R)
                        Xls.Cells(22, RET(R)).VALUE = RevChargeIwArr(R)
                        TOTALABC(R) = SummaryB2BArr(R) + SummaryB2CSArr(R) + ZeroRateTArr(R) + SEZTArr(R) + DeemExportArr(R) + AdvancePaidTArr(R) + RevChargeIwArr(R)

                        Xls.Cells(23, RET(R)).VALUE = TOTALABC(R)

                        Xls.Cells(24, RET(R)).VALUE = CrNtIwArr(R)
                        Xls.Cells(25, RET(R)).VALUE = DbNtIwArr(R)
                        TOTALDF(R) = CrNtIwArr(R) + DbNtIwArr(R)
                        Xls.Cells(28, RET(R)).VALUE = TOTALDF(R)
                        ' Row 29 and rows 31 to 36 are written only in column O.
                        If R = 1 Then
                            Xls.Cells(29, RET(R)).VALUE = TOTALABC(R) + TOTALDF(R)
                            Xls.Cells(31, RET(R)).VALUE = ZeroRateWTArr(R)
                            Xls.Cells(32, RET(R)).VALUE = SEZWTArr(R)
                            Xls.Cells(34, RET(R)).VALUE = ExmptArr(R)
                            Xls.Cells(35, RET(R)).VALUE = NILRateArr(R)
                            Xls.Cells(36, RET(R)).VALUE = NonGSTArr(R)
                        End If
                        Xls.Cells(33, RET(R)).VALUE = RevChargeOwArr(R)
                        ' TOTALABC is overwritten here with the second group, which row 37 and row
                        ' 43 use.
                        TOTALABC(R) = ZeroRateWTArr(R) + SEZWTArr(R) + ExmptArr(R) + NILRateArr(R) + NonGSTArr(R) + RevChargeOwArr(R)
                        Xls.Cells(37, RET(R)).VALUE = TOTALABC(R)

                        Xls.Cells(38, RET(R)).VALUE = CrNtOwArr(R)
                        Xls.Cells(39, RET(R)).VALUE = DbNtOwArr(R)
                        TOTALDF(R) = CrNtOwArr(R) + DbNtOwArr(R)
                        Xls.Cells(42, RET(R)).VALUE = TOTALDF(R)
                        Xls.Cells(43, RET(R)).VALUE = TOTALABC(R) + TOTALDF(R)
                        ' Row 44 reads its inputs back from the sheet. For column O this equals
                        ' TOTALABC + TOTALDF of the first group, plus row 43, minus
                        ' RevChargeIwArr(1). In the other columns, row 29 holds whatever the
                        ' template has there.
                        Xls.Cells(44, RET(R)).VALUE = Val(Xls.Cells(29, RET(R)).VALUE) + Val(Xls.Cells(43, RET(R)).VALUE) - Val(Xls.Cells(22, RET(R)).VALUE)

                        If R >= 2 Then
                            ' IX maps columns R, U, X and AA to ITC indices 1, 0, 2 and 3, so column R
                            ' (Central tax) receives index 1 (CAMT) and column U index 0 (SAMT). Column O gets
                            ' no ITC value.
                            Dim IX As Integer = IIf(R = 2, 1, IIf(R = 3, 0, R - 2))
                            Xls.Cells(49, RET(R)).VALUE = ITCAvailF3BArr(IX)
                            Xls.Cells(50, RET(R)).VALUE = ITCInRegIPArr(IX)
                            Xls.Cells(51, RET(R)).VALUE = ITCInRegCPArr(IX)
                            Xls.Cells(52, RET(R)).VALUE = ITCInRegISArr(IX)
                            Xls.Cells(53, RET(R)).VALUE = ITCInRevCRegIPArr(IX)
                            Xls.Cells(54, RET(R)).VALUE = ITCInRevCRegCPArr(IX)
                            Xls.Cells(55, RET(R)).VALUE = ITCInRevCRegISArr(IX)
                            Xls.Cells(56, RET(R)).VALUE = ITCInRevCUnRegIPArr(IX)
                            Xls.Cells(57, RET(R)).VALUE = ITCInRevCUnRegCPArr(IX)
                            Xls.Cells(58, RET(R)).VALUE = ITCInRevCUnRegISArr(IX)
                            ' Rows 59 to 61 are filled only in X and AA, indexed by R - 2. That
                            ' gives 2 and 3, the same as IX for these columns.
                            If R = 4 Or R = 5 Then
                                Xls.Cells(59, RET(R)).VALUE = ITCImpGoodsIPArr(R - 2)
                                Xls.Cells(60, RET(R)).VALUE = ITCImpGoodsCPArr(R - 2)
                                Xls.Cells(61, RET(R)).VALUE = ITCImpServiceArr(R - 2)
                                ARR(R) += ITCImpGoodsIPArr(R - 2) + ITCImpGoodsCPArr(R - 2) + ITCImpServiceArr(R - 2)
                            End If
                            Xls.Cells(62, RET(R)).VALUE = ITCFromISD(IX)
                            Xls.Cells(63, RET(R)).VALUE = ITCOther(IX)

                            ' ARR does not include ITCAvailF3BArr, so row 65 is row 49 minus the
                            ' itemised ITC total. In column O, ARR stays 0.
                            ARR(R) += ITCInRevCRegIPArr(IX) + ITCInRevCRegCPArr(IX) + ITCInRevCRegISArr(IX)
                            ARR(R) += ITCInRevCUnRegIPArr(IX) + ITCInRevCUnRegCPArr(IX) + ITCInRevCUnRegISArr(IX)
                            ARR(R) += ITCInRegIPArr(IX) + ITCInRegCPArr(IX) + ITCInRegISArr(IX)
                            ARR(R) += ITCFromISD(IX) + ITCOther(IX)
                        End If
                        Xls.Cells(64, RET(R)).VALUE = ARR(R)

                        Xls.Cells(65, RET(R)).VALUE = Val(Xls.Cells(49, RET(R)).VALUE) - Val(Xls.Cells(64, RET(R)).VALUE)
                        ' Rows 69 and 80 are never written here, so rows 70 and 81 combine the
                        ' computed rows with the template's own values in those cells.
                        Xls.Cells(70, RET(R)).VALUE = Val(Xls.Cells(64, RET(R)).VALUE) + Val(Xls.Cells(69, RET(R)).VALUE)

                        Xls.Cells(81, RET(R)).VALUE = Val(Xls.Cells(70, RET(R)).VALUE) - Val(Xls.Cells(80, RET(R)).VALUE)
                    Next
                Catch
                End Try
                'sheet end
                'sheet E
                RET = New String() {"", "C", "F", "I", "L", "O", "R", "U", "X", "AA"}
                Try
                    ' HSN element indices 1 to 9 go to columns C through AA, starting at row 141.
                    ' Elements are read by late-bound indexing.
                    x1 = 141
                    For xC As Integer = 0 To GSTRHSNDet.Count - 1
                        For I As Integer = 1 To RET.Length - 1
                            Xls.Cells(x1, RET(I)).VALUE = GSTRHSNDet(xC)(I)
                        Next
                        x1 += 1
                        If xC < GSTRHSNDet.Count - 1 Then
                            ' A row is inserted after every written entry except the last, pushing
                            ' the template content below down. With 3 entries, rows 141 to 143 are
                            ' written, two rows are inserted, and x1 ends at 144.
                            Xls.Rows(x1).Cells.Insert(Excel.XlInsertShiftDirection.xlShiftDown)
                        End If
                    Next
                Catch
                End Try
                Try
                    ' An empty list writes nothing, so x1 is moved one row as if the template row
                    ' had been used. With 0 entries or 1 entry, the second table starts at row
                    ' 145.
                    If GSTRHSNDet.Count = 0 Then x1 += 1
                    x1 += 3
                    For xC As Integer = 0 To GSTRTaxable.Count - 1
                        For I As Integer = 1 To RET.Length - 1
                            Xls.Cells(x1, RET(I)).VALUE = GSTRTaxable(xC)(I)
                        Next
                        x1 += 1
                        If xC < GSTRTaxable.Count - 1 Then
                            Xls.Rows(x1).Cells.Insert(Excel.XlInsertShiftDirection.xlShiftDown)
                        End If
                    Next
                Catch
                End Try
            End If
            Try
                ' The old file is removed first so SaveAs writes to a path that is free.
                If My.Computer.FileSystem.FileExists(XlsFileNm) Then My.Computer.FileSystem.DeleteFile(XlsFileNm)
                Xls.SaveAs(XlsFileNm)
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical)
                ' Clearing the name makes the FileExists check below fail, so the result panel
                ' stays hidden.
                XlsFileNm = ""
            End Try
            Try
                ' Closing and quitting have their own Try so a failure here still lets the result
                ' be reported.
                Xlw.Close()
                ExA.Quit()
            Catch
            End Try
            ' File existence is the only success test; a failed save was shown above and cleared the name.
            If My.Computer.FileSystem.FileExists(XlsFileNm) Then
                Try
                    MsgBox("File genereated successfully ...", MsgBoxStyle.Information)
                    PrgBar.Close()
                Catch
                End Try
                ' The panel shows the saved path and the export time only when the file is on
                ' disk.
                LblFileNm.Text = XlsFileNm
                LblFileDate.Text = "File exported on " & Format(Now.Date, "dd/MM/yyyy") & " " & Now.ToShortTimeString
                PnlView.Visible = True
            Else
                PnlView.Visible = False
            End If
        Catch ex As Exception
            ' A failure outside the inner Try blocks ends the whole export, and Excel is quit so
            ' no hidden instance is left running.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Try
                If ExA IsNot Nothing Then ExA.Quit()
            Catch
            End Try
        End Try
    End Sub

End Class
End Namespace
