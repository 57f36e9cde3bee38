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

End Module
End Namespace
