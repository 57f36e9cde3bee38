' Turns cash-book rows shown in DGrdLst into printable HTML receipt or payment slips, and also
' holds two grid and form-exit handlers. Receipt_Printing calls SpecReceiptPrint, which picks an
' HTML template for each selected row. PrintReceipt then reads that row's CBOOK and PARTY records
' into one value array per slip. Each slip gets its own copy of the template, with every ?name?
' placeholder replaced by the matching value. The form-level Dscrcptflag and OptionFlag, plus the
' duplicate-copy answer, decide the template and the page layout.
Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class CBook
    Inherits System.Windows.Forms.Form

#Region "Purpose :Form Close by MODE No. Buttom "
    ''' <summary>
    ''' The first visible sub-panel is backed out of, checked in the order party, pay type, cash
    ''' entry; the form closes only when none is open.
    ''' </summary>
    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_exit.Click
        If PnlParty.Visible Then
            BtnPartyBack_Click(sender, e)
        ElseIf pnlPayType.Visible Then
            btnPayBack_Click(sender, e)
        ElseIf PnlCashEntry.Visible Then
            BTNBACK_Click(sender, e)
        Else
            Me.Close()
        End If
    End Sub
#End Region

    Private Sub DGrdLst_KeyDown(ByVal sender As System.Object, ByVal e As KeyEventArgs) Handles DGrdLst.KeyDown
        With DGrdLst
            If .Rows.Count > 0 Then
                ' Alt+F7 totals the current column over every row, using Val on each non-null
                ' cell. It is skipped when Tool.IsGARROLINAccountant is true, and any error is
                ' swallowed.
                If e.Alt And e.KeyCode = Keys.F7 Then
                    If Tool.IsGARROLINAccountant = False Then

                        Dim TTot As Double = 0
                        Dim k As Integer = 0

                        Try
                            For k = 0 To DGrdLst.RowCount - 1
                                If Not IsDBNull(DGrdLst.Item(DGrdLst.CurrentCell.ColumnIndex, k).Value) Then TTot += Val(DGrdLst.Item(DGrdLst.CurrentCell.ColumnIndex, k).Value)
                            Next
                            MsgBox("TOTAL OF " + DGrdLst.Columns(DGrdLst.CurrentCell.ColumnIndex).HeaderText + " : " & TTot)
                        Catch ex As Exception
                        End Try
                    End If
                    Exit Sub
                End If
                If e.KeyCode = Keys.Enter Then
                    If BtnMod.Enabled = True Then
                        ' The key is marked handled so the grid does not run its own Enter
                        ' handling before the row is opened for modification.
                        e.Handled = True
                        btnMod_Click(sender, e)
                    End If
                End If
            End If
        End With
    End Sub

    Private Sub BtnPrintRec_Click(sender As Object, e As EventArgs) Handles BtnPrintRec.Click
        ' Clearing the flag makes SpecReceiptPrint ask about a duplicate copy and walk every
        ' ticked row instead of only the current one.
        Dscrcptflag = False
        CurrBillRecrod = DGrdLst.CurrentRow.Index
        CurreMailAddress = GetValue(structC.Con, "SELECT EMAIL FROM PARTY WHERE SRNO=" & DGrdLst.CurrentRow.Cells(DgPARTYID.Name).Value, False)
        ViewReport(PRN_CRECEIPTPAY, Me, True, False, False)
    End Sub

    Private Function SpecReceiptPrint() As String
        Dim ReportHTML As String = ""
        Try
            Dim NewCopy As Boolean = False
            ' The duplicate question is asked only for ordinary slips; a Dscrcptflag run always
            ' uses the CRECIEPT2d template.
            If Not Dscrcptflag Then NewCopy = IIf(MsgBox("Do you need duplicate copy of receipt ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes, True, False)
            Dim TransArr As New ArrayList

            ' TotArr stays empty and serves only as a fallback slip when no record is found.
            Dim TotArr(24) As Object
            ' NewArr has 26 slots and slot 0 is unused, so placeholder NewArr(i) is filled from
            ' slip value i-1. For example, NewArr(6) ?recno? takes TotArr(5), the CHQNO field.
            Dim NewArr(TotArr.Length) As Object
            Dim SRNOArr As New ArrayList
            NewArr(1) = "?compnm?"
            NewArr(2) = "?prof?"
            NewArr(3) = "?add12?"
            NewArr(4) = "?citypin?"
            NewArr(5) = "?phonefax?"
            NewArr(6) = "?recno?"
            NewArr(7) = "?recdate?"
            NewArr(8) = "?custnm?"
            NewArr(9) = "?add1?"
            NewArr(10) = "?add2?"
            NewArr(11) = "?area?"
            NewArr(12) = "?citycustpin?"
            NewArr(13) = IIf(OptionFlag = BPAYSLIP_CRECEIVED, "?rectext?", "?paytext?")
            NewArr(14) = "?recamt?"
            NewArr(15) = "?amtword?"
            NewArr(16) = "?details?"
            NewArr(17) = "?recno1?"
            NewArr(18) = "?staxamt?"
            NewArr(19) = "?vatamt?"
            NewArr(20) = "?tin?"
            NewArr(21) = "?staxno?"
            NewArr(22) = "?exec?"
            NewArr(23) = "?qdsc?"
            NewArr(24) = "?gstin?"
            NewArr(25) = "?pgstin?"
            Dim FileName As String = ""
            Dim GstFlg As Boolean = False
            Dim Str As String = ""
            Dim StrArr As New ArrayList

            Dim ReadFlg As Integer = 0
            Dim k As Integer = 0
            For k = 0 To DGrdLst.RowCount - 1
                ' With Dscrcptflag set, the loop jumps to the current row and exits after one
                ' pass.
                If DscRcptFlag Then k = DGrdLst.CurrentRow.Index
                ' Otherwise only rows whose RCFLAG cell is ticked are printed.
                If DGrdLst.Rows(k).Cells(DgRCFLAG.Name).Value Or DscRcptFlag Then
                    If DscRcptFlag Then
                        FileName = BLANKREPORTPATH & "\" & "CRECIEPT2d.HTML"
                    Else
                        ' A TaxType of "1" selects the GST templates under GSTREPORT\GACCNT. A
                        ' duplicate copy swaps each template for the one whose name ends in 1.
                        GstFlg = IIf(DGrdLst.Rows(k).Cells(DgTaxType.Name).Value = "1", True, False)
                        If Not GstFlg Then
                            FileName = BLANKREPORTPATH & IIf(OptionFlag = BPAYSLIP_CRECEIVED, "\" & "CRECIEPT2.HTML", "\" & "CPAYMENT.HTML")
                            If NewCopy Then
                                FileName = BLANKREPORTPATH & IIf(OptionFlag = BPAYSLIP_CRECEIVED, "\" & "CRECIEPT21.HTML", "\" & "CPAYMENT1.HTML")
                            End If
                        Else
                            FileName = BLANKREPORTPATH & "\GSTREPORT\GACCNT" & IIf(OptionFlag = BPAYSLIP_CRECEIVED, "\" & "GCRECIEPT.HTML", "\" & "GCPAYMENT.HTML")
                            If NewCopy Then
                                FileName = BLANKREPORTPATH & "\GSTREPORT\GACCNT" & IIf(OptionFlag = BPAYSLIP_CRECEIVED, "\" & "GCRECIEPT1.HTML", "\" & "GCPAYMENT1.HTML")
                            End If
                        End If
                    End If
                    ' Each slip keeps the template of its own row.
                    Str = My.Computer.FileSystem.ReadAllText(FileName)
                    ' ReadFlg records that at least one row was printed, so the current-row
                    ' fallback below is skipped.
                    ReadFlg = 1
                    PrintReceipt(TransArr, k)
                    ' PrintReceipt can add several slips for one row. Padding StrArr up to the
                    ' size of TransArr keeps template h paired with slip h.
                    While StrArr.Count < TransArr.Count : StrArr.Add(Str) : End While
                End If
                If DscRcptFlag Then Exit For
            Next
            ' When no row is ticked, the current row is printed under the same template rules. Its
            ' template stays in Str, which the output loop uses for any slip beyond StrArr.
            If ReadFlg = 0 Then
                GstFlg = IIf(DGrdLst.CurrentRow.Cells(DgTaxType.Name).Value = "1", True, False)
                If Not GstFlg Then
                    FileName = BLANKREPORTPATH & IIf(OptionFlag = BPAYSLIP_CRECEIVED, "\" & "CRECIEPT2.HTML", "\" & "CPAYMENT.HTML")
                    If NewCopy Then
                        FileName = BLANKREPORTPATH & IIf(OptionFlag = BPAYSLIP_CRECEIVED, "\" & "CRECIEPT21.HTML", "\" & "CPAYMENT1.HTML")
                    End If
                Else
                    FileName = BLANKREPORTPATH & "\GSTREPORT\GACCNT" & IIf(OptionFlag = BPAYSLIP_CRECEIVED, "\" & "GCRECIEPT.HTML", "\" & "GCPAYMENT.HTML")
                    If NewCopy Then
                        FileName = BLANKREPORTPATH & "\GSTREPORT\GACCNT" & IIf(OptionFlag = BPAYSLIP_CRECEIVED, "\" & "GCRECIEPT1.HTML", "\" & "GCPAYMENT1.HTML")
                    End If
                End If
                Str = My.Computer.FileSystem.ReadAllText(FileName)
                PrintReceipt(TransArr, DGrdLst.CurrentRow.Index)
            End If
            ' If no CBOOK record matched, the empty TotArr still yields one template copy.
            If TransArr.Count = 0 Then TransArr.Add(TotArr)

            For h As Integer = 0 To TransArr.Count - 1
                ' Each slip is appended and then filled in. Replace runs over the whole
                ' accumulated text, which works because earlier slips no longer hold placeholders.
                ReportHTML = ReportHTML & If(h < StrArr.Count, CStr(StrArr(h)), Str) & vbCrLf & "<br> <br>"
                ' A duplicate run breaks the page after every slip. Otherwise a break follows h =
                ' 1, 3, ..., so two slips share a page, and never after the last slip; three slips
                ' give one break, after the second.
                If NewCopy Then
                    ReportHTML = ReportHTML + IIf(h < TransArr.Count - 1, PAGEBREAK, "")
                Else
                    If (h Mod 2) <> 0 Then
                        ReportHTML = ReportHTML + IIf(h < TransArr.Count - 1, PAGEBREAK, "")
                    End If
                End If
                For i As Integer = 1 To NewArr.Length - 1
                    ReportHTML = ReportHTML.Replace(NewArr(i), TransArr(h)(i - 1))
                Next
            Next

        Catch ex As Exception
            ' On error an empty string is returned, which Receipt_Printing reports as False.
            MsgBox(ex.Message)
            Return ""
        End Try
        Return ReportHTML
    End Function

    ''' <summary>
    ''' Adds one value array to TransArr for each CBOOK record whose SRNO matches row r's SRNO cell.
    ''' </summary>
    Private Sub PrintReceipt(ByVal TransArr As ArrayList, ByVal r As Integer)
        Dim TotArr(24) As Object
        structY.Cmd = New OleDbCommand("SELECT * FROM CBOOK WHERE SRNO = ?", structY.Con)
        structY.Cmd.Parameters.AddWithValue("@SRNO", DGrdLst.Rows(r).Cells(DgSRNO.Name).Value)
        structY.Dr = structY.Cmd.ExecuteReader()
        Dim RecAmt As Double
        While structY.Dr.Read
            Try
                ' ReDim allocates a new array for each record, so slips already added to TransArr
                ' are not overwritten by the next one.
                ReDim TotArr(TotArr.Length)
                TotArr(0) = CompArr(CNAME) 'compnm
                TotArr(1) = CompArr(CPROP1) ' Prof
                TotArr(2) = CompArr(CADD1) & " " & CompArr(CADD2) & "<BR>" & CompArr(CAREA) 'Add12
                TotArr(3) = CompArr(CCITY) & " " & CompArr(CPIN) 'citypin
                ' A phone value of "0" counts as none and the fax is used instead; if the fax is
                ' also "0", the field is blank.
                TotArr(4) = IIf(CompArr(CPHONE) = "0", IIf(CompArr(CFAX) = "0", "", CompArr(CFAX)), CompArr(CPHONE)) 'phonefax
                TotArr(5) = structY.Dr("CHQNO") 'recno
                TotArr(6) = SetDateInShowFormat(structY.Dr("DATE")) 'recdate
                TotArr(23) = CompArr(CGSTNO) & " " & CompArr(CSTATEWITHCODE)

                ' A second reader on structC is opened while the CBOOK reader is still open. It is
                ' closed after the party fields are copied, and also in the Catch.
                structC.Cmd = New OleDbCommand("SELECT * FROM PARTY WHERE SRNO = ?", structC.Con)
                structC.Cmd.Parameters.AddWithValue("@SRNO", structY.Dr("PARTY"))
                structC.Dr = structC.Cmd.ExecuteReader
                structC.Dr.Read()
                ' A missing party leaves every party field, including the GSTIN line, empty.
                If structC.Dr.HasRows Then
                    TotArr(7) = structC.Dr("NAME").ToString() 'custnm
                    TotArr(8) = structC.Dr("BUILDNO").ToString().Trim() & " " & structC.Dr("ADD1").ToString().Trim() 'add1
                    TotArr(9) = structC.Dr("ADD2").ToString() 'add2
                    TotArr(10) = structC.Dr("AREA").ToString()  'add3
                    TotArr(11) = structC.Dr("CITY").ToString() & " " & structC.Dr("PIN").ToString() '"?citycustpin?"


                    ' Builds "GSTIN : x State : name (code)", dropping each part whose field is
                    ' blank.
                    TotArr(24) = IIf(structC.Dr("GSTNO").ToString.Trim <> "", "GSTIN : " & structC.Dr("GSTNO").ToString, "") & " " & IIf(structC.Dr("STATE").ToString.Trim = "", "", "State : " & structC.Dr("STATE").ToString.Trim() & " (" & GetStateCode(structC.Dr("STATE")) & ")")
                Else
                    TotArr(7) = ""
                    TotArr(8) = ""
                    TotArr(9) = ""
                    TotArr(10) = ""
                    TotArr(11) = ""
                    TotArr(24) = ""
                End If

                DisposeCmd(structC.Cmd, structC.Dr, Nothing)
                ' The heading text follows the record's own FLG, not OptionFlag.
                TotArr(12) = SetupArr(IIf(structY.Dr("FLG") = BPAYSLIP_CRECEIVED, SRECEPTEXT, SPAYMTEXT))
                ' Absolute values are used, so a negative stored amount prints as positive.
                TotArr(13) = Transform(System.Math.Abs(structY.Dr("Amount")), "999999999.99") 'recamt
                TotArr(14) = ConvAmtInWord(System.Math.Abs(structY.Dr("Amount"))) 'amtword
                TotArr(15) = structY.Dr("REMARK").ToString.Replace(vbCrLf, "<br>") 'details
                RecAmt = System.Math.Abs(structY.Dr("Amount"))
                TotArr(16) = structY.Dr("RCPTNO1").ToString() 'recno1
                ' Takes out a 5% tax included in the gross amount, rounded to whole units. For
                ' 1050 this gives 1050 - 1000 = 50, leaving 1000 as the base for the next step.
                TotArr(18) = Math.Round(RecAmt - ((RecAmt * 100) / 105), 0) 'amount 5%
                RecAmt = RecAmt - TotArr(18)
                ' For receipts dated before June 2015, 12.36% is taken out, otherwise 14%. For
                ' 1000 that gives Round(1000 - 889.99) = 110, or Round(1000 - 877.19) = 123.
                If structY.Dr("DATE").ToString < "20150601" Then
                    TotArr(17) = Math.Round(RecAmt - (RecAmt * 100) / 112.36, 0) 'amount 12.36%
                Else
                    TotArr(17) = Math.Round(RecAmt - (RecAmt * 100) / 114, 0) 'amount 14%
                End If
                RecAmt = RecAmt - TotArr(17)
                TotArr(19) = IIf(CompArr(CSTNO).ToString.Trim <> "", "TIN No. : " & CompArr(CSTNO), "") 'tin
                TotArr(20) = IIf(CompArr(CSERVTAXNO).ToString.Trim <> "", "Service Tax No : " & CompArr(CSERVTAXNO), "") 'staxno
                TotArr(21) = structY.Dr("EXECNM").ToString ''exec
                TotArr(22) = structY.Dr("DSCQTY").ToString ''qdsc

                TransArr.Add(TotArr)
            Catch ex As Exception
                DisposeCmd(structC.Cmd, structC.Dr, Nothing)
                MsgBox(ex.Message)
            End Try
        End While
        DisposeCmd(structY.Cmd, structY.Dr, Nothing)
    End Sub

    ''' <summary>
    ''' Selects the RdSpec print option and stores the built HTML in filestr. Returns True only when
    ''' some HTML was produced.
    ''' </summary>
    Public Function Receipt_Printing() As Boolean
        PrintOpt.RdSpec.Checked = True
        filestr = SpecReceiptPrint()
        Return filestr <> ""
    End Function

End Class
End Namespace
