' Fills MainForm3's summary labels and report grid from database aggregate queries, and opens
' follow-up forms from that report. LoadSummaryValues runs one query per figure for a sale side
' and a purchase side, shows the results in labels and writes purchase-minus-sale differences. The
' period handlers set SearchBeginDate and SearchEndDate, then refresh the summary through
' OnFiltersChanged. FillReport reads rows with an OleDb reader and either groups them per code or
' totals them per type code, then stores a report key in ReportKeyLabel.Tag. OpenDrillDownForm
' reads that tag and the current grid row, so it depends on FillReport having filled the grid
' first.
Imports App.Forms2
Imports Localization

Namespace App.Forms
Partial Public Class MainForm3
    Inherits Form

    ''' <summary>
    ''' Does nothing unless DataHelpers.Db exists and its connection reports Open. An exception
    ''' while checking the state is swallowed by the outer Try; one raised during the queries shows
    ''' Err.Description instead.
    ''' </summary>
    Private Sub LoadSummaryValues()
        If Not IsNothing(DataHelpers.Db) Then
            Try
                If DataHelpers.Db.connectionString.State = ConnectionState.Open Then
                    Try
                        MainTabs.Visible = True
                        ' The NL string feeds every sale-side query and the EL string every
                        ' purchase-side query. Both start from Text30543 and receive identical
                        ' date clauses.
                        Dim NLFilterStr As String = StringTable.Text30543
                        Dim ELFilterStr As String = StringTable.Text30543

                        ' Slots 0 to 5 each back one label. Slot 6 collects the five per-index
                        ' queries before being folded into slot 1. GetDBData's third argument is
                        ' True on every call.
                        Dim LastYearTotalSaleCount(7) As Double
                        Dim LastYearTotalPurchaseCount(7) As Double

                        Dim i As Integer = 1

                        ' With ChkIgnoreDate checked, no date clause is added. Otherwise a blank
                        ' begin or end date just drops that side of the range, so either bound can
                        ' be open.
                        If Not ChkIgnoreDate.Checked Then
                            Dim DateFilterStr As String = StringTable.BlankText
                            If Not SearchBeginDate.IsBlankDate(StringTable.BlankText, False) Then DateFilterStr = DateFilterStr & StringTable.DateFromFilter & SearchBeginDate.SetDateInSaveFormat()
                            If Not SearchEndDate.IsBlankDate(StringTable.BlankText, False) Then DateFilterStr = DateFilterStr & StringTable.GetCachedString2835 & SearchEndDate.SetDateInSaveFormat()

                            NLFilterStr = NLFilterStr & DateFilterStr
                            ELFilterStr = ELFilterStr & DateFilterStr
                        End If

                        LastYearTotalSaleCount(0) = DataHelpers.GetDBData(DataHelpers.Db.connectionString, StringTable.Text30544 & NLFilterStr, True)
                        LastYearTotalSaleCount(1) = DataHelpers.GetDBData(DataHelpers.Db.connectionString, StringTable.Text30545 & NLFilterStr, True)
                        For i = 1 To 5
                            ' The loop value i is spliced into the query text twice, once before
                            ' and once after the filter. Example: results 2, 0, 3, 1 and 4 sum to
                            ' 10 in slot 6.
                            LastYearTotalSaleCount(6) += DataHelpers.GetDBData(DataHelpers.Db.connectionString, StringTable.Text30546 & i & StringTable.Text30547 & NLFilterStr & StringTable.Text30548 & i & StringTable.Text30549, True)
                        Next
                        ' Continuing the example, a slot 1 query result of 5 becomes 15 here, and
                        ' that total is what SaleNowTotalCount shows.
                        LastYearTotalSaleCount(1) += LastYearTotalSaleCount(6)
                        LastYearTotalSaleCount(2) = DataHelpers.GetDBData(DataHelpers.Db.connectionString, StringTable.Text30550 & NLFilterStr, True)
                        LastYearTotalSaleCount(3) = DataHelpers.GetDBData(DataHelpers.Db.connectionString, StringTable.Text30551 & NLFilterStr, True)

                        LastYearTotalSaleCount(4) = DataHelpers.GetDBData(DataHelpers.Db.connectionString, StringTable.Text30552 & NLFilterStr, True)
                        LastYearTotalSaleCount(5) = DataHelpers.GetDBData(DataHelpers.Db.connectionString, StringTable.Text30553 & NLFilterStr, True)

                        ' The purchase side mirrors the sale side slot for slot, with its own
                        ' query texts and ELFilterStr. Its per-index loop reuses Text30546,
                        ' Text30548 and Text30549 and differs only in using Text30556.
                        LastYearTotalPurchaseCount(0) = DataHelpers.GetDBData(DataHelpers.Db.connectionString, StringTable.Text30554 & ELFilterStr, True)
                        LastYearTotalPurchaseCount(1) = DataHelpers.GetDBData(DataHelpers.Db.connectionString, StringTable.Text30555 & ELFilterStr, True)
                        For i = 1 To 5
                            LastYearTotalPurchaseCount(6) += DataHelpers.GetDBData(DataHelpers.Db.connectionString, StringTable.Text30546 & i & StringTable.Text30556 & ELFilterStr & StringTable.Text30548 & i & StringTable.Text30549, True)
                        Next
                        LastYearTotalPurchaseCount(1) += LastYearTotalPurchaseCount(6)
                        LastYearTotalPurchaseCount(2) = DataHelpers.GetDBData(DataHelpers.Db.connectionString, StringTable.Text30557 & ELFilterStr, True)
                        LastYearTotalPurchaseCount(3) = DataHelpers.GetDBData(DataHelpers.Db.connectionString, StringTable.Text30558 & ELFilterStr, True)

                        LastYearTotalPurchaseCount(4) = DataHelpers.GetDBData(DataHelpers.Db.connectionString, StringTable.Text30559 & ELFilterStr, True)
                        LastYearTotalPurchaseCount(5) = DataHelpers.GetDBData(DataHelpers.Db.connectionString, StringTable.Text30560 & ELFilterStr, True)

                        ' All twelve labels go through FormatNumberValue with the same format key
                        ' and are trimmed, because the difference lines below parse this text
                        ' back.
                        SaleNowTotalAmount.Text = ReportHelpers.FormatNumberValue(LastYearTotalSaleCount(0), StringTable.CachedString18214).Trim
                        SaleNowTotalCount.Text = ReportHelpers.FormatNumberValue(LastYearTotalSaleCount(1), StringTable.CachedString18214).Trim

                        SaleSellingCount.Text = ReportHelpers.FormatNumberValue(LastYearTotalSaleCount(2), StringTable.CachedString18214).Trim
                        SaleSellingReturnCount.Text = ReportHelpers.FormatNumberValue(LastYearTotalSaleCount(3), StringTable.CachedString18214).Trim

                        SaleLAdjCount.Text = ReportHelpers.FormatNumberValue(LastYearTotalSaleCount(4), StringTable.CachedString18214).Trim
                        SaleMAdjCount.Text = ReportHelpers.FormatNumberValue(LastYearTotalSaleCount(5), StringTable.CachedString18214).Trim

                        PurchaseNowTotalAmount.Text = ReportHelpers.FormatNumberValue(LastYearTotalPurchaseCount(0), StringTable.CachedString18214).Trim
                        PurchaseNowTotalCount.Text = ReportHelpers.FormatNumberValue(LastYearTotalPurchaseCount(1), StringTable.CachedString18214).Trim

                        PurchasePurchasingCount.Text = ReportHelpers.FormatNumberValue(LastYearTotalPurchaseCount(2), StringTable.CachedString18214).Trim
                        PurchasePurchasingReturnCount.Text = ReportHelpers.FormatNumberValue(LastYearTotalPurchaseCount(3), StringTable.CachedString18214).Trim

                        PurchaseLAdjCount.Text = ReportHelpers.FormatNumberValue(LastYearTotalPurchaseCount(4), StringTable.CachedString18214).Trim
                        PurchaseMAdjCount.Text = ReportHelpers.FormatNumberValue(LastYearTotalPurchaseCount(5), StringTable.CachedString18214).Trim

                        ' Differences are taken from the label text via Val, not from the arrays,
                        ' so they use the formatted values; Val reads only the leading numeric
                        ' part of a string. Example: a purchase total of 120 and a sale total of
                        ' 80 give 40, and a sale total above the purchase total gives a negative
                        ' value.
                        SaleTotalDiffAmount.Text = ReportHelpers.FormatNumberValue((Val(PurchaseNowTotalAmount.Text) - Val(SaleNowTotalAmount.Text)), StringTable.CachedString18214).Trim
                        SaleTotalDiffCount.Text = ReportHelpers.FormatNumberValue((Val(PurchaseNowTotalCount.Text) - Val(SaleNowTotalCount.Text)), StringTable.CachedString18214).Trim

                        SaleSellingDiffCount.Text = ReportHelpers.FormatNumberValue((Val(PurchasePurchasingCount.Text) - Val(SaleSellingCount.Text)), StringTable.CachedString18214).Trim
                        SaleSellingReturnDiffCount.Text = ReportHelpers.FormatNumberValue((Val(PurchasePurchasingReturnCount.Text) - Val(SaleSellingReturnCount.Text)), StringTable.CachedString18214).Trim

                        SaleLAdjDiffCount.Text = ReportHelpers.FormatNumberValue((Val(PurchaseLAdjCount.Text) - Val(SaleLAdjCount.Text)), StringTable.CachedString18214).Trim
                        SaleMAdjDiffCount.Text = ReportHelpers.FormatNumberValue((Val(PurchaseMAdjCount.Text) - Val(SaleMAdjCount.Text)), StringTable.CachedString18214).Trim

                    Catch ex As Exception
                        MsgBox(Err.Description)
                    End Try
                End If
            Catch e As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' SearchKey picks the title text and one of two query sources. bolSTIKeyIn sets panel state
    ''' after filling. Detail switches between per-item grouping and one row per type code.
    ''' </summary>
    Private Sub FillReport(ByVal SearchKey As String, Optional ByVal bolSTIKeyIn As Boolean = False, Optional ByVal Detail As Boolean = False)
        Try
            ' The title uses GetString4016 when SearchKey equals GetString3807, and GetString4015
            ' for any other key.
            LastDateRecordTitle.Text = IIf(SearchKey = StringTable.GetString3807, StringTable.GetString4016, StringTable.GetString4015) & StringTable.Text30561
            Dim FilterStr As String = StringTable.BlankText
            ' Builds the same date clauses as LoadSummaryValues, but without the leading
            ' Text30543; each query inserts that text itself.
            If Not ChkIgnoreDate.Checked Then
                If Not SearchBeginDate.IsBlankDate(StringTable.BlankText, False) Then FilterStr = FilterStr & StringTable.DateFromFilter & SearchBeginDate.SetDateInSaveFormat()
                If Not SearchEndDate.IsBlankDate(StringTable.BlankText, False) Then FilterStr = FilterStr & StringTable.GetCachedString2835 & SearchEndDate.SetDateInSaveFormat()
            End If

            ' The grid is cleared before any query runs, so a failed query leaves it empty and
            ' leads to the no-rows message at the end.
            GetMainGrid.Rows.Clear()
            ' Slots 0 to 5 are summed per group, and slot 6 is used only in Detail mode. y counts
            ' rows written and is the row index for each write.
            Dim TmpArray(6) As Double
            Dim cmdItem As New OleDb.OleDbCommand
            Dim dr As OleDb.OleDbDataReader
            Dim y As Integer = 0

            ' Columns eight and nine are filled only in Detail mode and are hidden otherwise.
            Me.GetEighthColumn.Visible = Detail
            Me.GetNinthColumn.Visible = Detail
            If Detail Then
                Dim LastItem As String = StringTable.BlankText
                Dim LastBarcode As String = StringTable.BlankText
                Dim LastName As String = StringTable.BlankText
                ' The query source is CachedText1269 when SearchKey equals LazyString2147, and
                ' CachedText1270 otherwise.
                cmdItem = New OleDb.OleDbCommand(StringTable.GetCachedString2947 & IIf(SearchKey = StringTable.LazyString2147, StringTable.CachedText1269, StringTable.CachedText1270) & StringTable.Text30543 & FilterStr & StringTable.LazyString1934, DataHelpers.Db.connectionString)
                dr = cmdItem.ExecuteReader()

                Try
                Do While dr.Read
                    ' Rows are grouped by comparing each code with the previous one only. One grid
                    ' row per code therefore requires the reader to deliver equal codes
                    ' consecutively; a code that reappears later starts a second row.
                    If LastItem <> dr(StringTable.CodeField).ToString.Trim Then
                        ' A finished group is written only if its slot 1 total is positive, so
                        ' groups with zero or negative totals are dropped. The blank check skips
                        ' the flush on the very first record.
                        If LastItem <> StringTable.BlankText And TmpArray(1) > 0 Then
                            GetMainGrid.Rows.Add(1)
                            GetMainGrid.Item(GetSeventhColumn.Name, y).Value = LastItem
                            GetMainGrid.Item(GetEighthColumn.Name, y).Value = LastBarcode
                            GetMainGrid.Item(GetNinthColumn.Name, y).Value = LastName

                            GetMainGrid.Item(GetThirdColumn2.Name, y).Value = TmpArray(0)
                            GetMainGrid.Item(GetTenthColumn.Name, y).Value = TmpArray(1)

                            GetMainGrid.Item(GetEleventhColumn.Name, y).Value = TmpArray(2)
                            GetMainGrid.Item(GetThirteenthColumn.Name, y).Value = TmpArray(3)

                            GetMainGrid.Item(GetTwelfthColumn.Name, y).Value = TmpArray(4)
                            GetMainGrid.Item(GetSecondColumn2.Name, y).Value = TmpArray(5)
                            GetMainGrid.Item(GetFourthColumn2.Name, y).Value = TmpArray(6)

                            y += 1
                        End If

                        ' A fresh array starts the next group. Barcode and name are taken from the
                        ' group's first record only.
                        TmpArray = New Double(6) {}

                        LastItem = dr(StringTable.CodeField).ToString.Trim
                        ' If the StringAt6533 field is greater than zero, the barcode comes from
                        ' LocalizedText7613; otherwise it comes from StringAt7202.
                        LastBarcode = IIf(dr(StringTable.StringAt6533) > 0, dr(StringTable.LocalizedText7613).ToString, dr(StringTable.StringAt7202).ToString)
                        LastName = dr(StringTable.StringAt7237).ToString
                    End If

                    ' Field values are added into Doubles through late binding. Slot 6 below is
                    ' not summed; it keeps the last positive value seen in the group.
                    TmpArray(0) += dr(StringTable.StringAt7415) : TmpArray(1) += dr(StringTable.GetStringSlot2501)
                    TmpArray(2) += dr(StringTable.Text30562) : TmpArray(3) += dr(StringTable.Text30563)

                    TmpArray(4) += dr(StringTable.Text30564) : TmpArray(5) += dr(StringTable.GetString13924)
                    ' Example: values 3, 0 and 5 in one group leave slot 6 at 5. If none is
                    ' positive, it stays 0.
                    If dr(StringTable.CachedString784) > 0 Then TmpArray(6) = dr(StringTable.CachedString784)
                Loop
                Finally
                    ' Runs even when reading fails, so the command and reader are released before
                    ' the exception reaches the outer Catch.
                    DataHelpers.CloseReader(cmdItem, dr, Nothing)
                End Try

                ' The loop flushes a group only when the next code appears, so the final group is
                ' written here under the same blank-code and positive-slot-1 rules.
                If LastItem <> StringTable.BlankText And TmpArray(1) > 0 Then
                    GetMainGrid.Rows.Add(1)
                    GetMainGrid.Item(GetSeventhColumn.Name, y).Value = LastItem
                    GetMainGrid.Item(GetEighthColumn.Name, y).Value = LastBarcode
                    GetMainGrid.Item(GetNinthColumn.Name, y).Value = LastName

                    GetMainGrid.Item(GetThirdColumn2.Name, y).Value = TmpArray(0)
                    GetMainGrid.Item(GetTenthColumn.Name, y).Value = TmpArray(1)

                    GetMainGrid.Item(GetEleventhColumn.Name, y).Value = TmpArray(2)
                    GetMainGrid.Item(GetThirteenthColumn.Name, y).Value = TmpArray(3)

                    GetMainGrid.Item(GetTwelfthColumn.Name, y).Value = TmpArray(4)
                    GetMainGrid.Item(GetSecondColumn2.Name, y).Value = TmpArray(5)
                    GetMainGrid.Item(GetFourthColumn2.Name, y).Value = TmpArray(6)

                    y += 1
                End If

                ' Detail mode doubles the code column width; the other branch sets it back to the
                ' base width.
                GetMainGrid.Columns(GetSeventhColumn.Index).Width = _gridColumnWidth * 2
            Else
                ' One pass per type code, each with its own query and reader. The type code is
                ' inserted between Text30565 and GetString1059, ahead of the date filter.
                For Each typ As String In {StringTable.FirstTypeCode, StringTable.SecondTypeCode}
                    ' Six slots suffice here, since no per-item value is kept in this mode.
                    TmpArray = New Double(5) {}
                    cmdItem = New OleDb.OleDbCommand(StringTable.GetCachedString2947 & IIf(SearchKey = StringTable.LazyString2147, StringTable.CachedText1269, StringTable.CachedText1270) & StringTable.Text30565 & typ & StringTable.GetString1059 & FilterStr, DataHelpers.Db.connectionString)
                    dr = cmdItem.ExecuteReader()

                    Try
                    Do While dr.Read
                        TmpArray(0) += dr(StringTable.StringAt7415) : TmpArray(1) += dr(StringTable.GetStringSlot2501)
                        TmpArray(2) += dr(StringTable.Text30562) : TmpArray(3) += dr(StringTable.Text30563)

                        TmpArray(4) += dr(StringTable.Text30564) : TmpArray(5) += dr(StringTable.GetString13924)
                    Loop
                    Finally
                        DataHelpers.CloseReader(cmdItem, dr, Nothing)
                    End Try

                    ' As in Detail mode, a type whose slot 1 total is not positive gets no row, so
                    ' the grid may hold zero, one or two rows.
                    If TmpArray(1) > 0 Then
                        GetMainGrid.Rows.Add(1)
                        GetMainGrid.Item(GetSeventhColumn.Name, y).Value = typ

                        GetMainGrid.Item(GetThirdColumn2.Name, y).Value = TmpArray(0)
                        GetMainGrid.Item(GetTenthColumn.Name, y).Value = TmpArray(1)

                        GetMainGrid.Item(GetEleventhColumn.Name, y).Value = TmpArray(2)
                        GetMainGrid.Item(GetThirteenthColumn.Name, y).Value = TmpArray(3)

                        GetMainGrid.Item(GetTwelfthColumn.Name, y).Value = TmpArray(4)
                        GetMainGrid.Item(GetSecondColumn2.Name, y).Value = TmpArray(5)

                        ' Column four is forced to 0 in this mode. OpenDrillDownForm reads it only
                        ' when the tag carries the Detail marker.
                        GetMainGrid.Item(GetFourthColumn2.Name, y).Value = 0

                        y += 1
                    End If
                Next

                GetMainGrid.Columns(GetSeventhColumn.Index).Width = _gridColumnWidth
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

        ' Also reached after an exception, since the Catch above does not return.
        If GetMainGrid.RowCount > 0 Then
            ContentPanel2.Enabled = Not bolSTIKeyIn
            ' The tag stores SearchKey followed by a Detail marker. OpenDrillDownForm reads
            ' character 1 as the key and character 2 as the marker, so those comparisons only
            ' match while both texts are one character long.
            ReportKeyLabel.Tag = SearchKey & IIf(Detail, StringTable.CachedText1210, StringTable.GetString1155)
            ' Every caller in this file passes True, which disables ContentPanel2, brings
            ' LoadingPanel to the front and moves focus to the grid.
            LoadingPanel.Visible = bolSTIKeyIn

            If bolSTIKeyIn Then
                LoadingPanel.BringToFront()
                GetMainGrid.Focus()
            End If
        Else
            MsgBox(StringTable.Text30566, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Quick-range handler: hides the manual date pickers, turns the list choice into begin and end
    ''' dates, then refreshes the summary.
    ''' </summary>
    Private Sub OnMonthRangeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        QuickSearchList.Enabled = ChkSC.Checked
        Select_SingleDate.Enabled = False
        ' A missing selection defaults to the first entry, so the date arithmetic below always has
        ' an index.
        If QuickSearchList.SelectedIndex < 0 Then QuickSearchList.SelectedIndex = 0
        SearchBeginDate.Visible = False
        SearchEndDate.Visible = False
        NearBoth.Visible = False

        ' The + runs before &, so the leading number is DataHelpers.RunCounter plus one for
        ' indexes above 8. A two-digit month follows: index + 4 up to index 8, index - 8 beyond.
        ' Example: index 0 gives 04, index 8 gives 12, and index 9 gives 01 after the increased
        ' number.
        SearchBeginDate.SetDateInShowFormat(DataHelpers.RunCounter + IIf(QuickSearchList.SelectedIndex > 8, 1, 0) & (QuickSearchList.SelectedIndex + IIf(QuickSearchList.SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0"c) & StringTable.GetString4785, False)
        ' End suffix: index 10 (month 02) picks LookupString17215 when the leading number Mod 4 is
        ' 0, and GetString4047 otherwise. Indexes 0, 2, 5 and 7 (months 04, 06, 09 and 11) share
        ' StringAt6565, and all others use LookupString17216.
        SearchEndDate.SetDateInShowFormat(DataHelpers.RunCounter + IIf(QuickSearchList.SelectedIndex > 8, 1, 0) & (QuickSearchList.SelectedIndex + IIf(QuickSearchList.SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0"c) &
                                          IIf(QuickSearchList.SelectedIndex = 10, IIf((DataHelpers.RunCounter + IIf(QuickSearchList.SelectedIndex > 8, 1, 0)) Mod 4 = 0, StringTable.LookupString17215, StringTable.GetString4047),
                                              IIf(QuickSearchList.SelectedIndex = 0 Or QuickSearchList.SelectedIndex = 2 Or QuickSearchList.SelectedIndex = 5 Or QuickSearchList.SelectedIndex = 7, StringTable.StringAt6565, StringTable.LookupString17216)), False)

        ' Both dates are set before this call because LoadSummaryValues reads them.
        OnFiltersChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Select_SingleDate handler: index 3 raises the leading number by one, and indexes 1 to 3 pick
    ''' their own begin and end suffixes. Index 0 or any other index falls back to GetString4023 and
    ''' LookupString17222.
    ''' </summary>
    Private Sub OnPeriodTypeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Select_SingleDate.Enabled = Select_List.Checked
        QuickSearchList.Enabled = False
        If Select_SingleDate.SelectedIndex < 0 Then Select_SingleDate.SelectedIndex = 0
        SearchBeginDate.Visible = False
        SearchEndDate.Visible = False
        NearBoth.Visible = False

        SearchBeginDate.SetDateInShowFormat(DataHelpers.RunCounter + IIf(Select_SingleDate.SelectedIndex = 3, 1, 0) & IIf(Select_SingleDate.SelectedIndex = 1, StringTable.LookupString17217, IIf(Select_SingleDate.SelectedIndex = 2, StringTable.LookupString17218, IIf(Select_SingleDate.SelectedIndex = 3, StringTable.LookupString17219, StringTable.GetString4023))), False)
        ' Index 3 ends on RunCounter + 1 with ResourceString14359, the same end date that
        ' OnAllPeriodsSelected sets.
        SearchEndDate.SetDateInShowFormat(DataHelpers.RunCounter + IIf(Select_SingleDate.SelectedIndex = 3, 1, 0) & IIf(Select_SingleDate.SelectedIndex = 1, StringTable.LookupString17220, IIf(Select_SingleDate.SelectedIndex = 2, StringTable.LookupString17221, IIf(Select_SingleDate.SelectedIndex = 3, StringTable.ResourceString14359, StringTable.LookupString17222))), False)

        OnFiltersChanged(sender, e)
    End Sub

    Private Sub OnAllPeriodsSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        QuickSearchList.Enabled = False
        Select_SingleDate.Enabled = False
        SearchBeginDate.Visible = False
        SearchEndDate.Visible = False
        NearBoth.Visible = False

        ' Spans from RunCounter with GetString4023 to RunCounter + 1 with ResourceString14359,
        ' using the same begin suffix as Select_SingleDate index 0.
        SearchBeginDate.SetDateInShowFormat(DataHelpers.RunCounter & StringTable.GetString4023, False)
        SearchEndDate.SetDateInShowFormat((DataHelpers.RunCounter + 1) & StringTable.ResourceString14359, False)

        OnFiltersChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Unlike the other period handlers, this one does not call OnFiltersChanged. It only shows the
    ''' pickers and focuses the begin date, so the summary keeps its previous values until another
    ''' refresh.
    ''' </summary>
    Private Sub OnCustomRangeSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        QuickSearchList.Enabled = False
        Select_SingleDate.Enabled = False
        SearchBeginDate.Visible = True
        SearchEndDate.Visible = True
        NearBoth.Visible = True

        SearchBeginDate.Focus()
    End Sub

    Private Sub OnKeyDownLookup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Passes the sender and key code straight to DataHelpers.SearchData.
        DataHelpers.SearchData(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Every period handler except the custom one funnels through here, so each change reruns all
    ''' summary queries.
    ''' </summary>
    Private Sub OnFiltersChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        LoadSummaryValues()
    End Sub

    ''' <summary>
    ''' The four show handlers differ only in the key (GetString3807 or LazyString2147) and the
    ''' Detail flag; each passes True for bolSTIKeyIn.
    ''' </summary>
    Private Sub ShowSummaryClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        FillReport(StringTable.GetString3807, True, False)
    End Sub

    Private Sub ShowDetailClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        FillReport(StringTable.LazyString2147, True, False)
    End Sub

    Private Sub ShowSummaryWithColumnsClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        FillReport(StringTable.GetString3807, True, True)
    End Sub

    Private Sub ShowDetailWithColumnsClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        FillReport(StringTable.LazyString2147, True, True)
    End Sub

    ''' <summary>
    ''' Drill-down relies on ReportKeyLabel.Tag and the current grid row left by the last
    ''' FillReport. Properties are set before Show, and PeriodCombo is set after it.
    ''' </summary>
    Private Sub OpenDrillDownForm(ByVal sender As Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        DataHelpers.ReportDrillDown = True
        MainForm.DetailForm.AutoLoad = True
        ' Key character LazyString2147 selects PurchaseDocType, and any other key selects
        ' SaleDocType.
        MainForm.DetailForm.DocumentType = IIf(Mid(ReportKeyLabel.Tag, 1, 1) = StringTable.LazyString2147, MainForm.DetailForm.PurchaseDocType, MainForm.DetailForm.SaleDocType)
        ' With the Detail marker, the filter is StringAt7205 followed by column four of the
        ' current row.
        If Mid(ReportKeyLabel.Tag, 2, 1) = StringTable.CachedText1210 Then MainForm.DetailForm.FilterText = StringTable.StringAt7205 & GetMainGrid.CurrentRow.Cells(GetFourthColumn2.Name).Value
        MainForm.DetailForm.Show()
        ' PeriodCombo offsets: quick list index 0 maps to 1, and Select_SingleDate index 0 maps to
        ' 13. With neither option checked, PeriodCombo is left as it is.
        If ChkSC.Checked Then
            MainForm.DetailForm.PeriodCombo.SelectedIndex = QuickSearchList.SelectedIndex + 1
        ElseIf Select_List.Checked Then
            MainForm.DetailForm.PeriodCombo.SelectedIndex = Select_SingleDate.SelectedIndex + 13
        End If
        ' Without the Detail marker, the current row's column seven value, which is the type code
        ' in that mode, goes into CodeTextBox.
        If Mid(ReportKeyLabel.Tag, 2, 1) <> StringTable.CachedText1210 Then MainForm.DetailForm.CodeTextBox.Text = GetMainGrid.CurrentRow.Cells(GetSeventhColumn.Name).Value
    End Sub

    ''' <summary>
    ''' Each list opener hides MainToolStrip, flags the target as opened from the report with
    ''' AutoLoad, sets ListType and then shows it. The four openers differ only in the target form
    ''' and in Choice01 or Choice02.
    ''' </summary>
    Private Sub OpenFirstListForm(ByVal sender As Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        MainForm.ListForm.OpenedFromReport = True
        MainForm.ListForm.AutoLoad = True
        MainForm.ListForm.ListType = CInt(BalanceTools.Choice02)
        MainForm.ListForm.Show()
    End Sub

    Private Sub OpenSecondListForm(ByVal sender As Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        MainForm.ListForm.OpenedFromReport = True
        MainForm.ListForm.AutoLoad = True
        MainForm.ListForm.ListType = CInt(BalanceTools.Choice01)
        MainForm.ListForm.Show()
    End Sub

    Private Sub OpenThirdListForm(ByVal sender As Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        MainForm.TotalsForm.OpenedFromReport = True
        MainForm.TotalsForm.AutoLoad = True
        MainForm.TotalsForm.ListType = CInt(BalanceTools.Choice01)
        MainForm.TotalsForm.Show()
    End Sub

    Private Sub OpenFourthListForm(ByVal sender As Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        MainForm.TotalsForm.OpenedFromReport = True
        MainForm.TotalsForm.AutoLoad = True
        MainForm.TotalsForm.ListType = CInt(BalanceTools.Choice02)
        MainForm.TotalsForm.Show()
    End Sub

    ''' <summary>
    ''' Opens DetailForm in new-entry mode for SaleDocType, with AutoLoad set before Show.
    ''' </summary>
    Private Sub OpenSummaryEditForm(ByVal sender As Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        MainForm.DetailForm.NewEntryMode = True
        MainForm.DetailForm.DocumentType = CInt(MainForm.DetailForm.SaleDocType)
        MainForm.DetailForm.AutoLoad = True
        MainForm.DetailForm.Show()
    End Sub

End Class
End Namespace
