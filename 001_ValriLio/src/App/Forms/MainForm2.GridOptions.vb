' Event handlers for a form that show or hide input fields according to the chosen report type,
' toggle row selection in the results grid, and switch to a help panel. UpdateControlVisibility
' compares the one-based position of ReportTypeComboBox with BalanceTools constants. It applies
' general rules first, then a Select Case that resets a second group of controls and turns them
' back on per report type. The grid key handler and the select-all handler write the new selection
' state through DataHelpers.ExecuteCommand on the shared _dataAccessor connection, so the grid and
' the stored state change together.
Imports DataEntry
Imports Localization

Namespace App.Forms
Partial Public Class MainForm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Later assignments override earlier ones, so the order matters. The Select Case at the end
    ''' has the final say over the amount, type, category and button controls.
    ''' </summary>
    Private Sub UpdateControlVisibility(sender As Object, e As EventArgs)
        ' Help values are refreshed only while _isDirty is False.
        If _isDirty = False Then
            UpdateHelpValues()
        End If
        ' SelectedIndex + 1 turns the zero-based index into the one-based code used by the
        ' BalanceTools constants. For example, index 0 is compared as 1, and no selection (-1) is
        ' compared as 0.
        RangeLabel.Visible = IIf(ReportTypeComboBox.SelectedIndex + 1 = BalanceTools.Choice27, True, False)
        ' The range labels and text boxes all copy RangeLabel, so they share the single Choice27
        ' condition.
        RangeTextBox.Visible = RangeLabel.Visible
        Label22.Visible = RangeLabel.Visible
        TextBox1.Visible = RangeLabel.Visible
        Label32.Visible = RangeLabel.Visible
        TextBox3.Visible = RangeLabel.Visible
        OptionsPanel.Visible = IIf(ReportTypeComboBox.SelectedIndex + 1 = BalanceTools.Choice43, True, False)

        ' Brings the options panel to the front so it draws above any controls it overlaps.
        If OptionsPanel.Visible = True Then
            OptionsPanel.BringToFront()
        End If
        ' Area and account controls start hidden. Only the matching branches below show them
        ' again.
        AreaLabel.Visible = False
        AreaTextBox.Visible = False
        DetailLabel.Visible = IIf(ReportTypeComboBox.SelectedIndex + 1 = BalanceTools.Choice29 Or ReportTypeComboBox.SelectedIndex + 1 = BalanceTools.Choice38, True, False)
        DetailTextBox.Visible = IIf(ReportTypeComboBox.SelectedIndex + 1 = BalanceTools.Choice29 Or ReportTypeComboBox.SelectedIndex + 1 = BalanceTools.Choice38, True, False)
        EnableCheckBox.Visible = IIf(ReportTypeComboBox.SelectedIndex + 1 = BalanceTools.Choice29 Or ReportTypeComboBox.SelectedIndex + 1 = BalanceTools.Choice38, True, False)
        AccountLabel1.Visible = False
        AccountLabel2.Visible = False
        AccountLabel3.Visible = False
        AccountTextBox1.Visible = False
        AccountTextBox2.Visible = False
        AccountLabel4.Visible = False
        If ReportTypeComboBox.SelectedIndex + 1 = BalanceTools.Choice29 Or ReportTypeComboBox.SelectedIndex + 1 = BalanceTools.Choice38 Then
            ' The title comes from the active imported record unless that value equals
            ' DefaultString, in which case StringAt22884 is used instead.
            If ImportModule.RecordValues(ImportModule.ActiveRecordIndex) <> StringTable.DefaultString() Then
                TitleLabel.Text = ImportModule.RecordValues(ImportModule.ActiveRecordIndex)
            Else
                TitleLabel.Text = StringTable.StringAt22884()
            End If
            TitleLabel.Visible = True
            TitleTextBox.Visible = True
            PeriodLabel.Visible = True
            PeriodToLabel.Visible = True
            PeriodTextBox.Visible = True
            AccountLabel1.Visible = True
            AccountLabel2.Visible = True
            AccountLabel3.Visible = True
            AccountTextBox1.Visible = True
            AccountTextBox2.Visible = True
            AccountLabel4.Visible = True
            AmountLabel.Visible = True
            AmountTextBox.Visible = True
            AmountUnitLabel.Visible = True
        ElseIf ReportTypeComboBox.SelectedIndex + 1 = BalanceTools.Choice27 Then
            TitleLabel.Text = StringTable.TitleString()
            TitleLabel.Visible = True
            TitleTextBox.Visible = True
            AreaLabel.Visible = True
            AreaTextBox.Visible = True

        Else
            If ImportModule.RecordValues(ImportModule.ActiveRecordIndex) <> StringTable.DefaultString() Then
                TitleLabel.Text = ImportModule.RecordValues(ImportModule.ActiveRecordIndex)
            Else
                TitleLabel.Text = StringTable.StringAt22884()
            End If
            ' In this branch the title controls are shown only for Choice44. The Choice50 check
            ' below can still turn them on.
            TitleLabel.Visible = IIf(ReportTypeComboBox.SelectedIndex + 1 = BalanceTools.Choice44, True, False)
            TitleTextBox.Visible = IIf(ReportTypeComboBox.SelectedIndex + 1 = BalanceTools.Choice44, True, False)
            PeriodLabel.Visible = False
            PeriodToLabel.Visible = False
            PeriodTextBox.Visible = False
        End If

        ' This runs after the If chain, so for Choice50 it overrides whatever title text and
        ' visibility the chain set.
        If ReportTypeComboBox.SelectedIndex + 1 = BalanceTools.Choice50 Then
            TitleLabel.Text = StringTable.Text15937()
            TitleLabel.Visible = True
            TitleTextBox.Visible = True
        End If
        ' Sets the default label text. The Select Case below sets it again for every case that
        ' shows the amount controls.
        If ReportTypeComboBox.SelectedIndex + 1 = BalanceTools.Choice51 Then
            AmountLabel.Text = StringTable.LookupString28463()
        Else
            AmountLabel.Text = StringTable.CachedString18213()
        End If
        FilterLabel.Visible = True
        FilterComboBox.Visible = True

        ' Reset block: every control listed here is hidden, and then only the matching Case turns
        ' its own controls back on. This hides the amount controls shown earlier for Choice29 and
        ' Choice38 until their Case re-shows them. Report types with no Case leave the whole group
        ' hidden, while the filter controls above stay visible for every type.
        RegionLabel.Visible = False
        RegionComboBox.Visible = False
        ButtonPanel.Visible = False
        CancelButton.Visible = False
        TypeLabel.Visible = False
        TypeComboBox.Visible = False
        CategoryLabel.Visible = False
        ValueTextBox.Visible = False
        AmountTextBox.Visible = False
        AmountLabel.Visible = False
        AmountUnitLabel.Visible = False
        Select Case ReportTypeComboBox.SelectedIndex + 1
            Case BalanceTools.Choice38
                ButtonPanel.Visible = True
                CancelButton.Visible = True
                TypeLabel.Visible = True
                TypeComboBox.Visible = True
                CategoryLabel.Visible = True
                ValueTextBox.Visible = True
                AmountTextBox.Visible = True
                AmountLabel.Visible = True
                AmountUnitLabel.Visible = True
                AmountLabel.Text = StringTable.CachedString18213()
            Case BalanceTools.Choice31
                ButtonPanel.Visible = True
                CancelButton.Visible = True
            Case BalanceTools.Choice33
                ButtonPanel.Visible = True
            Case BalanceTools.Choice43
                ButtonPanel.Visible = True
            Case BalanceTools.Choice46
                ButtonPanel.Visible = True
            Case BalanceTools.Choice26
                ButtonPanel.Visible = True
                AmountTextBox.Visible = True
                AmountLabel.Visible = True
                AmountUnitLabel.Visible = True
                AmountLabel.Text = StringTable.CachedString18213()
            Case BalanceTools.Choice51
                AmountTextBox.Visible = True
                AmountLabel.Visible = True
                AmountUnitLabel.Visible = True
                AmountLabel.Text = StringTable.LookupString28463()
            Case BalanceTools.Choice50
                ButtonPanel.Visible = True
            Case BalanceTools.Choice27
                RegionLabel.Visible = True
                RegionComboBox.Visible = True
            Case BalanceTools.Choice45
                CancelButton.Visible = True
            Case BalanceTools.Choice29
                CancelButton.Visible = True
                TypeLabel.Visible = True
                TypeComboBox.Visible = True
                CategoryLabel.Visible = True
                ValueTextBox.Visible = True
                AmountTextBox.Visible = True
                AmountLabel.Visible = True
                AmountUnitLabel.Visible = True
                AmountLabel.Text = StringTable.CachedString18213()
        End Select
    End Sub
    ''' <summary>
    ''' Space flips the select cell of the current row only when the grid has rows and the trimmed
    ''' search text equals DefaultString. The new value is then stored with a command built from
    ''' LookupString28464, the new value, GetString1046 and the row's ReportColumn18 value.
    ''' </summary>
    Private Sub OnGridKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Space And ResultsGrid.RowCount > 0 And Me.SearchBox.Text.Trim = StringTable.DefaultString() Then
            ResultsGrid.CurrentRow.Cells(SelectColumn.Name).Value = Not ResultsGrid.CurrentRow.Cells(SelectColumn.Name).Value
            DataHelpers.ExecuteCommand(_dataAccessor.Connection, StringTable.LookupString28464() & ResultsGrid.CurrentRow.Cells(SelectColumn.Name).Value & StringTable.GetString1046() & ResultsGrid.CurrentRow.Cells(ReportColumn18.Name).Value, True, True, StringTable.DefaultString())
        ElseIf e.KeyCode = Keys.Enter Then
            ' Marks the key as handled before the edit handler runs, so the grid does no further
            ' processing of Enter.
            e.Handled = True
            OnEditClicked(sender, e)
        End If
    End Sub
    Private Sub OnSelectAllCheckedChanged(sender As Object, e As EventArgs)
        ' Writes the checkbox state into the column named by LookupString23538 for every row. With
        ' zero rows the loop is skipped, but the command below still runs.
        For i = 0 To ResultsGrid.RowCount - 1
            ResultsGrid.Item(StringTable.LookupString23538(), i).Value = SelectAllCheckBox.Checked
        Next
        ' A single command stores the select-all state for everything, instead of issuing one
        ' command per row.
        DataHelpers.ExecuteCommand(_dataAccessor.Connection, StringTable.LookupString28464() & SelectAllCheckBox.Checked, True, True, StringTable.DefaultString())
    End Sub
    Private Sub OnModeSelectedIndexChanged(sender As Object, e As EventArgs)
        ' The quantity and unit fields appear only when the second mode entry (index 1) is
        ' selected.
        QuantityLabel.Visible = IIf(ModeComboBox.SelectedIndex = 1, True, False)
        UnitTextBox.Visible = IIf(ModeComboBox.SelectedIndex = 1, True, False)
        QuantityTextBox.Visible = IIf(ModeComboBox.SelectedIndex = 1, True, False)
    End Sub
    Private Sub OnHelpButtonClick(sender As Object, e As EventArgs)
        ' Shows the help panel and hides the search and list panels in its place.
        Panel1.BringToFront()
        Panel1.Visible = True
        SearchPanel.Visible = False
        ListPanel.Visible = False
        ' Any exception from SetHelpValue(0) is discarded, so focus still moves to RadioButton1.
        Try
            HelpBox.SetHelpValue(0)
        Catch

        End Try
        RadioButton1.Focus()
    End Sub
End Class
End Namespace
