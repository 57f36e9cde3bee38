' Event handlers for the partial EntryForm2 that keep its controls consistent with the user's
' choices. Check boxes, radio buttons and the mode combo decide which labels, inputs and panels
' are visible or enabled, and some handlers also reset dependent values when an option is turned
' off. LoadReportData and ShowMainPanel swap between the results grid and the main view, with
' LoadReportData filling the grid from a query over the shared connection. OpenDetailForm hands
' two input controls to the detail form and disables this form before showing it.
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class EntryForm2
    Inherits System.Windows.Forms.Form

    Private Sub RefreshStatusText(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The caption text depends on the mode check box and always ends with the same suffix, and
        ' both dependent controls follow the same check state.
        CaptionLabel.Text = IIf(Me.ModeCheck.Checked, StringTable.Text15970(), StringTable.ModeOffTitle()) & StringTable.TitleSuffix()
        Me.OptionalControl.Visible = IIf(Me.ModeCheck.Checked, True, False)
        Me.ExtraControl.Visible = Me.ModeCheck.Checked
    End Sub
    Private Sub OpenDetailForm(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Enabled = False
        ' This form is disabled first so it takes no input while the detail form is shown, and the
        ' detail form receives the input controls themselves rather than their text.
        Global.App.Forms2.MainForm.DetailForm.CodeInput = Me.CodeInputBox
        Global.App.Forms2.MainForm.DetailForm.FilterInput = FilterComboBox
        Global.App.Forms2.MainForm.DetailForm.Show()
    End Sub
    Private Sub ToggleFirstTextBox(sender As Object, e As EventArgs)
        PrimaryTextbox.Enabled = PrimaryTextCheck.Checked
        ' When the box is unchecked, the text box is disabled and its value is replaced with 2.
        If (PrimaryTextCheck.Checked = False) Then
            PrimaryTextbox.Text = 2
        End If
    End Sub

    Private Sub ToggleSecondTextBox(sender As Object, e As EventArgs)
        SecondaryTextbox.Enabled = SecondaryTextCheck.Checked
        ' This follows the same pattern as the first text box, but the reset value is 0.
        If (SecondaryTextCheck.Checked = False) Then
            SecondaryTextbox.Text = 0
        End If
    End Sub

    Private Sub ToggleExtraControls(sender As Object, e As EventArgs)
        LinkedTextbox.Enabled = IIf(Me.PrimaryCheckBox.Checked, True, False)
        AmountTextBox.Enabled = IIf(Me.PrimaryCheckBox.Checked, True, False)
        ShowHiddenCheck.Enabled = IIf(Me.PrimaryCheckBox.Checked, True, False)
    End Sub
    Private Sub UpdateModeVisibility(sender As Object, e As EventArgs)
        ' Only the first mode (index 0) shows the filter, sort and range controls and lets the
        ' filter be edited. Any other index, including -1 when nothing is selected, hides them and
        ' puts back the default filter text.
        Me.FilterLabel.Visible = IIf(Me.ModeCombo.SelectedIndex = 0, True, False)
        SortLabel.Visible = IIf(Me.ModeCombo.SelectedIndex = 0, True, False)
        RangeLabel.Visible = IIf(Me.ModeCombo.SelectedIndex = 0, True, False)
        SortCombo.Visible = IIf(Me.ModeCombo.SelectedIndex = 0, True, False)
        FilterComboBox.Enabled = IIf(Me.ModeCombo.SelectedIndex = 0, True, False)
        If Me.ModeCombo.SelectedIndex <> 0 Then FilterComboBox.Text = StringTable.DefaultFilterText()
    End Sub
    Private Sub HandleOptionChecked(sender As Object, e As EventArgs)
        ' Choosing option two hides the secondary panel and moves the selection to option three,
        ' and the grid layout is reapplied in every case.
        If (OptionRadioTwo.Checked) Then
            SecondaryPanel.Visible = False
            OptionRadioThree.Checked = True
        Else
            SecondaryPanel.Visible = True
        End If
        ApplyGridLayout()
    End Sub
    Private Sub ReloadGrid(sender As Object, e As EventArgs)
        ApplyGridLayout()
    End Sub

    Private Sub LoadReportData(sender As Object, e As EventArgs)
        ActionLabel.Text = StringTable.GridActionText()
        ' The data is marked as loaded before the grid is filled.
        _dataLoaded = True
        CountryLabel.Visible = False
        RegionCombo.Visible = False
        DataHelpers.FillGrid(DataHelpers.ConnectionHolder.Connection, StringTable.GridQueryText(), ResultsGrid)
        ' The last column is hidden only when the query returned at least one column, because with
        ' no columns the index ColumnCount - 1 would be -1.
        If (ResultsGrid.ColumnCount > 0) Then
            ResultsGrid.Columns(ResultsGrid.ColumnCount - 1).Visible = False
        End If
        DetailButton.Visible = False
        GridPanel.Visible = True
        GridPanel.BringToFront()
        ResultsGrid.Focus()
    End Sub

    Private Sub ShowMainPanel(sender As Object, e As EventArgs)
        ' This reverses the panel swap in LoadReportData by hiding the grid and bringing the
        ' detail button back.
        GridPanel.Visible = False
        DetailButton.Visible = True
        DetailButton.BringToFront()
        ShowGridButton.Focus()
    End Sub

End Class
End Namespace
