Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class RPSREG
    Inherits System.Windows.Forms.Form

    Public Flag As Integer
    Private Cmd As OleDbCommand, Dr As OleDbDataReader
    ' The text register (R_Pur_Sal): the slots of its heading (HEADARR1: FOOT the total line,
    ' HEADING to COLUMNS1 the heading lines), of its running state (DATAARR) and of the due /
    ' payment totals (PAYARR and YARR; slot 0 is left free), and the file number it writes to.
    Private Const FOOT As Integer = 0, HEADING As Integer = 1, HEADING1 As Integer = 2, DATES As Integer = 3, LINES As Integer = 4, COLUMNS As Integer = 5, COLUMNS1 As Integer = 6
    Private Const OKPRINT As Integer = 0, FHANDLE As Integer = 1, DATE1 As Integer = 2, DATE2 As Integer = 3, AMTTOT As Integer = 4
    Private Const DUEAMT As Integer = 1, INTAMT As Integer = 2, DISCOUNT As Integer = 3, BILLPAID As Integer = 4, INTPAID As Integer = 5
    Private PrnHandle As Integer
    Private ReadOnly cmnth() As String = {"", "January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"}

    Private Sub RPSREG_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SetFrmLocation(Me, -1, -1, -1, True)
            LblTitle.Text = IIf(Flag = Transactions.T_PURCHASE, "PURCHASE", "SALES") & " REGISTER"
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            LblTRADACC.Text = IIf(Flag = Transactions.T_PURCHASE, "Purchase A/c", "Sales A/c")
            TxtPartyNm.DbSourcePath = YEARPATH : TxtAgentNm.DbSourcePath = YEARPATH : TxtTradAcNm.DbSourcePath = YEARPATH
            TxtAgentNm.DbCondition = "TYPE=" & Transactions.T_AGENT
            TxtTradAcNm.DbCondition = "TYPE=" & IIf(Flag = Transactions.T_PURCHASE, Transactions.T_PURCHASE, Transactions.T_SALES)
            DtFrom.Text = "01/04/" & CurrYear : DtTo.Text = "31/03/" & (CurrYear + 1)
            RdSummary.Checked = True : RdSortDate.Checked = True
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' The register chosen on the form (summary, with goods, due chart or payment list) into
    ''' plbs.filestr, through SpecPurSalReg.
    ''' </summary>
    Public Sub R_PurSal()
        Dim RScope As Integer = IIf(RdSummary.Checked, 1, IIf(RdDetail.Checked, 2, IIf(RdInvDue.Checked, 3, 4)))
        Dim PsArr As Object() = {Nothing, If(IsNothing(TxtTradAcNm.HelpValues), 0, Val(TxtTradAcNm.HelpValues(TxtTradAcNm.DbFieldNames.Length - 1) & ""))}
        Dim xPrnOpt As PrintOpt = Application.OpenForms("PrintOpt")
        If Not IsNothing(xPrnOpt) AndAlso xPrnOpt.DosFlg Then
            ' The text register (R_Pur_Sal) filters on the first party and agent picked.
            Dim MArr As Object = IIf(TxtPartyNm.HelpIDArr.Length > 1, TxtPartyNm.HelpIDArr, New Object() {Nothing, 0})
            Dim AgArr As Object = IIf(TxtAgentNm.HelpIDArr.Length > 1, TxtAgentNm.HelpIDArr, New Object() {Nothing, 0})
            R_Pur_Sal(MArr, Flag, PrnHandle, RScope, DtFrom.SetDateInSaveFormat, DtTo.SetDateInSaveFormat, Val(TxtIntrRate.Text), IIf(Val(TxtIntDay.Text) > 0, Val(TxtIntDay.Text), 365), AgArr, Val(TxtInvDueDay.Text), PsArr)
            Exit Sub
        End If
        SpecPurSalReg(Nothing, Flag, 0, RScope, DtFrom.SetDateInSaveFormat, DtTo.SetDateInSaveFormat, Val(TxtIntrRate.Text), IIf(Val(TxtIntDay.Text) > 0, Val(TxtIntDay.Text), 365), Nothing, Val(TxtInvDueDay.Text), PsArr)
    End Sub

    ''' <summary>
    ''' Adds the invoice in Dr to the month of its date: amount (slots 1 purchase, 2 sales), service
    ''' tax (5, 6) and VAT/CST (9, 10, the bill's LSTA), with the year totals in 3, 4, 7, 8, 11, 12.
    ''' </summary>
    Private Sub AddToPsArr(ByRef Arr As Object, ByVal xType As Integer)
        Dim xMon As Integer = Val(Mid(Dr("DATE") & "", 5, 2))
        If xMon < 1 Or xMon > 12 Then Exit Sub
        Dim xSide As Integer = IIf(xType = Transactions.T_PURCHASE, 0, 1)
        Dim xAmt As Double = Val(Dr("AMOUNT") & ""), xTax As Double = Val(Dr("LSTA") & "")
        Dim xSTax As Double = Val(Dr("S2") & "") + Val(Dr("S4") & "") + Val(Dr("S6") & "") + Val(Dr("S8") & "") + Val(Dr("S10") & "")
        Arr(1 + xSide)(xMon) += xAmt : Arr(3 + xSide) += xAmt
        Arr(5 + xSide)(xMon) += xSTax : Arr(7 + xSide) += xSTax
        Arr(9 + xSide)(xMon) += xTax : Arr(11 + xSide) += xTax
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        If DtFrom.IsBlankDate() Or DtTo.IsBlankDate() Then MsgBox("PLEASE ENTER THE PERIOD !", MsgBoxStyle.Information) : DtFrom.Focus() : Exit Sub
        ViewReport(PRN_PURCHSALEREG, Me, True, False, False)
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The heading fields of a report template: company, title, period (the financial year when
    ''' xPrdStr is empty) and, when asked, the company's address, PAN and GSTIN.
    ''' </summary>
    Public Sub SetReportHead(ByRef DataArr As ArrayList, ByVal xRepTitle As String, Optional ByVal PrnAddress As Boolean = False, Optional ByVal xPrdStr As String = "", Optional ByVal PrnPAN As Boolean = False, Optional ByVal PrnGSTN As Boolean = False)
        DataArr.Add(New Object() {"?compname?", CompArr(CNAME)})
        DataArr.Add(New Object() {"?reptitle?", xRepTitle})
        DataArr.Add(New Object() {"?period?", IIf(xPrdStr = "", "FY " & CurrYear & " - " & (CurrYear + 1), xPrdStr)})
        DataArr.Add(New Object() {"?fulladdress?", IIf(PrnAddress, CompArr(CADD1) & " " & CompArr(CADD2) & "<br>" & CompArr(CCITY) & ":" & CompArr(CPIN) & IIf(CompArr(CPHONE) & "" <> "", " Phone : " & CompArr(CPHONE), ""), "")})
        DataArr.Add(New Object() {"?pan?", IIf(PrnPAN And CompArr(CPAN) & "" <> "", "PAN : " & CompArr(CPAN), "")})
        DataArr.Add(New Object() {"?gstno?", IIf(PrnGSTN And CompArr(CGSTNO) & "" <> "", "GSTIN : " & CompArr(CGSTNO), "")})
    End Sub

    ''' <summary>
    ''' The heading of a text register page: company, title, period, rule, column heading, its second
    ''' line (blank but for the goods layout) and rule - the seven lines R_Pur_Sal counts.
    ''' </summary>
    Private Sub PrinBHead1(ByVal Handle As Object, ByVal HArr As Object, ByVal PageNo As Object)
        For Each I As Integer In {HEADING, HEADING1, DATES, LINES, COLUMNS, COLUMNS1, LINES}
            PrintLine(Handle, HArr(I) & "")
        Next
    End Sub

    ''' <summary>
    ''' The total line (HArr(FOOT)) between two rules; the last one of the register (SubTot False)
    ''' also ends the page with its number and a page break.
    ''' </summary>
    Private Sub PrinBFoot1(ByRef NPAR As Object, ByVal Handle As Object, ByVal HArr As Object, ByVal PageNo As Object, ByVal SubTot As Boolean)
        PrintLine(Handle, HArr(LINES) & "") : PrintLine(Handle, HArr(FOOT) & "") : PrintLine(Handle, HArr(LINES) & "")
        NPAR += 3
        If Not SubTot Then PrintLine(Handle, "Page : " & PageNo) : PrintLine(Handle, DOSPAGEBREAK)
    End Sub

    ''' <summary>
    ''' A full page (PageLength, less room for its foot) ends with its number and a page break, and
    ''' the next one starts with the heading.
    ''' </summary>
    Private Sub PsNewPage(ByRef NPAR As Object, ByVal Handle As Object, ByVal HArr As Object, ByRef PageNo As Object)
        If NPAR < plbs.PageLength - 5 Then Exit Sub
        PrintLine(Handle, HArr(LINES) & "") : PrintLine(Handle, "Page : " & PageNo) : PrintLine(Handle, DOSPAGEBREAK)
        PageNo += 1 : NPAR = 1
        PrinBHead1(Handle, HArr, PageNo) : NPAR += 7
    End Sub

    ''' <summary>
    ''' One invoice of DAcc.Dr on the text register: date, number, party and amount (RScope 1), with
    ''' due date, days overdue, due amount and interest (3), and the discount and what was paid (4),
    ''' each under its column heading; the totals go to DataArr(AMTTOT) and PayArr. With OKDET the
    ''' invoice's payments (IPAID) follow it. SrNo numbers the invoices.
    ''' </summary>
    Private Sub AddPSLine1(ByVal DAcc As Tool.MyDatabase, ByRef SrNo As Object, ByRef NPAR As Object, ByVal DataArr As Object, ByVal RScope As Object, ByVal HArr As Object, ByRef PageNo As Object, ByVal Flag As Object, ByRef SortArr As Object, ByVal PayArr As Object, ByVal IRate As Object, ByVal IDays As Object, ByVal OKDET As Boolean)
        Dim xDr As OleDbDataReader = DAcc.Dr, Handle As Object = DataArr(FHANDLE)
        Dim xName As String = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & Val(xDr("Party") & ""), True) & ""
        Dim xAmt As Double = Val(xDr("Amount") & ""), xLine As String
        PsNewPage(NPAR, Handle, HArr, PageNo)
        If RScope = 1 Then
            xLine = Padr(DtFrom.SetDateInShowFormat(xDr("Date") & "", True), 12) & Padr(xDr("Bill") & "", 14) & " " & Padr(xName, 37) & " " & Transform(xAmt, "9999999999.99")
        Else
            ' Outstanding = amount less cleared and discount; days from the due date to the clearing
            ' date when cleared in full, else to today once due; interest on what is outstanding.
            Dim xClr As Double = Val(xDr("ClrAmt") & ""), xDue As Double = xAmt - xClr - Val(xDr("Discount") & "")
            Dim xDays As Integer = 0, xInt As Double = 0
            If xClr = xAmt Then
                If xDr("DelDate") & "" <> "" Then xDays = GetDateDifference(xDr("Due"), xDr("DelDate"), True)
            ElseIf Val(DateTodayStr) > Val(xDr("Due") & "") Then
                xDays = GetDateDifference(xDr("Due"), DateTodayStr, True)
            End If
            If IRate <> 0 And xDue > 0 And xDays > 0 Then xInt = Math.Round(xDue * xDays * IRate / (IDays * 100), 2)
            Dim xDueCols As String = "  " & DtFrom.SetDateInShowFormat(xDr("Due") & "", True) & Transform(xDays, "99999") & "  " & Transform(xDue, "99999999999.99")
            If IRate <> 0 Then xDueCols &= " " & Transform(xInt, "99999999999.99") & " " & Transform(xDue + xInt, "99999999999.99")
            xLine = Padr(SrNo, 4) & DtFrom.SetDateInShowFormat(xDr("Date") & "", True) & " " & Padr(xDr("Bill") & "", 12) & " " & Padr(xName, 36) & " " & Transform(xAmt, "9999999999.99")
            If RScope = 4 Then
                Dim xIntPd As Double = Val(xDr("Interest") & "")
                xLine &= " " & Transform(xDr("Discount"), "99999999999.99") & " " & Padr(DtFrom.SetDateInShowFormat(xDr("DelDate") & "", True), 12) & Transform(xClr, "99999999999.99") & " " & Transform(xIntPd, "99999999999.99") & " " & Transform(xClr + xIntPd, "99999999999.99")
                PayArr(DISCOUNT) += Val(xDr("Discount") & "") : PayArr(BILLPAID) += xClr : PayArr(INTPAID) += xIntPd
            End If
            xLine &= xDueCols
            PayArr(DUEAMT) += xDue : PayArr(INTAMT) += xInt
        End If
        PrintLine(Handle, xLine) : NPAR += 1
        DataArr(AMTTOT) += xAmt : DataArr(OKPRINT) = True : SrNo += 1
        If OKDET And RScope <> 1 Then
            ' Type 1 is a bill payment, 2 interest paid, 3 cash discount.
            Dim xCmd As New OleDbCommand("SELECT * FROM IPAID WHERE Flag = ? AND SLINK = ? ORDER BY [Date]", DAcc.Con)
            xCmd.Parameters.AddWithValue("@Flag", IIf(Flag = Transactions.T_PURCHASE, 1, 2))
            xCmd.Parameters.AddWithValue("@SLINK", xDr("SRNO"))
            Dim xPay As OleDbDataReader = xCmd.ExecuteReader
            While xPay.Read
                PsNewPage(NPAR, Handle, HArr, PageNo)
                PrintLine(Handle, Space(15) & "Paid on " & DtFrom.SetDateInShowFormat(xPay("Date") & "", True) & Transform(xPay("Amount"), "99999999999.99") & "  " & IIf(xPay("Type") = 1, "B", IIf(xPay("Type") = 2, "I", "O")))
                NPAR += 1
            End While
            DisposeCmd(xCmd, xPay)
        End If
    End Sub

    ''' <summary>
    ''' One invoice of DAcc.Dr on the goods register (226 columns, heading in HArr 1 to 7): the
    ''' invoice columns on its first goods line, each goods line, and the invoice's amounts on its
    ''' last line; TotArr takes the page totals (1 quantity, 2 goods amount, 3 discount, 4 taxes,
    ''' 5-9 charges A-E - all in 5 when Trno is not 1 -, 10 round off, 11 bill amount). A full page
    ''' ends with its totals, carried into NewArr. OKDetail tells that a line was printed.
    ''' </summary>
    Private Sub AddPSLnDet(ByVal Trno As Integer, ByRef OKDetail As Object, ByVal DAcc As Tool.MyDatabase, ByVal HArr As Object, ByRef LinCnt As Object, ByRef NPAR As Object, ByVal NewArr As Object, ByVal TotArr As Object, ByRef PageCnt As Object, ByVal Flag As Object, ByVal RepWidth As Object)
        Dim xDr As OleDbDataReader = DAcc.Dr
        If NPAR = 0 Or NPAR >= plbs.PageLength - 5 Then
            If NPAR > 0 Then
                PrintLine(PrnHandle, Replicate("-", RepWidth)) : PrintPgTot(Trno, PrnHandle, TotArr)
                For I As Integer = 1 To TotArr.Length - 1
                    NewArr(I) += TotArr(I) : TotArr(I) = 0
                Next
                PrintLine(PrnHandle, "Page : " & PageCnt) : PrintLine(PrnHandle, DOSPAGEBREAK)
                PageCnt += 1
            End If
            For I As Integer = 1 To 7
                PrintLine(PrnHandle, HArr(I) & "")
            Next
            NPAR = 7
        End If
        Dim xItems As New ArrayList, xGoods As Double = 0, xQty As Double = 0
        GetGInfoA(xItems, xGoods, xQty, xDr("SRNO"), Flag, DAcc)
        If xItems.Count = 0 Then xItems.Add(Nothing)
        Dim xCharges As Double() = {Val(xDr("A") & ""), Val(xDr("B") & ""), Val(xDr("C") & ""), Val(xDr("D") & ""), Val(xDr("E") & "")}
        Dim xTax As Double = Val(xDr("ExciseA") & "") + Val(xDr("LstA") & "") + Val(xDr("S2") & "") + Val(xDr("S4") & "") + Val(xDr("S6") & "") + Val(xDr("S8") & "") + Val(xDr("S10") & "")
        LinCnt += 1
        For I As Integer = 0 To xItems.Count - 1
            Dim xLine As String = Space(63)
            If I = 0 Then
                xLine = Padr(LinCnt - 1, 4) & Padr(Mid(DtFrom.SetDateInShowFormat(xDr("Date") & "", True), 1, 5), 6) & Padr(xDr("Bill") & "", 12) & " " &
                        Padr(GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & Val(xDr("Party") & ""), True) & "", 22) & " " &
                        Padr(GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & Val(xDr("Agent") & ""), True) & "", 16) & " "
            End If
            Dim xIt As Object = xItems(I)
            If IsNothing(xIt) Then
                xLine &= Space(52)
            Else
                xLine &= Padr(xIt(5) & "", 10) & "  " & Padr(xIt(8) & "", 14) & Transform(xIt(6), "99999") & " " & Transform(xIt(3), "999999.999") & " " & Transform(xIt(4), "999999.99")
            End If
            If I = xItems.Count - 1 Then
                xLine &= " " & Transform(xGoods, "99999999.99") & Transform(xDr("DiscA"), "99999999.99") & " " & Transform(xTax, "99999999.99")
                For Each xCh In xCharges
                    xLine &= " " & Transform(xCh, "9999999.99")
                Next
                xLine &= " " & Transform(xDr("RndOff"), "99.99") & " " & Transform(xDr("Amount"), "99999999999.99")
            End If
            PrintLine(PrnHandle, xLine) : NPAR += 1
        Next
        TotArr(1) += xQty : TotArr(2) += xGoods : TotArr(3) += Val(xDr("DiscA") & "") : TotArr(4) += xTax
        For I As Integer = 0 To 4
            TotArr(IIf(Trno = 1, 5 + I, 5)) += xCharges(I)
        Next
        TotArr(10) += Val(xDr("RndOff") & "") : TotArr(11) += Val(xDr("Amount") & "")
        OKDetail = True
    End Sub

    ''' <summary>
    ''' The total line of the goods register (the slots AddPSLnDet fills), under their columns.
    ''' </summary>
    Private Sub PrintPgTot(ByVal Trno As Integer, ByVal Handle As Object, ByVal Arr As Object)
        Dim xLine As String = Padr("TOTAL", 94) & " " & Transform(Arr(1), "999999.999") & Space(10) & " " & Transform(Arr(2), "99999999.99") & Transform(Arr(3), "99999999.99") & " " & Transform(Arr(4), "99999999.99")
        For I As Integer = 5 To 9
            xLine &= " " & Transform(Arr(I), "9999999.99")
        Next
        PrintLine(Handle, xLine & " " & Transform(Arr(10), "99.99") & " " & Transform(Arr(11), "99999999999.99"))
    End Sub

End Class
End Namespace
