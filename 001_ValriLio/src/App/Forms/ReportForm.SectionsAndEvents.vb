' Accumulates monthly and running totals from the current row of _dataReader, writes record and
' section text into a report buffer, and handles this report form's lifecycle. Loading configures
' the lookup boxes and date range from LoadedSetting, and the OK handler checks the trade account
' before calling ReportHelpers.ShowReportForm. Closing restores the main form's panel and reports
' menu. LoadedSetting drives loading and closing, while _dataReader and the _code*B fields are
' shared form state read by the helper functions.
Imports System.Data.OleDb
Imports Localization

Namespace App.Forms
Partial Public Class ReportForm
    Inherits Form

    ''' <summary>
    ''' Reads the row _dataReader is on, so the reader must already be positioned on a row. totals
    ''' holds twelve slots: 1, 2, 5, 6, 9 and 10 are indexed by month, while 3, 4, 7, 8, 11 and 12
    ''' are running scalars. For example, a row in month 3 with amount 100 and accountType Choice33
    ''' adds 100 to totals(1)(3) and to totals(3). Always returns True.
    ''' </summary>
    Public Function UpdateTotals(ByRef totals, accountType) As Object
        Dim monthIndex As Integer
        ' Both stay 0.0 when the report type matches none of the three branches, so only the
        ' amount column is accumulated.
        Dim primaryAmount = 0.0
        Dim secondaryAmount = 0.0
        ' Slot26 fills both amounts, and Slot24 fills only the five-column primary sum. Slot25
        ' puts the two-column sum into primaryAmount rather than secondaryAmount, so the secondary
        ' totals get zero.
        If ReportHelpers.CurrentReportType = ReportHelpers.Slot26 Then
            primaryAmount = _dataReader(StringTable.CachedString14848()) + _dataReader(StringTable.CachedString14852()) + _dataReader(StringTable.CachedString14841()) + _dataReader(StringTable.CachedString14856()) + _dataReader(StringTable.CachedString14862())
            secondaryAmount = _dataReader(StringTable.CachedString29097()) + _dataReader(StringTable.CachedString29095())
        ElseIf ReportHelpers.CurrentReportType = ReportHelpers.Slot24 Then
            primaryAmount = _dataReader(StringTable.CachedString14848()) + _dataReader(StringTable.CachedString14852()) + _dataReader(StringTable.CachedString14841()) + _dataReader(StringTable.CachedString14856()) + _dataReader(StringTable.CachedString14862())
        ElseIf ReportHelpers.CurrentReportType = ReportHelpers.Slot25 Then
            primaryAmount = _dataReader(StringTable.CachedString29097()) + _dataReader(StringTable.CachedString29095())
        End If
        ' Choice33 updates the odd-numbered slots and every other account type updates the
        ' even-numbered ones. ParseMonth's result must be a valid index into the inner month
        ' arrays.
        If accountType = BalanceTools.Choice33 Then
            monthIndex = DateHelper.ParseMonth(CStr(_dataReader(StringTable.GetDateColumnName())))
            totals(1)(monthIndex) += _dataReader(StringTable.GetAmountColumnName())
            totals(3) += _dataReader(StringTable.GetAmountColumnName())
            totals(5)(monthIndex) += primaryAmount
            totals(7) += primaryAmount
            totals(9)(monthIndex) += secondaryAmount
            totals(11) += secondaryAmount
        Else
            monthIndex = DateHelper.ParseMonth(CStr(_dataReader(StringTable.GetDateColumnName())))
            totals(2)(monthIndex) += _dataReader(StringTable.GetAmountColumnName())
            totals(4) += _dataReader(StringTable.GetAmountColumnName())
            totals(6)(monthIndex) += primaryAmount
            totals(8) += primaryAmount
            totals(10)(monthIndex) += secondaryAmount
            totals(12) += secondaryAmount
        End If
        Return True
    End Function
    ''' <summary>
    ''' Any value outside 1–12, such as 0 or 13, falls through the Select and returns the
    ''' twelve-space default.
    ''' </summary>
    Public Function GetLabelText(monthNumber) As Object
        Dim label As String = Space(12)
        Select Case monthNumber
            Case 1
                label = StringTable.GetString880()
            Case 2
                label = StringTable.GetString881()
            Case 3
                label = StringTable.GetString882()
            Case 4
                label = StringTable.GetString871()
            Case 5
                label = StringTable.GetString872()
            Case 6
                label = StringTable.GetString873()
            Case 7
                label = StringTable.GetString874()
            Case 8
                label = StringTable.GetString875()
            Case 9
                label = StringTable.GetString876()
            Case 10
                label = StringTable.GetString877()
            Case 11
                label = StringTable.GetString878()
            Case 12
                label = StringTable.GetString879()
        End Select
        Return label
    End Function
    ''' <summary>
    ''' pageCount and currentItem are ByRef, so the caller sees the incremented page count and the
    ''' replacement item.
    ''' </summary>
    Public Function WriteRecordLine(ByRef currentItem, buffer, record, ByRef pageCount, reportKind) As Object
        ReportHelpers.AppendToBuffer(buffer, CStr(record(_codeFourB)))
        ReportHelpers.AppendToBuffer(buffer, CStr(record(_codeSevenB)))
        ReportHelpers.AppendToBuffer(buffer, CStr(record(_codeFourB)))
        ' A matching type label ends the page with a form feed. Any other kind only appends the
        ' GetString1155 text, and the page count and item stay unchanged.
        If ReportHelpers.GetTypeLabel(reportKind) = StringTable.CachedText1211() Then
            ReportHelpers.AppendToBuffer(buffer, CStr(ReportHelpers.FormFeedChar))
            pageCount += 1
            ' Reads the member named by GetMemberName from record through late binding. The
            ' property therefore must exist on the runtime type of record.
            currentItem = CallByName(record, StringTable.GetMemberName(), CallType.Get)
        Else
            ReportHelpers.AppendToBuffer(buffer, StringTable.GetString1155())
        End If
        Return True
    End Function
    ''' <summary>
    ''' Appends the record's fields to buffer in a fixed order, with the GetString1155 text after
    ''' the first three. Always returns True.
    ''' </summary>
    Public Function WriteSection(buffer, record, reportKind) As Object
        ReportHelpers.AppendToBuffer(buffer, record(_codeOneB))
        ReportHelpers.AppendToBuffer(buffer, record(_codeTwoB))
        ReportHelpers.AppendToBuffer(buffer, record(_codeThreeB))
        ReportHelpers.AppendToBuffer(buffer, StringTable.GetString1155())
        ReportHelpers.AppendToBuffer(buffer, record(_codeFourB))
        ReportHelpers.AppendToBuffer(buffer, record(_codeFiveB))
        ' The sixth field is added only when its type label matches and it is non-empty. VB's And
        ' evaluates both conditions, so GetTypeLabel runs even for an empty value.
        If ReportHelpers.GetTypeLabel(record(_codeSixB)) = StringTable.CachedString700() And Len(record(_codeSixB)) > 0 Then ReportHelpers.AppendToBuffer(buffer, record(_codeSixB))
        ReportHelpers.AppendToBuffer(buffer, record(_codeFourB))
        Return True
    End Function
    ''' <summary>
    ''' Brings back the main panel and opens the reports drop-down. The menu item that matches
    ''' LoadedSetting is then selected, and any other setting leaves the selection as it is.
    ''' </summary>
    Private Sub HandleFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Global.App.Forms2.MainForm.GetInstance().GetMainPanel().Visible = True
        Global.App.Forms2.MainForm.GetInstance().GetReportsMenu().ShowDropDown()
        Select Case LoadedSetting
            Case BalanceTools.Choice33
                Global.App.Forms2.MainForm.GetInstance().GetPrimaryReportItem().Select()
            Case BalanceTools.Choice35
                Global.App.Forms2.MainForm.GetInstance().GetSecondaryReportItem().Select()
        End Select
    End Sub
    ''' <summary>
    ''' F10 acts as the OK button. Escape or Alt+F4 is marked handled before the close handler runs.
    ''' </summary>
    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then
            HandleOkClick(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
            e.Handled = True
            HandleCloseClick(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' The form stays hidden while its controls are configured and is shown only at the end. If any
    ''' step throws, a message box shows the error and the form stays hidden.
    ''' </summary>
    Private Sub HandleFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            ' Only Choice35 replaces the title and trade account captions, so other settings keep
            ' the designer text.
            Select Case LoadedSetting
                Case BalanceTools.Choice35
                    GetTitleLabel().Text = StringTable.GetText29909()
                    GetTradeAccountLabel().Text = StringTable.StringAt7159()
            End Select
            ' Numeric defaults are converted implicitly to the boxes' text.
            GetInterestRateBox().Text = 1.5
            GetInterestDayBox().Text = 30
            GetTradeAccountNameBox().DbSourcePath = DataHelpers.CurrentPath
            ' The lookup filter is the StringAt7195 prefix with LoadedSetting appended, so the
            ' account list follows the form's setting.
            GetTradeAccountNameBox().DbCondition = StringTable.StringAt7195() & LoadedSetting
            ' Choice33 seeds the box from PrimaryAccountIndex and any other setting from
            ' SecondaryAccountIndex.
            GetTradeAccountNameBox().SetHelpValue(CInt(DataHelpers.TargetObject(IIf(LoadedSetting = BalanceTools.Choice33, DataHelpers.PrimaryAccountIndex, DataHelpers.SecondaryAccountIndex))))
            GetTradeAccountNameBox().DbFieldNames = {StringTable.GetFieldName1(), StringTable.GetFieldName2(), StringTable.GetFieldName3(), StringTable.GetFieldName5(), StringTable.GetFieldName6()}
            ' The first three widths scale with WidthScale, while the last two columns get an
            ' unscaled width of 1 and take almost no space in the grid.
            GetTradeAccountNameBox().DbFieldWidth = {CInt(400 * DataHelpers.WidthScale), CInt(100 * DataHelpers.WidthScale), CInt(100 * DataHelpers.WidthScale), 1, 1}
            GetTradeAccountNameBox().DbGridHeadText = {StringTable.GetString4895(), StringTable.CachedString528(), StringTable.GetHeaderTextA(), StringTable.GetString1035(), StringTable.GetFieldName6()}
            GetTradeAccountNameBox().SetHelpValue(CInt(DataHelpers.TargetObject(IIf(LoadedSetting = BalanceTools.Choice33, DataHelpers.PrimaryAccountIndex, DataHelpers.SecondaryAccountIndex))))
            GetPartyNameBox().DbSourcePath = DataHelpers.CurrentPath
            ' Choice33 filters parties by Choice38, and every other setting filters them by
            ' Choice29.
            GetPartyNameBox().DbCondition = StringTable.StringAt7195() & IIf(LoadedSetting = BalanceTools.Choice33, BalanceTools.Choice38, BalanceTools.Choice29)
            GetPartyNameBox().DbFieldNames = {StringTable.LazyString2231(), StringTable.GetFieldName1(), StringTable.GetFieldName2(), StringTable.GetFieldName3(), StringTable.GetFieldName4(), StringTable.GetFieldName5(), StringTable.GetFieldName6()}
            GetPartyNameBox().DbFieldWidth = {CInt(20 * DataHelpers.WidthScale), CInt(250 * DataHelpers.WidthScale), CInt(75 * DataHelpers.WidthScale), CInt(80 * DataHelpers.WidthScale), CInt(100 * DataHelpers.WidthScale), 1, 1}
            GetPartyNameBox().DbGridHeadText = {StringTable.LazyString2231(), StringTable.StringAt7197(), StringTable.CachedString528(), StringTable.GetHeaderTextA(), StringTable.GetHeaderTextB(), StringTable.GetString1035(), StringTable.GetFieldName6()}
            GetAgentNameBox().DbSourcePath = DataHelpers.CurrentPath
            ' The agent filter is fixed to Choice26 whatever the setting, and its help value comes
            ' from AgentIndex.
            GetAgentNameBox().DbCondition = StringTable.StringAt7195() & BalanceTools.Choice26
            GetAgentNameBox().DbFieldNames = {StringTable.LazyString2231(), StringTable.GetFieldName1(), StringTable.GetFieldName2(), StringTable.GetFieldName3(), StringTable.GetFieldName4(), StringTable.GetFieldName5(), StringTable.GetFieldName6()}
            GetAgentNameBox().DbFieldWidth = {CInt(20 * DataHelpers.WidthScale), CInt(250 * DataHelpers.WidthScale), CInt(75 * DataHelpers.WidthScale), CInt(80 * DataHelpers.WidthScale), CInt(100 * DataHelpers.WidthScale), 1, 1}
            GetAgentNameBox().DbGridHeadText = {StringTable.LazyString2231(), StringTable.StringAt7197(), StringTable.CachedString528(), StringTable.GetHeaderTextA(), StringTable.GetHeaderTextB(), StringTable.GetString1035(), StringTable.GetFieldName6()}
            GetAgentNameBox().HelpFieldName = StringTable.GetFieldName1()
            GetAgentNameBox().SetHelpValue(CInt(DataHelpers.TargetObject(DataHelpers.AgentIndex)))
            ' The date range starts from the period held in DataHelpers.
            GetFromDatePicker().Text = DateHelper.FormatDate(DataHelpers.PeriodStart, True)
            GetToDatePicker().Text = DateHelper.FormatDate(DataHelpers.PeriodEnd, True)
            ' Runs after the possible Choice35 retitle, so the status bar shows the final title.
            Global.App.Forms2.MainForm.GetInstance().GetStatusLabel().Text = GetTitleLabel().Text
            Show()
            GetTradeAccountNameBox().Focus()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub
    Private Sub HandleCloseClick(sender As Object, e As EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' A trade account name that is blank after trimming shows a message and returns focus to the
    ''' box. Otherwise the report is produced through ShowReportForm with Slot10 and this form.
    ''' Errors show a critical message box.
    ''' </summary>
    Private Sub HandleOkClick(sender As Object, e As EventArgs)
        Try
            If GetTradeAccountNameBox().Text.Trim = StringTable.GetBlankText() Then
                MsgBox(StringTable.LazyString2203(), MsgBoxStyle.Information, Nothing)
                GetTradeAccountNameBox().Focus()
            Else
                ReportHelpers.ShowReportForm(CInt(ReportHelpers.Slot10), Me, False, False, False)
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' The invoice-due radio shows or hides three controls together.
    ''' </summary>
    Private Sub HandleCheckChanged(sender As Object, e As EventArgs)
        GetInvoiceDueDayLabel().Visible = GetInvoiceDueRadio().Checked
        GetInvoiceDueDayBox().Visible = GetInvoiceDueRadio().Checked
        GetEffectiveDayLabel().Visible = GetInvoiceDueRadio().Checked
    End Sub
    ''' <summary>
    ''' Passes the sender and key code to DataHelpers.HandleNavigationKey, which does the
    ''' navigation.
    ''' </summary>
    Private Sub HandleKeyPress(sender As Object, e As KeyEventArgs)
        DataHelpers.HandleNavigationKey(sender, e.KeyCode)
    End Sub
End Class
End Namespace
