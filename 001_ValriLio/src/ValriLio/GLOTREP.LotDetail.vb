' Builds the lot detail report for GLOTREP. SetReportArr reads GQTYDET rows matching GetCondition,
' filters them by the balance option and the transaction-type checkboxes, and stores each kept row
' as a 14-element array in TransArr. FillLotDetail copies TransArr into the DgLotDet grid, summing
' inward and outward quantities and calling AddClosingRow at each change of description when
' grouping by lot. It then swaps the option panel for the grid. LotDetailRep turns one lot's rows
' into report text with closing-balance and total rows, then resets the arrays it was given for
' the next lot.
Imports mySWTOOL
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Public Class GLOTREP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TotArr(1) collects inward quantities (rows with PLINK of zero) and TotArr(2) outward ones
    ''' (PLINK above zero), so the caller's array needs at least three slots.
    ''' </summary>
    Private Sub SetReportArr(ByRef TotArr() As Double)
        Try
            Dim whstr As String
            whstr = GetCondition()

            Dim BalFlag As Boolean = True
            TransArr = New ArrayList
            ' Ordering by goods and then description keeps each lot's rows together, which the
            ' description-change grouping in FillLotDetail depends on.
            structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM GQTYDET " & whstr & " ORDER BY GOODS,QDESC,PLINK,INVDATE,INVNO", structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            Do While structY.Dr.Read

                BalFlag = True
                ' With the balance option, an outward row is kept only if the row it links to
                ' still has a positive QBAL; inward rows pass this check unchanged.
                If RdLBalance.Checked Then
                    If structY.Dr("PLINK") > 0 Then
                        BalFlag = IIf(GetValue(structY.Con, "SELECT QBAL FROM GQTYDET WHERE SRNO = " & structY.Dr("PLINK"), True) > 0, True, False)
                    End If
                End If

                Dim TrnsType As Integer = 0
                ' A row rejected by the balance check keeps TrnsType 0 and skips the type filter.
                If BalFlag Then
                    ' Outward rows take their type from the goods entry in sgsrno, inward rows
                    ' from gsrno.
                    If structY.Dr("PLINK") > 0 Then
                        TrnsType = GetValue(structY.Con, "SELECT FLAG FROM GGOODDET WHERE SRNO = " & structY.Dr("sgsrno"), False)
                    Else
                        TrnsType = GetValue(structY.Con, "SELECT FLAG FROM GGOODDET WHERE SRNO = " & structY.Dr("gsrno"), False)
                    End If

                    ' Only types whose checkbox is ticked pass, and a FLAG matching none of the
                    ' five transactions is dropped.
                    If (ChkOp.Checked And TrnsType = Transactions.OPEN_IN) Or (ChkPurc.Checked And TrnsType = Transactions.BILL_IN) Or
                       (ChkSale.Checked And TrnsType = Transactions.BILL_OUT) Or (ChkProd.Checked And TrnsType = Transactions.PROD_IN) Or
                       (ChkCons.Checked And TrnsType = Transactions.PROD_OUT) Then
                        BalFlag = True
                    Else
                        BalFlag = False
                    End If
                End If


                If BalFlag Then
                    ' Indexes 0-4 hold invoice, date, party, goods and description. Index 5 holds
                    ' the inward and 6 the outward quantity, with the other left empty. Indexes
                    ' 7-10 hold the T and N fields, 11 the cleared and 12 the balance quantity,
                    ' and 13 the type label.
                    Dim xarr(13) As Object
                    xarr(0) = structY.Dr("INVNO").ToString.Trim
                    xarr(1) = SetDateInShowFormat(structY.Dr("INVDATE").ToString)
                    xarr(2) = structY.Dr("PARTYNM").ToString.Trim
                    xarr(3) = structY.Dr("GOODSNM").ToString.Trim
                    xarr(4) = structY.Dr("QDESC").ToString.Trim
                    If structY.Dr("PLINK") > 0 Then
                        xarr(5) = ""
                        xarr(6) = plbs.Transform(structY.Dr("QVAL"), "9999999999.99").Trim
                        TotArr(2) += structY.Dr("QVAL")
                    Else
                        xarr(5) = plbs.Transform(structY.Dr("QVAL"), "9999999999.99").Trim
                        xarr(6) = ""
                        TotArr(1) += structY.Dr("QVAL")
                    End If
                    xarr(7) = structY.Dr("T1").ToString.Trim
                    xarr(8) = structY.Dr("T2").ToString.Trim
                    xarr(9) = structY.Dr("T3").ToString.Trim
                    xarr(10) = structY.Dr("N1").ToString.Trim
                    xarr(11) = plbs.Transform(structY.Dr("QCLR"), "9999999999.99").Trim
                    xarr(12) = plbs.Transform(structY.Dr("QBAL"), "9999999999.99").Trim
                    xarr(13) = IIf(TrnsType = Transactions.OPEN_IN, "O/p", IIf(TrnsType = Transactions.BILL_IN,
                    "Purc", IIf(TrnsType = Transactions.BILL_OUT, "Sale", IIf(TrnsType = Transactions.PROD_IN,
                        "Prod", IIf(TrnsType = Transactions.PROD_OUT, "Cons", "")))))

                    TransArr.Add(xarr)
                End If
            Loop
            ' Command and reader are released on both the normal and the error path.
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)

        Catch ex As Exception
            MsgBox(Err.Description)
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try
    End Sub

    Public Function FillLotDetail() As Boolean
        Try
            Dim i As Integer = 0
            Dim CurParty As String = ""
            Dim TotArr(2) As Double
            SetReportArr(TotArr)
            ' ReDim without Preserve zeroes the totals, so the sums from SetReportArr are dropped
            ' and the loop recounts them from the displayed rows.
            ReDim TotArr(2)
            DgLotDet.Rows.Clear()
            For j As Integer = 0 To TransArr.Count - 1
                If ChkLotwise.Checked Then
                    ' Grouping applies only when lot-wise is ticked and neither RdLIN nor RdLOut
                    ' is selected.
                    If Not RdLIN.Checked And Not RdLOut.Checked Then
                        ' CurParty holds the description column (index 4), and because it starts
                        ' empty, the first row also triggers AddClosingRow with an empty
                        ' description.
                        If CurParty <> TransArr(j)(4) Then
                            AddClosingRow(CurParty, TotArr)
                            CurParty = TransArr(j)(4)
                        End If
                    End If
                End If
                DgLotDet.Rows.Add(1)
                i = DgLotDet.RowCount - 1
                DgLotDet.Item(dgLINVNO.Name, i).Value = TransArr(j)(0)
                DgLotDet.Item(DgLINVDATE.Name, i).Value = TransArr(j)(1)
                DgLotDet.Item(DgLParty.Name, i).Value = TransArr(j)(2)
                DgLotDet.Item(DgLGdName.Name, i).Value = TransArr(j)(3)
                DgLotDet.Item(DgLDesc.Name, i).Value = TransArr(j)(4)
                ' Val parses the formatted text, and outward quantity wins when above zero. For
                ' example, "25.00" in index 6 fills DgLOUTQty and adds 25 to TotArr(2), while a
                ' zero quantity fills no column and no total.
                If Val(TransArr(j)(6)) > 0 Then
                    DgLotDet.Item(DgLOUTQty.Name, i).Value = TransArr(j)(6)
                    TotArr(2) += TransArr(j)(6)
                ElseIf Val(TransArr(j)(5)) > 0 Then
                    DgLotDet.Item(DgLINQty.Name, i).Value = TransArr(j)(5)
                    TotArr(1) += TransArr(j)(5)
                End If

                DgLotDet.Item(DgLT1.Name, i).Value = TransArr(j)(7)
                DgLotDet.Item(DgLT2.Name, i).Value = TransArr(j)(8)
                DgLotDet.Item(DgLT3.Name, i).Value = TransArr(j)(9)
                DgLotDet.Item(DgLN1.Name, i).Value = TransArr(j)(10)
                DgLotDet.Item(DgLClr.Name, i).Value = TransArr(j)(11)
                DgLotDet.Item(DgLBal.Name, i).Value = TransArr(j)(12)
            Next
            ' Closes the last group, or the whole list when grouping is off.
            AddClosingRow(CurParty, TotArr)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        ' The panel switch runs even after an error, and the function always returns True.
        PnlOption.Visible = False
        PnlGrid.Visible = True
        PnlGrid.BringToFront()
        DgLotDet.Focus()
        Return True
    End Function

    Private Function LotDetailRep(ByRef LotArr As ArrayList, ByRef DataArr As ArrayList,
                                  ByRef TotArr() As Double, ByVal xFileStr As String, ByVal xDescr As String, ByVal xFieldArr() As Object) As String
        LotDetailRep = ""
        Try
            ' An empty lot produces an empty string, though the arrays are still reset below.
            If LotArr.Count > 0 Then
                xFileStr = xFileStr.Replace("?des?", "<B>" & xDescr & "</B>")
                ' Total rows are sized like the first data row so every row has the same column
                ' count.
                Dim TotRow(0 To LotArr(0).Length - 1) As Object
                PrintModule.afill(TotRow, "", 0)
                TotRow(2) = "Closing Balance"
                ' The difference goes to the smaller side so both totals end equal. With in 100
                ' and out 60, 40 goes in column 6 and TotArr(2) becomes 100. Equal totals add no
                ' closing row.
                If TotArr(1) < TotArr(2) Then
                    TotRow(5) = plbs.Transform(TotArr(2) - TotArr(1), "9999999999.99")
                    LotArr.Add(TotRow)
                    TotArr(1) += TotArr(2) - TotArr(1)
                ElseIf TotArr(1) > TotArr(2) Then
                    TotRow(6) = plbs.Transform(TotArr(1) - TotArr(2), "9999999999.99")
                    LotArr.Add(TotRow)
                    TotArr(2) += TotArr(1) - TotArr(2)
                End If

                ' A new array is needed because the previous TotRow is already stored in LotArr,
                ' and refilling it would overwrite the closing row.
                ReDim TotRow(0 To TotRow.Length - 1)
                PrintModule.afill(TotRow, "", 0)
                TotRow(2) = "<b>Total</b>"
                TotRow(5) = "<b>" & plbs.Transform(TotArr(1), "9999999999.99") & "</b>"
                TotRow(6) = "<b>" & plbs.Transform(TotArr(2), "9999999999.99") & "</b>"
                LotArr.Add(TotRow)
                ' The lot rows go into the first field slot and are registered as the PSREC1
                ' section for PrintReportArr.
                xFieldArr(0) = LotArr
                DataArr.Add(New Object() {"PSREC1", xFieldArr})
                LotDetailRep = plbs.PrintReportArr(DataArr, xFileStr)

            End If
            ' The LOTDET markers are stripped from the finished text.
            If LotDetailRep <> "" Then
                LotDetailRep = LotDetailRep.Replace("<LOTDET>", "")
                LotDetailRep = LotDetailRep.Replace("</LOTDET>", "")
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        ' These parameters are ByRef, so the resets clear the caller's rows, data list and totals
        ' for the next lot.
        DataArr = New ArrayList
        LotArr = New ArrayList
        ReDim TotArr(2)
    End Function
End Class
End Namespace
