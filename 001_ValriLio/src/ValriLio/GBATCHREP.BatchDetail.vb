' Builds the batch-wise goods movement report. SetReportArr reads movement rows from GGOODDET into
' TransArr as 14-column arrays, marking each row as inward or outward and giving it a
' transaction-type label. FillBatchDetail calls it first and then copies TransArr into the
' DgLotDet grid, calling AddClosingRow at each change of batch number and once at the end. It then
' swaps the option panel for the grid panel. BatchDetailRep works separately on one lot's print
' rows: it appends a balancing closing row and a total row, renders them through PrintReportArr,
' and clears the caller's ByRef containers.
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Public Class GBATCHREP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills TransArr with one Object(13) per movement row and adds inward quantities to TotArr(1)
    ''' and outward ones to TotArr(2). The sort puts rows of the same goods and batch number next to
    ''' each other, which FillBatchDetail relies on to spot batch changes.
    ''' </summary>
    Private Sub SetReportArr(ByRef TotArr() As Double)
        Try
            Dim Condi As String = GetCondition()
            Dim xCalBal As Boolean = True
            TransArr = New ArrayList
            structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM GGOODDET " & Condi & " ORDER BY GOODS,BALNO,BATCHID,DATE,REFNO", structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            While structY.Dr.Read
                Dim xRepArr(13) As Object
                xRepArr(0) = structY.Dr("REFNO").ToString.Trim
                xRepArr(1) = SetDateInShowFormat(structY.Dr("DATE").ToString)
                xRepArr(2) = structY.Dr("PARTYNM").ToString.Trim
                xRepArr(3) = structY.Dr("GNAME").ToString.Trim
                xRepArr(4) = structY.Dr("BALNO").ToString.Trim
                ' A row counts as outward when BATCHID is above zero or its flag is one of the
                ' four outward types; any other row is inward and its quantity goes in column 5
                ' instead of column 6.
                If structY.Dr("BATCHID") > 0 Or structY.Dr("Flag") = Transactions.BILL_OUT Or structY.Dr("Flag") = Transactions.CHALL_OUT _
                Or structY.Dr("Flag") = Transactions.PROD_OUT Or structY.Dr("Flag") = Transactions.JOB_OUT Then
                    xRepArr(5) = ""
                    xRepArr(6) = Transform(structY.Dr("QTY"), "9999999999.99").Trim
                    xRepArr(11) = Transform(structY.Dr("QTY"), "9999999999.99").Trim
                    xRepArr(12) = Transform(structY.Dr("BQTY"), "9999999999.99").Trim
                    TotArr(2) += structY.Dr("QTY")
                Else
                    xRepArr(5) = Transform(structY.Dr("QTY"), "9999999999.99").Trim
                    xRepArr(6) = ""
                    ' For an inward row, column 11 holds the summed QTY of every row whose BATCHID
                    ' equals this row's SRNO. Outward rows just repeat their own QTY there.
                    xRepArr(11) = Transform(GetValue(structY.Con, "SELECT SUM(QTY) FROM GGOODDET WHERE BATCHID=" & structY.Dr("SRNO"), False), "9999999999.99").Trim
                    xRepArr(12) = Transform(structY.Dr("BQTY"), "9999999999.99").Trim
                    TotArr(1) += structY.Dr("QTY")
                End If
                xRepArr(7) = structY.Dr("RATEWOTAX").ToString.Trim
                xRepArr(8) = structY.Dr("GTOT1").ToString.Trim
                xRepArr(9) = structY.Dr("DESNO").ToString.Trim
                xRepArr(10) = structY.Dr("GTAXABLE").ToString.Trim
                ' Short type label. Any flag not listed gives an empty label, and the blocks below
                ' may overwrite it.
                xRepArr(13) = IIf(structY.Dr("Flag") = Transactions.OPEN_IN, "o/p ", IIf(structY.Dr("Flag") = Transactions.BILL_IN, "Purc", _
                IIf(structY.Dr("Flag") = Transactions.BILL_OUT, "Sale", IIf(structY.Dr("Flag") = Transactions.PROD_IN, "Prod", _
                IIf(structY.Dr("Flag") = Transactions.PROD_OUT, "Cons", IIf(structY.Dr("Flag") = Transactions.CHALL_OUT, "DelC", _
                IIf(structY.Dr("Flag") = Transactions.JOB_IN, "JIn", IIf(structY.Dr("Flag") = Transactions.JOB_OUT, "JOut", ""))))))))
                ' A purchase whose GPURCH trade type is job expense is relabelled JeIn. Lookup
                ' errors are swallowed, so the row keeps its earlier label.
                Try
                    If structY.Dr("Flag") = Transactions.BILL_IN Then
                        If GetValue(structY.Con, "SELECT TRADETYPE FROM GPURCH WHERE SRNO = " & structY.Dr("SLINK"), False) = Transactions.T_JOBEXPENSE Then
                            xRepArr(13) = "JeIn"
                        End If
                    End If
                Catch
                End Try
                Try
                    ' For sale and purchase bills, the BALANCE type of the trading account decides
                    ' the label. Job-expense accounts give JExp for sales or JInv for purchases
                    ' and replace the rate with JGRate. Because this runs after the JeIn check, it
                    ' wins when both apply.
                    If structY.Dr("Flag") = Transactions.BILL_IN Or structY.Dr("Flag") = Transactions.BILL_OUT Then
                        Dim xTRACC As Integer = GetValue(structY.Con, "SELECT TRADACC FROM " & IIf(structY.Dr("Flag") = Transactions.BILL_OUT, "GSALE", "GPURCH") & " WHERE SRNO = " & structY.Dr("SLINK"), True)
                        Dim xTYpe As String = GetValue(structY.Con, "SELECT TYPE FROM BALANCE WHERE SRNO = " & xTRACC, True)
                        If xTYpe = Transactions.T_JOBEXPENSE Then
                            xRepArr(13) = "J" & IIf(structY.Dr("Flag") = Transactions.BILL_OUT, "Exp", "Inv")
                            xRepArr(7) = structY.Dr("JGRate")
                        End If
                    End If
                Catch
                End Try
                Try
                    ' When date-column printing is on and lot-wise mode is off, columns 8 and 10
                    ' are reused. Column 8 gets the row date only for production rows, and column
                    ' 10 gets the formatted GDATE1.
                    If Not ChkLotwise.Checked And ChkPrnDtCol.Checked Then
                        If structY.Dr("Flag") = Transactions.PROD_IN Or structY.Dr("Flag") = Transactions.PROD_OUT Then
                            xRepArr(8) = xRepArr(1)
                        Else
                            xRepArr(8) = ""
                        End If
                        xRepArr(10) = SetDateInShowFormat(structY.Dr("GDATE1").ToString.Trim)
                    End If
                Catch
                End Try
                TransArr.Add(xRepArr)
            End While
            ' The reader and command are disposed on both the success and the error path, so the
            ' shared structY connection is free for the next command.
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        Catch
            MsgBox(Err.Description)
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True and shows the grid panel even when an error was reported.
    ''' </summary>
    Public Function FillBatchDetail() As Boolean
        Try
            Dim LastRowIndex As Integer = 0
            Dim LastBatch As String = ""
            Dim TotArr(2) As Double
            SetReportArr(TotArr)
            DgLotDet.Rows.Clear()
            ' Resets the totals so the grid loop below builds them again from the stored quantity
            ' strings.
            TotArr = New Double(2) {}
            For xRow As Integer = 0 To TransArr.Count - 1
                If ChkLotwise.Checked Then
                    If Not RdLIN.Checked And Not RdLOut.Checked Then
                        ' Closing rows per batch are added only in lot-wise mode with neither the
                        ' In nor the Out option checked. On the first row LastBatch is empty, so
                        ' AddClosingRow is called with an empty batch unless that row's batch
                        ' number is also empty.
                        If LastBatch <> TransArr(xRow)(4) Then
                            AddClosingRow(LastBatch, TotArr)
                            LastBatch = TransArr(xRow)(4)
                        End If
                    End If
                End If
                DgLotDet.Rows.Add(1)
                LastRowIndex = DgLotDet.RowCount - 1
                DgLotDet.Item(dgLINVNO.Name, LastRowIndex).Value = TransArr(xRow)(0)
                DgLotDet.Item(DgLINVDATE.Name, LastRowIndex).Value = TransArr(xRow)(1)
                DgLotDet.Item(DgLParty.Name, LastRowIndex).Value = TransArr(xRow)(2)
                DgLotDet.Item(DgLGdName.Name, LastRowIndex).Value = TransArr(xRow)(3)
                DgLotDet.Item(DgBatchno.Name, LastRowIndex).Value = TransArr(xRow)(4)
                ' Outward quantity takes precedence. A row whose quantity columns are both empty
                ' or zero shows no quantity and adds nothing to the totals.
                If Val(TransArr(xRow)(6)) > 0 Then
                    DgLotDet.Item(DgLOUTQty.Name, LastRowIndex).Value = TransArr(xRow)(6)
                    TotArr(2) += TransArr(xRow)(6)
                ElseIf Val(TransArr(xRow)(5)) > 0 Then
                    DgLotDet.Item(DgLINQty.Name, LastRowIndex).Value = TransArr(xRow)(5)
                    TotArr(1) += TransArr(xRow)(5)
                End If
                DgLotDet.Item(DgDesNo.Name, LastRowIndex).Value = TransArr(xRow)(9)
                DgLotDet.Item(DgLClr.Name, LastRowIndex).Value = TransArr(xRow)(11)
                DgLotDet.Item(DgLBal.Name, LastRowIndex).Value = TransArr(xRow)(12)
                DgLotDet.Item(DgLFlag.Name, LastRowIndex).Value = TransArr(xRow)(13)
            Next
            ' Closes the last batch, and runs whatever the lot-wise setting is.
            AddClosingRow(LastBatch, TotArr)
        Catch
            MsgBox(Err.Description)
        End Try
        PnlOption.Visible = False
        PnlGrid.Visible = True
        PnlGrid.BringToFront()
        DgLotDet.Focus()
        Return True
    End Function
    ''' <summary>
    ''' Renders one lot and returns empty text when LotArr is empty or an error occurs. In every
    ''' case the ByRef LotArr, DataArr and TotArr are replaced with new empty ones, so the caller
    ''' starts the next lot without clearing them.
    ''' </summary>
    Private Function BatchDetailRep(ByRef LotArr As ArrayList, ByRef DataArr As ArrayList, ByRef TotArr() As Double, ByVal xFileStr As String, ByVal xDescr As String, ByVal xFieldArr() As Object) As String
        Dim PrintStr As String = ""
        Try
            If LotArr.Count > 0 Then
                xFileStr = xFileStr.Replace("?des?", "<B>" & xDescr & "</B>")
                ' Blank template row sized like the first lot row and filled with empty strings,
                ' with column 2 used as its label.
                Dim xTmpArr(LotArr(0).Length - 1) As Object
                afill(xTmpArr, "", 0)
                xTmpArr(2) = "Closing Balance"
                Dim mDataArr() As Object
                ' The closing balance goes on the smaller side so the two totals match. With
                ' inward 100 and outward 130, 30 goes into column 5 and both totals become 130.
                ' Equal totals add no closing row.
                If TotArr(1) < TotArr(2) Then
                    xTmpArr(5) = Transform(TotArr(2) - TotArr(1), "9999999999.99")
                    LotArr.Add(xTmpArr)
                    TotArr(1) += (TotArr(2) - TotArr(1))
                ElseIf TotArr(1) > TotArr(2) Then
                    xTmpArr(6) = Transform(TotArr(1) - TotArr(2), "9999999999.99")
                    LotArr.Add(xTmpArr)
                    TotArr(2) += (TotArr(1) - TotArr(2))
                End If
                ' A new array is needed because the closing row already added to LotArr still
                ' refers to the old one.
                ReDim xTmpArr(xTmpArr.Length - 1)
                afill(xTmpArr, "", 0)
                xTmpArr(2) = "<b>Total</b>"
                xTmpArr(5) = "<b>" + Transform(TotArr(1), "9999999999.99") + "</b>"
                xTmpArr(6) = "<b>" + Transform(TotArr(2), "9999999999.99") + "</b>"
                LotArr.Add(xTmpArr)

                ' The lot rows become the first field of the PSREC1 record that PrintReportArr
                ' merges into the template text.
                xFieldArr(0) = LotArr
                mDataArr = xFieldArr
                DataArr.Add(New Object() {"PSREC1", mDataArr})
                PrintStr = PrintReportArr(DataArr, xFileStr)
            End If
            If PrintStr <> "" Then
                ' LOTDET markers are removed from the rendered output.
                PrintStr = PrintStr.Replace("<LOTDET>", "")
                PrintStr = PrintStr.Replace("</LOTDET>", "")
            End If
        Catch
            MsgBox(Err.Description)
        End Try
        DataArr = New ArrayList
        LotArr = New ArrayList
        TotArr = New Double(2) {}
        Return PrintStr
    End Function

End Class
End Namespace
