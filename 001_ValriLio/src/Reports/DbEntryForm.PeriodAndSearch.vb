' Filters report records by period, value range and group, and drives the form's period selector,
' option panels and goods-picker grid. MatchesCriteria reads the current record from
' DataHelpers.Db.Fields and picks lookups by the record's kind field. It fills value, detail and
' extra texts through scalar queries, then applies the group and numeric range tests. The month,
' quarter, year and custom handlers write From/To dates, using DataHelpers.RunCounter as a year
' number. The goods picker goes from ShowSearchPanel to row marking to SummarizeCheckedRows, which
' writes a summary back to the search box; ShowSearchPanel and ToggleSearchPanel share
' _filterActive.
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace Reports
Partial Public Class DbEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns whether the current DataHelpers.Db record passes the filters, and hands back its
    ''' value, detail and extra texts through the ByRef arguments. The lower bound is read from
    ''' range(1) and the upper bound from range(2). groupIds is read late-bound, by its member count
    ''' and its index.
    ''' </summary>
    Private Function MatchesCriteria(ByRef valueText As String,
                       ByVal range() As Object,
                       ByVal groupIds As Object,
                       ByRef detailText As String,
                       ByRef extraText As String) As Boolean
        ' The result starts True and each Catch sets it to False. So an exception in any lookup,
        ' such as a CInt on an empty scalar, rejects the record rather than returning it as
        ' matching.
        Dim matches As Boolean = True
        Try
            ' For kinds Choice80 and Choice81 a scalar query keyed on the record's CachedText1273
            ' field runs first; when it returns GetString1018 the record is rejected and no texts
            ' are filled.
            If (DataHelpers.Db.Fields(StringTable.ResourceString14254()) = BalanceTools.Choice80 Or DataHelpers.Db.Fields(StringTable.ResourceString14254()) = BalanceTools.Choice81) Then matches = IIf(DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.CachedStringAt18940() & IIf(DataHelpers.Db.Fields(StringTable.ResourceString14254()) = BalanceTools.Choice80, StringTable.CachedStringAt18941(), StringTable.CachedText1269()) & StringTable.GetString1046() & DataHelpers.Db.Fields(StringTable.CachedText1273()), True) = StringTable.GetString1018(), False, True)

            If matches Then
                ' The three outputs are reset before any branch, so a caller reusing its variables
                ' never keeps texts from the previous record.
                valueText = StringTable.EmptyText()
                detailText = StringTable.EmptyText()
                extraText = StringTable.EmptyText()

                ' Kind Choice87 takes its value straight from the record, with no lookups; detail
                ' and extra stay empty.
                If DataHelpers.Db.Fields(StringTable.ResourceString14254()) = BalanceTools.Choice87 Then
                    valueText = DataHelpers.Db.Fields(StringTable.CachedString723()).ToString
                Else
                    ' Kinds Choice84 and Choice85 read value and detail from the record. Extra
                    ' comes from the DataConnection database, not Db, keyed on the CachedString784
                    ' field.
                    If DataHelpers.Db.Fields(StringTable.ResourceString14254()) = BalanceTools.Choice84 Or DataHelpers.Db.Fields(StringTable.ResourceString14254()) = BalanceTools.Choice85 Then
                        valueText = DataHelpers.Db.Fields(StringTable.CachedString723()).ToString
                        detailText = DataHelpers.Db.Fields(StringTable.DetailKey()).ToString
                        extraText = DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1527() & DataHelpers.Db.Fields(StringTable.CachedString784()), True)
                    Else
                        ' The table name is TablePrefix plus a suffix chosen by kind pair (78/79,
                        ' 90/91, 82/83, 81/88, 80/89). Any other kind gets an empty suffix and so
                        ' queries the bare prefix.
                        Dim tableName As String = StringTable.TablePrefix() & IIf(DataHelpers.Db.Fields(StringTable.ResourceString14254()) = BalanceTools.Choice78 Or DataHelpers.Db.Fields(StringTable.ResourceString14254()) = BalanceTools.Choice79, StringTable.CachedStringAt18942(), IIf(DataHelpers.Db.Fields(StringTable.ResourceString14254()) = BalanceTools.Choice90 Or DataHelpers.Db.Fields(StringTable.ResourceString14254()) = BalanceTools.Choice91, StringTable.CachedStringAt18943(), IIf(DataHelpers.Db.Fields(StringTable.ResourceString14254()) = BalanceTools.Choice82 Or DataHelpers.Db.Fields(StringTable.ResourceString14254()) = BalanceTools.Choice83, StringTable.CachedStringAt18944(), IIf(DataHelpers.Db.Fields(StringTable.ResourceString14254()) = BalanceTools.Choice81 Or DataHelpers.Db.Fields(StringTable.ResourceString14254()) = BalanceTools.Choice88, StringTable.CachedText1276(), IIf(DataHelpers.Db.Fields(StringTable.ResourceString14254()) = BalanceTools.Choice80 Or DataHelpers.Db.Fields(StringTable.ResourceString14254()) = BalanceTools.Choice89, StringTable.CachedText1277(), StringTable.EmptyText())))))

                        ' Kinds Choice82 and Choice83 fetch only a value from the chosen table;
                        ' detail and extra stay empty.
                        If DataHelpers.Db.Fields(StringTable.ResourceString14254()) = BalanceTools.Choice82 Or DataHelpers.Db.Fields(StringTable.ResourceString14254()) = BalanceTools.Choice83 Then
                            valueText = DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.CachedStringAt18945() + tableName + StringTable.GetString1046() & DataHelpers.Db.Fields(StringTable.CachedText1273()), True)
                            detailText = StringTable.EmptyText()
                            extraText = StringTable.EmptyText()
                        Else
                            ' For Choice88 and Choice89 the prefixed name is replaced outright by
                            ' one of two names, chosen by whether the record's TypeKey field
                            ' equals Choice10.
                            If DataHelpers.Db.Fields(StringTable.ResourceString14254()) = BalanceTools.Choice89 Or DataHelpers.Db.Fields(StringTable.ResourceString14254()) = BalanceTools.Choice88 Then
                                tableName = IIf(DataHelpers.Db.Fields(StringTable.TypeKey()) = BalanceTools.Choice10, StringTable.CachedText1269(), StringTable.CachedText1270())
                            End If

                            valueText = DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.GetCachedString8010() + tableName + StringTable.GetString1046() & DataHelpers.Db.Fields(StringTable.CachedText1273()), True)
                            detailText = DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.CachedStringAt18946() + tableName + StringTable.GetString1046() & DataHelpers.Db.Fields(StringTable.CachedText1273()), True)

                            ' If the scalar is empty or not numeric, CInt throws and the outer
                            ' Catch rejects the record. The id then keys the extra-text lookup in
                            ' the DataConnection database.
                            Dim refId As Integer = CInt(DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.CachedStringAt18947() + tableName + StringTable.GetString1046() & DataHelpers.Db.Fields(StringTable.CachedText1273()), True))
                            extraText = DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1527() & refId, True)

                            ' For Choice80 and Choice81 a count-style query runs. When it is above
                            ' zero, detail and extra are overwritten from the same table,
                            ' replacing the values set just above.
                            If DataHelpers.Db.Fields(StringTable.ResourceString14254()) = BalanceTools.Choice81 Or DataHelpers.Db.Fields(StringTable.ResourceString14254()) = BalanceTools.Choice80 Then
                                If DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.StringAt7276() + tableName + StringTable.GetString1046() & DataHelpers.Db.Fields(StringTable.CachedText1273()), True) > 0 Then
                                    detailText = DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.CachedStringAt18948() + tableName + StringTable.GetString1046() & DataHelpers.Db.Fields(StringTable.CachedText1273()), True)
                                    extraText = DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.CachedStringAt18949() + tableName + StringTable.GetString1046() & DataHelpers.Db.Fields(StringTable.CachedText1273()), True)
                                End If
                            End If
                        End If

                        ' The group test runs only when the search box has text and the search
                        ' check is ticked. Failures here set False through the inner Catch and do
                        ' not reach the outer one.
                        If (GetSearchBox().Text.Trim <> StringTable.EmptyText()) And GetSearchCheck().Checked Then
                            Try
                                ' Records whose table name equals ResourceString14289 pass the
                                ' group test without a query.
                                If tableName = StringTable.ResourceString14289() Then
                                    matches = True
                                Else
                                    Dim groupId As Integer = CInt(DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.GetString8995() + tableName + StringTable.GetString1046() & DataHelpers.Db.Fields(StringTable.CachedText1273()), True))
                                    ' The loop leaves matches True on the first id that matches
                                    ' and False if none does. With zero ids the loop does not run,
                                    ' so matches keeps its earlier True.
                                    For index As Integer = 0 To CallByName(groupIds, StringTable.MemberName(), CallType.Get) - 1
                                        If groupId = groupIds(index) Then
                                            matches = True
                                            Exit For
                                        Else
                                            matches = False
                                        End If
                                    Next
                                End If

                            Catch
                                matches = False
                            End Try
                        End If
                    End If
                End If

                If matches Then
                    If valueText.Trim <> StringTable.EmptyText() Then
                        ' The range test is inclusive and parses with Val, which reads only the
                        ' leading number. For example, "12.5abc" gives 12.5, which passes for
                        ' bounds 10 and 20. A value that is blank after trimming skips the range
                        ' test and stays matching.
                        matches = CDbl(Val(valueText)) >= CDbl(Val(range(1))) And CDbl(Val(valueText)) <= CDbl(Val(range(2)))
                    End If
                End If
            End If
        Catch
            matches = False
        End Try

        Return matches
    End Function

    ''' <summary>
    ''' Shows the options panel while any one of the three option checks or the detail check is
    ''' ticked.
    ''' </summary>
    Private Sub UpdateOptionsPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        If (GetOptionCheck1().Checked Or GetOptionCheck2().Checked Or GetOptionCheck3().Checked Or GetDetailCheck().Checked) Then
            GetOptionsPanel().Visible = True
        Else
            GetOptionsPanel().Visible = False
        End If
    End Sub

    Private Sub ApplyMonthRangeDates(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The month combo is shown only when the month radio is checked, but the quarter combo is
        ' hidden in every case.
        If GetMonthRadio().Checked Then GetMonthCombo().Visible = True
        GetQuarterCombo().Visible = False

        ' An unselected combo is set to its first entry so the date arithmetic below always has an
        ' index from 0 up.
        If (GetMonthCombo().SelectedIndex < 0) Then GetMonthCombo().SelectedIndex = 0

        GetFromDateBox().Visible = False
        GetToDateBox().Visible = False
        GetToDateLabel().Visible = False

        ' The index maps to a period starting at month 4. Indexes 0 to 8 give months 4 to 12 of
        ' RunCounter, and 9 to 11 give months 1 to 3 of RunCounter+1. For example, index 9 gives
        ' year RunCounter+1 and month 9-8=1, padded to "01". The + binds before &, so the year is
        ' summed before the text is joined.
        GetFromDateBox().SetDateInShowFormat(
            DataHelpers.RunCounter + IIf(GetMonthCombo().SelectedIndex > 8, 1, 0) _
            & (GetMonthCombo().SelectedIndex + IIf(GetMonthCombo().SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0"c) _
            & StringTable.GetString4785(), False)

        ' The end-day text depends on the month. Index 10 (month 2) picks by whether the shifted
        ' year is divisible by 4. Indexes 0, 2, 5 and 7 (months 4, 6, 9 and 11) share one text,
        ' and all other months share another.
        GetToDateBox().SetDateInShowFormat(
            DataHelpers.RunCounter + IIf(GetMonthCombo().SelectedIndex > 8, 1, 0) _
            & (GetMonthCombo().SelectedIndex + IIf(GetMonthCombo().SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0"c) _
            & IIf(GetMonthCombo().SelectedIndex = 10,
                  IIf((DataHelpers.RunCounter + IIf(GetMonthCombo().SelectedIndex > 8, 1, 0)) Mod 4 = 0, StringTable.LookupString17215(), StringTable.GetString4047()),
                  IIf(GetMonthCombo().SelectedIndex = 0 Or GetMonthCombo().SelectedIndex = 2 Or GetMonthCombo().SelectedIndex = 5 Or GetMonthCombo().SelectedIndex = 7, StringTable.StringAt6565(), StringTable.LookupString17216())) _
            , False)
    End Sub

    ''' <summary>
    ''' Quarter index 3 falls in RunCounter+1, and indexes 0 to 2 stay in RunCounter. Each index
    ''' picks fixed start and end texts.
    ''' </summary>
    Private Sub ApplyQuarterRangeDates(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetQuarterRadio().Checked Then GetQuarterCombo().Visible = True
        GetMonthCombo().Visible = False

        ' Defaults to the first quarter so the IIf chains below always get a valid index.
        If (GetQuarterCombo().SelectedIndex < 0) Then GetQuarterCombo().SelectedIndex = 0

        GetFromDateBox().Visible = False
        GetToDateBox().Visible = False
        GetToDateLabel().Visible = False

        GetFromDateBox().SetDateInShowFormat(
            DataHelpers.RunCounter + IIf(GetQuarterCombo().SelectedIndex = 3, 1, 0) _
            & IIf(GetQuarterCombo().SelectedIndex = 1, StringTable.LookupString17217(), IIf(GetQuarterCombo().SelectedIndex = 2, StringTable.LookupString17218(), IIf(GetQuarterCombo().SelectedIndex = 3, StringTable.LookupString17219(), StringTable.GetString4023()))) _
            , False)

        GetToDateBox().SetDateInShowFormat(
            DataHelpers.RunCounter + IIf(GetQuarterCombo().SelectedIndex = 3, 1, 0) _
            & IIf(GetQuarterCombo().SelectedIndex = 1, StringTable.LookupString17220(), IIf(GetQuarterCombo().SelectedIndex = 2, StringTable.LookupString17221(), IIf(GetQuarterCombo().SelectedIndex = 3, StringTable.ResourceString14359(), StringTable.LookupString17222()))) _
            , False)
    End Sub

    ''' <summary>
    ''' Hides both combos and the manual date boxes. The full period runs from RunCounter with the
    ''' same start text as quarter 0, to RunCounter+1 with the same end text as quarter 3.
    ''' </summary>
    Private Sub ApplyFullYearDates(ByVal sender As Object, ByVal e As System.EventArgs)
        GetMonthCombo().Visible = False
        GetQuarterCombo().Visible = False

        GetFromDateBox().Visible = False

        GetToDateBox().Visible = False

        GetToDateLabel().Visible = False

        GetFromDateBox().SetDateInShowFormat(DataHelpers.RunCounter & StringTable.GetString4023(), False)

        GetToDateBox().SetDateInShowFormat(DataHelpers.RunCounter + 1 & StringTable.ResourceString14359(), False)
    End Sub

    ''' <summary>
    ''' Custom range: hides both combos, shows the manual date boxes and focuses the From box; no
    ''' dates are written.
    ''' </summary>
    Private Sub ShowCustomDateRange(ByVal sender As Object, ByVal e As System.EventArgs)
        GetMonthCombo().Visible = False
        GetQuarterCombo().Visible = False

        GetFromDateBox().Visible = True

        GetToDateBox().Visible = True

        GetToDateLabel().Visible = True

        GetFromDateBox().Focus()
    End Sub

    ''' <summary>
    ''' Passes the date box's key code to the shared navigation handler.
    ''' </summary>
    Private Sub LogDateKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        DataHelpers.HandleNavigationKey(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' The detail check swaps the totals panel for the options panel, so only one of them is
    ''' visible after this handler.
    ''' </summary>
    Private Sub ToggleDetailPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetDetailCheck().Checked Then
            GetTotalsPanel().Visible = False
            GetOptionsPanel().Visible = True
        Else
            GetTotalsPanel().Visible = True
            GetOptionsPanel().Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Column visibility is applied only when the goods or group filter is ticked. The name box and
    ''' help button are enabled together under the same condition.
    ''' </summary>
    Private Sub UpdateSearchControls(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetGoodsFilterCheck().Checked Or GetGroupFilterCheck().Checked Then
            ApplyColumnVisibility()
        End If

        GetGoodsNameBox().Enabled = GetGoodsFilterCheck().Checked Or GetGroupFilterCheck().Checked
        GetHelpButton().Enabled = GetGoodsFilterCheck().Checked Or GetGroupFilterCheck().Checked
    End Sub

    ''' <summary>
    ''' Builds a list from the help-id array, skipping element 0. For example, [x, 5, 7] gives
    ''' CachedStringAt18950, "5", GetString1076, "7", then ListSuffix. With fewer than two elements
    ''' it returns empty text, and exceptions are swallowed.
    ''' </summary>
    Private Function BuildHelpIdList() As String
        Dim result As String = StringTable.EmptyText()

        Try
            Dim helpIds() As Double = GetHelpIdBox().HelpIDArr
            If helpIds.Length > 1 Then
                result += StringTable.CachedStringAt18950()

                For index As Integer = 1 To helpIds.Length - 1
                    result += helpIds(index).ToString & IIf(index < helpIds.Length - 1, StringTable.GetString1076(), StringTable.EmptyText())
                Next

                result += StringTable.ListSuffix()
            End If
        Catch
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Unticking the help-id check also clears the box, so hidden criteria are not left behind.
    ''' </summary>
    Private Sub ToggleHelpIdInput(ByVal sender As Object, ByVal e As System.EventArgs)
        GetHelpIdBox().Enabled = GetHelpIdCheck().Checked

        If GetHelpIdCheck().Checked = False Then
            GetHelpIdBox().Text = StringTable.EmptyText()
        End If
    End Sub

    Private Sub LogSearchKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        DataHelpers.HandleNavigationKey(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Enter copies the current row's name into the search box, then rebuilds the summary from the
    ''' marked rows. Handled stops the grid's own Enter handling, and errors such as having no
    ''' current row are swallowed.
    ''' </summary>
    Private Sub CommitCellOnEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                GetSearchBox().Text = GetGoodsGrid().CurrentRow.Cells(GetNameColumn().Name).Value
                SummarizeCheckedRows(sender, e)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Counts the marked rows in grid order. More than one gives LookupString17223 plus the count,
    ''' exactly one gives that row's trimmed name, and none clears the box. It then closes the
    ''' picker and gives focus back to the search box that ShowSearchPanel disabled.
    ''' </summary>
    Private Sub SummarizeCheckedRows(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim checkedCount As Integer = 0
        Dim lastName As String = StringTable.EmptyText()

        For rowIndex As Integer = 0 To GetGoodsGrid().RowCount - 1
            If GetGoodsGrid()(GetMarkColumn().Name, rowIndex).Value = True Then
                lastName = GetGoodsGrid()(GetNameColumn().Name, rowIndex).Value.ToString.Trim
                checkedCount += 1
            End If
        Next

        If checkedCount > 1 Then
            GetSearchBox().Text = StringTable.LookupString17223() & checkedCount
        Else
            If checkedCount > 0 Then
                GetSearchBox().Text = lastName
            Else
                GetSearchBox().Text = StringTable.EmptyText()
            End If
        End If

        GetGoodsPanel().Visible = False

        GetSearchBox().Enabled = True
        GetSearchBox().Focus()
    End Sub

    ''' <summary>
    ''' Reloads the goods grid. Group index 0 means no group filter; a later entry adds its text
    ''' with single quotes doubled, so a name such as O'Neil stays inside the SQL literal.
    ''' </summary>
    Private Sub RefreshGridData(ByVal sender As Object, ByVal e As System.EventArgs)
        DataHelpers.FillGrid(DataHelpers.Db.connectionString,
            StringTable.LookupString18667() & IIf(GetGroupCombo().SelectedIndex > 0, StringTable.LazyString1972() + GetGroupCombo().Text.Replace("'", "''") + StringTable.GetString1059(), StringTable.EmptyText()) & StringTable.LazyString1934(),
            GetGoodsGrid())

        ApplyGridStyle(GetGoodsGrid())
    End Sub

    ''' <summary>
    ''' Opens the goods picker over other controls and moves focus to the grid. The search box stays
    ''' disabled until SummarizeCheckedRows enables it again.
    ''' </summary>
    Private Sub ShowSearchPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        _filterActive = True

        GetGoodsPanel().Visible = True
        GetGoodsPanel().BringToFront()
        GetSearchBox().Enabled = False
        GetGoodsGrid().Focus()
    End Sub

    ''' <summary>
    ''' Acts only while the search box is blank. Calls alternate on _filterActive: one call opens
    ''' the picker and the next only clears the flag.
    ''' </summary>
    Private Sub ToggleSearchPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        GetSearchButton().Visible = True

        If (GetSearchBox().Text.Trim() = StringTable.EmptyText()) Then
            Try
                If Not _filterActive Then
                    _filterActive = True
                    ShowSearchPanel(sender, e)
                Else
                    _filterActive = False
                End If
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Space opens the picker and is marked handled. Enter sends the key sequence held in
    ''' CachedText1446.
    ''' </summary>
    Private Sub HandleKeyShortcuts(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If (e.KeyCode = Keys.Space) Then
            e.Handled = True
            ShowSearchPanel(sender, e)
        Else
            If e.KeyCode = Keys.Enter Then
                App.Forms2.FileHelper.Keyboard.SendKeys(StringTable.CachedText1446())
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the goods grid with a query chosen by IsAlternateLayout, styles it, scales its columns
    ''' and styles it again. When the selected import option equals GetString1018, saved column
    ''' layout rules are applied.
    ''' </summary>
    Private Sub LoadGridColumns()
        Try
            If IsAlternateLayout Then
                DataHelpers.FillGrid(DataHelpers.Db.connectionString,
                    StringTable.LookupString18667() & IIf(GetGroupCombo().SelectedIndex > 0, StringTable.LazyString1972() + GetGroupCombo().Text.Replace("'", "''") + StringTable.GetString1059(), StringTable.LookupString17331()) & StringTable.LazyString1934(),
                    GetGoodsGrid())

                ApplyGridStyle(GetGoodsGrid())
            Else
                DataHelpers.FillGrid(DataHelpers.Db.connectionString,
                    StringTable.GetString1026(),
                    GetGoodsGrid())

                ApplyGridStyle(GetGoodsGrid())
            End If

            ScreenScaler.ScaleGridColumns(GetGoodsGrid(), -1)

            ApplyGridStyle(GetGoodsGrid())

            If ImportModule.RecordValues(CInt(ImportModule.OptionIndex)) = StringTable.GetString1018() Then
                ' Column 0 is never changed. Each other visible column is hidden and shown again
                ' only if a SecondaryRows entry has flag (2) True and name (0) equal to its
                ' upper-cased DataPropertyName; that entry's (1) sets the display position.
                For i As Integer = 1 To GetGoodsGrid().ColumnCount - 1
                    If GetGoodsGrid().Columns(i).Visible Then
                        GetGoodsGrid().Columns(i).Visible = False

                        For j As Integer = 0 To ImportModule.SecondaryRows.Count - 1
                            If ImportModule.SecondaryRows(j)(2) = True Then
                                If ImportModule.SecondaryRows(j)(0) = UCase(GetGoodsGrid().Columns(i).DataPropertyName) Then
                                    GetGoodsGrid().Columns(i).DisplayIndex = ImportModule.SecondaryRows(j)(1)
                                    GetGoodsGrid().Columns(i).Visible = True
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        Catch ex As Exception
            ' Any load or layout failure is shown to the user in a message box rather than raised.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Hides rows whose cell in the current column does not contain the filter text, ignoring case.
    ''' It needs a current cell to know the column. A row whose cell throws keeps its visibility,
    ''' and blank filter text shows a message instead.
    ''' </summary>
    Private Sub FilterRowsBySearchText(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not IsNothing(GetGoodsGrid().CurrentCell) Then
            If GetFilterTextBox().Text.Trim <> StringTable.EmptyText() Then
                For i As Integer = 0 To GetGoodsGrid().RowCount - 1
                    Try
                        GetGoodsGrid().Rows(i).Visible = IIf(GetGoodsGrid().Rows(i).Cells(GetGoodsGrid().CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(GetFilterTextBox().Text.ToUpper) > -1, True, False)
                    Catch
                    End Try
                Next
            Else
                MsgBox(StringTable.LazyString1993())
            End If
        End If
    End Sub

    ''' <summary>
    ''' The search box and search button are enabled together by the search check.
    ''' </summary>
    Private Sub ToggleSearchTextEnabled(ByVal sender As Object, ByVal e As System.EventArgs)
        GetSearchBox().Enabled = GetSearchCheck().Checked
        GetSearchButton().Enabled = GetSearchCheck().Checked
    End Sub

    Private Sub ShowAllGridRows(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Each row is made visible in its own Try, so one failing row does not stop the rest.
        For j As Integer = 0 To GetGoodsGrid().RowCount - 1
            Try
                GetGoodsGrid().Rows(j).Visible = True
            Catch
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Sets every row's mark cell to the state of the all-check, ticking or clearing all rows at
    ''' once.
    ''' </summary>
    Private Sub SetAllRowsChecked(ByVal sender As Object, ByVal e As System.EventArgs)

        For j As Integer = 0 To GetGoodsGrid().RowCount - 1
            GetGoodsGrid()(GetMarkColumn().Name, j).Value = GetAllCheck().Checked
        Next
    End Sub
End Class
End Namespace
