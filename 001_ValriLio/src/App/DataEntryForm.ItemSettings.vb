' Fills the item-related controls of the data-entry form from one row that an OleDb command
' returns, where the command is a StringTable query text followed by _recordCount.
' LoadRecordDetails3 reads that row once and then works through a fixed order: decimal places,
' quantity controls, the match mode, amounts, prices, rates, the filter, the split and extra-unit
' fields. It calls LoadSummaryTotals, RecalculateTotals3 and RecalculatePrices along the way. The
' price source depends on CurrentMode, IncludeMatches and flags in ImportModule.RecordValues, and
' further DataHelpers scalar queries serve as fallbacks when a price comes back zero. Many steps
' sit in their own Try with an empty Catch, so a failing column read skips only that step, and the
' Finally block hands the command and reader to DataHelpers.ReleaseResources.
Imports System.Data.OleDb
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace App
Partial Public Class DataEntryForm
    Inherits Form

    ''' <summary>
    ''' Needs _recordCount above zero and an open DataHelpers.ConnectionHolder.connection; otherwise
    ''' only _focusOnMatch is reset. Several later steps depend on control values set earlier in
    ''' this method, so the order of the blocks matters.
    ''' </summary>
    Private Sub LoadRecordDetails3()

        ' Reset first, so that a zero _recordCount, a missing row or a failed read at 61 leaves
        ' the value False for the recalculation at 248.
        _focusOnMatch = False
        If _recordCount > 0 Then
            ' The command is created and executed before the Try, so an exception from
            ' ExecuteReader reaches the caller without passing through the Finally block below.
            Dim cmd As New OleDbCommand(StringTable.GetString8842 & _recordCount, DataHelpers.ConnectionHolder.connection)
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            Try
            ' Read is called only once, so only the first returned row is used; HasRows then
            ' decides whether any control is touched at all.
            dr.Read()
            If dr.HasRows Then

                Textbox8.DecimalsPlaces = dr.Item(StringTable.GetString8843)
                ' The GetString8848 column sets the decimal places of both Textbox9 and, when
                ' IncludeMatches is set, the hint box.
                Textbox9.DecimalsPlaces = dr.Item(StringTable.GetString8848)
                If IncludeMatches Then
                    GetHintTextbox.DecimalsPlaces = dr.Item(StringTable.GetString8848)
                End If
                ' The three calculation boxes share Textbox8's GetString8843 column, but only when
                ' details are shown and the conversion flag equals the GetString1018 value.
                If HideDetails = False And ImportModule.RecordValues(ImportModule.ConversionFlagIndex) = StringTable.GetString1018 Then
                    GetTextBox122.DecimalsPlaces = dr.Item(StringTable.GetString8843)
                    GetTextBox14.DecimalsPlaces = dr.Item(StringTable.GetString8843)
                    GetTextBox13.DecimalsPlaces = dr.Item(StringTable.GetString8843)
                End If
                ' Picks one of three texts: a column value of 1 gives CachedText6256, 2 gives
                ' CachedString558, and any other value, such as 3, gives CachedString560.
                ModeLabel.Text = IIf(dr.Item(StringTable.CachedText1315) = 1, StringTable.CachedText6256, IIf(dr.Item(StringTable.CachedText1315) = 2, StringTable.CachedString558, StringTable.CachedString560))
                ' VB's And and Or evaluate both sides, so the GetString9046 column is read twice.
                ' This block has no Try of its own, so a failed comparison here ends the method
                ' after the Finally block runs. For example, a column value of 0 with the forced
                ' flag unset falls to the Else branch.
                If (dr.Item(StringTable.GetString9046) > 0 And ImportModule.RecordValues(ImportModule.QuantityDisabledIndex) <> StringTable.GetString1018) Or (dr.Item(StringTable.GetString9046) = 0 And ImportModule.RecordValues(ImportModule.QuantityForcedIndex) = StringTable.GetString1018) Then     'chk both way and not break

                    GetRadioButton4.Text = StringTable.SingleUnitText
                    GetRadioButton4.Checked = True
                    ' Quantity is fixed at 1 and its box hidden, together with the second option
                    ' and the summary.
                    Textbox8.Text = 1
                    Label17.Visible = False
                    Textbox8.Visible = False
                    GetRadioButton5.Visible = False
                    DetailTextbox.Visible = False
                    SummaryLabel.Visible = False
                    GetButton03.Visible = False
                Else
                    If IncludeMatches Then
                        GetRadioButton4.Text = StringTable.StringAt7199
                    Else
                        GetRadioButton4.Text = StringTable.CachedText6073
                    End If


                    Label17.Visible = True
                    Textbox8.Visible = True
                    GetRadioButton5.Visible = True
                    DetailTextbox.Visible = True
                    ' The count shown after GetString9047 comes from a separate scalar query on
                    ' ConnectionHolder2's connection string, keyed by the row's ItemIdColumn.
                    SummaryLabel.Text = StringTable.GetString9047 & DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7699 & dr.Item(StringTable.ItemIdColumn), True)
                    SummaryLabel.Visible = True
                    ' Re-shows GetButton03 under the same rule as the decimal-place block at 26.
                    GetButton03.Visible = IIf(HideDetails = False And ImportModule.RecordValues(ImportModule.ConversionFlagIndex) = StringTable.GetString1018, True, False)
                End If

                Try
                    ' True for any GetString9048 value other than 0 or 1, such as 2 or 0.5. If the
                    ' read or comparison throws, the Catch leaves the False set at 13, and
                    ' Textbox9's Enabled state is left as it was.
                    _focusOnMatch = IIf(dr.Item(StringTable.GetString9048) <> 0 And dr.Item(StringTable.GetString9048) <> 1, True, False)
                    If _focusOnMatch Then
                        ' The column only fills GetTextBox14 while the box holds zero, so a factor
                        ' already entered is kept.
                        If GetTextBox14.Value = 0 Then
                            GetTextBox14.Text = dr.Item(StringTable.GetString9048)
                        End If
                        ' Textbox9 is disabled because, on the default price path, its value is
                        ' replaced by the product worked out at 248 to 251.
                        GetButton03.Top = Textbox9.Top
                        GetLabel163.Text = StringTable.CachedText6073
                        GetLabel153.Text = StringTable.GetString9049
                        GetLabel143.Text = StringTable.GetString9050
                        Textbox9.Enabled = False
                        GetButton03.Visible = True
                    Else
                        Textbox9.Enabled = True
                    End If
                Catch

                End Try
                ' HideSummary overrides whatever visibility the branches above gave the summary
                ' label.
                If DataHelpers.HideSummary Then
                    SummaryLabel.Visible = False
                End If
                ' dblAMT is looked up by item id and the date picker's date in save format, and is
                ' reused for the split fields at 285 to 292.
                Dim dblAMT As Double = DataHelpers.LookupValue(dr.Item(StringTable.ItemIdColumn), DatePicker1.SetDateInSaveFormat)
                TotalAmountTextbox.Text = dblAMT
                Try
                    GetEntry1.Text = dr.Item(StringTable.StringAt6581).ToString.Trim
                Catch

                End Try

                ' Summary totals are loaded only when details are hidden, before any price fields
                ' are filled.
                If HideDetails Then
                    LoadSummaryTotals()
                End If

                ' Everything down to the GetTextBox152 step runs only when not browsing, so
                ' browsing shows stored values without re-deriving prices.
                If IsBrowsing = False Then
                    ' Set to False once a stored value from the row already fills a field. That
                    ' skips the default price lookup at 135 and the multiplication at 248.
                    Dim blnCont As Boolean = True
                    Try
                        If HideDetails Then
                            ' With details hidden, GetEntry5 is filled from the row;
                            ' RecalculateTotals3 runs whenever it is positive, even if neither
                            ' mode-specific column applies.
                            GetEntry5.Text = dr.Item(StringTable.GetString9051)
                            If GetEntry5.Value > 0 Then
                                If CurrentMode = ModeSummary Then
                                    If dr.Item(StringTable.LazyString2301) > 0 Then
                                        GetEntry4.Text = dr.Item(StringTable.LazyString2301).ToString()
                                        blnCont = False
                                    End If
                                ElseIf CurrentMode = AdminRole Then
                                    If dr.Item(StringTable.GetString8849) > 0 Then
                                        GetEntry4.Text = dr.Item(StringTable.GetString8849).ToString()
                                        blnCont = False
                                    End If
                                End If
                                RecalculateTotals3()
                            End If
                        Else
                            ' With details shown, only screen types 16, 17 and 38 copy the same
                            ' column into GetTextBox42.
                            If ImportModule.RecordValues(ImportModule.ScreenTypeIndex) = 16 Or ImportModule.RecordValues(ImportModule.ScreenTypeIndex) = 17 Or ImportModule.RecordValues(ImportModule.ScreenTypeIndex) = 38 Then
                                GetTextBox42.Text = dr.Item(StringTable.GetString9051)
                            End If
                        End If
                    Catch

                    End Try

                    Try
                        ' IIf evaluates both column reads, so both GetString9053 and GetString9054
                        ' must exist. If either read fails, the Catch skips this whole step,
                        ' including clearing blnCont.
                        If DataHelpers.AutoFillEnabled Then
                            If CurrentMode = ModeSummary Or CurrentMode = CategoryExpense Then

                                Textbox9.Text = IIf(dr.Item(StringTable.GetString9052).ToString = StringTable.TrueFlagText, dr.Item(StringTable.GetString9053).ToString, dr.Item(StringTable.GetString9054).ToString)
                                GetRemarksBox.Text = dr.Item(StringTable.StringAt6581).ToString
                                GetTextBox09.Text = dr.Item(StringTable.GetString9055).ToString
                                blnCont = False
                            End If
                        End If
                    Catch
                    End Try


                    If blnCont Then
                        Try
                            ' ModeSummary and CategoryExpense use Choice81 and the GetString8844
                            ' fallback query; other modes, below, use Choice80 and GetString8847.
                            If CurrentMode = ModeSummary Or CurrentMode = CategoryExpense Then
                                If ImportModule.RecordValues(ImportModule.PriceSourceIndex) = 1 Then
                                    Textbox9.Text = dr.Item(StringTable.GetString9056)
                                ElseIf ImportModule.RecordValues(ImportModule.PriceSourceIndex) = 2 Then
                                    ' Price source 2 takes two steps: the first scalar query
                                    ' returns a step number for this record, and the second reads
                                    ' the value for that step. Val keeps only the leading numeric
                                    ' part of each result. A zero price then tries
                                    ' ReadSettingValue, but only when currentPeriod exceeds 2017,
                                    ' and then the GetString8844 query.
                                    Dim iStep As Integer = Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString9057 & BalanceTools.Choice81 & StringTable.GetString8799 & _recordCount, True))
                                    Textbox9.Text = Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString9058 & iStep, True))
                                    If Textbox9.Value = 0 And DataHelpers.currentPeriod > 2017 Then
                                        Textbox9.Text = ImportModule.ReadSettingValue(_recordCount, 0, 0)
                                    End If
                                    If Textbox9.Value = 0 Then
                                        Textbox9.Text = Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8844 & _recordCount, True))
                                    End If
                                ElseIf ImportModule.RecordValues(ImportModule.PriceSourceIndex) = 3 And Not (GetQuantityTextbox.Text.Trim = StringTable.EmptyValue) Then

                                    ' Price source 3 narrows the step query by RecordId and passes
                                    ' RecordId to ReadSettingValue. It needs non-empty quantity
                                    ' text; with empty text no branch matches and Textbox9 keeps
                                    ' its previous value.
                                    Dim iStep As Integer = Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString9057 & BalanceTools.Choice81 & StringTable.GetString8799 & _recordCount & StringTable.CachedText1235 & RecordId, True))
                                    Textbox9.Text = Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString9058 & iStep, True))
                                    If Textbox9.Value = 0 And DataHelpers.currentPeriod > 2017 Then
                                        Textbox9.Text = ImportModule.ReadSettingValue(_recordCount, RecordId, 0)
                                    End If
                                    If Textbox9.Value = 0 Then
                                        Textbox9.Text = Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8844 & _recordCount, True))
                                    End If
                                ElseIf ImportModule.RecordValues(ImportModule.PriceSourceIndex) = 4 And Not (GetQuantityTextbox.Text.Trim = StringTable.EmptyValue) And ImportModule.RecordValues(ImportModule.CodeLookupIndex) = StringTable.GetString1018 Then
                                    ' Price source 4 queries through the connection object instead
                                    ' of ConnectionHolder2's connection string, keyed by RecordId
                                    ' and _recordCount, with the same zero fallback.
                                    Textbox9.Text = Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder.connection, StringTable.GetString9059 & RecordId & StringTable.LocalizedText7803 & _recordCount, True))
                                    If Textbox9.Value = 0 Then
                                        Textbox9.Text = Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8844 & _recordCount, True))
                                    End If
                                End If
                            Else
                                ' Outside the two modes, non-empty quantity text plus the code
                                ' lookup flag lets one direct query fill either the hint box or
                                ' Textbox9, depending on IncludeMatches.
                                If Not (GetQuantityTextbox.Text.Trim = StringTable.EmptyValue) And ImportModule.RecordValues(ImportModule.CodeLookupIndex) = StringTable.GetString1018 Then


                                    If IncludeMatches Then
                                        GetHintTextbox.Text = Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder.connection, StringTable.GetString9060 & RecordId & StringTable.LocalizedText7803 & _recordCount, True))
                                    Else
                                        Textbox9.Text = Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder.connection, StringTable.GetString9060 & RecordId & StringTable.LocalizedText7803 & _recordCount, True))
                                    End If
                                Else
                                    If IncludeMatches Then
                                        Try
                                            ' Both fields come straight from the row; if either
                                            ' column is missing, the rest of this step is skipped.
                                            Textbox9.Text = dr.Item(StringTable.GetString9061).ToString
                                            GetHintTextbox.Text = dr.Item(StringTable.GetString9062).ToString
                                        Catch
                                        End Try
                                    Else
                                        If ImportModule.RecordValues(ImportModule.PriceSourceIndex) = 1 Then
                                            Textbox9.Text = dr.Item(StringTable.GetString9062).ToString
                                        ElseIf ImportModule.RecordValues(ImportModule.PriceSourceIndex) = 2 Then
                                            ' This mirrors the source 2 chain at 141, but with
                                            ' Choice80. The ReadSettingValue fallback has no
                                            ' period check and gets Choice80 as its third
                                            ' argument.
                                            Dim iStep As Integer = Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString9057 & BalanceTools.Choice80 & StringTable.GetString8799 & _recordCount, True))
                                            Textbox9.Text = Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString9058 & iStep, True))
                                            If Textbox9.Value = 0 Then
                                                Textbox9.Text = ImportModule.ReadSettingValue(_recordCount, 0, BalanceTools.Choice80)
                                            End If
                                            If Textbox9.Value = 0 Then
                                                Textbox9.Text = Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8847 & _recordCount, True))
                                            End If
                                        ElseIf ImportModule.RecordValues(ImportModule.PriceSourceIndex) = 3 And Not (GetQuantityTextbox.Text.Trim = StringTable.EmptyValue) Then

                                            Dim iStep As Integer = Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString9057 & BalanceTools.Choice80 & StringTable.GetString8799 & _recordCount & StringTable.CachedText1235 & RecordId, True))
                                            Textbox9.Text = Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString9058 & iStep, True))
                                            If Textbox9.Value = 0 Then
                                                Textbox9.Text = ImportModule.ReadSettingValue(_recordCount, RecordId, BalanceTools.Choice80)
                                            End If
                                            If Textbox9.Value = 0 Then
                                                Textbox9.Text = Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8847 & _recordCount, True))
                                            End If
                                        ElseIf ImportModule.RecordValues(ImportModule.PriceSourceIndex) = 4 And Not (GetQuantityTextbox.Text.Trim = StringTable.EmptyValue) And ImportModule.RecordValues(ImportModule.CodeLookupIndex) = StringTable.GetString1018 Then
                                            Textbox9.Text = Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder.connection, StringTable.GetString9060 & RecordId & StringTable.LocalizedText7803 & _recordCount, True))
                                            If Textbox9.Value = 0 Then
                                                Textbox9.Text = Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8847 & _recordCount, True))
                                            End If
                                        Else
                                            ' Any other price source lands here, and so do sources
                                            ' 3 and 4 when their conditions fail.
                                            Textbox9.Text = dr.Item(StringTable.GetString9062).ToString
                                        End If
                                    End If

                                    ' While GetTextBox52 is zero, the price is added to the hint
                                    ' box, for example 10 + 2.5 gives 12.5. This also runs after
                                    ' the IncludeMatches branch at 177.
                                    If GetTextBox52.Value = 0 Then
                                        GetHintTextbox.Text = GetHintTextbox.Value + Textbox9.Value
                                    End If
                                End If
                            End If

                        Catch
                        End Try
                    End If

                    Try
                        If HideDetails = False Then
                            If CurrentMode = ModeSummary Then
                                ' A positive mode-specific column fills Textbox10, but a positive
                                ' _amountValue below overrides it.
                                If dr.Item(StringTable.LazyString2301) > 0 Then
                                    Textbox10.Text = dr.Item(StringTable.LazyString2301).ToString()
                                End If
                            ElseIf CurrentMode = AdminRole Then
                                If dr.Item(StringTable.GetString8849) > 0 Then
                                    Textbox10.Text = dr.Item(StringTable.GetString8849).ToString()
                                End If
                            End If
                        End If
                        If _amountValue > 0 Then
                            Textbox10.Text = _amountValue
                        End If
                        ' The stored rate is 1-based, so a value of 3 selects index 2 and 0 gives
                        ' -1, which clears the selection. An out-of-range value throws, and the
                        ' Catch skips the AdminRole override.
                        RateCombo.SelectedIndex = Val(dr.Item(StringTable.GetStringSlot2456)) - 1
                        If CurrentMode = AdminRole And dr.Item(StringTable.GetString9063) > 0 Then
                            RateCombo.SelectedIndex = Val(dr.Item(StringTable.GetString9063)) - 1
                        End If

                    Catch

                    End Try

                    Try
                        ' Runs only when no stored value was used: the derived price moves into
                        ' GetTextBox122 and is multiplied by the GetTextBox14 factor, for example
                        ' 12.5 × 3 = 37.5. The product goes back into Textbox9. Math.Round rounds
                        ' half to even, so 0.125 becomes 0.12.
                        If _focusOnMatch And blnCont Then
                            GetTextBox122.Text = Textbox9.Text
                            GetTextBox13.Text = Math.Round(GetTextBox122.Value * GetTextBox14.Value, 2)
                            Textbox9.Text = GetTextBox13.Text
                        End If

                    Catch
                    End Try

                    Try
                        ' Applies only when HighlightEmptySecond is off, the option setting is
                        ' neither GetString1018 nor DisabledFlagText, and the mode is AdminRole or
                        ' one of the two radios is checked in CategoryTransfer or CategoryExpense.
                        If HighlightEmptySecond = False And DataHelpers.SettingsStore(DataHelpers.OptionKey) <> StringTable.GetString1018 And DataHelpers.SettingsStore(DataHelpers.OptionKey) <> StringTable.DisabledFlagText And (CurrentMode = AdminRole Or ((FirstOptionRadio.Checked Or GetModeRadio.Checked) And (CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense))) Then
                            If dr.Item(StringTable.GetString9064).ToString = StringTable.TrueFlagText Then
                                FilterCombo.Enabled = False
                                ' A flagged row locks the filter at index 3. The Else branch
                                ' unlocks it and moves it from 3 back to 0, so the lock does not
                                ' carry over to the next item.
                                FilterCombo.SelectedIndex = 3
                            Else
                                FilterCombo.Enabled = True
                                If FilterCombo.SelectedIndex = 3 Then
                                    FilterCombo.SelectedIndex = 0
                                ElseIf dr.Item(StringTable.GetString9046) > 0 Then
                                    FilterCombo.SelectedIndex = 2
                                End If
                            End If
                        End If
                    Catch

                    End Try


                    If CurrentMode = ModeSummary Then
                        ' Unlike the other scalar calls here, this one passes False as the last
                        ' argument; it fills GetTextBox152 only in ModeSummary.
                        GetTextBox152.Text = Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8845 & BalanceTools.Choice80 & StringTable.GetString8799 & _recordCount & StringTable.GetString8846, False))

                    End If

                End If

                Try

                    ' This runs even while browsing. Index 2 puts the whole amount in TextBox03;
                    ' any other index splits it into two halves rounded to 3 decimals, so 7 gives
                    ' 3.5 and 3.5.
                    If SplitModeCombo.SelectedIndex = 2 Then
                        TextBox05.Text = 0
                        TextBox04.Text = 0
                        TextBox03.Text = dblAMT
                    Else
                        TextBox05.Text = Math.Round((dblAMT) / 2, 3)
                        TextBox04.Text = Math.Round((dblAMT) / 2, 3)
                        TextBox03.Text = 0
                    End If

                    ' The extra rate is editable and filled from the row only when the
                    ' GetString8850 column equals the GetString1018 value; otherwise it is zeroed
                    ' and disabled.
                    If dr.Item(StringTable.GetString8850).ToString = StringTable.GetString1018 Then
                        ExtraRateTextbox.Text = dr.Item(StringTable.GetStringSlot2474).ToString
                        ExtraRateTextbox.Enabled = True
                    Else
                        ExtraRateTextbox.Text = 0
                        ExtraRateTextbox.Enabled = False
                    End If
                Catch

                End Try
                Try
                    ' Extra-unit fields apply only when both the import flag and the row's
                    ' GetString9065 flag are set. GetTextBox4 starts at 1 outside browsing and
                    ' then takes GetString9066 in ModeSummary when StringAt7281 is flagged, or in
                    ' AdminRole when it is not.
                    If ImportModule.RecordValues(ImportModule.ExtraUnitIndex) = StringTable.GetString1018 Then

                        If dr.Item(StringTable.GetString9065) = StringTable.GetString1018 Then
                            If IsBrowsing = False Then
                                GetTextBox4.Text = 1

                                If dr.Item(StringTable.StringAt7281) = StringTable.GetString1018 Then
                                    If CurrentMode = ModeSummary Then
                                        GetTextBox4.Text = dr.Item(StringTable.GetString9066)
                                    End If
                                ElseIf CurrentMode = AdminRole Then
                                    GetTextBox4.Text = dr.Item(StringTable.GetString9066)
                                End If
                            End If
                            ' Visibility is set even while browsing. When StringAt7281 is
                            ' unflagged and the mode is not AdminRole, the box and label keep
                            ' their earlier visibility.
                            If dr.Item(StringTable.StringAt7281) = StringTable.GetString1018 Then
                                If CurrentMode = ModeSummary Then
                                    GetLabel5.Text = StringTable.CachedText6207
                                    GetTextBox4.Visible = True
                                    GetLabel5.Visible = True
                                Else

                                    GetTextBox4.Visible = False

                                    GetLabel5.Visible = False
                                End If
                            ElseIf CurrentMode = AdminRole Then
                                GetLabel5.Text = StringTable.GetCachedString7857
                                GetTextBox4.Visible = True
                                GetLabel5.Visible = True
                            End If
                        Else
                            GetTextBox4.Visible = False
                            GetLabel5.Visible = False
                        End If
                    End If
                Catch

                End Try
                ' Runs last, after every price, rate and quantity field is filled, and only when a
                ' row was found.
                RecalculatePrices()
            End If
            Finally
            ' Nothing is passed as the connection, so this method hands over no connection of its
            ' own; the command and reader are passed on whether or not a row was read.
            Dim cn As OleDbConnection = Nothing
            DataHelpers.ReleaseResources(cmd, dr, cn)
            End Try
        End If
    End Sub

End Class

End Namespace
