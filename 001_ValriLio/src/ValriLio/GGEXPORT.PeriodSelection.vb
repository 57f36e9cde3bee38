' Sets the report period and the section options on the export form. Choosing monthly, quarterly
' or annual works out a fixed from–to date pair from CurrYear, which is taken as the year in which
' an April–March year starts. The From and To date boxes are shown only for a custom period.
' ChkAll2 overrides the individual section boxes. Key presses on these controls are passed to the
' shared ContKyDwn.
Namespace ValriLio
Partial Public Class GGEXPORT
    Inherits System.Windows.Forms.Form

    Private Sub ChkAll2_KeyDown(sender As Object, e As KeyEventArgs) Handles Chkb2b2.KeyDown, Chkb2bur2.KeyDown, ChkAT2.KeyDown, ChkHSN2.KeyDown, ChkAll2.KeyDown, ChkImpg2.KeyDown, ChkImps2.KeyDown, Chkexmp2.KeyDown, Chkcdr2.KeyDown, Chkcdur2.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub
    ''' <summary>
    ''' While ChkAll2 is checked, the nine single-section boxes are disabled and cleared. Unchecking
    ''' it enables them again but does not bring back their earlier ticks.
    ''' </summary>
    Private Sub ChkAll2_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAll2.CheckedChanged
        Chkb2b2.Enabled = IIf(ChkAll2.Checked, False, True)
        Chkb2bur2.Enabled = IIf(ChkAll2.Checked, False, True)
        Chkcdr2.Enabled = IIf(ChkAll2.Checked, False, True)
        Chkcdur2.Enabled = IIf(ChkAll2.Checked, False, True)
        ChkImps2.Enabled = IIf(ChkAll2.Checked, False, True)
        ChkImpg2.Enabled = IIf(ChkAll2.Checked, False, True)
        ChkAT2.Enabled = IIf(ChkAll2.Checked, False, True)
        Chkexmp2.Enabled = IIf(ChkAll2.Checked, False, True)
        ChkHSN2.Enabled = IIf(ChkAll2.Checked, False, True)
        If ChkAll2.Checked = True Then
            Chkb2b2.Checked = False
            Chkb2bur2.Checked = False
            Chkcdr2.Checked = False
            Chkcdur2.Checked = False
            ChkImps2.Checked = False
            ChkImpg2.Checked = False
            ChkAT2.Checked = False
            Chkexmp2.Checked = False
            ChkHSN2.Checked = False
        End If
    End Sub


    ''' <summary>
    ''' Runs when the radio button changes either way and when the month changes. The If below only
    ''' controls the month list and the HSN option; the date steps after it run on every call.
    ''' </summary>
    Private Sub RdMonthly_CheckedChanged(sender As Object, e As EventArgs) Handles RdMonthly.CheckedChanged, CboMonth.SelectedIndexChanged
        If RdMonthly.Checked = True Then
            CboMonth.Visible = True
            ' In 2021 the rate-wise HSN option is forced on from index 1, which is May, onward. In
            ' later years it is forced on for every month.
            If (CurrYear = 2021 And (CboMonth.SelectedIndex > 0)) Or CurrYear > 2021 Then
                ChkHSNRatewise.Visible = True
                ChkHSNRatewise.Checked = True
                ChkHSNRatewise.Enabled = False
            Else
                ChkHSNRatewise.Checked = False
                ChkHSNRatewise.Visible = False
                ChkHSNRatewise.Visible = False
            End If
        End If
        CboQrt.Visible = False
        ' Makes sure there is a month index before the dates are built, so an empty selection
        ' gives April.
        If CboMonth.SelectedIndex < 0 Then CboMonth.SelectedIndex = 0
        DtFrom.Visible = False
        DtTo.Visible = False
        LblTODate.Visible = False
        ' Index 0 to 8 is April to December of CurrYear, where the month is index+4. Index 9 to 11
        ' is January to March of the next year, where the month is index-8. For example, index 9
        ' with CurrYear 2023 gives 20240101.
        DtFrom.SetDateInShowFormat(CurrYear + IIf(CboMonth.SelectedIndex > 8, 1, 0) & ((CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex > 8, -8, 4)).ToString).PadLeft(2, "0"c) & "01", False)
        ' Index 10 is February. It ends on the 29th when the year Mod 4 is 0, so index 10 in 2023
        ' gives 20240229. Indexes 0, 2, 5 and 7 are April, June, September and November, which end
        ' on the 30th. All other months end on the 31st.
        DtTo.SetDateInShowFormat(CurrYear + IIf(CboMonth.SelectedIndex > 8, 1, 0) & ((CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex > 8, -8, 4)).ToString).PadLeft(2, "0"c) & IIf(CboMonth.SelectedIndex = 10, IIf((CurrYear + IIf(CboMonth.SelectedIndex > 8, 1, 0)) Mod 4 = 0, "29", "28"), IIf(CboMonth.SelectedIndex = 0 Or CboMonth.SelectedIndex = 2 Or CboMonth.SelectedIndex = 5 Or CboMonth.SelectedIndex = 7, "30", "31")), False)
    End Sub
    Private Sub RdQtr_CheckedChanged(sender As Object, e As EventArgs) Handles RdQtr.CheckedChanged, CboQrt.SelectedIndexChanged
        If RdQtr.Checked = True Then
            CboQrt.Visible = True
            ' In quarterly mode the rate-wise HSN option is forced on for every quarter from 2021.
            If CurrYear >= 2021 Then
                ChkHSNRatewise.Checked = True
                ChkHSNRatewise.Enabled = False
                ChkHSNRatewise.Visible = True
            Else
                ChkHSNRatewise.Checked = False
                ChkHSNRatewise.Visible = False
            End If
        End If
        CboMonth.Visible = False
        If CboQrt.SelectedIndex < 0 Then CboQrt.SelectedIndex = 0
        DtFrom.Visible = False
        DtTo.Visible = False
        LblTODate.Visible = False
        ' Index 0 is April to June, 1 is July to September, and 2 is October to December, all in
        ' CurrYear. Index 3 is January to March of CurrYear+1.
        DtFrom.SetDateInShowFormat(CurrYear + IIf(CboQrt.SelectedIndex = 3, 1, 0) & IIf(CboQrt.SelectedIndex = 1, "0701", IIf(CboQrt.SelectedIndex = 2, "1001", IIf(CboQrt.SelectedIndex = 3, "0101", "0401"))), False)
        DtTo.SetDateInShowFormat(CurrYear + IIf(CboQrt.SelectedIndex = 3, 1, 0) & IIf(CboQrt.SelectedIndex = 1, "0930", IIf(CboQrt.SelectedIndex = 2, "1231", IIf(CboQrt.SelectedIndex = 3, "0331", "0630"))), False)
    End Sub
    Private Sub RdAnnaul_CheckedChanged(sender As Object, e As EventArgs) Handles RdAnnaul.CheckedChanged
        CboMonth.Visible = False
        CboQrt.Visible = False
        DtFrom.Visible = False
        DtTo.Visible = False
        LblTODate.Visible = False
        ' The annual range runs from 1 April of CurrYear to 31 March of the next year.
        DtFrom.SetDateInShowFormat(CurrYear & "0401", False)
        DtTo.SetDateInShowFormat((CurrYear + 1) & "0331", False)
    End Sub

    ''' <summary>
    ''' A custom period keeps whatever dates are already in the boxes and moves the focus to the
    ''' From date for editing.
    ''' </summary>
    Private Sub RdPeriod_CheckedChanged(sender As Object, e As EventArgs) Handles RdPeriod.CheckedChanged
        CboMonth.Visible = False
        CboQrt.Visible = False
        DtFrom.Visible = True
        DtTo.Visible = True
        LblTODate.Visible = True
        DtFrom.Focus()
    End Sub
    Private Sub RdDefault_KeyDown(sender As Object, e As KeyEventArgs) Handles RdMonthly.KeyDown, RdQtr.KeyDown, CboMonth.KeyDown, CboQrt.KeyDown, RdAnnaul.KeyDown, RdPeriod.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub
End Class
End Namespace
