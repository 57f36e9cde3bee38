Namespace ValriLio
Partial Module Tool

    ''' <summary>
    ''' Sets the from/to dates of a report's period choice, as the GST export forms do: a month of
    ''' the April-March year (CboMonth index 0 = April), a quarter (CboQrt index 0 = April-June),
    ''' the whole year, or the dates typed in (RdPeriod shows the date boxes).
    ''' </summary>
    Public Sub SetPeriodDates(ByVal RdMonthly As RadioButton, ByVal RdQtr As RadioButton, ByVal RdAnnaul As RadioButton, ByVal RdPeriod As RadioButton, ByVal CboMonth As ComboBox, ByVal CboQrt As ComboBox, ByVal DtFrom As mySWTOOL.melraRel.Mydate1.MyDate, ByVal DtTo As mySWTOOL.melraRel.Mydate1.MyDate, ByVal LblTODate As Control)
        CboMonth.Visible = RdMonthly.Checked
        CboQrt.Visible = RdQtr.Checked
        DtFrom.Visible = RdPeriod.Checked
        DtTo.Visible = RdPeriod.Checked
        If Not IsNothing(LblTODate) Then LblTODate.Visible = RdPeriod.Checked
        If RdMonthly.Checked Then
            If CboMonth.SelectedIndex < 0 Then CboMonth.SelectedIndex = 0
            Dim xYear As Integer = CurrYear + IIf(CboMonth.SelectedIndex > 8, 1, 0)
            Dim xMon As Integer = CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex > 8, -8, 4)
            DtFrom.SetDateInShowFormat(xYear & xMon.ToString.PadLeft(2, "0"c) & "01", False)
            DtTo.SetDateInShowFormat(xYear & xMon.ToString.PadLeft(2, "0"c) & Date.DaysInMonth(xYear, xMon), False)
        ElseIf RdQtr.Checked Then
            If CboQrt.SelectedIndex < 0 Then CboQrt.SelectedIndex = 0
            Dim xYear As Integer = CurrYear + IIf(CboQrt.SelectedIndex = 3, 1, 0)
            DtFrom.SetDateInShowFormat(xYear & IIf(CboQrt.SelectedIndex = 1, "0701", IIf(CboQrt.SelectedIndex = 2, "1001", IIf(CboQrt.SelectedIndex = 3, "0101", "0401"))), False)
            DtTo.SetDateInShowFormat(xYear & IIf(CboQrt.SelectedIndex = 1, "0930", IIf(CboQrt.SelectedIndex = 2, "1231", IIf(CboQrt.SelectedIndex = 3, "0331", "0630"))), False)
        ElseIf RdAnnaul.Checked Then
            DtFrom.SetDateInShowFormat(CurrYear & "0401", False)
            DtTo.SetDateInShowFormat((CurrYear + 1) & "0331", False)
        ElseIf RdPeriod.Checked Then
            DtFrom.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A party's address (PARTY of the company data) on one line: address, area, city - PIN,
    ''' state.
    ''' </summary>
    Public Function RetPartyAddress(ByVal xPartyId As Object) As String
        Dim xParts As New List(Of String)
        For Each xCol As String In {"ADD1", "ADD2", "AREA", "CITY", "STATE"}
            Dim xVal As String = GetValueP(structC.Con, "SELECT " & xCol & " FROM PARTY WHERE SRNO = ?", Val(xPartyId & "")).ToString.Trim
            If xCol = "CITY" Then
                Dim xPin As String = GetValueP(structC.Con, "SELECT PIN FROM PARTY WHERE SRNO = ?", Val(xPartyId & "")).ToString.Trim
                If xPin <> "" Then xVal &= " - " & xPin
            End If
            If xVal <> "" Then xParts.Add(xVal)
        Next
        Return String.Join(", ", xParts)
    End Function

    ''' <summary>
    ''' The goods lines of bill xBillId (GGOODDET lines of a sale, or of a purchase when xFlag is
    ''' T_PURCHASE) into xList, one row a line: 0 line SRNO, 1 bill, 2 goods, 3 quantity, 4 rate,
    ''' 5 gross (quantity x rate), 6 discount, 7 taxable, 8 goods name, 9 HSN code, 10 CGST,
    ''' 11 SGST, 12 IGST, 13 cess, 14 value with tax, 15-16 the line's two texts, 17 unit,
    ''' 18 remark. xGross and xQty add up the bill's gross value and quantity. False when the bill
    ''' has no goods line.
    ''' </summary>
    Public Function GetGInfoA(ByRef xList As ArrayList, ByRef xGross As Double, ByRef xQty As Double, ByVal xBillId As Object, ByVal xFlag As Integer, ByVal xDb As MyDatabase) As Boolean
        xGross = 0 : xQty = 0
        Dim Cmd As New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = ? AND SLINK = ? ORDER BY SRNO", xDb.Con)
        Cmd.Parameters.AddWithValue("@FLAG", IIf(xFlag = Transactions.T_PURCHASE, Transactions.BILL_IN, Transactions.BILL_OUT))
        Cmd.Parameters.AddWithValue("@SLINK", xBillId)
        Dim Dr As OleDb.OleDbDataReader = Cmd.ExecuteReader
        While Dr.Read
            Dim xLine(18) As Object
            Dim xNames() As String = {"SRNO", "SLINK", "GOODS", "QTY", "RATE", "", "DISCAMT", "GROSSWOTAX", "GNAME", "GCODE", "CGST", "SGST", "IGST", "CESS", "AMTWITHTAX", "GTEXT1", "GTEXT2", "UNITSTR", "REMARK"}
            For I As Integer = 0 To xNames.Length - 1
                If xNames(I) <> "" Then xLine(I) = IIf(IsDBNull(Dr(xNames(I))), IIf(I < 8 Or (I > 9 And I < 15), 0, ""), Dr(xNames(I)))
            Next
            xLine(5) = Val(xLine(3).ToString) * Val(xLine(4).ToString)
            If Val(xLine(14).ToString) = 0 Then xLine(14) = Val(xLine(7).ToString) + Val(xLine(10).ToString) + Val(xLine(11).ToString) + Val(xLine(12).ToString) + Val(xLine(13).ToString)
            xGross += xLine(5) : xQty += Val(xLine(3).ToString)
            xList.Add(xLine)
        End While
        DisposeCmd(Cmd, Dr, Nothing)
        Return xList.Count > 0
    End Function

    ''' <summary>
    ''' One group of an agent- or party-wise report: the block between &lt;PSREC&gt; and
    ''' &lt;/PSREC&gt; of the template (xBlock from GetHtmTableInfo) with the group's name (?name?),
    ''' its rows in the &lt;PSREC1&gt; part (fields xFields(1..) of each row, ?c0?, ?c1? ... when the
    ''' caller names none) and its totals (?t0?, ?t1? ...). The rows, header pairs and totals are
    ''' emptied for the next group; "" when the group has no row.
    ''' </summary>
    Public Function AgentPartyWiseDetail(ByRef xRows As ArrayList, ByRef xHead As ArrayList, ByVal xFields As Object, ByVal xName As String, ByVal xBlock As Object, ByVal xRepType As Integer, ByRef xTot() As Double) As String
        If xRows.Count = 0 Or IsNothing(xBlock) OrElse IsNothing(xBlock(1)) Then Return ""
        Dim xSpec(xRows(0).Length) As Object
        xSpec(0) = xRows
        For I As Integer = 1 To xSpec.Length - 1
            xSpec(I) = IIf(IsNothing(xFields) OrElse I >= xFields.Length OrElse IsNothing(xFields(I)), "?c" & (I - 1) & "?", IIf(IsNothing(xFields), "", xFields(I)))
        Next
        xHead.Add(New Object() {"PSREC1", xSpec})
        xHead.Add(New Object() {"?name?", xName})
        For I As Integer = xTot.Length - 1 To 0 Step -1
            xHead.Add(New Object() {"?t" & I & "?", Transform(xTot(I), "9999999999.99").Trim})
        Next
        ' Columns the report kind does not fill (summary rows are shorter than detail rows) stay blank;
        ' a TOTROW part, the total of the report unsplit (the GST register's), is left out.
        Dim xStr As String = Text.RegularExpressions.Regex.Replace(PrintReportArr(xHead, Mid(xBlock(1), "<PSREC>".Length + 1)), "\?[ct]\d+\?|<TOTROW>[\s\S]*?</TOTROW>", "")

        xRows = New ArrayList : xHead = New ArrayList
        afill(xTot, 0.0, 0)
        Return xStr
    End Function


End Module
End Namespace
