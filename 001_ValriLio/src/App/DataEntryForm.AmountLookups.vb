' Event handlers for a data-entry form that keep five amount textboxes, a lookup result and a grid
' filter in step with what the user picks. Each of five help boxes drives one amount textbox.
' Depending on the kind and format combos, a stored option, the current mode and two check boxes,
' that amount is blanked, set to MaxValue and locked, opened for typing, or forced to 0 and
' locked, and the totals are then recalculated. The filter handlers rebuild one of three clause
' fields (_prefixCode, _optionalClauseOne, _extraCode) and reload the grid through RefreshGrid.
' The remaining handlers open the lookup window, fill a lookup result from a code's first two
' characters, and check input before loading records.
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class DataEntryForm
    Inherits Form

    ''' <summary>
    ''' Pairs GetHelpBox05 with amount box GetTextbox12. When the help box is blank, it also clears
    ''' GetTextBox07, 25, 02 and 26. The other four RefreshFrom handlers repeat this logic for the
    ''' other help box and textbox groups.
    ''' </summary>
    Private Sub RefreshFromFirstField(sender As Object, e As EventArgs)
        If (GetHelpBox05.Text.Trim <> StringTable.GetEmpty) Then
            ' VB's And binds tighter than Or, so this reads as: kind 1, or kind 2, 3, 7 or 9 with
            ' format 1, or the stored option matching either string with a transfer or expense
            ' mode and IncludeCheckBox ticked. For example, kind 3 with format 0 fails the first
            ' two parts. VB's Or and And do not short-circuit, so every operand, including both
            ' SettingsStore reads, is evaluated each time.
            If (KindCombo.SelectedIndex = 1 Or (KindCombo.SelectedIndex = 2 Or KindCombo.SelectedIndex = 3 Or KindCombo.SelectedIndex = 7 Or KindCombo.SelectedIndex = 9) And FormatCombo.SelectedIndex = 1) Or ((DataHelpers.SettingsStore(DataHelpers.OptionKey) = StringTable.GetModeValue() Or DataHelpers.SettingsStore(DataHelpers.OptionKey) = StringTable.GetString1018()) And (CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense) And IncludeCheckBox.Checked) Then
                ' Only the text is blanked here, and Enabled keeps whatever state an earlier
                ' branch left.
                GetTextbox12.Text = StringTable.GetEmpty
            Else
                ' HelpValues(1) is read whenever the text is non-blank, so the help box must then
                ' expose at least two values. With a matching value, GetCheckBox01 chooses between
                ' a locked MaxValue and a free entry.
                If (GetHelpBox05.HelpValues(1) = StringTable.GetString1018 And GetCheckBox01.Checked) Then
                    GetTextbox12.Text = MaxValue
                    GetTextbox12.Enabled = False
                ElseIf (GetHelpBox05.HelpValues(1) = StringTable.GetString1018) Then
                    ' The current text is kept, so a value the user typed before survives.
                    GetTextbox12.Enabled = True
                Else
                    ' The integer 0 is converted implicitly and shows as "0".
                    GetTextbox12.Text = 0
                    GetTextbox12.Enabled = False
                End If
            End If
        Else '20190716 設為空白
            ' A blank help box empties the amount and its four related boxes, so no stale figures
            ' feed the totals.
            GetTextbox12.Text = StringTable.GetEmpty
            GetTextBox07.Text = StringTable.GetEmpty
            GetTextbox25.Text = StringTable.GetEmpty
            GetTextBox02.Text = StringTable.GetEmpty
            GetTextbox26.Text = StringTable.GetEmpty
        End If
        ' Runs on every path, so the totals always reflect the amount boxes as just set.
        RecalculateTotals()
    End Sub

    ''' <summary>
    ''' Same rules as RefreshFromFirstField, for GetHelpBox04 and GetTextbox11. A blank help box
    ''' also clears GetTextBox06, 22, 24 and 23.
    ''' </summary>
    Private Sub RefreshFromSecondField(sender As Object, e As EventArgs)
        If (GetHelpBox04.Text.Trim <> StringTable.GetEmpty) Then
            If (KindCombo.SelectedIndex = 1 Or (KindCombo.SelectedIndex = 2 Or KindCombo.SelectedIndex = 3 Or KindCombo.SelectedIndex = 7 Or KindCombo.SelectedIndex = 9) And FormatCombo.SelectedIndex = 1) Or ((DataHelpers.SettingsStore(DataHelpers.OptionKey) = StringTable.GetModeValue() Or DataHelpers.SettingsStore(DataHelpers.OptionKey) = StringTable.GetString1018()) And (CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense) And IncludeCheckBox.Checked) Then
                GetTextbox11.Text = StringTable.GetEmpty
            Else
                If (GetHelpBox04.HelpValues(1) = StringTable.GetString1018 And GetCheckBox01.Checked) Then
                    GetTextbox11.Text = MaxValue
                    GetTextbox11.Enabled = False
                ElseIf (GetHelpBox04.HelpValues(1) = StringTable.GetString1018) Then
                    GetTextbox11.Enabled = True
                Else
                    GetTextbox11.Text = 0
                    GetTextbox11.Enabled = False
                End If
            End If
        Else '20190716 設為空白
            GetTextbox11.Text = StringTable.GetEmpty
            GetTextBox06.Text = StringTable.GetEmpty
            GetTextbox22.Text = StringTable.GetEmpty
            GetTextbox24.Text = StringTable.GetEmpty
            GetTextbox23.Text = StringTable.GetEmpty
        End If
        RecalculateTotals()
    End Sub

    ''' <summary>
    ''' Same rules for GetHelpBox03 and GetTextbox10. A blank help box also clears GetTextBox05, 19,
    ''' 21 and 20.
    ''' </summary>
    Private Sub RefreshFromThirdField(sender As Object, e As EventArgs)
        If (GetHelpBox03.Text.Trim <> StringTable.GetEmpty) Then
            If (KindCombo.SelectedIndex = 1 Or (KindCombo.SelectedIndex = 2 Or KindCombo.SelectedIndex = 3 Or KindCombo.SelectedIndex = 7 Or KindCombo.SelectedIndex = 9) And FormatCombo.SelectedIndex = 1) Or ((DataHelpers.SettingsStore(DataHelpers.OptionKey) = StringTable.GetModeValue() Or DataHelpers.SettingsStore(DataHelpers.OptionKey) = StringTable.GetString1018()) And (CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense) And IncludeCheckBox.Checked) Then
                GetTextbox10.Text = StringTable.GetEmpty
            Else
                If (GetHelpBox03.HelpValues(1) = StringTable.GetString1018 And GetCheckBox01.Checked) Then
                    GetTextbox10.Text = MaxValue
                    GetTextbox10.Enabled = False
                ElseIf (GetHelpBox03.HelpValues(1) = StringTable.GetString1018) Then
                    GetTextbox10.Enabled = True
                Else
                    GetTextbox10.Text = 0
                    GetTextbox10.Enabled = False
                End If
            End If
        Else '20190716 設為空白
            GetTextbox10.Text = StringTable.GetEmpty
            GetTextBox05.Text = StringTable.GetEmpty
            GetTextbox19.Text = StringTable.GetEmpty
            GetTextbox21.Text = StringTable.GetEmpty
            GetTextbox20.Text = StringTable.GetEmpty
        End If
        RecalculateTotals()
    End Sub

    ''' <summary>
    ''' Same rules for GetHelpBox02 and GetTextbox9. A blank help box also clears GetTextBox04, 16,
    ''' 18 and 17.
    ''' </summary>
    Private Sub RefreshFromFourthField(sender As Object, e As EventArgs)
        If (GetHelpBox02.Text.Trim <> StringTable.GetEmpty) Then
            If (KindCombo.SelectedIndex = 1 Or (KindCombo.SelectedIndex = 2 Or KindCombo.SelectedIndex = 3 Or KindCombo.SelectedIndex = 7 Or KindCombo.SelectedIndex = 9) And FormatCombo.SelectedIndex = 1) Or ((DataHelpers.SettingsStore(DataHelpers.OptionKey) = StringTable.GetModeValue() Or DataHelpers.SettingsStore(DataHelpers.OptionKey) = StringTable.GetString1018()) And (CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense) And IncludeCheckBox.Checked) Then
                GetTextbox9.Text = StringTable.GetEmpty
            Else
                If (GetHelpBox02.HelpValues(1) = StringTable.GetString1018 And GetCheckBox01.Checked) Then
                    GetTextbox9.Text = MaxValue
                    GetTextbox9.Enabled = False
                ElseIf (GetHelpBox02.HelpValues(1) = StringTable.GetString1018) Then
                    GetTextbox9.Enabled = True
                Else
                    GetTextbox9.Text = 0
                    GetTextbox9.Enabled = False
                End If
            End If
        Else '20190716 設為空白
            GetTextbox9.Text = StringTable.GetEmpty
            GetTextBox04.Text = StringTable.GetEmpty
            GetTextbox16.Text = StringTable.GetEmpty
            GetTextbox18.Text = StringTable.GetEmpty
            GetTextbox17.Text = StringTable.GetEmpty
        End If
        RecalculateTotals()
    End Sub

    ''' <summary>
    ''' Same rules for GetHelpBox01 and GetTextbox8. A blank help box also clears GetTextBox03, 13,
    ''' 15 and 14.
    ''' </summary>
    Private Sub RefreshFromFifthField(sender As Object, e As EventArgs)
        If (GetHelpBox01.Text.Trim <> StringTable.GetEmpty) Then
            If (KindCombo.SelectedIndex = 1 Or (KindCombo.SelectedIndex = 2 Or KindCombo.SelectedIndex = 3 Or KindCombo.SelectedIndex = 7 Or KindCombo.SelectedIndex = 9) And FormatCombo.SelectedIndex = 1) Or ((DataHelpers.SettingsStore(DataHelpers.OptionKey) = StringTable.GetModeValue() Or DataHelpers.SettingsStore(DataHelpers.OptionKey) = StringTable.GetString1018()) And (CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense) And IncludeCheckBox.Checked) Then
                GetTextbox8.Text = StringTable.GetEmpty
            Else
                If (GetHelpBox01.HelpValues(1) = StringTable.GetString1018 And GetCheckBox01.Checked) Then
                    GetTextbox8.Text = MaxValue
                    GetTextbox8.Enabled = False
                ElseIf (GetHelpBox01.HelpValues(1) = StringTable.GetString1018) Then
                    GetTextbox8.Enabled = True
                Else
                    GetTextbox8.Text = 0
                    GetTextbox8.Enabled = False
                End If
            End If
        Else '20190716 設為空白
            GetTextbox8.Text = StringTable.GetEmpty
            GetTextBox03.Text = StringTable.GetEmpty
            GetTextbox13.Text = StringTable.GetEmpty
            GetTextbox15.Text = StringTable.GetEmpty
            GetTextbox14.Text = StringTable.GetEmpty
        End If
        RecalculateTotals()
    End Sub

    ''' <summary>
    ''' Recalculates without touching any amount box or its enabled state.
    ''' </summary>
    Private Sub HandleRefreshRequest(sender As Object, e As EventArgs)
        RecalculateTotals()
    End Sub

    Private Sub OnPrefixChanged(sender As Object, e As EventArgs)
        ' Skipped entirely unless IsFilterActive. The grid reload takes Val of GetComboBox4's
        ' text, which yields 0 when that text does not start with a number.
        If (IsFilterActive) Then
            _prefixCode = StringTable.GetEmpty
            ' Index 0 leaves the prefix empty. Index 3, for example, gives String8787 followed by
            ' "3".
            If (GetComboBox02.SelectedIndex > 0) Then _prefixCode = StringTable.GetString8787() & GetComboBox02.SelectedIndex
            '20180104 若料號更動，便重讀乙級料
            Me.RefreshGrid(Val(GetComboBox4.Text))
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds _optionalClauseOne from GetComboBox01, then reloads the grid the same way as
    ''' OnPrefixChanged.
    ''' </summary>
    Private Sub OnSuffixChanged(sender As Object, e As EventArgs)
        If (IsFilterActive) Then
            _optionalClauseOne = StringTable.GetEmpty
            If (GetComboBox01.SelectedIndex > 0) Then
                ' Indexes 13 to 16 each map to their own cached string. Index 0 leaves the clause
                ' empty.
                If (GetComboBox01.SelectedIndex = 13) Then
                    _optionalClauseOne = StringTable.GetCachedString2830
                ElseIf (GetComboBox01.SelectedIndex = 14) Then
                    _optionalClauseOne = StringTable.GetCachedString2831
                ElseIf (GetComboBox01.SelectedIndex = 15) Then
                    _optionalClauseOne = StringTable.GetCachedString2832
                ElseIf (GetComboBox01.SelectedIndex = 16) Then
                    _optionalClauseOne = StringTable.GetCachedString2833
                Else
                    ' Addition binds tighter than &, so the offset is summed before concatenation.
                    ' Index 5 gives 5+3 = 8 and index 11 gives 11-9 = 2, so indexes 1 to 9 append
                    ' 4 to 12 and indexes 10 to 12 append 1 to 3.
                    _optionalClauseOne = StringTable.GetCachedString2838 & GetComboBox01.SelectedIndex + IIf(GetComboBox01.SelectedIndex > 9, -9, 3)
                End If
            End If
            '20180104 若料號更動，便重讀乙級料
            Me.RefreshGrid(Val(GetComboBox4.Text))
        End If
    End Sub

    ''' <summary>
    ''' Gated on a non-blank _baseSql rather than IsFilterActive. It fires when GetHelpBox06's text
    ''' changes.
    ''' </summary>
    Private Sub OnExtraTextChanged(sender As Object, e As EventArgs)
        If (_baseSql.Trim <> StringTable.GetEmpty) Then
            ' Keeps GetHelpBox06 usable only while GetRadioButton01 is checked.
            GetHelpBox06.Enabled = GetRadioButton01.Checked
            _extraCode = StringTable.GetEmpty
            ' The last element of HelpValues supplies the code. A blank help box or an unchecked
            ' radio button leaves _extraCode empty, which drops that clause from the reload.
            If (GetRadioButton01.Checked And GetHelpBox06.Text.Trim <> StringTable.GetEmpty) Then _extraCode = StringTable.GetString8788 & GetHelpBox06.HelpValues(GetHelpBox06.HelpValues.Length - 1)
            '20180104 若料號更動，便重讀乙級料
            Me.RefreshGrid(Val(GetComboBox4.Text))
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds _extraCode with the same rule as OnExtraTextChanged. It does not change
    ''' GetHelpBox06.Enabled.
    ''' </summary>
    Private Sub OnExtraCheckChanged(sender As Object, e As EventArgs)
        If (IsFilterActive) Then
            _extraCode = StringTable.GetEmpty
            If (GetRadioButton01.Checked And GetHelpBox06.Text.Trim <> StringTable.GetEmpty) Then _extraCode = StringTable.GetString8788 & GetHelpBox06.HelpValues(GetHelpBox06.HelpValues.Length - 1)
            '20180104 若料號更動，便重讀乙級料
            Me.RefreshGrid(Val(GetComboBox4.Text))
        End If
    End Sub

    ''' <summary>
    ''' Checking the box re-applies the automatic amounts to all five groups, overwriting anything
    ''' typed by hand. Unchecking reopens only the boxes that a matching help value had locked.
    ''' </summary>
    Private Sub OnAutoFillToggled(sender As Object, e As EventArgs)
        If (GetCheckBox01.Checked) Then '20190916 check時，先為自動取值，需要重新給值！
            '先為EE+美人腳的文字 '20190916 必須再check一次，因為值可能是手動更新的，很有可能與預設值不相符！
            If (GetHelpBox05.Text.Trim <> StringTable.GetEmpty) Then
                ' A matching second help value sets MaxValue and locks the box. Any other value
                ' forces a locked 0. Unlike the RefreshFrom handlers, this path ignores the kind,
                ' format and mode conditions.
                If (GetHelpBox05.HelpValues(1) = StringTable.GetString1018) Then
                    GetTextbox12.Text = MaxValue
                    GetTextbox12.Enabled = False
                ElseIf (GetHelpBox05.HelpValues(1) = StringTable.GetString1018) Then
                    GetTextbox12.Enabled = True
                Else
                    GetTextbox12.Text = 0
                    GetTextbox12.Enabled = False
                End If
            End If

            '先為Gi+喇叭的文字  '20190916 必須再check一次，因為值可能是手動更新的，很有可能與預設值不相符！
            If (GetHelpBox04.Text.Trim <> StringTable.GetEmpty) Then
                If (GetHelpBox04.HelpValues(1) = StringTable.GetString1018) Then
                    GetTextbox11.Text = MaxValue
                    GetTextbox11.Enabled = False
                ElseIf (GetHelpBox04.HelpValues(1) = StringTable.GetString1018) Then
                    GetTextbox11.Enabled = True
                Else
                    GetTextbox11.Text = 0
                    GetTextbox11.Enabled = False
                End If
            End If

            '先為Ce的文字  '20190916 必須再check一次，因為值可能是手動更新的，很有可能與預設值不相符！
            If (GetHelpBox03.Text.Trim <> StringTable.GetEmpty) Then
                If (GetHelpBox03.HelpValues(1) = StringTable.GetString1018) Then
                    GetTextbox10.Text = MaxValue
                    GetTextbox10.Enabled = False
                ElseIf (GetHelpBox03.HelpValues(1) = StringTable.GetString1018) Then
                    GetTextbox10.Enabled = True
                Else
                    GetTextbox10.Text = 0
                    GetTextbox10.Enabled = False
                End If
            End If

            '先為Cz的文字  '20190916 必須再check一次，因為值可能是手動更新的，很有可能與預設值不相符！
            If (GetHelpBox02.Text.Trim <> StringTable.GetEmpty) Then
                If (GetHelpBox02.HelpValues(1) = StringTable.GetString1018) Then
                    GetTextbox9.Text = MaxValue
                    GetTextbox9.Enabled = False
                ElseIf (GetHelpBox02.HelpValues(1) = StringTable.GetString1018) Then
                    GetTextbox9.Enabled = True
                Else
                    GetTextbox9.Text = 0
                    GetTextbox9.Enabled = False
                End If
            End If

            '先為Ci的文字  '20190916 必須再check一次，因為值可能是手動更新的，很有可能與預設值不相符！
            If (GetHelpBox01.Text.Trim <> StringTable.GetEmpty) Then
                If (GetHelpBox01.HelpValues(1) = StringTable.GetString1018) Then
                    GetTextbox8.Text = MaxValue
                    GetTextbox8.Enabled = False
                ElseIf (GetHelpBox01.HelpValues(1) = StringTable.GetString1018) Then
                    GetTextbox8.Enabled = True
                Else
                    GetTextbox8.Text = 0
                    GetTextbox8.Enabled = False
                End If
            End If
        Else '20190916 取消打勾
            '先為EE+美人腳的文字
            '20190714 因為check時會disable，所以要再打開！
            If (GetHelpBox05.Text.Trim <> StringTable.GetEmpty) Then
                ' Only Enabled changes here, so MaxValue stays in the box until the user edits it.
                If (GetHelpBox05.HelpValues(1) = StringTable.GetString1018) Then GetTextbox12.Enabled = True
            End If

            '先為Gi+喇叭的文字
            '20190714 因為check時會disable，所以要再打開！
            If (GetHelpBox04.Text.Trim <> StringTable.GetEmpty) Then
                If (GetHelpBox04.HelpValues(1) = StringTable.GetString1018) Then GetTextbox11.Enabled = True
            End If

            '先為Ce的文字
            '20190714 因為check時會disable，所以要再打開！
            If (GetHelpBox03.Text.Trim <> StringTable.GetEmpty) Then
                If (GetHelpBox03.HelpValues(1) = StringTable.GetString1018) Then GetTextbox10.Enabled = True
            End If

            '先為Cz的文字
            '20190714 因為check時會disable，所以要再打開！
            If (GetHelpBox02.Text.Trim <> StringTable.GetEmpty) Then
                If (GetHelpBox02.HelpValues(1) = StringTable.GetString1018) Then GetTextbox9.Enabled = True
            End If

            '先為Ci的文字
            '20190714 因為check時會disable，所以要再打開！
            If (GetHelpBox01.Text.Trim <> StringTable.GetEmpty) Then
                If (GetHelpBox01.HelpValues(1) = StringTable.GetString1018) Then GetTextbox8.Enabled = True
            End If
        End If

        ' While _isBusy is set, the totals are left to whatever code set that flag.
        If (Not _isBusy) Then RecalculateTotals()
    End Sub

    ''' <summary>
    ''' The flags are set before Show, so the lookup form opens in search mode (not edit mode),
    ''' starting at index 0.
    ''' </summary>
    Private Sub OpenLookupWindow(sender As Object, e As EventArgs)
        Forms2.MainForm.LookupForm.IsEditMode = False
        Forms2.MainForm.LookupForm.IsSearchMode = True
        Forms2.MainForm.LookupForm.StartIndex = 0
        Forms2.MainForm.LookupForm.Show()
    End Sub

    ''' <summary>
    ''' The first two characters of the code pick a lookup value, and shorter codes skip the lookup.
    ''' </summary>
    Private Sub OnCodeTextChanged2(sender As Object, e As EventArgs)
        If (CodeEntryTextbox.Text.Length >= 2) Then
            Dim lookupText As String = DataEntry.ImportModule.LookupValue(Mid(CodeEntryTextbox.Text, 1, 2))
            ' A blank result box is filled silently. A differing non-blank one needs the user's
            ' confirmation before it is replaced.
            If (LookupResultTextbox.Text <> lookupText And LookupResultTextbox.Text.Trim <> StringTable.GetEmpty) Then
                ' vbDefaultButton2 makes No the default, so pressing Enter keeps the existing
                ' text.
                If (MsgBox(StringTable.GetString8789 & LookupResultTextbox.Text & StringTable.GetString8790 & lookupText & StringTable.GetString8791, vbYesNo + vbDefaultButton2) = vbYes) Then LookupResultTextbox.Text = DataEntry.ImportModule.LookupValue(Mid(CodeEntryTextbox.Text, 1, 2))
            Else
                LookupResultTextbox.Text = DataEntry.ImportModule.LookupValue(Mid(CodeEntryTextbox.Text, 1, 2))
            End If
        End If
        ' For kind 0 only, a 15-character code selects format 0 and any other length selects
        ' format 1. Format 1 is one of the inputs the RefreshFrom handlers test.
        If (KindCombo.SelectedIndex = 0) Then
            If CodeEntryTextbox.Text.Length = 15 Then
                FormatCombo.SelectedIndex = 0
            Else
                FormatCombo.SelectedIndex = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, focusing the offending control. The
    ''' quantity must be non-blank first.
    ''' </summary>
    Private Sub OnSaveClicked(sender As Object, e As EventArgs)
        If (GetQuantityTextbox.Text.Trim = StringTable.GetEmpty) Then
            MsgBox(StringTable.GetString1066, vbInformation, StringTable.GetString1067)
            GetQuantityTextbox.Focus()
        ElseIf (SelectionComboBox.SelectedIndex <= 0) Then
            ' Index 0 counts as no selection, as does -1, since both are <= 0.
            MsgBox(StringTable.StringAt7311, vbInformation, StringTable.GetString1067)
            SelectionComboBox.Focus()
        Else
            ' When HighlightEmptySecond holds, this form is disabled while SelectionForm is shown.
            If (HighlightEmptySecond) Then
                Enabled = False
                Forms2.MainForm.SelectionForm.Show()
            Else
                ' Otherwise the second grid panel is shown on top before LoadRecords2 fills it.
                GridPanel2.Visible = True
                GridPanel2.BringToFront()
                LoadRecords2()
            End If
        End If
    End Sub
End Class
End Namespace
