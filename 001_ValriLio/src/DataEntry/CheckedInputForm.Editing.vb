' Adds the load, close, keyboard and row-handling behaviour to CheckedInputForm. On load, the form
' picks a layout from FilterText, then fills its grid. Keystrokes are routed by which of
' BodyPanel, HeaderPanel or SidePanel is enabled. StartEditing and StartNewEntry move the user
' from the header into the body. On close, the form refreshes whichever caller form is still
' visible, so that caller shows any changes made here.
Imports App
Imports App.Forms
Imports Localization
Namespace DataEntry
Partial Public Class CheckedInputForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' After arranging and scaling the form and its two grids, the load handler picks one of five
    ''' layouts from FilterText. Each mode branch adds a suffix to the title, gives the primary
    ''' column header and the note label the same text, and shows that mode's panel while hiding the
    ''' others it sets.
    ''' </summary>
    Private Sub ApplyModeView(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
        ScreenScaler.ScaleGridColumns(ItemsGrid, -1)
        ScreenScaler.ScaleGridColumns(ColumnGrid, -1)

        ' The first two mode values share one branch, where IIf picks the text for the first value
        ' and otherwise the second. IIf evaluates both arguments, so both string lookups always
        ' run.
        If FilterText = StringTable.CachedString700() Or FilterText = StringTable.CachedText1437() Then
            TitleLabel.Text += IIf(FilterText = StringTable.CachedString700(), StringTable.GetString23651(), StringTable.GetString23652())
            GetPrimaryColumn.HeaderText = IIf(FilterText = StringTable.CachedString700(), StringTable.DefaultHeaderText(), StringTable.GetString23653())
            NoteLabel.Text = IIf(FilterText = StringTable.CachedString700(), StringTable.DefaultHeaderText(), StringTable.GetString23653())
            GetPrimaryPanel.Visible = False
            GetSecondaryPanel.Visible = True
            GetPanel01.Visible = False
        ElseIf FilterText = StringTable.PersonMode() Then
            TitleLabel.Text &= StringTable.GetString23654()
            GetPrimaryColumn.HeaderText = StringTable.PersonHeaderText()
            NoteLabel.Text = StringTable.PersonHeaderText()
            GetPrimaryPanel.Visible = False
            GetSecondaryPanel.Visible = False
            GetPanel01.Visible = True
        ElseIf FilterText = StringTable.StringEntry10868() Then
            ' This item mode and the next one differ only in their title suffix and header text,
            ' and both show GetItemPanel.
            TitleLabel.Text &= StringTable.GetString23655()
            GetPrimaryColumn.HeaderText = StringTable.CachedString5369()
            NoteLabel.Text = StringTable.CachedString5369()
            GetPrimaryPanel.Visible = False
            GetSecondaryPanel.Visible = False
            GetPanel01.Visible = False
            GetItemPanel.Visible = True
        ElseIf FilterText = StringTable.CachedText6210() Then
            TitleLabel.Text &= StringTable.GetString23656()
            GetPrimaryColumn.HeaderText = StringTable.CachedString5376()
            NoteLabel.Text = StringTable.CachedString5376()
            GetPrimaryPanel.Visible = False
            GetSecondaryPanel.Visible = False
            GetPanel01.Visible = False
            GetItemPanel.Visible = True
        Else
            ' Any other FilterText falls back to the primary panel, which is brought to the front
            ' so it lies over the other panels.
            GetSecondaryPanel.Visible = False
            GetPanel01.Visible = False
            GetPrimaryPanel.Visible = True
            GetPrimaryPanel.BringToFront()
        End If
        LoadRecords()
        ' Focus goes to HeaderPanel first and then to ItemsGrid, which leaves the grid as the
        ' active control.
        HeaderPanel.Focus()
        ItemsGrid.Focus()
    End Sub
    Private Sub SaveOnClose(sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' ReportForm4 is checked before BankImportForm. If neither is visible, the link form's
        ' panel is shown again instead.
        If Forms2.MainForm.ReportForm4.Visible Then
            Forms2.MainForm.ReportForm4.Enabled = True
            ' The query wraps FilterText between two string-table fragments, so the report's combo
            ' is refilled for the same mode this form was opened with.
            DataHelpers.FillComboBox(DataHelpers.DbSession.Connection, StringTable.StringEntry10876() & FilterText & StringTable.StringEntry10877(), Forms2.MainForm.ReportForm4.ColumnCombo, New Integer() {200, 5, 2}, False)
        ElseIf Forms2.MainForm.BankImportForm.Visible Then
            Forms2.MainForm.BankImportForm.Enabled = True
            DataHelpers.FillComboBox(DataHelpers.DbSession.Connection, StringTable.GetString23657(), Forms2.MainForm.BankImportForm.SourceSelector, True)
            ' Setting SelectedIndex to -1 after the reload leaves no source preselected.
            Forms2.MainForm.BankImportForm.SourceSelector.SelectedIndex = -1
            DataHelpers.FillComboBox(DataHelpers.DbSession.Connection, StringTable.GetString23658(), Forms2.MainForm.BankImportForm.FormatSelector, True)
        Else
            Forms2.MainForm.LinkForm.LinkPanel.Visible = True
            ' Focus moves to the sheet dropdown and the file name box only when no Excel file is
            ' open.
            If Not DataHelpers.OpenExcelFile Then
                Forms2.MainForm.LinkForm.CboSheet.ShowDropDown()
                Forms2.MainForm.LinkForm.TxtFName.Select()
            End If
        End If
    End Sub
    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Panels are checked in the order BodyPanel, HeaderPanel, SidePanel, so only the shortcuts
        ' of the first enabled panel apply. Escape is marked handled in each branch so it is not
        ' passed on to the focused control.
        If BodyPanel.Enabled = True Then
            If e.KeyCode = Keys.F10 Then
                SubmitEntry(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                e.Handled = True
                ' While the column-map setup panel is visible, Escape saves and refreshes rather
                ' than toggling the view.
                If MapColSetupPanel.Visible Then
                    SaveAndRefresh(sender, e)
                Else
                    OnToggleViewClick(sender, e)
                End If
            End If
        ElseIf HeaderPanel.Enabled = True Then
            If e.KeyCode = Keys.F2 Then
                StartEditing(sender, e)
            ElseIf e.KeyCode = Keys.F3 Then
                StartNewEntry(sender, e)
            ElseIf e.KeyCode = Keys.F4 Then
                DeleteCurrentRow(sender, e)
            ElseIf e.KeyCode = Keys.F5 Then
                BrowseForFile(sender, e)
            ElseIf e.KeyCode = Keys.F7 Then
                ExportFile(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                e.Handled = True
                HandleEscape(sender, e)
            End If
        ElseIf SidePanel.Enabled = True Then
            If e.KeyCode = Keys.Escape Then
                e.Handled = True
                CommitEdits(sender, e)
            End If
        End If
    End Sub
    Private Sub HandleEscape(sender As Object, ByVal e As System.EventArgs)
        ' Escape from the header closes the form unless the column-map setup panel is open, in
        ' which case it saves and refreshes.
        If MapColSetupPanel.Visible Then SaveAndRefresh(sender, e) Else Close()
    End Sub
    Private Sub StartEditing(sender As Object, ByVal e As System.EventArgs)
        ' Editing clears _isBusy, moves enablement from the header to the body, and resets slots 1
        ' through 7 of both _defaultValues and _initialValues to the same starting texts. Slot 0
        ' is left unchanged.
        _isBusy = False
        BodyPanel.Enabled = True
        HeaderPanel.Enabled = False
        BrowseButton.Visible = True
        TestButton.Visible = True
        _defaultValues(1) = StringTable.GetString1102()
        _defaultValues(2) = StringTable.DefaultText()
        _defaultValues(3) = StringTable.DefaultText()
        _defaultValues(4) = StringTable.DefaultText()
        _defaultValues(5) = StringTable.DefaultText()
        _defaultValues(6) = StringTable.DefaultText()
        _defaultValues(7) = StringTable.DefaultText()
        _initialValues(1) = StringTable.GetString1102()
        _initialValues(2) = StringTable.DefaultText()
        _initialValues(3) = StringTable.DefaultText()
        _initialValues(4) = StringTable.DefaultText()
        _initialValues(5) = StringTable.DefaultText()
        _initialValues(6) = StringTable.DefaultText()
        _initialValues(7) = StringTable.DefaultText()
        DataHelpers.ResizeToPanel(Me, BodyPanel)
        If FilterText = StringTable.PersonMode() Then
            GetCheckBox19.Focus()
        ElseIf FilterText = StringTable.CachedText1437() Or FilterText = StringTable.CachedString700() Then
            GetItemCheckBox2.Focus()
        ElseIf FilterText = StringTable.StringEntry10868() Or FilterText = StringTable.CachedText6210() Then
            ' For the two item modes, the report form's endpoints are loaded from an integer read
            ' from the database before focus is set, with -1 passed as the last argument.
            Forms2.MainForm.ReportForm4.LoadEndpoints(DataHelpers.ReadIntValue(DataHelpers.DbSession.Connection, StringTable.ResourceString14298(), -1))
            GetItemCheckBox21.Focus()
        Else
            EnableCheckBox.Focus()
        End If
    End Sub
    Private Sub StartNewEntry(sender As Object, ByVal e As System.EventArgs)
        ' Unlike StartEditing, new-entry mode sets _isBusy to True and neither resets the value
        ' arrays nor resizes the form to BodyPanel.
        _isBusy = True
        BrowseButton.Visible = True
        TestButton.Visible = True
        BodyPanel.Enabled = True
        HeaderPanel.Enabled = False
        EnableCheckBox.Focus()
    End Sub
    Private Sub DeleteCurrentRow(sender As Object, ByVal e As System.EventArgs)
        ' Deleting needs a current row and two Yes answers. DefaultButton2 makes No the default in
        ' both prompts.
        If Not IsNothing(ItemsGrid.CurrentRow) Then
            If MsgBox(StringTable.CachedString18362(), MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                If MsgBox(StringTable.CachedText1256(), MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                    ' The database row is deleted by the value in GetSecondaryColumn before the
                    ' grid row is removed, so the grid only loses a row once the command has been
                    ' sent.
                    DataHelpers.ExecuteCommand(DataHelpers.DbSession.Connection, StringTable.GetString23659() & ItemsGrid.CurrentRow.Cells(GetSecondaryColumn.Name).Value, True, True, StringTable.DefaultText())
                    ItemsGrid.Rows.RemoveAt(ItemsGrid.CurrentRow.Index)
                    ItemsGrid.Focus()

                    ' The buttons are refreshed because the removal may have emptied the grid.
                    UpdateButtonStates()
                End If
            End If
        End If
    End Sub
    Private Sub UpdateButtonStates()
        ' Save, reset and clear are enabled only while the grid has at least one row. With zero
        ' rows all three are disabled and focus stays where it is.
        If ItemsGrid.RowCount > 0 Then
            SaveButton.Enabled = True
            ResetButton.Enabled = True
            ClearButton.Enabled = True
            ItemsGrid.Focus()
        Else
            SaveButton.Enabled = False
            ResetButton.Enabled = False
            ClearButton.Enabled = False
        End If
    End Sub
End Class
End Namespace
