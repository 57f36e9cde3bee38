' Exports GST debit and credit note records, either into an Excel worksheet or as lines appended
' to a CSV file. FillDbCrNote walks the sale (debit) or purchase (credit) note rows and keeps
' those matching the requested party registration class and invoice type. It groups each note's
' goods lines by GST rate and writes one output row per rate. Along the way it adds counts and tax
' totals to the caller's summary array and logs missing GSTINs to an error file. SumTaxable totals
' the taxable value of the rate groups that FillDbCrNote builds.
Imports Microsoft.Office.Interop
Imports Newtonsoft.Json
Imports mySWTOOL

Namespace ValriLio
Partial Public Class GGEXPORT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' xCDType "D" reads GSALE and "C" reads GPURCH. RegParty picks between the registered-party
    ''' layout and the unregistered/export layout. wStart is the first output row and moves on once
    ''' per written rate row in both Excel and CSV modes, so the returned value is the next free row
    ''' and can be passed into a further call. An exception outside the per-note handler shows a
    ''' message, and the current wStart is still returned.
    ''' </summary>
    Private Function FillDbCrNote(ByVal XLWS As Excel.Worksheet, ByVal xCDType As String, ByVal xCSVFlName As String, Optional ByVal RegParty As Boolean = True, Optional ByVal wStart As Integer = 5, Optional ByVal ErrorFile As String = "", Optional ByVal SummaryArr() As Double = Nothing) As Integer
        Try
            Dim fAddIt As Boolean = True
            Dim xGstNo As String, xGState As String, xInvNo As String, xInvDate As String, xWoTax As Double, XCGst As Double, XSGst As Double, XIGst As Double, wCnt As Integer = 0, WLst As String = ""
            Dim BSrNo As Integer = 0
            Dim vNote As String = ""
            Dim Bexform As Integer = 0
            Dim Bexform1 As Integer = 0
            Dim vnoteTyp As String = ""
            Dim vAmount As Double = 0
            Dim vINVTYP As String = ""

            ' The bar's maximum uses the same filter as the main query, so it counts every
            ' candidate note, including those the later checks drop.
            PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM " & IIf(xCDType = "D", "GSALE", "GPURCH") & " WHERE ENTFLAG = 2 AND INVCTYPESTR='S'", True))
            PrgBar.ShowPrgsForm("PLEASE WAIT (" & IIf(xCDType = "D", "DEBIT", "CREDIT") & " NOTE)")

            wCnt = IIf(RegParty, 1, 0)

            Dim XS As New OleDb.OleDbCommand("SELECT * FROM " & IIf(xCDType = "D", "GSALE", "GPURCH") & " WHERE ENTFLAG = 2 AND INVCTYPESTR='S' ORDER BY DATE,BILL", structY.Con)
            Dim XR As OleDb.OleDbDataReader = XS.ExecuteReader
            Do While XR.Read
                Try
                    Dim xGRegID As String = GetValue(structC.Con, "SELECT GREGID FROM PARTY WHERE SRNO = " & XR.Item("PARTY"), True).ToString.Trim

                    ' GREGID values 3, 2 and 0 mark parties treated as unregistered. With RegParty
                    ' set those parties are dropped; without it only those parties are kept.
                    If RegParty Then
                        fAddIt = IIf(xGRegID = "3" Or xGRegID = "2" Or xGRegID = "0", False, True)
                    Else
                        fAddIt = IIf(xGRegID = "3" Or xGRegID = "2" Or xGRegID = "0", True, False)
                    End If

                    ' If any of these reads fails, the three values keep the defaults set here.
                    Bexform = 0 : vnoteTyp = "" : vAmount = 0
                    Try
                        Bexform = XR("IINVCTYPE").ToString
                        vnoteTyp = XR("IEXFORMAT").ToString
                        vAmount = XR("IAMOUNT").ToString
                    Catch
                    End Try
                    ' The resulting label fills only the invoice-type column of the registered
                    ' layout. Bexform 4 gives Deemed Exp, and 8 gives one of the two SEZ labels
                    ' depending on IEXFORMAT. Any other value gives Regular B2B.
                    Select Case Bexform
                        Case 4
                            vINVTYP = "Deemed Exp"
                        Case 8
                            If vnoteTyp = "Without Payment" Then
                                vINVTYP = "SEZ supplies without payment"
                            Else
                                vINVTYP = "SEZ supplies with payment"
                            End If
                        Case Else
                            vINVTYP = "Regular B2B"
                    End Select

                    ' This is a second filter on notes that passed the party check. Bexform 3 is
                    ' always kept, and 5, 6 and 7 are always dropped. Other values pass only for
                    ' "B2B" with RegParty, or for "B2C" with BTYPE 2 and IAMOUNT above 250000. For
                    ' example, B2C with BTYPE 2 and 300000 is kept, while the same note at 200000
                    ' is dropped.
                    If fAddIt Then
                        fAddIt = False
                        If Bexform = 3 Then
                            fAddIt = True
                            GoTo CP1
                        Else
                            If Bexform <> 3 And Bexform <> 5 And Bexform <> 6 And Bexform <> 7 Then
                                If vnoteTyp = "B2B" Then
                                    If RegParty Then fAddIt = True
                                ElseIf vnoteTyp = "B2C" Then
                                    fAddIt = IIf(XR("BTYPE") = 2 And vAmount > 250000, True, False)
                                End If
                            End If
                        End If
CP1:
                    End If
                    ' Dropped notes jump to CP, past the progress step, so the bar advances only
                    ' for notes that pass both filters.
                    If Not fAddIt Then GoTo CP

                    ' A note whose date fails CheckEntry writes nothing and leaves the summary
                    ' unchanged, but it still advances the progress bar.
                    If CheckEntry(XR("date")) Then
                        BSrNo = 0


                        Dim BGDArr As New ArrayList
                        xGstNo = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & XR.Item("PARTY"), True)
                        xGState = GetGState(XR.Item("PSTATE"))
                        Try
                            ' A failure to write the log line is swallowed so the export
                            ' continues.
                            If xGstNo.Trim = "" And RegParty Then My.Computer.FileSystem.WriteAllText(ErrorFile, XLWS.Name & " : GSTIN is not entered in Invoice No.: '" & XR("BILL").ToString & "' and Invoice Amount: '" & XR("AMOUNT") & "' !" & vbNewLine, True)
                        Catch
                        End Try

                        Try
                            xInvNo = XR("IBILL").ToString
                            xInvDate = GetXLDate(XR("IDATE").ToString)
                            If XR("INVCTYPESTR") = "S" Then
                                If chkPreINV.Checked Then xInvNo = GstTool.GSetupArr(GstTool.GBPREFIX) & IIf(SetupArr(SGINVPFXMONTH) = 1, AutoRunK.padleft(mySWTOOL.melraRel.ToolModule.GetMon(xInvDate, False), 2, "0"c), "") & IIf(SetupArr(SGINVPFXSEPTR) = 1, "/", "") & xInvNo & GstTool.GSetupArr(GstTool.GBPOSTFIX)
                            End If
                        Catch
                        End Try
                        ' Tour-flagged notes produce no output and no summary change, but they
                        ' still advance the progress bar.
                        If XR("TOURFLG").ToString = "Y" Then GoTo CayT

                        ' Each bucket is a three-element array of GST rate, taxable amount and
                        ' cess. A note flagged GOODSYN 1 gets a single bucket taken from its own
                        ' header fields.
                        If XR("GOODSYN") = 1 Then
                            Try
                                Dim BGDArrTmp(2) As Object
                                BGDArrTmp(0) = XR("GSTRATE")
                                BGDArrTmp(1) = XR("AMTAFTDISC")
                                BGDArrTmp(2) = XR("CESS")
                                BGDArr.Add(BGDArrTmp)
                                BSrNo = BGDArr.Count - 1
                            Catch
                                MsgBox(Err.Description)
                            End Try
                        Else
                            ' Otherwise the goods lines linked to this note through SLINK are read
                            ' and merged into per-rate buckets.
                            Dim XGS As New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & IIf(XR("INVCTYPESTR") = "S", Transactions.RET_SALE, Transactions.RET_PURC) & " AND SLINK = ? ORDER BY DATE", structY.Con)
                            XGS.Parameters.AddWithValue("@SLINK", XR("srno"))
                            Dim XGR As OleDb.OleDbDataReader = XGS.ExecuteReader
                            Try
                            Do While XGR.Read
                                Dim GDArr(2) As Object
                                ' This searches for a bucket with the same rate. If the loop
                                ' finishes without Exit For, BSrNo ends equal to Count, and that
                                ' is the signal for a new bucket. For example, lines at 18, 12 and
                                ' 18 with taxable 100, 50 and 40 give buckets (18, 140) and (12,
                                ' 50).
                                For BSrNo = 0 To BGDArr.Count - 1
                                    If XGR("GSTRATE") = BGDArr(BSrNo)(0) Then
                                        GDArr = BGDArr(BSrNo)
                                        Exit For
                                    End If
                                Next
                                ' A new bucket starts with only its rate set, and the next line
                                ' adds this goods line's taxable value and cess.
                                If BSrNo = BGDArr.Count Then
                                    GDArr(0) = XGR("GSTRATE")
                                    BGDArr.Add(GDArr)
                                    BSrNo = BGDArr.Count - 1
                                End If
                                BGDArr(BSrNo)(1) += XGR("GROSSWOTAX") : BGDArr(BSrNo)(2) += XGR("CESS")
                            Loop
                            Finally
                            XGR.Close()
                            XGS.Dispose()
                            End Try
                        End If
                        Dim GDef As Double()
                        Try
                            ' GAddTaxable fills the five slots of GDef. Slots 1 to 4 are added to
                            ' the note's CGST, SGST, IGST and CESS in the totals below.
                            ReDim GDef(4)
                            GAddTaxable(BGDArr, XR, GDef)
                            ' Summary layout: slot 0 is the note count, 1 to 4 are the taxes, 5 is
                            ' the taxable value and 6 is the note amount. Credit notes subtract
                            ' and debit notes add, so a caller sharing one array across both calls
                            ' gets net figures. Any failure here shows a message and leaves the
                            ' totals partly updated.
                            SummaryArr(0) += 1
                            If xCDType = "C" Then
                                SummaryArr(1) -= (XR("CGST") + GDef(1))
                                SummaryArr(2) -= (XR("SGST") + GDef(2))
                                SummaryArr(3) -= (XR("IGST") + GDef(3))
                                SummaryArr(4) -= (XR("CESS") + GDef(4))
                                SummaryArr(5) -= SumTaxable(BGDArr)
                                SummaryArr(6) -= XR("AMOUNT")
                            Else
                                SummaryArr(1) += (XR("CGST") + GDef(1))
                                SummaryArr(2) += (XR("SGST") + GDef(2))
                                SummaryArr(3) += (XR("IGST") + GDef(3))
                                SummaryArr(4) += (XR("CESS") + GDef(4))
                                SummaryArr(5) += SumTaxable(BGDArr)
                                SummaryArr(6) += XR("AMOUNT")
                            End If
                        Catch
                            MsgBox(Err.Description)
                        End Try

                        ' One output row is written per rate bucket, with the note-level fields
                        ' repeated on each row. A note with no buckets writes nothing even though
                        ' it was counted in the summary.
                        For BSrNo = 0 To BGDArr.Count - 1
                            If RdExcel.Checked Then
                                If RegParty Then
                                    XLWS.Cells(wStart, 1).value = xGstNo
                                    XLWS.Cells(wStart, 2).value = XR("PARTYNM").ToString
                                    XLWS.Cells(wStart, 3).value = XR("BILL")
                                    XLWS.Cells(wStart, 4).value = GetXLDate(XR("DATE").ToString)
                                    XLWS.Cells(wStart, 5).value = xCDType
                                    XLWS.Cells(wStart, 6).value = xGState
                                    ' CATEGORY "2" becomes "N"; every other value becomes "Y".
                                    XLWS.Cells(wStart, 7).value = IIf(XR("CATEGORY").ToString = "2", "N", "Y")
                                    XLWS.Cells(wStart, 8).value = vINVTYP
                                    XLWS.Cells(wStart, 9).value = XR("AMOUNT")
                                    XLWS.Cells(wStart, 10).value = IIf(XR("APRATE") > 0, plbs.Transform(XR("APRATE"), "99.99"), "")
                                    XLWS.Cells(wStart, 11).value = plbs.Transform(BGDArr(BSrNo)(0), "99.99").Trim
                                    XLWS.Cells(wStart, 12).value = plbs.Transform(BGDArr(BSrNo)(1), "9999999999.99").Trim
                                    XLWS.Cells(wStart, 13).value = plbs.Transform(BGDArr(BSrNo)(2), "9999999999.99").Trim
                                Else
                                    ' Bexform 3 or 4 gives EXPWP when IEXFORMAT is "WPAY" and
                                    ' EXPWOP otherwise. Every other note is labelled B2CL.
                                    XLWS.Cells(wStart, 1).value = IIf(Bexform = 3 Or Bexform = 4, IIf(vnoteTyp = "WPAY", "EXPWP", "EXPWOP"), "B2CL")
                                    XLWS.Cells(wStart, 2).value = XR("BILL")
                                    XLWS.Cells(wStart, 3).value = GetXLDate(XR("DATE").ToString)
                                    XLWS.Cells(wStart, 4).value = xCDType
                                    XLWS.Cells(wStart, 5).value = xGState
                                    XLWS.Cells(wStart, 6).value = XR("AMOUNT")
                                    XLWS.Cells(wStart, 7).value = IIf(XR("APRATE") > 0, plbs.Transform(XR("APRATE"), "99.99"), "")
                                    XLWS.Cells(wStart, 8).value = plbs.Transform(BGDArr(BSrNo)(0), "99.99").Trim
                                    XLWS.Cells(wStart, 9).value = plbs.Transform(BGDArr(BSrNo)(1), "9999999999.99").Trim
                                    XLWS.Cells(wStart, 10).value = plbs.Transform(BGDArr(BSrNo)(2), "9999999999.99").Trim
                                End If
                            Else
                                If RegParty Then
                                    ' The CSV line is built in the same column order as the Excel
                                    ' layout. Only the party name goes through CsvField, and the
                                    ' note amount is formatted here while Excel receives the raw
                                    ' value.
                                    WLst = xGstNo & ","
                                    WLst = WLst & CsvField(XR("PARTYNM").ToString) & ","
                                    WLst = WLst & XR("BILL") & ","
                                    WLst = WLst & GetXLDate(XR("DATE").ToString) & ","
                                    WLst = WLst & xCDType & ","
                                    WLst = WLst & xGState & ","
                                    WLst = WLst & IIf(XR("CATEGORY").ToString = "2", "N", "Y") & ","
                                    WLst = WLst & vINVTYP & ","
                                    WLst = WLst & plbs.Transform(XR("AMOUNT"), "9999999999.99").Trim & ","
                                    WLst = WLst & IIf(XR("APRATE") > 0, plbs.Transform(XR("APRATE"), "99.99"), "") & ","
                                    WLst = WLst & plbs.Transform(BGDArr(BSrNo)(0), "99.99").Trim & ","
                                    WLst = WLst & plbs.Transform(BGDArr(BSrNo)(1), "9999999999.99").Trim & ","
                                    WLst = WLst & plbs.Transform(BGDArr(BSrNo)(2), "9999999999.99").Trim
                                Else
                                    WLst = IIf(Bexform = 3 Or Bexform = 4, IIf(vnoteTyp = "WPAY", "EXPWP", "EXPWOP"), "B2CL") & ","
                                    WLst = WLst & XR("BILL") & ","
                                    WLst = WLst & GetXLDate(XR("DATE").ToString) & ","
                                    WLst = WLst & xCDType & ","
                                    WLst = WLst & xGState & ","
                                    WLst = WLst & plbs.Transform(XR("AMOUNT"), "9999999999.99").Trim & ","
                                    WLst = WLst & IIf(XR("APRATE") > 0, plbs.Transform(XR("APRATE"), "99.99"), "") & ","
                                    WLst = WLst & plbs.Transform(BGDArr(BSrNo)(0), "99.99").Trim & ","
                                    WLst = WLst & plbs.Transform(BGDArr(BSrNo)(1), "9999999999.99").Trim & ","
                                    WLst = WLst & plbs.Transform(BGDArr(BSrNo)(2), "9999999999.99").Trim

                                End If
                                ' Each line is appended to the file, which is created on the first
                                ' write.
                                My.Computer.FileSystem.WriteAllText(xCSVFlName, WLst & vbNewLine, True)
                            End If
                            ' The row counter advances in CSV mode too, so the empty-export check
                            ' after the loop works for both outputs.
                            wStart += 1
                        Next
                    End If
CayT:               PrgBar.ShowProgress()
CP:
                Catch
                    ' An error on one note shows a message and the loop carries on with the next
                    ' note.
                    MsgBox(Err.Description)
                End Try
            Loop
            XR.Close()
            XS.Dispose()
            PrgBar.Close()
            Try
                ' Reaching this point with wStart still 5 means no row was written, so an empty
                ' CSV file is removed. The comparison uses the default start row and therefore
                ' detects an empty export only when the call began at row 5.
                If wStart = 5 And RdCSV.Checked Then My.Computer.FileSystem.DeleteFile(xCSVFlName)
            Catch
            End Try
        Catch
            MsgBox(Err.Description)
        End Try
        ' The returned value is the next free output row.
        Return wStart


    End Function

    ''' <summary>
    ''' This adds element 1, the taxable amount, of each rate bucket and returns 0 for an empty
    ''' list. For example, buckets (18, 140) and (12, 50) give 190.
    ''' </summary>
    Private Function SumTaxable(ByVal GDArr As ArrayList) As Double
        Dim xTotal As Double = 0
        For Each GDRow As Object In GDArr
            xTotal += GDRow(1)
        Next
        Return xTotal
    End Function



End Class
End Namespace
