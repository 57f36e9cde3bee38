' Event handlers for the data entry form that show, hide, enable and move input controls from
' combo and radio selections, fill text boxes from one database row, and rebuild filter clauses
' for the grid. Each visibility handler first sets a fixed state and then turns on only what the
' current selection allows, so the result doesn't depend on the previous selection. The three
' filter handlers each rewrite one form-level clause field and then call RefreshGrid(-1), and they
' do nothing unless IsFilterActive is True. The record handlers read values from a lookup
' textbox's HelpValues array and query through DataHelpers' shared connection objects.
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hides every detail control, decides whether details may be shown, then shows a subset by
    ''' KindCombo index. For example, index 3 shows the six caption and help controls plus
    ''' GetCategoryCombo3, GetEnabledLabel and GetCategoryCombo, and index 4 adds the seven title,
    ''' hint, name, entry, caption, help and selection controls.
    ''' </summary>
    Private Sub UpdateControlVisibility2(ByVal sender As Object, ByVal e As System.EventArgs)
        ' These two controls depend only on KindCombo index 2 and are set whether or not details
        ' are shown.
        SetLabel01.Visible = CType(IIf(KindCombo.SelectedIndex = 2, True, False), Boolean)
        SetTextBox18.Visible = CType(IIf(KindCombo.SelectedIndex = 2, True, False), Boolean)
        ' The caption text is picked here and again in the details branch, so it is current even
        ' while the caption stays hidden.
        SetCaption27.Text = IIf(KindCombo.SelectedIndex = 2, StringTable.GetString5076(), StringTable.GetString849())
        ' Hiding everything first means a change from index 4 to index 1, or to a state where
        ' details are not allowed, also hides the controls that the earlier index showed.
        SetCaption27.Visible = False
        SetCaption25.Visible = False
        SetCaption28.Visible = False
        SetCaption26.Visible = False
        GetFooterLabel2.Visible = False
        GetSecondaryHelpBox.Visible = False
        GetCategoryCombo3.Visible = False
        GetEnabledLabel.Visible = False
        GetCategoryCombo.Visible = False
        GetTitleLabel.Visible = False
        GetHintLabel.Visible = False
        GetNameTextbox2.Visible = False
        GetEntryTextbox.Visible = False
        GetCaptionLabel.Visible = False
        GetHelpBox2.Visible = False
        GetSelectionCombo.Visible = False

        Dim showDetails As Boolean = False
        Try
            ' Details are forced on in view mode 1 with the admin role, or in view mode 2 with
            ' FirstOptionRadio checked. VB And and Or evaluate both sides here.
            If (_viewMode = 1 And CurrentMode = AdminRole) Or (_viewMode = 2 And FirstOptionRadio.Checked) Then
                showDetails = True
            Else
                ' Otherwise details appear when the setting stored under DataHelpers.ActiveKey
                ' differs from StringTable.EmptyText. If that lookup throws, the empty Catch
                ' leaves showDetails False.
                showDetails = CType(IIf(DataHelpers.SettingsStore(DataHelpers.ActiveKey) <> StringTable.EmptyText, True, False), Boolean)
            End If
        Catch
        End Try

        If showDetails = True Then
            SetCaption27.Text = IIf(KindCombo.SelectedIndex = 2, StringTable.GetString5076(), StringTable.GetString849())
            ' The six caption and help controls share one rule: visible for KindCombo indexes 1 to
            ' 4 and hidden for 0 or no selection (-1).
            SetCaption27.Visible = CType(IIf(KindCombo.SelectedIndex = 1 Or KindCombo.SelectedIndex = 2 Or KindCombo.SelectedIndex = 3 Or KindCombo.SelectedIndex = 4, True, False), Boolean)
            SetCaption25.Visible = CType(IIf(KindCombo.SelectedIndex = 1 Or KindCombo.SelectedIndex = 2 Or KindCombo.SelectedIndex = 3 Or KindCombo.SelectedIndex = 4, True, False), Boolean)
            SetCaption28.Visible = CType(IIf(KindCombo.SelectedIndex = 1 Or KindCombo.SelectedIndex = 2 Or KindCombo.SelectedIndex = 3 Or KindCombo.SelectedIndex = 4, True, False), Boolean)
            SetCaption26.Visible = CType(IIf(KindCombo.SelectedIndex = 1 Or KindCombo.SelectedIndex = 2 Or KindCombo.SelectedIndex = 3 Or KindCombo.SelectedIndex = 4, True, False), Boolean)
            GetFooterLabel2.Visible = CType(IIf(KindCombo.SelectedIndex = 1 Or KindCombo.SelectedIndex = 2 Or KindCombo.SelectedIndex = 3 Or KindCombo.SelectedIndex = 4, True, False), Boolean)
            GetSecondaryHelpBox.Visible = CType(IIf(KindCombo.SelectedIndex = 1 Or KindCombo.SelectedIndex = 2 Or KindCombo.SelectedIndex = 3 Or KindCombo.SelectedIndex = 4, True, False), Boolean)

            ' Narrower than the caption rule: only indexes 3 and 4.
            GetCategoryCombo3.Visible = CType(IIf(KindCombo.SelectedIndex = 3 Or KindCombo.SelectedIndex = 4, True, False), Boolean)

            If KindCombo.SelectedIndex = 4 Then
                GetTitleLabel.Visible = True
                GetHintLabel.Visible = True
                GetNameTextbox2.Visible = True
                GetEntryTextbox.Visible = True
                GetCaptionLabel.Visible = True
                GetHelpBox2.Visible = True
                GetSelectionCombo.Visible = True
            End If

            ' These two follow SetCaption26 or GetEntryTextbox, so they must be assigned after
            ' both of those. In practice they show for indexes 1 to 4.
            GetEnabledLabel.Visible = SetCaption26.Visible Or GetEntryTextbox.Visible
            GetCategoryCombo.Visible = SetCaption26.Visible Or GetEntryTextbox.Visible
            Try
                ' Runs only when DataHelpers.RunCounter is at least 2020. GetSelectionCombo gets
                ' the same value the index-4 block gave it.
                If DataHelpers.RunCounter >= 2020 Then
                    GetSelectionCombo.Visible = CType(IIf(KindCombo.SelectedIndex = 4, True, False), Boolean)
                    ' Help boxes are preset only for new entries. Index 2 presets
                    ' GetSecondaryHelpBox from SecondaryKey and other indexes from PrimaryKey.
                    ' Index 4 then overwrites that box with PrimaryKey and fills GetHelpBox2 from
                    ' SecondaryKey.
                    If _editingExisting = False Then
                        GetSecondaryHelpBox.SetHelpValue(DataHelpers.TargetObject(CType(IIf(KindCombo.SelectedIndex = 2, DataHelpers.SecondaryKey, DataHelpers.PrimaryKey), Object)))
                        If KindCombo.SelectedIndex = 4 Then
                            GetSecondaryHelpBox.SetHelpValue(DataHelpers.TargetObject(DataHelpers.PrimaryKey))
                            GetHelpBox2.SetHelpValue(DataHelpers.TargetObject(DataHelpers.SecondaryKey))
                        End If
                    End If
                End If

            Catch
            End Try


        End If

    End Sub

    ''' <summary>
    ''' Resets the status label to its default string and hides it, so a later message has to make
    ''' it visible again.
    ''' </summary>
    Private Sub ClearStatusLabel(ByVal sender As Object, ByVal e As System.EventArgs)
        GetLabel164.Text = StringTable.GetString5898()

        GetLabel164.Visible = False

    End Sub


    ''' <summary>
    ''' Looks up the record whose id is the last HelpValues entry of SetTextBox14 and copies its
    ''' first row into the detail text boxes. Columns are used in three stages: one column for the
    ''' note and code boxes, then the GetStringSlot columns if either of two is filled, otherwise
    ''' the FieldText columns.
    ''' </summary>
    Private Sub LoadRecordDetails(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If SetTextBox14.Text.Trim <> StringTable.EmptyText Then
                ' An empty HelpValues array gives index -1, and the exception goes to the outer
                ' Catch, which shows Err.Description.
                Dim helpId As Integer = SetTextBox14.HelpValues(SetTextBox14.HelpValues.Length - 1)
                Dim cmd As New OleDb.OleDbCommand(StringTable.RecordQuery & helpId, DataHelpers.ConnectionHolder.Connection)
                Dim reader As OleDb.OleDbDataReader = cmd.ExecuteReader

                ' Read is called once, so only the first returned row is used.
                reader.Read()
                If reader.HasRows = True Then
                    Try
                        ' Its own Try, so a missing column here doesn't stop the later stages from
                        ' filling the other boxes.
                        If reader(StringTable.LazyString2299).ToString.Trim <> StringTable.EmptyText Then
                            SetNoteTextbox2.Text = reader(StringTable.LazyString2299).ToString.Trim
                            GetCodeTextbox.Text = reader(StringTable.LazyString2299).ToString.Trim
                        End If
                    Catch
                    End Try

                    Try
                        ' If either slot column 2426 or 2432 has text, all eight boxes come from
                        ' the GetStringSlot columns and the FieldText stage is skipped.
                        If reader(StringTable.GetStringSlot2426).ToString.Trim <> StringTable.EmptyText Or reader(StringTable.GetStringSlot2432).ToString.Trim <> StringTable.EmptyText Then
                            SetErrorTextbox.Text = reader(StringTable.GetStringSlot2426).ToString.Trim
                            SetDefaultTextbox.Text = reader(StringTable.GetStringSlot2427).ToString.Trim
                            SetWarningTextbox.Text = reader(StringTable.GetStringSlot2428).ToString.Trim
                            SetListTextbox.Text = reader(StringTable.GetStringSlot2430).ToString.Trim
                            SetCountTextbox.Text = reader(StringTable.GetStringSlot2429).ToString.Trim
                            SetNoteTextbox.Text = reader(StringTable.GetStringSlot2431).ToString.Trim
                            SetTextBox1.Text = reader(StringTable.GetStringSlot2432).ToString.Trim
                            GetMaskedBox1.Text = reader(StringTable.GetStringSlot2424).ToString.Trim
                            ' Closed here because Exit Sub skips the CloseCommand call at the end
                            ' of the Then block.
                            DataHelpers.CloseCommand(cmd, reader, Nothing)
                            Exit Sub
                        End If
                    Catch
                    End Try

                    SetErrorTextbox.Text = reader(StringTable.FieldText1).ToString
                    SetDefaultTextbox.Text = reader(StringTable.FieldText2).ToString.Trim
                    SetWarningTextbox.Text = reader(StringTable.FieldText3).ToString.Trim
                    SetListTextbox.Text = reader(StringTable.FieldText4).ToString.Trim
                    SetCountTextbox.Text = reader(StringTable.FieldText5).ToString.Trim
                    SetNoteTextbox.Text = reader(StringTable.FieldText6).ToString.Trim
                    SetTextBox1.Text = reader(StringTable.FieldText7).ToString.Trim
                    ' SetFilterTextbox keeps a value already in it unless RunCounter is below
                    ' 2021, when it is always replaced.
                    If SetFilterTextbox.Text.Trim = StringTable.EmptyText Or DataHelpers.RunCounter < 2021 Then
                        SetFilterTextbox.Text = reader(StringTable.FieldText7).ToString.Trim
                    End If
                    GetMaskedBox1.Text = reader(StringTable.GetString972).ToString.Trim
                End If
                DataHelpers.CloseCommand(cmd, reader, Nothing)

            End If


        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Two separate layouts. Without a default selection, RateModeCombo index 0 swaps the rate
    ''' inputs for the summary and amount controls and moves the labels. With a default selection,
    ''' controls are only enabled or disabled.
    ''' </summary>
    Private Sub ArrangeInputControls(ByVal sender As Object, ByVal e As System.EventArgs)
        If _hasDefaultSelection = False Then
            Dim showInputs As Boolean = True
            ' Index 0 sets showInputs False, which hides SetLabel23, SetTextBox22 and SetLabel25,
            ' disables SetTextBox8 and shows the three summary controls.
            If RateModeCombo.SelectedIndex = 0 Then
                showInputs = False
            End If
            SetLabel23.Visible = showInputs
            SetTextBox22.Visible = showInputs
            SetLabel25.Visible = showInputs
            SetTextBox8.Enabled = showInputs
            SummaryLabel.Visible = Not showInputs
            SetTextbox3.Visible = Not showInputs
            GetAmountTextbox.Visible = Not showInputs


            ' At index 0 SetLabel112 sits just right of GetAmountTextbox and one label height
            ' above it, and SetTextBox8 sits beside the amount box. Otherwise they take the
            ' positions of SetTextbox3 and GetAmountTextbox, which are hidden in that case.
            ' SetLabel132 is placed after SetTextBox8 moves, so the order matters.
            If RateModeCombo.SelectedIndex = 0 Then
                SetLabel112.Left = GetAmountTextbox.Right
                SetLabel112.Top = GetAmountTextbox.Top - SetLabel112.Height
                SetTextBox8.Left = GetAmountTextbox.Right
                SetLabel132.Left = SetTextBox8.Right
            Else
                SetLabel112.Location = SetTextbox3.Location
                SetTextBox8.Location = GetAmountTextbox.Location
                SetLabel132.Left = SetTextBox8.Right
            End If
        Else

            ' SetTextBox12 is disabled only for rate mode 1 and enabled for every other index,
            ' including 0.
            SetTextBox12.Enabled = CType(IIf(RateModeCombo.SelectedIndex = 1, False, True), Boolean)
            If RateModeCombo.SelectedIndex = 0 Then
                Me.Textbox7.Enabled = False
                Me.Textbox6.Enabled = False
                SetTextBox082.Enabled = False
                SetTextBox062.Enabled = False
                SetTextBox052.Enabled = False
                AdjustmentTextbox.Enabled = False
                ' When HighlightEmptyFourth is False, SetTextBox22 is locked at 0. Otherwise it
                ' stays editable and is prefilled with 18 only for a new entry, so an existing
                ' entry keeps its stored value.
                If HighlightEmptyFourth = False Then
                    SetTextBox22.Enabled = False
                    SetTextBox22.Text = 0
                Else
                    SetTextBox22.Enabled = True
                    If _editingExisting = False Then
                        SetTextBox22.Text = 18
                    End If
                End If

            Else
                Me.Textbox7.Enabled = True
                Me.Textbox6.Enabled = True
                ' MethodCombo index 2 enables SetTextBox082 alone, and any other index enables the
                ' SetTextBox062 and SetTextBox052 pair instead.
                If MethodCombo.SelectedIndex = 2 Then
                    SetTextBox082.Enabled = True
                    SetTextBox062.Enabled = False
                    SetTextBox052.Enabled = False
                Else
                    SetTextBox082.Enabled = False
                    SetTextBox062.Enabled = True
                    SetTextBox052.Enabled = True
                End If
                AdjustmentTextbox.Enabled = True
                SetTextBox22.Enabled = True
            End If


        End If


    End Sub

    ''' <summary>
    ''' Without a default selection, fetches a scalar for SetTextBox8.Value into _recordCount and
    ''' then calls LoadRecordDetails3. Any error is ignored. RecalculatePrices sits outside the Try,
    ''' so it runs in every case, including after a failed query.
    ''' </summary>
    Private Sub LoadRecordCount(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If _hasDefaultSelection = False Then

                _recordCount = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.Connection, StringTable.LocalizedText7694 & SetTextBox8.Value & StringTable.GetString3820, False)
                LoadRecordDetails3()

            End If
        Catch
        End Try
        RecalculatePrices()
    End Sub

    ''' <summary>
    ''' The last three controls copy SetTextbox16.Enabled, so they must be assigned after it. All
    ''' five end up matching DetailsCheckBox.
    ''' </summary>
    Private Sub ToggleDetailControls(ByVal sender As Object, ByVal e As System.EventArgs)
        SetTextbox19.Enabled = DetailsCheckBox.Checked
        SetTextbox16.Enabled = DetailsCheckBox.Checked
        GetDefaultTextbox.Enabled = SetTextbox16.Enabled
        GetDescriptionTextbox.Enabled = SetTextbox16.Enabled
        GetHelpBox1.Enabled = SetTextbox16.Enabled
    End Sub
    ''' <summary>
    ''' Acts only in the transfer or expense modes. It clears the lookup fields, refills
    ''' GetHistoryGrid, and reconfigures SetTextBox52's lookup table, columns, widths, headers and
    ''' condition for the GetModeRadio layout or the other layout. It then picks _endMonth and
    ''' _cycle and rebuilds BaseQuery from them.
    ''' </summary>
    Private Sub ConfigureGrid(ByVal sender As Object, ByVal e As System.EventArgs)
        If CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense Then

            ' The period controls are hidden when FirstOptionRadio or GetModeRadio is checked.
            ' DueLabel and FilterCombo below use the opposite rule.
            PeriodLabel.Visible = CType(IIf(FirstOptionRadio.Checked Or GetModeRadio.Checked, False, True), Boolean)
            PeriodBox.Visible = CType(IIf(FirstOptionRadio.Checked Or GetModeRadio.Checked, False, True), Boolean)
            SetTextBox52.Text = StringTable.EmptyText
            SetTextbox19.Text = StringTable.EmptyText
            ' A provisional condition. Both branches below assign SetTextbox19.DbCondition again.
            SetTextbox19.DbCondition = IIf(FirstOptionRadio.Checked, StringTable.GetString1040 & BalanceTools.Choice34, StringTable.GetString1040 & BalanceTools.Choice36)
            GetQuantityTextbox.Text = StringTable.EmptyText
            If GetModeRadio.Checked Then

                DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8637 & BalanceTools.Choice31 & StringTable.GetString8638 & BalanceTools.Choice43 & StringTable.LazyString1934, GetHistoryGrid)


                SetTextBox52.DbTableName = StringTable.GetString8639
                ' DbFieldNames, DbFieldWidth and DbGridHeadText are parallel arrays: 12 entries in
                ' this branch and 11 in the other.
                SetTextBox52.DbFieldNames = {StringTable.ColumnText1, StringTable.ColumnText2, StringTable.GetString8640, StringTable.ColumnText3, StringTable.CachedText6028, StringTable.GetString8641, StringTable.GetStringSlot2388, StringTable.CachedText1314, StringTable.CachedString784, StringTable.CachedText1315, StringTable.GetString8642, StringTable.ColumnText4}
                ' Only the first eight widths are scaled. With ScaleFactor 1.5 the first column is
                ' 150 and the seventh 180, while the last four stay at width 1.
                SetTextBox52.DbFieldWidth = {100 * DataHelpers.ScaleFactor, 75 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 120 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 1, 1, 1, 1}
                SetTextBox52.DbGridHeadText = {StringTable.GetString8643, StringTable.HeaderText1, StringTable.HeaderText2, StringTable.LazyString2009, StringTable.HeaderText3, StringTable.CachedText6034, StringTable.GetString857, StringTable.GetString8644, StringTable.CachedText6029, StringTable.CachedText6030, StringTable.GetString8642, StringTable.HeaderText4}
                ' A positive RecordId limits the lookup to that record, and zero or less leaves it
                ' unfiltered.
                If RecordId > 0 Then
                    SetTextBox52.DbCondition = StringTable.GetString8608 & RecordId
                Else
                    SetTextBox52.DbCondition = StringTable.EmptyText
                End If

                Label16.Text = StringTable.GetString8645

                SetTextbox19.DbCondition = StringTable.StringAt7204 & BalanceTools.Choice31 & StringTable.GetString1022 & BalanceTools.Choice43 & StringTable.ConditionText1
            Else

                ' The history query adds Choice38 when FirstOptionRadio is checked and Choice29
                ' otherwise.
                DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1935 & IIf(FirstOptionRadio.Checked, StringTable.GetString1040 & BalanceTools.Choice38, StringTable.GetString1040 & BalanceTools.Choice29) & StringTable.GetString1023, GetHistoryGrid)


                SetTextBox52.DbTableName = IIf(FirstOptionRadio.Checked, StringTable.CachedText1270, StringTable.CachedText1269)
                SetTextBox52.DbFieldNames = {StringTable.GetStringSlot2395, StringTable.CachedString723, StringTable.CachedString732, StringTable.ColumnText3, StringTable.CachedText6028, StringTable.GetStringSlot2368, StringTable.GetStringSlot2388, StringTable.GetStringSlot2366, StringTable.CachedString784, StringTable.CachedText1315, StringTable.ColumnText4}
                SetTextBox52.DbFieldWidth = {100 * DataHelpers.ScaleFactor, 75 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 120 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 1, 1, 1}
                SetTextBox52.DbGridHeadText = {StringTable.GetStringSlot2563, StringTable.HeaderText1, StringTable.HeaderText2, StringTable.LazyString2009, StringTable.HeaderText3, StringTable.HeaderText5, StringTable.GetString857, StringTable.StringAt7216, StringTable.CachedText6029, StringTable.CachedText6030, StringTable.HeaderText4}
                If RecordId > 0 Then
                    SetTextBox52.DbCondition = CType(StringTable.GetString8609 & RecordId, String)
                Else
                    ' Unlike the GetModeRadio branch, a missing RecordId still applies a fixed
                    ' condition here.
                    SetTextBox52.DbCondition = StringTable.StringAt7215
                End If


                Label16.Text = StringTable.GetString8646

                SetTextbox19.DbCondition = IIf(FirstOptionRadio.Checked, StringTable.GetString1040 & BalanceTools.Choice34, StringTable.GetString1040 & BalanceTools.Choice36)

            End If
            ' The first matching branch wins. _endMonth depends only on the mode: Choice09 for
            ' expense and Choice10 for transfer. _cycle is Choice88 with DefaultOptionRadio and
            ' Choice89 with FirstOptionRadio or GetModeRadio. With no radio matched, expense gets
            ' Choice88 and transfer gets Choice89.
            If DefaultOptionRadio.Checked = True And CurrentMode = CategoryExpense Then
                _endMonth = BalanceTools.Choice09
                _cycle = BalanceTools.Choice88
            ElseIf (FirstOptionRadio.Checked Or GetModeRadio.Checked) And CurrentMode = CategoryExpense Then
                _endMonth = BalanceTools.Choice09
                _cycle = BalanceTools.Choice89
            ElseIf DefaultOptionRadio.Checked = True And CurrentMode = CategoryTransfer Then
                _endMonth = BalanceTools.Choice10
                _cycle = BalanceTools.Choice88
            ElseIf (FirstOptionRadio.Checked Or GetModeRadio.Checked) And CurrentMode = CategoryTransfer Then
                _endMonth = BalanceTools.Choice10
                _cycle = BalanceTools.Choice89
            ElseIf CurrentMode = CategoryExpense Then
                _endMonth = BalanceTools.Choice09
                _cycle = BalanceTools.Choice88
            ElseIf CurrentMode = CategoryTransfer Then
                _endMonth = BalanceTools.Choice10
                _cycle = BalanceTools.Choice89
            End If
            ' BaseQuery is rebuilt on every call from the _cycle just chosen.
            BaseQuery = StringTable.StringAt7187 & _cycle
            If CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense Then
                ' This inner check repeats the outer mode test, so it always passes here.
                DueLabel.Visible = CType(IIf(FirstOptionRadio.Checked Or GetModeRadio.Checked, True, False), Boolean)
                FilterCombo.Visible = CType(IIf(FirstOptionRadio.Checked Or GetModeRadio.Checked, True, False), Boolean)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Hides the custom range panel, rebuilds _dateFilter from RangeCombo and refreshes the grid.
    ''' Index 0 leaves the filter cleared, and index 18 shows the panel and returns without a
    ''' refresh.
    ''' </summary>
    Private Sub ApplyRangeFilter(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsFilterActive = True Then
            Try
                GetPanel24.SendToBack()
                GetPanel24.Visible = False

            Catch
            End Try
            ' Cleared before the index check, so index 0 removes any previous date clause.
            _dateFilter = StringTable.EmptyText
            If RangeCombo.SelectedIndex > 0 Then
                If RangeCombo.SelectedIndex = 13 Then
                    _dateFilter = StringTable.GetCachedString2830
                ElseIf RangeCombo.SelectedIndex = 14 Then
                    _dateFilter = StringTable.GetCachedString2831
                ElseIf RangeCombo.SelectedIndex = 15 Then
                    _dateFilter = StringTable.GetCachedString2832
                ElseIf RangeCombo.SelectedIndex = 16 Then
                    _dateFilter = StringTable.GetCachedString2833
                ElseIf RangeCombo.SelectedIndex = 17 Then
                    _dateFilter = StringTable.GetString8647 & DataHelpers.PeriodText & StringTable.GetString1059
                ElseIf RangeCombo.SelectedIndex = 18 Then
                    GetPanel24.Visible = True
                    GetPanel24.BringToFront()
                    Exit Sub
                Else
                    ' Indexes 1 to 12 are mapped before appending: at 10 or above, 9 is
                    ' subtracted, and below that 3 is added. For example, 1 gives 4, 9 gives 12,
                    ' 10 gives 1 and 12 gives 3.
                    _dateFilter = StringTable.GetCachedString2838 & (RangeCombo.SelectedIndex + IIf(RangeCombo.SelectedIndex - 1 > 8, -9, 3))
                End If
            End If
            RefreshGrid(-1)
        End If

    End Sub

    Private Sub ApplyCategoryFilter(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsFilterActive = True Then
            _categoryFilter = StringTable.EmptyText
            If CategoryFilterCombo.SelectedIndex > 0 Then
                ' The combo index itself is appended as the clause value, so item order must match
                ' the stored values.
                _categoryFilter = StringTable.GetCachedString2839 & CategoryFilterCombo.SelectedIndex
            End If
            RefreshGrid(-1)
        End If
    End Sub

    Private Sub ApplyStatusFilter(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsFilterActive = True Then
            _queryClauseTwo = StringTable.EmptyText
            If StatusFilterCombo.SelectedIndex > 0 Then
                ' Same pattern as the category filter. Index 0 clears _queryClauseTwo before the
                ' refresh.
                _queryClauseTwo = StringTable.GetCachedString2840 & StatusFilterCombo.SelectedIndex
            End If
            RefreshGrid(-1)
        End If
    End Sub

    ''' <summary>
    ''' For a new entry with a selection in SetTextBox52, copies HelpValues 3, 8, 9 and 10 into the
    ''' form. RecordId is set before LoadRecord runs, and MethodCombo is set after it returns.
    ''' </summary>
    Private Sub RestoreFromHelpValues(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            If SetTextBox52.Text.Trim <> StringTable.EmptyText Then

                If _editingExisting = False Then
                    GetQuantityTextbox.Text = SetTextBox52.HelpValues(3)
                    RecordId = SetTextBox52.HelpValues(8)
                    LoadRecord()
                    ' Val turns a non-numeric entry into 0, so such a value selects the first
                    ' method.
                    MethodCombo.SelectedIndex = Val(SetTextBox52.HelpValues(9))

                    Try
                        ' Only the GetModeRadio layout fills SetTextbox19 from HelpValues(10), and
                        ' a failure here is ignored, unlike the outer Catch.
                        If GetModeRadio.Checked Then SetTextbox19.SetHelpValue(SetTextBox52.HelpValues(10))
                    Catch
                    End Try

                End If
            End If

        Catch
            MsgBox(Err.Description)
        End Try

    End Sub


End Class
End Namespace
