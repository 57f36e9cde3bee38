' Builds a list of dated amounts for one account, either from the rows typed into DgUForm when
' RdManual is checked or from the rows in structY.Dr plus the account's opening balance. Each
' entry is an array {Nothing, save-format date, amount}. RType decides what happens to an entry:
' positive amounts (2) or negative amounts (3) have their date moved forward r3 days and capped at
' the day after DtTo, or CR rows are negated (4). The collected entries go through SortCombArr
' before being returned.
Namespace ValriLio
Partial Public Class RINTCAL
    Inherits System.Windows.Forms.Form

    Public Function GenCombInt(ByVal AccNo, ByVal AccType, ByVal RType) As Object
        ' Slot 0 is left empty here; every entry is appended by growing the array by one element,
        ' so the result starts with a Nothing element.
        Dim CombArr(0)
        Dim Arr(2)
        Dim DtStr As String = ""
        Dim DtFr As New mySWTOOL.melraRel.Mydate1.MyDate
        Dim Am As Double
        If RdManual.Checked = True Then
            Dim I As Integer = 0
            For I = 0 To DgUForm.Rows.Count - 1
                DtFr.Text = DgUForm.Rows(I).Cells("DGDATE").Value
                DtStr = DtFr.SetDateInSaveFormat
                Am = Val(DgUForm.Rows(I).Cells("DGAMT").Value)
                Select Case RType
                    Case 2
                        ' Moves a positive amount's date forward r3 days; if that lands after
                        ' DtTo, the date becomes DtTo plus one day. E.g. DtTo on the 31st, row on
                        ' the 28th, r3 = 5: the shifted date is past the 31st, so the 1st of the
                        ' next month is used.
                        If Am > 0 Then
                            If r3 <> 0 Then
                                DtFr.AddDaysInDate(r3, "")
                            End If
                            DtStr = DtFr.SetDateInSaveFormat
                            DtFr.Text = DtTo.Text
                            If Val(DtStr) > Val(DtFr.SetDateInSaveFormat) Then
                                DtFr.AddDaysInDate(1, "")
                                DtStr = DtFr.SetDateInSaveFormat
                            End If
                        End If
                    Case 3
                        ' Same shift and cap as case 2, applied to negative amounts instead.
                        If Am < 0 Then
                            If r3 <> 0 Then
                                DtFr.AddDaysInDate(r3, "")
                            End If
                            DtStr = DtFr.SetDateInSaveFormat
                            DtFr.Text = DtTo.Text
                            If Val(DtStr) > Val(DtFr.SetDateInSaveFormat) Then
                                DtFr.AddDaysInDate(1, "")
                                DtStr = DtFr.SetDateInSaveFormat
                            End If
                        End If
                    Case 4
                        ' Credit rows are stored as negative amounts, so debits and credits share
                        ' one sign convention.
                        If DgUForm.Rows(I).Cells("dgDBCR").Value.ToString = "CR" Then
                            Am = -Am
                        End If
                End Select
                ReDim Preserve CombArr(CombArr.Length)
                CombArr(CombArr.Length - 1) = {Nothing, DtStr, Am}
            Next
        Else
            ' The opening balance is added only when both AccNo and AccType are positive and the
            ' balance is nonzero. A blank OPDATE falls back to the DtFrom date, and this entry is
            ' not filtered against DtTo.
            If AccNo > 0 And AccType > 0 Then
                Dim Op As Double = GetValue(structY.Con, "SELECT OPBAL FROM BALANCE WHERE SRNO=" & AccNo, True)
                Dim OpDt As String
                If Not Op = 0 Then
                    ReDim Preserve CombArr(CombArr.Length)
                    OpDt = GetValue(structY.Con, "SELECT OPDATE FROM BALANCE WHERE SRNO=" & AccNo, True)
                    If OpDt.Trim = "" Then
                        OpDt = DtFrom.SetDateInSaveFormat
                    End If
                    CombArr(CombArr.Length - 1) = {Nothing, OpDt, Op}
                End If
            End If
            Dim FtrEffect As Boolean = True
            Try
            ' Expects structY.Dr to be open already on rows carrying ENTTYPE, LINK, Date and
            ' Amount.
            Do While structY.Dr.Read
                FtrEffect = True
                ' Journal entries whose LINK matches some party's DEPRAC are left out entirely.
                If structY.Dr("ENTTYPE") = Transactions.L_JOUR Then
                    If GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE DEPRAC = " & structY.Dr("LINK"), True) > 0 Then FtrEffect = False
                End If
                If FtrEffect = True Then
                    Select Case RType
                        Case 1
                            DtStr = structY.Dr("Date")
                        Case 2
                            If structY.Dr("Amount") > 0 Then
                                DtFr.SetDateInShowFormat(structY.Dr("Date"), False)
                                If r3 <> 0 Then
                                    DtFr.AddDaysInDate(r3, "")
                                End If
                                DtStr = DtFr.SetDateInSaveFormat
                                DtFr.Text = DtTo.Text
                                ' A shifted date past DtTo becomes DtTo plus one day. The filter
                                ' below then drops that entry whenever DtTo is filled in.
                                If Val(DtStr) > Val(DtFr.SetDateInSaveFormat) Then
                                    DtFr.AddDaysInDate(1, "")
                                    DtStr = DtFr.SetDateInSaveFormat
                                End If
                            Else
                                DtStr = structY.Dr("Date")
                            End If
                        Case 3
                            If structY.Dr("Amount") < 0 Then
                                DtFr.SetDateInShowFormat(structY.Dr("Date"), False)
                                If r3 <> 0 Then
                                    DtFr.AddDaysInDate(r3, "")
                                End If
                                DtStr = DtFr.SetDateInSaveFormat
                                DtFr.Text = DtTo.Text
                                If Val(DtStr) > Val(DtFr.SetDateInSaveFormat) Then
                                    DtFr.AddDaysInDate(1, "")
                                    DtStr = DtFr.SetDateInSaveFormat
                                End If
                            Else
                                DtStr = structY.Dr("Date")
                            End If
                    End Select
                    ' With DtTo blank, every kept row is added; otherwise rows dated after DtTo
                    ' are skipped.
                    If DtTo.IsBlankDate("", False) = False Then
                        If Val(DtStr) <= Val(DtTo.SetDateInSaveFormat) Then
                            ReDim Preserve CombArr(CombArr.Length)
                            CombArr(CombArr.Length - 1) = {Nothing, DtStr, structY.Dr("Amount")}
                        End If
                    Else
                        ReDim Preserve CombArr(CombArr.Length)
                        CombArr(CombArr.Length - 1) = {Nothing, DtStr, structY.Dr("Amount")}
                    End If
                End If
            Loop
            Finally
            ' Runs even if reading throws, releasing the command and the reader.
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
            End Try
        End If
        ' If sorting throws, the exception is swallowed and the array is returned as built.
        Try
            CombArr = SortCombArr(CombArr)
        Catch ex As Exception
        End Try
        Return CombArr
    End Function
End Class
End Namespace
