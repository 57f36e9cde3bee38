' The form sets itself up on load from configuration values in ImportModule.RecordValues, adds
' grid columns, configures a help box, and builds a filter string that is passed with LookupPanel
' to SetDllGridFld. When the form is standalone, it then opens the current record for editing or
' starts a new one. Key presses are routed to whichever panel is showing, checked in a fixed order
' so that the first visible panel wins. On closing, the form re-shows or refreshes another
' MainForm form, or reopens the drop-downs of the detail entry form when embedded. ValidateEntry
' rejects a name that is empty or that already belongs to a different record.
Imports App.Forms
Imports App.Forms2
Imports Localization

Namespace DataEntry
Partial Public Class EntryForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents DetailColumn As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' When standalone, the first visible form among PrimaryEntryForm, PrimaryListForm,
    ''' QuotationForm and PendingListForm is re-shown or refreshed. CurrentValue is consulted only
    ''' when none of them is visible, and any unmatched value falls back to HomeForm. For example,
    ''' CurrentValue = 4 with none of the four visible shows OrderListForm.
    ''' </summary>
    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If IsStandalone Then
            If MainForm.PrimaryEntryForm.Visible Then
                MainForm.PrimaryEntryForm.Show()
            ElseIf MainForm.PrimaryListForm.Visible Then
                MainForm.PrimaryListForm.Show()
            ElseIf MainForm.QuotationForm.Visible Then
                MainForm.QuotationForm.RefreshQuotations()
            ElseIf MainForm.PendingListForm.Visible Then
                MainForm.PendingListForm.ReloadList()
            ElseIf CurrentValue = 7 Then
                MainForm.QuotationForm.Show()
            ElseIf CurrentValue = 6 Then
                MainForm.RateListForm.Show()
            ElseIf CurrentValue = 1 Then
                MainForm.ItemListForm.Show()
            ElseIf CurrentValue = 2 Then
                MainForm.PartyListForm.Show()
            ElseIf CurrentValue = 3 Then
                MainForm.StockListForm.Show()
            ElseIf CurrentValue = 4 Then
                MainForm.OrderListForm.Show()
            ElseIf CurrentValue = 5 Then
                ' For code 5, the report grid is refilled from the data connection before
                ' ReportForm is shown.
                DataHelpers.FillGrid(DataHelpers.DataConnection.Connection, StringTable.Text19336, MainForm.ReportForm.Grid1)
                MainForm.ReportForm.Show()
            Else
                MainForm.HomeForm.Show()
            End If
        Else
            ' When the form is embedded, ConfigForm takes priority: its results grid is passed to
            ' SetQryFld4Grid and the form is re-enabled.
            If MainForm.ConfigForm.Visible Then
                Dim queryText As String = mySWTOOL.melraRel.ToolModule.SetQryFld4Grid(MainForm.ConfigForm.ResultsGrid)
                MainForm.ConfigForm.Enabled = True
            Else
                ' IsReady works as a one-shot flag; clearing it here means the detail form's panel
                ' and drop-down are reopened only once each time the flag is set.
                If IsReady Then
                    IsReady = False
                    MainForm.DetailEntryForm.ItemPanel.Visible = True
                    ' FocusDropDown selects the group drop-down; otherwise the item drop-down
                    ' opens only when DataHelpers.NoAutoDropDown is False.
                    If FocusDropDown Then
                        MainForm.DetailEntryForm.GroupCombo.ShowDropDown()
                        MainForm.DetailEntryForm.GroupTextbox.Select()
                    Else
                        If DataHelpers.NoAutoDropDown = False Then
                            MainForm.DetailEntryForm.ItemCombo.ShowDropDown()
                            MainForm.DetailEntryForm.ItemTextbox.Select()
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' F2, F3 and F4 each require their button to be enabled, and F3 and F4 also need at least one
    ''' grid row. F4 with Alt held is excluded here, so Alt+F4 reaches the cancel branch further
    ''' down.
    ''' </summary>
    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 And AddButton.Enabled Then
            OnAddClick(sender, e)
        ElseIf e.KeyCode = Keys.F3 Then
            If EntryGrid.Rows.Count > 0 And EditButton.Enabled Then OnEditClick(sender, e)
        ElseIf e.KeyCode = Keys.F4 And Not e.Alt Then
            If EntryGrid.Rows.Count > 0 And DeleteButton.Enabled Then OnDeleteClick(sender, e)
        ElseIf e.KeyCode = Keys.F8 Then
            If LookupPanel.Enabled Then OpenListButton.PerformClick()
        ElseIf e.KeyCode = Keys.F9 Then
            If LookupPanel.Enabled Then RefreshListButton.PerformClick()
            'Form Save 
        ElseIf e.KeyCode = Keys.F10 Then
            ' F10 confirms on the first visible panel in the order FooterPanel2, FooterPanel,
            ' EditPanel, GridPanel, and exits when only LookupPanel is enabled.
            If FooterPanel2.Visible Then
                ApplyButtonClick(sender, e)
            ElseIf FooterPanel.Visible Then
                ValidateRows(sender, e)
            ElseIf EditPanel.Visible Then
                SaveClick(sender, e)
            ElseIf GridPanel.Visible Then
                ExportButtonClick(sender, e)
            ElseIf LookupPanel.Enabled Then
                OnExitClick(sender, e)
            End If
            'Form Cancel
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
            ' Escape and Alt+F4 share this cancel path and are marked handled before dispatch;
            ' FooterPanel runs ValidateRows for both cancel and F10.
            e.Handled = True
            If FooterPanel2.Visible Then
                RestoreControls(sender, e)
            ElseIf FooterPanel.Visible Then
                ValidateRows(sender, e)
            ElseIf EditPanel.Visible Then
                HandleCancelClick(sender, e)
            ElseIf GridPanel.Visible Then
                CancelGridPanel(sender, e)
            ElseIf LookupPanel.Enabled Then
                OnExitClick(sender, e)
            End If
        ElseIf e.Control And e.KeyCode = Keys.R And EditPanel.Visible And RateInput.Enabled Then
            RateInput.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The form stays hidden while columns and lookups are configured and is shown by MyBase.Show
    ''' only after ApplyGridLayout. Any exception reports Err.Description in a message box and ends
    ''' loading at that step.
    ''' </summary>
    Private Sub HandleLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Hide()
            Call DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)

            MainForm.DetailEntryForm.CaptionLabel.Text = Me.HeadingLabel.Text
            ' The configured name length widens the name box only above 35, and above 100 it also
            ' makes the box multiline at double height. For example, 120 gives MaxLength 120 plus
            ' a two-line box, while 30 leaves the designer settings unchanged.
            If ImportModule.RecordValues(ImportModule.NameLengthIndex) > 35 Then
                ItemNameTextbox.MaxLength = ImportModule.RecordValues(ImportModule.NameLengthIndex)
                InputLabel.Text = StringTable.MaxLengthPrefix + CStr(ItemNameTextbox.MaxLength) + StringTable.MaxLengthSuffix
                If ImportModule.RecordValues(ImportModule.NameLengthIndex) > 100 Then
                    ItemNameTextbox.Multiline = True
                    ItemNameTextbox.Height = ItemNameTextbox.Height * 2
                End If
            End If

            ' A match against StringTable.GetString1018 enables the help box, title label and save
            ' button; otherwise they keep their designer state.
            If ImportModule.RecordValues(ImportModule.EditRightsIndex) = StringTable.GetString1018 Then
                HelpBox.Enabled = True
                TitleLabel.Enabled = True
                SaveButton.Enabled = True
            End If

            If ImportModule.RecordValues(ImportModule.TitleIndex) <> StringTable.EmptyText Then
                CommentLabel.Text = ImportModule.RecordValues(ImportModule.TitleIndex)
            End If

            ' The IIf produces the Boolean result of comparing the detail-visible value with
            ' GetString1018.
            FooterOptionsPanel.Visible = IIf(ImportModule.RecordValues(ImportModule.DetailVisibleIndex) = StringTable.GetString1018, True, False)
            CancelButton2.Visible = DataHelpers.AllowCancel
            ' In DefaultModeCode, an extra narrow column is added and four columns are hidden;
            ' ApplyGridLayout later moves that column to display index 0.
            If CurrentValue = DefaultModeCode Then
                ResetButton.Visible = True
                AddButton.Visible = False
                DeleteButton.Visible = False
                ExportButton.Visible = False
                ApplyButton.Visible = False
                ClearButton.Visible = True
                NewsletterCheckBox.Visible = True
                Call DataHelpers.AddColumn(EntryGrid, StringTable.LazyString2231, StringTable.CachedText1437, 20, False, True, False, False, False, True, 0, True)
                EntryGrid.Columns(StringTable.LazyString2231).DataPropertyName = StringTable.LazyString2231

                EntryGrid.Columns(StringTable.HiddenColumn1).Visible = False
                EntryGrid.Columns(StringTable.HiddenColumn2).Visible = False
                EntryGrid.Columns(StringTable.HiddenColumn3).Visible = False
                EntryGrid.Columns(StringTable.HiddenColumn4).Visible = False
            End If
            ToolbarPanel.Visible = True

            ' Each extra column's DataPropertyName equals its own name, so it binds to the data
            ' field of the same name.
            Call DataHelpers.AddColumn(EntryGrid, StringTable.ExtraColumn1Name, StringTable.ExtraColumn1Header, 80, True, True, False, False, False, False, -1, True)
            Call DataHelpers.AddColumn(EntryGrid, StringTable.ExtraColumn2Name, StringTable.ExtraColumn2Header, 40, False, True, False, False, False, False, -1, True)

            EntryGrid.Columns(StringTable.ExtraColumn1Name).DataPropertyName = StringTable.ExtraColumn1Name
            EntryGrid.Columns(StringTable.ExtraColumn2Name).DataPropertyName = StringTable.ExtraColumn2Name

            ' If no column carries this name, the member access throws and the Catch ends loading.
            EntryGrid.Columns(StringTable.LookupString17302).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight

            HelpBox.DbSourcePath = DataHelpers.BasePath
            ' The field names, widths and header arrays each hold six entries and are matched by
            ' position. Widths scale with DataHelpers.ScaleFactor; a factor of 2 gives 400 for the
            ' first field and 100 for the others.
            HelpBox.DbFieldNames = New String() {StringTable.CachedText6064, StringTable.HelpFieldName2, StringTable.GetStringSlot2502, StringTable.StringAt7210, StringTable.StringAt7211, StringTable.HelpFieldLast}

            HelpBox.DbFieldWidth = New Integer() {200 * DataHelpers.ScaleFactor, 60 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor}

            HelpBox.DbGridHeadText = New String() {StringTable.StringAt7212, StringTable.StringAt7213, StringTable.StringAt7214, StringTable.HelpHeadText4, StringTable.GetText3483, StringTable.HelpFieldLast}
            ' comboWidths(1) declares two elements, indexes 0 and 1. The combo query is built by
            ' concatenating the current company id and the literal 2 between StringTable
            ' fragments.
            Dim comboWidths(1) As Integer
            comboWidths(0) = 100
            comboWidths(1) = 10
            Call DataHelpers.FillComboBox(DataHelpers.Accessor.Connection, StringTable.ComboQueryStart & CStr(DataHelpers.CurrentCompanyId) & StringTable.ComboQueryMiddle & CStr(2) & StringTable.LazyString2124, RegionCombo, comboWidths, False)

            _itemName = StringTable.ItemNameText

            ' The source file and password must be set before ApplyGridLayout, which passes
            ' LookupPanel.DbSourceFile and the same TitleText to SetDllGridFld.
            LookupPanel.DbSourceFile = DataHelpers.BasePath & StringTable.StringAt7164
            LookupPanel.DbPassword = StatusFiles.TitleText
            NameTextbox.Enabled = False
            Call ScreenScaler.ScaleGridColumns(EntryGrid, -1)
            Call ScreenScaler.ScaleGridColumns(ItemsGrid, -1)
            Call LoadOrSaveList()
            Call ApplyGridLayout()
            MyBase.Show()
            ' With CurrentId above zero, _hasSelection is set so that ValidateEntry accepts the
            ' record's own existing name; otherwise the form starts in add mode.
            If IsStandalone = True Then
                If CurrentId > 0 Then
                    EditPanel.BringToFront()
                    EditPanel.Visible = True
                    LookupPanel.Enabled = False
                    _hasSelection = True
                    Call LoadRecordDetails()
                    ItemNameTextbox.Focus()
                Else
                    Call OnAddClick(sender, e)
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' SelectionComboBox indexes 1 to 14 choose a rate field, and MaleRadioButton selects the
    ''' Checked variant. Any other index leaves SqlOLString empty.
    ''' </summary>
    Private Sub ApplyGridLayout()
        Dim SqlOLString As String = StringTable.EmptyText, sqlExtra As String = StringTable.EmptyText
        If MaleRadioButton.Checked Then
            Select Case SelectionComboBox.SelectedIndex
                Case 1
                    SqlOLString = StringTable.CheckedRateField1
                Case 2
                    SqlOLString = StringTable.CheckedRateField2
                Case 3
                    SqlOLString = StringTable.CheckedRateField3
                Case 4
                    SqlOLString = StringTable.CheckedRateField4
                Case 5
                    SqlOLString = StringTable.CheckedRateField5
                Case 6
                    SqlOLString = StringTable.CheckedRateField6
                Case 7
                    SqlOLString = StringTable.CheckedRateField7
                Case 8
                    SqlOLString = StringTable.CheckedRateField8
                Case 9
                    SqlOLString = StringTable.CheckedRateField9
                Case 10
                    SqlOLString = StringTable.CheckedRateField10
                Case 11
                    SqlOLString = StringTable.CheckedRateField11
                Case 12
                    SqlOLString = StringTable.CheckedRateField12
                Case 13
                    SqlOLString = StringTable.CheckedRateField13
                Case 14
                    SqlOLString = StringTable.CheckedRateField14
            End Select
        Else
            Select Case SelectionComboBox.SelectedIndex
                Case 1
                    SqlOLString = StringTable.RateField1
                Case 2
                    SqlOLString = StringTable.RateField2
                Case 3
                    SqlOLString = StringTable.RateField3
                Case 4
                    SqlOLString = StringTable.RateField4
                Case 5
                    SqlOLString = StringTable.RateField5
                Case 6
                    SqlOLString = StringTable.RateField6
                Case 7
                    SqlOLString = StringTable.RateField7
                Case 8
                    SqlOLString = StringTable.RateField8
                Case 9
                    SqlOLString = StringTable.RateField9
                Case 10
                    SqlOLString = StringTable.RateField10
                Case 11
                    SqlOLString = StringTable.RateField11
                Case 12
                    SqlOLString = StringTable.RateField12
                Case 13
                    SqlOLString = StringTable.RateField13
                Case 14
                    SqlOLString = StringTable.RateField14
            End Select
        End If

        Dim sqlGrid As String = StringTable.EmptyText
        ' sqlGrid is assembled from up to three parts. The first part starts with GetString1053,
        ' and later parts start with GetString1052 only if sqlGrid already has text. For example,
        ' with OptionRadioTwo checked and index 3, the result is GetString1053 & ItemRefFieldA &
        ' GetString1052 & RateField3.
        sqlGrid += IIf(OptionRadioEight.Checked, StringTable.EmptyText, StringTable.GetString1053 & IIf(OptionRadioTwo.Checked, StringTable.ItemRefFieldA, StringTable.LookupString17099))

        ' This part is skipped when OptionRadioThree or OptionRadioTwo is checked. Otherwise
        ' ItemRefPrefix is followed by 1 for Seven, 2 for Six, 4 for Four, and 3 for anything
        ' else.
        sqlGrid += IIf(OptionRadioThree.Checked Or OptionRadioTwo.Checked, StringTable.EmptyText, IIf(sqlGrid.Trim <> StringTable.EmptyText, StringTable.GetString1052, StringTable.GetString1053) & IIf(OptionRadioSeven.Checked, StringTable.ItemRefPrefix + CStr(1), IIf(OptionRadioSix.Checked, StringTable.ItemRefPrefix + CStr(2), IIf(OptionRadioFour.Checked, StringTable.ItemRefPrefix + CStr(4), StringTable.ItemRefPrefix + CStr(3)))))

        ' An index of 0 or -1 adds no rate condition.
        sqlGrid += IIf(SelectionComboBox.SelectedIndex <= 0, StringTable.EmptyText, IIf(sqlGrid.Trim <> StringTable.EmptyText, StringTable.GetString1052, StringTable.GetString1053) & SqlOLString)
        Call mySWTOOL.melraRel.ToolModule.SetDllGridFld(LookupPanel, LookupPanel.DbSourceFile, sqlGrid, StatusFiles.TitleText)
        ' Display indexes are first reset to collection order so that the two fixed placements
        ' below start from a known layout. Any exception there, such as a display index beyond the
        ' column count, is ignored.
        For columnIndex As Integer = 0 To EntryGrid.ColumnCount - 1
            EntryGrid.Columns(columnIndex).DisplayIndex = columnIndex
        Next
        Try
            EntryGrid.Columns(StringTable.ExtraColumn2Name).DisplayIndex = 6
            If CurrentValue = DefaultModeCode Then
                EntryGrid.Columns(StringTable.LazyString2231).DisplayIndex = 0
            End If
        Catch ex As Exception
        End Try
        ' ReorderColumns runs only when the grid has columns; _lastRowCount records the row count
        ' after layout.
        Call UpdateButtonStates()
        If EntryGrid.ColumnCount > 0 Then
            Call ReorderColumns(_currentItem, _lastEventArgs)
        End If
        _lastRowCount = EntryGrid.RowCount
    End Sub

    ''' <summary>
    ''' An open HeaderPanel overlay is closed first. Standalone, Me.Close triggers
    ''' HandleFormClosing. Embedded, resetting CurrentId and _hasSelection means the next save is
    ''' checked as a new record.
    ''' </summary>
    Private Sub HandleCancelClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If HeaderPanel.Visible Then
            Call HideOverlay(sender, e)
        Else
            If IsStandalone Then
                Me.Close()
            Else
                CurrentId = 0
                LookupPanel.Enabled = True
                EditPanel.Visible = False
                _hasSelection = False
                EntryGrid.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' An empty grid disables Edit and Delete and returns early, leaving AddButton as it was.
    ''' Otherwise the saved cell is reselected only if its row index is still within range.
    ''' </summary>
    Private Sub UpdateButtonStates()
        If EntryGrid.Rows.Count <= 0 Then EditButton.Enabled = False : DeleteButton.Enabled = False : Exit Sub
        AddButton.Enabled = True : EditButton.Enabled = True : DeleteButton.Enabled = True
        If _currentRowIndex < EntryGrid.RowCount Then
            EntryGrid.Item(_currentColumnIndex, _currentRowIndex).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' The name is trimmed, uppercased and has single quotes doubled before being embedded in the
    ''' duplicate query. When the help box has text, the last element of HelpValues adds an id
    ''' condition.
    ''' </summary>
    Public Function ValidateEntry() As Boolean
        ValidateEntry = False
        If Not ItemNameTextbox.Text.Trim = StringTable.EmptyText Then
            Dim helpId As Integer = 0
            If Not HelpBox.Text.Trim = StringTable.EmptyText Then
                helpId = CInt(HelpBox.HelpValues(HelpBox.HelpValues.Length - 1))
            End If
            Dim existingId As Integer = DataHelpers.GetScalarValue(DataHelpers.DataConnection.Connection, StringTable.DuplicateCheckQuery + UCase(ItemNameTextbox.Text.Trim).Replace("'", "''") + StringTable.GetString1059 & IIf(helpId > 0, StringTable.LookupString18785 & CStr(helpId), StringTable.EmptyText), True)
            ' Because And binds tighter than Or, this reads existingId = 0 Or (_hasSelection And
            ' CurrentId = existingId). When editing record 12, a match of 12 passes, while a match
            ' of 15 shows the duplicate message.
            If existingId = 0 Or _hasSelection = True And CurrentId = existingId Then
                ValidateEntry = True
            Else
                MsgBox(StringTable.DuplicateNameMessage, vbCritical)
            End If
        Else
            MsgBox(StringTable.EmptyNameMessage, vbCritical)
        End If
    End Function
End Class
End Namespace
