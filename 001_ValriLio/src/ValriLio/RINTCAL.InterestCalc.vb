' Works out interest on an account's running balance across a list of dated entries, splitting it
' into a receivable total and a payable total, and returns their net. IntrstCal walks the entries
' in order: each interval from one entry date to the next is charged on the balance held during
' it, then a final interval runs to the closing date. Results go to one of three places: printed
' text lines with paged headers, row arrays appended to IntArr in summary or detailed form chosen
' by RScope, and a row in the DGrdLst grid. When chkCumm is checked, xClArr carries an opening
' date and balance in and hands the next opening date and the interest-adjusted balance back out,
' so successive calls chain one period into the next.
Imports Microsoft.Office.Interop
Imports Newtonsoft.Json
Imports System.Net.Mail
Imports mySWTOOL.melraRel
Namespace ValriLio
Partial Public Class RINTCAL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CombArr is read from index 1. In each entry, element (1) is a date string in save format and
    ''' element (2) is a signed amount, where positive is shown as "d" and negative as "c". HArr
    ''' holds the print header lines, and HArr(9) is the rule line written under sections. The
    ''' return value is NIR - NIP, so a positive result means more interest to receive than to pay.
    ''' </summary>
    Function IntrstCal(ByVal Handle, ByVal AccCode, ByVal AccType, ByVal CombArr, ByVal PrnFlag, Optional ByVal HArr = Nothing, Optional ByVal RScope = 1, Optional ByRef IntArr = Nothing, Optional ByRef IntArr1 = Nothing, Optional ByRef xClArr() = Nothing)
        Dim OpDC, RESDT, NIR, NIP, EDT, NDY, RNI, i
        Dim FndFlg As Boolean = False
        Dim CDT As String = CurrYear + 1 & "0401"
        Dim TDT As String = ""
        ' Detailed rows (RScope 2) need eight columns, 0 to 7; summary rows need four, 0 to 3.
        Dim RowArr(CInt(IIf(RScope = 2, 7, 3))) As Object

        ' Crow counts the lines printed on the current page and drives the page-break check after
        ' each printed line.
        Crow = 0
        If PrnFlag Then
            ' The header's name slot is filled with the party name, centred to the width of
            ' HArr(2), before the header is printed.
            HArr(5) = Padc(GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & Val(AccCode), True), Len(HArr(2)))
            PrintArray(HArr, Crow)
        End If
        ' The first entry opens the run: its date starts the first interval and its amount is the
        ' starting balance.
        OpDC = CombArr(1)(1)
        RESDT = CombArr(1)(2)
        NIR = 0.0
        NIP = 0.0
        Dim lopcnt As Integer = 0
        ' In cumulative mode the carried opening from xClArr is applied only when IntArr is
        ' present and already has rows; otherwise the run starts from the first entry alone.
        If chkCumm.Checked = True Then
            lopcnt = CombArr.Count - 1
            If Not IsNothing(IntArr) Then
                If IntArr.Count > 0 Then
                    Dim OpAmt As Double
                    CDT = "" : OpAmt = 0 : CDT = xClArr(0) : OpAmt = xClArr(1)
                    ' The opening balance earns interest from the carried opening date to the
                    ' first entry date. A negative day count skips this whole opening step,
                    ' including its output line or row.
                    NDY = GetDateDifference(CDT, OpDC, True)
                    RESDT = OpAmt
                    If NDY >= 0 Then
                        ' Interest is simple and per day. For example, a balance of 10000 over 30
                        ' days with r1 = 12 and r2 = 365 gives 10000 * 30 * 12 / 36500 = 98.63.
                        ' Because the absolute balance is used, the sign of RNI comes only from
                        ' the day count and the rates.
                        RNI = Math.Abs(RESDT) * NDY * r1 / (r2 * 100)
                        ' Positive interest on a debit balance is receivable, and positive
                        ' interest on a credit balance is payable. A negative RNI moves the amount
                        ' to the other side, and a zero balance adds to neither total.
                        If RESDT > 0 Then
                            If RNI > 0 Then
                                NIR = NIR + RNI
                            Else
                                NIP = NIP + Math.Abs(RNI)
                            End If
                        ElseIf RESDT < 0 Then
                            If RNI > 0 Then
                                NIP = NIP + RNI
                            Else
                                NIR = NIR + Math.Abs(RNI)
                            End If
                        End If
                        If PrnFlag Then
                            EDT = "" : EDT = EDT + GetDMForm(CDT)
                            EDT = EDT + Space(2) : EDT = EDT + Padl("Opening", 14, " ")
                            EDT = EDT + Space(2)
                            If RESDT <> 0 Then
                                EDT = EDT + (GetDMForm(CDT) & " - " & GetDMForm(OpDC))
                                EDT = EDT + Space(2)
                                ' A trailing "d" or "c" shows whether the balance is debit
                                ' (positive) or credit (negative).
                                EDT = EDT + (Transform(Math.Abs(RESDT), "9999999999.99") + IIf(RESDT > 0, "d", "c"))
                                EDT = EDT + Space(3) : EDT = EDT + Transform(NDY, "999") : EDT = EDT + Space(2)
                                If RESDT > 0 Then
                                    If RNI > 0 Then
                                        EDT = EDT + Transform(RNI, "9999999999.99")
                                    Else
                                        ' Fourteen spaces leave the receivable column empty so the
                                        ' amount lines up under the payable column.
                                        EDT = EDT + Space(14)
                                        EDT = EDT + Transform(Math.Abs(RNI), "9999999999.99")
                                    End If
                                Else
                                    If RNI > 0 Then
                                        EDT = EDT + Space(14)
                                        EDT = EDT + Transform(RNI, "9999999999.99")
                                    Else
                                        EDT = EDT + Transform(Math.Abs(RNI), "9999999999.99")
                                    End If
                                End If
                            End If
                            Call PrintLine(Handle, EDT) : Crow = Crow + 1
                            ' Once a page passes 58 lines, a rule line and a page break are
                            ' written and the header is printed again on the new page.
                            If Crow > 58 Then
                                Call PrintLine(Handle, HArr(9))
                                Call PrintLine(Handle, DOSPAGEBREAK) : Crow = 1
                                Call PrintArray(HArr, Crow)
                            End If
                        ElseIf RScope = 2 Then
                            ' ReDim builds a fresh array of the same size for each row. Without
                            ' it, every entry added to IntArr would be the same array, and later
                            ' rows would overwrite earlier ones.
                            ReDim RowArr(RowArr.Length - 1)
                            RowArr(0) = SetDateInShowFormat(CDT)
                            RowArr(1) = "Opening"
                            If RESDT <> 0 Then
                                RowArr(2) = SetDateInShowFormat(CDT)
                                RowArr(3) = SetDateInShowFormat(OpDC)
                                RowArr(4) = Transform(Math.Abs(RESDT), "9999999999.99") + IIf(RESDT > 0, "d", "c")
                                RowArr(5) = Transform(NDY, "999")
                                RowArr(6) = "" : RowArr(7) = ""
                                If RESDT > 0 Then
                                    If RNI > 0 Then
                                        RowArr(6) = Transform(RNI, "9999999999.99")
                                    Else
                                        RowArr(7) = Transform(Math.Abs(RNI), "9999999999.99")
                                    End If
                                Else
                                    If RNI > 0 Then
                                        RowArr(7) = Transform(RNI, "9999999999.99")
                                    Else
                                        RowArr(6) = Transform(Math.Abs(RNI), "9999999999.99")
                                    End If
                                End If
                            End If
                            IntArr.Add(RowArr)
                        End If
                    End If
                    ' After the opening interest is booked, the carried balance is combined with
                    ' the first entry, so the first loop interval runs on the total.
                    RESDT = RESDT + CombArr(1)(2)
                End If
            End If
        Else
            lopcnt = CombArr.Length - 1
        End If
        ' Each pass charges interest on the balance held from OpDC up to entry i's date, then
        ' moves OpDC forward and adds entry i's amount. With only one entry the loop body is
        ' skipped and i is left at 2, which the closing code relies on.
        For i = 2 To lopcnt
            NDY = GetDateDifference(OpDC, CombArr(i)(1), True)
            RNI = Math.Abs(RESDT) * NDY * r1 / (r2 * 100)
            If RESDT > 0 Then
                If RNI > 0 Then
                    NIR = NIR + RNI
                Else
                    NIP = NIP + Math.Abs(RNI)
                End If
            ElseIf RESDT < 0 Then
                If RNI > 0 Then
                    NIP = NIP + RNI
                Else
                    NIR = NIR + Math.Abs(RNI)
                End If
            End If
            If PrnFlag Then
                EDT = "" : EDT = EDT + GetDMForm(OpDC) : EDT = EDT + Space(2)
                ' The printed line starts with the previous entry's date and amount, the one that
                ' produced the balance being charged.
                EDT = EDT + (Transform(Math.Abs(CombArr(i - 1)(2)), "9999999999.99") + IIf(CombArr(i - 1)(2) > 0, "d", "c"))
                EDT = EDT + Space(2)
                ' With a zero balance the line shows only the entry itself, with no period, days
                ' or interest.
                If RESDT <> 0 Then
                    EDT = EDT + (GetDMForm(OpDC) & " - " & GetDMForm(CombArr(i)(1)))
                    EDT = EDT + Space(2)
                    EDT = EDT + (Transform(Math.Abs(RESDT), "9999999999.99") + IIf(RESDT > 0, "d", "c"))
                    EDT = EDT + Space(3) : EDT = EDT + Transform(NDY, "999") : EDT = EDT + Space(2)
                    If RESDT > 0 Then
                        If RNI > 0 Then
                            EDT = EDT + Transform(RNI, "9999999999.99")
                        Else
                            EDT = EDT + Space(14)
                            EDT = EDT + Transform(Math.Abs(RNI), "9999999999.99")
                        End If
                    Else
                        If RNI > 0 Then
                            EDT = EDT + Space(14)
                            EDT = EDT + Transform(RNI, "9999999999.99")
                        Else
                            EDT = EDT + Transform(Math.Abs(RNI), "9999999999.99")
                        End If
                    End If
                End If
                Call PrintLine(Handle, EDT) : Crow = Crow + 1
                If Crow > 58 Then
                    Call PrintLine(Handle, HArr(9))
                    Call PrintLine(Handle, DOSPAGEBREAK) : Crow = 1
                    Call PrintArray(HArr, Crow)
                End If
            ElseIf Not IsNothing(IntArr) And RScope = 2 Then
                ReDim RowArr(RowArr.Length - 1)
                RowArr(0) = SetDateInShowFormat(OpDC)
                RowArr(1) = Transform(Math.Abs(CombArr(i - 1)(2)), "9999999999.99") + IIf(CombArr(i - 1)(2) > 0, "d", "c")
                If RESDT <> 0 Then
                    RowArr(2) = SetDateInShowFormat(OpDC)
                    RowArr(3) = SetDateInShowFormat(CombArr(i)(1))
                    RowArr(4) = Transform(Math.Abs(RESDT), "9999999999.99") + IIf(RESDT > 0, "d", "c")
                    RowArr(5) = Transform(NDY, "999")
                    RowArr(6) = "" : RowArr(7) = ""
                    If RESDT > 0 Then
                        If RNI > 0 Then
                            RowArr(6) = Transform(RNI, "9999999999.99")
                        Else
                            RowArr(7) = Transform(Math.Abs(RNI), "9999999999.99")
                        End If
                    Else
                        If RNI > 0 Then
                            RowArr(7) = Transform(RNI, "9999999999.99")
                        Else
                            RowArr(6) = Transform(Math.Abs(RNI), "9999999999.99")
                        End If
                    End If
                End If
                IntArr.Add(RowArr)
            End If
            ' The amount is added only after the interest step, so entry i's own amount starts
            ' earning from its own date.
            OpDC = CombArr(i)(1) : RESDT = RESDT + CombArr(i)(2)
        Next
        ' The closing date defaults to the form's DtTo value.
        TDT = DtTo.SetDateInSaveFormat()
        If chkCumm.Checked = True Then
            If xClArr(2) = False Then
                Dim CurYr As Integer = DateModule.Year(OpDC)
                NDY = GetDateDifference(CurYr & "0401", OpDC, True)
                ' In cumulative mode, unless the xClArr(2) flag is set, the closing date becomes
                ' the 31 March that ends the April-to-March year holding the last entry date. A
                ' last date of 20230815 gives 20240331, and so does 20240210.
                TDT = CurYr + IIf(NDY >= 0, 1, 0) & "0331"
            End If
        End If
        ' Adding one makes the closing date itself count, which the intervals between entries do
        ' not.
        NDY = GetDateDifference(OpDC, TDT, True) + 1
        RNI = Math.Abs(RESDT) * NDY * r1 / (r2 * 100)
        If RESDT > 0 Then
            If RNI > 0 Then
                NIR = NIR + RNI
            Else
                NIP = NIP + Math.Abs(RNI)
            End If
        ElseIf RESDT < 0 Then
            If RNI > 0 Then
                NIP = NIP + RNI
            Else
                NIR = NIR + Math.Abs(RNI)
            End If
        End If
        If PrnFlag Then
            EDT = "" : EDT = EDT + GetDMForm(OpDC) : EDT = EDT + Space(2)
            ' After the loop, i is one past the last entry index, so CombArr(i - 1) is the final
            ' entry, or the first entry when the loop did not run.
            EDT = EDT + (Transform(Math.Abs(CombArr(i - 1)(2)), "9999999999.99") + IIf(CombArr(i - 1)(2) > 0, "d", "c"))
            EDT = EDT + Space(2)
            If RESDT <> 0 Then
                EDT = EDT + (GetDMForm(OpDC) & " - " & GetDMForm(TDT)) : EDT = EDT + Space(2)
                EDT = EDT + (Transform(Math.Abs(RESDT), "9999999999.99") + IIf(RESDT > 0, "d", "c")) : EDT = EDT + Space(3)
                EDT = EDT + Transform(NDY, "999") : EDT = EDT + Space(2)
                If RESDT > 0 Then
                    If RNI > 0 Then
                        EDT = EDT + Transform(RNI, "9999999999.99")
                    Else
                        EDT = EDT + Space(14) : EDT = EDT + Transform(Math.Abs(RNI), "9999999999.99")
                    End If
                Else
                    If RNI > 0 Then
                        EDT = EDT + Space(14) : EDT = EDT + Transform(RNI, "9999999999.99")
                    Else
                        EDT = EDT + Transform(Math.Abs(RNI), "9999999999.99")
                    End If
                End If
            End If
            ' The totals line shows the closing balance followed by total receivable and total
            ' payable interest, with rule lines above and below.
            Call PrintLine(Handle, EDT) : Call PrintLine(Handle, HArr(9))
            EDT = Space(7) : EDT = EDT + Space(16) : EDT = EDT + Space(15)
            EDT = EDT + (Transform(Math.Abs(RESDT), "9999999999.99") + IIf(RESDT > 0, "d", "c"))
            EDT = EDT + Space(8)
            EDT = EDT + Transform(NIR, "9999999999.99")
            EDT = EDT + Space(1)
            EDT = EDT + Transform(NIP, "9999999999.99")
            Call PrintLine(Handle, EDT) : Call PrintLine(Handle, HArr(9))
            ' The net total and page break are written only outside cumulative mode, so chained
            ' periods keep printing on the same page run.
            If chkCumm.Checked = False Then
                ' The net figure is labelled receive when NIR exceeds NIP, and payment otherwise,
                ' including when they are equal.
                EDT = " Total Interest Amount :" + Transform(Math.Abs(NIP - NIR), "9999999999.99") + IIf(NIR > NIP, " (receive)", " (payment)")
                Call PrintLine(Handle, EDT) : Call PrintLine(Handle, DOSPAGEBREAK)
            End If
            If Not IsNothing(IntArr) Then
                ReDim RowArr(RowArr.Length - 1)
                ' The summary row holds the party name padded to 35 characters and the net
                ' interest. The net goes in column 1 when receivable, or in column 2 with "-" in
                ' column 1 otherwise. Column 3 holds the closing date followed by the closing
                ' balance.
                If RScope = 1 Then
                    RowArr(0) = Padr(GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & Val(AccCode), True), 35, " ")
                    If NIR - NIP > 0 Then
                        RowArr(1) = Transform(Math.Abs(NIR - NIP), "9999999999.99")
                        RowArr(2) = ""
                    Else
                        RowArr(1) = "-"
                        RowArr(2) = Transform(Math.Abs(NIR - NIP), "9999999999.99")
                    End If
                    RowArr(3) = Padr(TDT, 8, " ") & RESDT
                    IntArr.Add(RowArr)
                    ' Both assignments sit inside the single-line If, so IntArr1 is untouched when
                    ' it is Nothing.
                    If Not IsNothing(IntArr1) Then IntArr1(1) = 0 : IntArr1(2) = NIP - NIR
                Else
                    ' When printing in detailed layout, only a row carrying the closing date and a
                    ' totals row are collected, since the period lines went to the printer.
                    ReDim RowArr(RowArr.Length - 1)
                    RowArr(3) = SetDateInShowFormat(TDT) : IntArr.Add(RowArr)
                    ReDim RowArr(RowArr.Length - 1)
                    RowArr(0) = "" : RowArr(1) = "" : RowArr(2) = "" : RowArr(3) = ""
                    RowArr(4) = Transform(Math.Abs(RESDT), "9999999999.99") + IIf(RESDT > 0, "d", "c")
                    RowArr(5) = ""
                    RowArr(6) = Transform(NIR, "9999999999.99")
                    RowArr(7) = Transform(NIP, "9999999999.99")
                    IntArr.Add(RowArr)
                End If
            End If
        Else
            If Not IsNothing(IntArr) Then
                ReDim RowArr(RowArr.Length - 1)
                If RScope = 1 Then
                    RowArr(0) = Padr(GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & Val(AccCode), True), 35, " ")
                    If NIR - NIP > 0 Then
                        RowArr(1) = Transform(Math.Abs(NIR - NIP), "9999999999.99")
                        RowArr(2) = ""
                    Else
                        RowArr(1) = "-"
                        RowArr(2) = Transform(Math.Abs(NIR - NIP), "9999999999.99")
                    End If
                    RowArr(3) = Padr(TDT, 8, " ") & RESDT
                    If Not IsNothing(IntArr1) Then IntArr1(1) = 0 : IntArr1(2) = NIP - NIR
                    ' The later assignment on this line leaves IntArr1 holding NIR and NIP
                    ' separately, replacing the values set just before.
                    IntArr.Add(RowArr) : If Not IsNothing(IntArr1) Then IntArr1(1) = NIR : IntArr1(2) = NIP
                Else
                    RowArr(0) = SetDateInShowFormat(OpDC)
                    ' The last interval is collected here because the loop never adds it when rows
                    ' are being gathered instead of printed.
                    RowArr(1) = Transform(Math.Abs(CombArr(i - 1)(2)), "9999999999.99") + IIf(CombArr(i - 1)(2) > 0, "d", "c")
                    If RESDT <> 0 Then
                        RowArr(2) = SetDateInShowFormat(OpDC)
                        RowArr(3) = SetDateInShowFormat(TDT)
                        RowArr(4) = Transform(Math.Abs(RESDT), "9999999999.99") + IIf(RESDT > 0, "d", "c")
                        RowArr(5) = Transform(NDY, "999")
                        RowArr(6) = "" : RowArr(7) = ""
                        If RESDT > 0 Then
                            If RNI > 0 Then
                                RowArr(6) = Transform(RNI, "9999999999.99")
                            Else
                                RowArr(7) = Transform(Math.Abs(RNI), "9999999999.99")
                            End If
                        Else
                            If RNI > 0 Then
                                RowArr(7) = Transform(RNI, "9999999999.99")
                            Else
                                RowArr(6) = Transform(Math.Abs(RNI), "9999999999.99")
                            End If
                        End If
                    End If
                    IntArr.Add(RowArr)
                    ReDim RowArr(RowArr.Length - 1)
                    RowArr(0) = "" : RowArr(1) = "" : RowArr(2) = "" : RowArr(3) = ""
                    ' The totals row wraps the closing balance and both interest totals in <B>
                    ' tags.
                    RowArr(4) = "<B>" & (Transform(Math.Abs(RESDT), "9999999999.99") + IIf(RESDT > 0, "d", "c")) & "</B>"
                    RowArr(5) = ""
                    RowArr(6) = "<B>" & Transform(NIR, "9999999999.99") & "</B>"
                    RowArr(7) = "<B>" & Transform(NIP, "9999999999.99") & "</B>"
                    IntArr.Add(RowArr)
                End If
            End If
        End If
        Try
            ' The next period opens on 1 April of the closing date's year, with the balance raised
            ' by receivable interest and lowered by payable interest. A closing date of 20240331,
            ' a balance of 10000, NIR 500 and NIP 0 give "20240401" and 10500. Any error in this
            ' block is caught and ignored.
            If chkCumm.Checked = True Then
                xClArr = New Object(2) {}
                xClArr(0) = CStr(DateModule.Year(TDT)) & "0401"
                xClArr(1) = RESDT + NIR - NIP
            End If
        Catch
        End Try
        Try
            ' Each call adds one grid row holding the account code, its party name and type, both
            ' interest totals rounded to two places, and the DEPRAC value. Lookup or grid errors
            ' are ignored and do not stop the function from returning.
            DGrdLst.Rows.Add(1)
            Dim cntrow As Integer = DGrdLst.RowCount - 1

            DGrdLst.Item(DgSRNO.Name, cntrow).Value = AccCode
            DGrdLst.Item(DgPARTYNM.Name, cntrow).Value = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & Val(AccCode), True)
            DGrdLst.Item(DgAcTypeid.Name, cntrow).Value = GetValue(structC.Con, "SELECT TYPE FROM PARTY WHERE SRNO = " & Val(AccCode), True)
            DGrdLst.Item(DgIPAmt.Name, cntrow).Value = Math.Round(NIP, 2)
            DGrdLst.Item(DgIRAmt.Name, cntrow).Value = Math.Round(NIR, 2)
            DGrdLst.Item(DgJvID.Name, cntrow).Value = GetValue(structC.Con, "SELECT DEPRAC FROM PARTY WHERE SRNO = " & Val(AccCode), True)
        Catch
        End Try
        IntrstCal = NIR - NIP
    End Function

End Class
End Namespace
