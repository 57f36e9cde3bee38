' Builds GST summary figures for the export form from OleDb readers. FillHSNArr takes one header
' row, reads its linked lines from GGOODDET through structY.Con and looks each item up in GGOODS
' through structC.Con. It merges each line into DataArr by code, unit and rate, then folds the
' header's additional-charge slots in the same way. GetGSTR9Arr adds one header row's amounts into
' a running total array. Both methods advance PrgBar once per row they process.
Imports ValriLio.Tool
Imports Microsoft.Office.Interop.Excel
Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class GGEXPORT
    Inherits Form

#Region "Arral Fill"

    Private Sub FillHSNArr(ByRef Dr As OleDbDataReader, ByRef DataArr As ArrayList, ByVal xFlag As Integer, Optional ByVal xType As Integer = -1)
        '************************************************************************
        'PURPOSE         :   FILL DATA IN DATE ARR FOR HSN WISE
        'INPUT PARAMETER :   DR, DATA ARR, TRANSACTION FLAG
        '                    TYPE BY DEFAULT -1
        'OUTPUT          :   NULL
        'EDIT DATE       :   10-Jan-2010
        '************************************************************************
        Dim CntrI As Integer = 0
        ' True for sales returns with type G_IN and purchase returns with type G_OUT. These rows
        ' subtract from totals already in DataArr and never start a new goods row.
        Dim SearchFlag As Boolean = (xFlag = Transactions.RET_SALE And xType = Transactions.G_IN) Or (xFlag = Transactions.RET_PURC And xType = Transactions.G_OUT)
        Try
            Dim ArrRowIndex As Integer = 0

            'first fill goods
            Dim Cmd As New OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & xFlag & "" & IIf(xType > -1, " AND TYPE=" & xType, "") & " AND SLINK = ? ORDER BY DATE", structY.Con)
            ' FLAG and TYPE are concatenated into the SQL text, and only SLINK is bound, taken
            ' from the header's srno. When xType is -1, no TYPE filter is applied.
            Cmd.Parameters.AddWithValue("@SLINK", Dr("srno"))
            Dim Dr1 As OleDbDataReader = Cmd.ExecuteReader
            While Dr1.Read
                Dim Dr2 As OleDbDataReader = Nothing
                Try
                    ' Slots 0 to 9, with slot 0 unused: 1 code, 2 unit, 3 quantity, 4 taxable
                    ' value, 5 rate, 6 CGST, 7 SGST, 8 IGST, 9 cess.
                    Dim arrdata(9) As Object
                    Dim Cmd1 As New OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = ?", structC.Con)
                    Cmd1.Parameters.AddWithValue("@SRNO", Dr1("goods"))
                    Dr2 = Cmd1.ExecuteReader
                    Dr2.Read()
                    ' If no GGOODS row is found, code and unit stay Nothing, but the amounts are
                    ' still merged under that empty key.
                    If (Dr2.HasRows) Then
                        'first fill goods code
                        'next fill gst
                        arrdata(1) = Dr2("GCODE").ToString.Trim
                        ' Reading GUQCSTR is wrapped on its own, so a failure there leaves the
                        ' unit empty and the GetGUnit fallback below fills it from UTYPESTR.
                        Try
                            arrdata(2) = Dr2("GUQCSTR").ToString.Trim
                        Catch
                        End Try
                        If arrdata(2) = "" Then
                            arrdata(2) = GetGUnit(Dr2("UTYPESTR").ToString.Trim)
                        End If


                    End If
                    Cmd1.Dispose()
                    Dr2.Close()
                    arrdata(3) = GetTotalQty(Dr1)
                    arrdata(4) = Dr1("GROSSWOTAX")
                    arrdata(5) = Dr1("GSTRATE")
                    arrdata(6) = Dr1("CGST")
                    arrdata(7) = Dr1("SGST")
                    arrdata(8) = Dr1("IGST")
                    arrdata(9) = Dr1("CESS")
                    ArrRowIndex = -1
                    Dim i As Integer = 0
                    Dim ArrRow As Integer = DataArr.Count - 1
                    For i = 0 To ArrRow
                        ' The first row with the same code, unit and rate wins. For example, two
                        ' lines of the same code at unit NOS and rate 18, with quantities 5 and 3,
                        ' end up as one row with quantity 8.
                        If DataArr(i)(1) = arrdata(1) And DataArr(i)(2) = arrdata(2) And DataArr(i)(5) = arrdata(5) Then
                            ArrRowIndex = i
                            Exit For
                        End If
                    Next
                    If ArrRowIndex > -1 Then
                        If SearchFlag Then
                            DataArr(ArrRowIndex)(3) -= arrdata(3)
                            DataArr(ArrRowIndex)(4) -= arrdata(4)
                            DataArr(ArrRowIndex)(6) -= arrdata(6)
                            DataArr(ArrRowIndex)(7) -= arrdata(7)
                            DataArr(ArrRowIndex)(8) -= arrdata(8)
                            DataArr(ArrRowIndex)(9) -= arrdata(9)
                        Else
                            DataArr(ArrRowIndex)(3) += arrdata(3)
                            DataArr(ArrRowIndex)(4) += arrdata(4)
                            DataArr(ArrRowIndex)(6) += arrdata(6)
                            DataArr(ArrRowIndex)(7) += arrdata(7)
                            DataArr(ArrRowIndex)(8) += arrdata(8)
                            DataArr(ArrRowIndex)(9) += arrdata(9)
                        End If
                    Else
                        ' A return line with no matching row is dropped.
                        If SearchFlag = False Then
                            DataArr.Add(arrdata)
                        End If


                    End If


                Catch ex As Exception
                    ' A failing line is skipped after its reader is closed, and progress still
                    ' advances for it.
                    If Dr2 IsNot Nothing AndAlso Not Dr2.IsClosed Then Dr2.Close()
                    MsgBox(Err.Description)
                End Try
                PrgBar.ShowProgress()
            End While
            Dr1.Close()
            Cmd.Dispose()
        Catch
            MsgBox(Err.Description)
        End Try
        'now fill freight
        Try
            If xFlag = Transactions.BILL_OUT Or xFlag = Transactions.BILL_IN Then
                Dim CntrJ As Integer
                ' Each header carries five fixed charge slots, from Al1 through Al5.
                For CntrJ = 1 To 5
                    Try
                    ' A slot counts only when its amount is nonzero and its rate is positive. An
                    ' error in one slot is swallowed, and the loop moves on to the next slot.
                    If (Dr("AlAmt" & CntrJ) <> 0 And Dr("ALGRT" & CntrJ) > 0) Then
                        Dim xACode As String = GetValue(structC.Con, "SELECT ACODE FROM GADDLS WHERE SRNO = " & Dr("Al" & CntrJ), True)

                        Dim ArrRow1 As Integer = DataArr.Count - 1
                        CntrI = 0
                        ' When nothing matches, the loop exits with CntrI equal to DataArr.Count,
                        ' which the check below treats as the signal to append a row.
                        For CntrI = 0 To ArrRow1
                            If xACode = DataArr(CntrI)(1) And "UNT-UNITS" = DataArr(CntrI)(2) And DataArr(CntrI)(5) = Dr("ALGRT" & CntrJ) Then
                                Exit For
                            End If
                        Next
                        Dim arrdata1(9) As Object
                        ' The new row starts at zero and CntrI then points at it. Unlike goods, a
                        ' return charge creates a row here and leaves it negative.
                        If CntrI = DataArr.Count Then
                            arrdata1(1) = xACode
                            arrdata1(2) = "UNT-UNITS" 'hard code
                            arrdata1(3) = 0
                            arrdata1(4) = 0
                            arrdata1(5) = Dr("ALGRT" & CntrJ)
                            arrdata1(6) = 0
                            arrdata1(7) = 0
                            arrdata1(8) = 0
                            arrdata1(9) = 0
                            DataArr.Add(arrdata1)
                            CntrI = DataArr.Count - 1
                        End If

                        ' Charges change only the taxable value and the three tax slots. Quantity
                        ' and cess are left unchanged.
                        If SearchFlag Then
                            DataArr(CntrI)(4) -= Dr("AlAmt" & CntrJ)
                            DataArr(CntrI)(6) -= Dr("AlCGST" & CntrJ)
                            DataArr(CntrI)(7) -= Dr("AlSGST" & CntrJ)
                            DataArr(CntrI)(8) -= Dr("AlIGST" & CntrJ)
                        Else
                            DataArr(CntrI)(4) += Dr("AlAmt" & CntrJ)
                            DataArr(CntrI)(6) += Dr("AlCGST" & CntrJ)
                            DataArr(CntrI)(7) += Dr("AlSGST" & CntrJ)
                            DataArr(CntrI)(8) += Dr("AlIGST" & CntrJ)
                        End If

                    End If
                    Catch
                    End Try
                Next CntrJ

            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Summary slots are 1 taxable value, 2 CGST, 3 SGST, 4 IGST, 5 cess and 6 total AMOUNT; slot 0
    ''' is never written. The caller must pass an array of at least seven elements.
    ''' </summary>
    Private Sub GetGSTR9Arr(ByRef xSummaryArr() As Double, ByRef dr As OleDbDataReader)

        Try


            ' A row whose date CheckEntry rejects adds nothing, but it still advances progress.
            If CheckEntry(dr("date")) Then
                xSummaryArr(1) += dr("AMTAFTDISC")
                xSummaryArr(2) += dr("CGST")
                xSummaryArr(3) += dr("SGST")
                xSummaryArr(4) += dr("IGST")
                xSummaryArr(5) += dr("Cess")
                xSummaryArr(6) += dr("AMOUNT")

                Dim CntrJ As Integer
                For CntrJ = 1 To 5
                    ' Charge slots feed slots 1 to 4 only. Cess and the AMOUNT total in slot 6 are
                    ' left as read from the row.
                    If (dr("AlAmt" & CntrJ) <> 0 And dr("ALGRT" & CntrJ) > 0) Then
                        xSummaryArr(1) += dr("AlAmt" & CntrJ)
                        xSummaryArr(2) += dr("ALCGST" & CntrJ)
                        xSummaryArr(3) += dr("ALSGST" & CntrJ)
                        xSummaryArr(4) += dr("ALIGST" & CntrJ)
                    End If
                Next
            End If ' checkEntry(Dr("date"))
            PrgBar.ShowProgress()
        Catch
            ' Any read or conversion error is shown to the user, and the totals added before the
            ' error are kept.
            MsgBox(Err.Description)
        End Try

    End Sub

#End Region


End Class
End Namespace
