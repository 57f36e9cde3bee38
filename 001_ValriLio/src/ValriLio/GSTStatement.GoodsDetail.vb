' Fills a caller-supplied ArrayList with goods lines read from GGOODDET for one flag, and
' optionally for one link number. In rate mode, lines are merged into one summary array per GST
' rate that accumulates value and tax amounts. For bill and return flags, allowance amounts from
' the bill reader xPSDr are then added to those rate entries. Otherwise one display row is
' appended per goods line, and its shape depends on whether the flag is OPEN_IN. When xPSDr is
' given, it is read at its current row.
Imports myGTOOL.Tool
Imports mySWTOOL.melraRel
Imports ValriLio.Transactions
Namespace ValriLio
Partial Module GSTStatement

    Private Sub GetGoodsDetailArr(ByVal xSrno As Integer, ByRef xArr As ArrayList, ByVal xFlag As Integer, Optional ByVal RateFlag As Boolean = False, Optional ByVal xPSDr As OleDb.OleDbDataReader = Nothing)
        Try
            Dim xPrevDate As String = "", xPrevBill As String = "", xPrevBillType As String = "", xPrevGstName As String = ""
            ' An xSrno of zero or less drops the SLINK filter, so every row with that flag is
            ' read.
            Dim xCmd As New OleDb.OleDbCommand("SELECT * FROM GGOODDET " & _
                                                "WHERE FLAG = " & xFlag & _
                                                IIf(xSrno > 0, " AND SLINK = " & xSrno, "") & _
                                                " ORDER BY GOODS,GNAME", structY.Con)
            Dim xDr As OleDb.OleDbDataReader = xCmd.ExecuteReader
            Try
            Do While xDr.Read
                If RateFlag Then
                    Dim xFound As Boolean = False
                    Dim I As Integer = 0
                    ' This is a linear search on the rate. xArr is passed ByRef and may already
                    ' hold entries from earlier calls, and those entries can match too.
                    For I = 0 To xArr.Count - 1
                        If xArr(I)(1) = xDr("GSTRATE") Then
                            xFound = True
                            Exit For
                        End If
                    Next I
                    If xFound = False Then
                        ' Slots 2 to 6 start as Nothing, which late-bound += treats as zero. Slot
                        ' 0 is never set here.
                        Dim xRArr(6) As Object ' 0 LOCKSRNO (-1 FOR TOTAL), 1 RATE, 2 GTOT1, 3 SGST, 4 CGST, 5 IGST, 6 CESS
                        xRArr(1) = xDr("GSTRATE")
                        xArr.Add(xRArr)
                        I = xArr.Count - 1
                    End If
                    ' OPEN_IN sums GTOT1, and other flags sum GTAXABLE. For example, two rows at
                    ' rate 18 with taxable 100 and 50 leave slot 2 at 150.
                    If xFlag = OPEN_IN Then
                        xArr(I)(2) += xDr("GTOT1")
                    Else
                        xArr(I)(2) += xDr("GTAXABLE")
                    End If
                    xArr(I)(3) += xDr("SGST")
                    xArr(I)(4) += xDr("CGST")
                    xArr(I)(5) += xDr("IGST")
                    xArr(I)(6) += xDr("CESS")
                Else
                    If xFlag = OPEN_IN Then
                        ' Opening rows carry only date, name, quantity, rate and total.
                        Dim xGrr(4) As Object
                        xGrr(0) = SetDateInShowFormat(xDr("DATE"))
                        xGrr(1) = xDr("GNAME")
                        xGrr(2) = xDr("QTY")
                        xGrr(3) = xDr("RATE")
                        xGrr(4) = xDr("GTOT1")
                        xArr.Add(xGrr)
                    Else
                        Dim xGrr(16) As Object
                        afill(xGrr, "", 0)
                        If Not IsNothing(xPSDr) Then
                            ' A BTYPE of 2 marks the row "S", and any other BTYPE marks it "I".
                            xGrr(0) = IIf(xPSDr("BTYPE") = 2, "S", "I")
                            xGrr(2) = xPSDr("BILL")
                        End If
                        xGrr(1) = SetDateInShowFormat(xDr("DATE"))
                        xGrr(3) = xDr("GNAME")
                        ' Repeated header fields are blanked so that only the first line of a
                        ' group shows them. For example, two lines with the same type, date, bill
                        ' and name leave the second showing amounts only. The previous values
                        ' change only when a new group starts.
                        If xGrr(0) = xPrevBillType And xGrr(1) = xPrevDate And _
                            xGrr(2) = xPrevBill And xGrr(3) = xPrevGstName Then
                            xGrr(0) = "" : xGrr(1) = "" : xGrr(2) = ""
                            xGrr(3) = ""
                        Else
                            xPrevBillType = xGrr(0) : xPrevDate = xGrr(1)
                            xPrevBill = xGrr(2) : xPrevGstName = xGrr(3)
                        End If
                        xGrr(4) = xDr("QTY")
                        xGrr(5) = xDr("RATE")
                        xGrr(6) = xDr("GTOT1")
                        xGrr(7) = xDr("DISCAMT")
                        xGrr(8) = xDr("GTAXABLE")
                        xGrr(9) = xDr("GSTRATE")
                        ' These columns are addressed by named constants, except IGST at 15, so
                        ' their slots follow those constants' values.
                        xGrr(NOBORDERLEFTBOTTOMRIGHT) = xDr("SGSTRT")
                        xGrr(NOBORDERLEFTRIGHT) = xDr("SGST")
                        xGrr(NOBORDERSALL) = xDr("CGSTRT")
                        xGrr(BORDERLEFTRIGHT) = xDr("CGST")
                        xGrr(BORDERLEFTBOTTOMRIGHT) = xDr("IGSTRT")
                        xGrr(15) = xDr("IGST")
                        xGrr(BORDERTOPBOTTOMRIGHT) = xDr("AMTWITHTAX")
                        xArr.Add(xGrr)
                    End If
                End If
            Loop
            Finally
            ' Runs in Finally, so the command and reader are released even if reading throws,
            ' before the allowance step below.
            DisposeCmd(xCmd, xDr)
            End Try
            ' The empty Catch swallows any error in the allowance step, such as a missing xPSDr,
            ' and keeps the rows already built.
            Try
                If RateFlag Then
                    If xFlag = BILL_IN Or xFlag = BILL_OUT Or _
                        xFlag = RET_PURC Or xFlag = RET_SALE Then
                        Dim xFound As Boolean = False
                        Dim I As Integer = 0
                        ' There are five allowance slots. A slot is skipped when its GST rate is
                        ' 0, when AL is not positive, or when its amount is zero.
                        For J As Integer = 1 To 5
                            If xPSDr("ALGRT" & J) = 0 Then
                                Continue For
                            End If
                            If xPSDr("AL" & J) > 0 And xPSDr("AlAmt" & J) <> 0 Then
                                xFound = False
                                For I = 0 To xArr.Count - 1
                                    ' Val turns the stored rate into a number so it can be
                                    ' compared with the allowance rate.
                                    If Val(xArr(I)(1)) = xPSDr("ALGRT" & J) Then
                                        xFound = True
                                        Exit For
                                    End If
                                Next I
                                Dim xRArr(6) As Object ' 0 LOCKSRNO (-1 FOR TOTAL), 1 RATE, 2 GTOT1, 3 SGST, 4 CGST, 5 IGST, 6 CESS
                                If xFound = False Then
                                    xRArr(1) = xPSDr("ALGRT" & J)
                                    ' CESS starts at zero and is never increased by allowances.
                                    xRArr(2) = 0 : xRArr(3) = 0 : xRArr(4) = 0
                                    xRArr(5) = 0 : xRArr(6) = 0
                                    xArr.Add(xRArr)
                                    I = xArr.Count - 1
                                End If
                                xArr(I)(2) += xPSDr("AlAmt" & J)
                                xArr(I)(3) += xPSDr("AlSGST" & J)
                                xArr(I)(4) += xPSDr("AlCGST" & J)
                                xArr(I)(5) += xPSDr("AlIGST" & J)
                            End If
                        Next J
                    End If
                End If
            Catch
            End Try
        Catch ex As Exception
            ' The error is shown to the user and nothing is returned, so xArr keeps whatever was
            ' added before the failure.
            MsgBox(Err.Description)
        End Try
    End Sub

End Module
End Namespace
