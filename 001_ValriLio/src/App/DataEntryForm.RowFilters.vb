' Formats, filters and looks up rows for the data entry form's grids. FormatRowAndFilter colours
' one row of DataGrid1, fills its derived cells and removes the row when the active date filter
' rejects it, returning whether the row is still there. The lookup path runs ShowEntryPanel2 into
' LoadRecords4, which fills GetItemsGrid from a query built around SelectedRecordId and the import
' kind. HandleReturnKeyDown then copies the chosen row into the entry fields, and HideEditPanel2
' hands focus back to the keyword box. The history-list filter handlers share IsFilterActive,
' FilterQueryText and SelectedRowIndex and reload through RefreshGrid(-1), while
' CalculateAccruedAmount sums amount times days times a rate read from two boxes on the form.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel.ToolModule
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace App
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

#Region "私有变量"

    ''' <summary>
    ''' Set to True when BeginAddRecord opens the history list panel.
    ''' </summary>
    Private IsEditMode2 As Boolean
#End Region

    ''' <summary>
    ''' Returns True when the row is kept and False when it was removed from DataGrid1, in which
    ''' case the row that followed now sits at rowIndex. Any exception partway is swallowed by the
    ''' outer Catch, which leaves keepRow at its last value and the remaining steps undone.
    ''' </summary>
    Private Function FormatRowAndFilter(rowIndex As Integer) As Boolean

        ' Starts as kept, so when DateFilterMode is 0, or when no filter branch below decides
        ' otherwise, the row stays.
        Dim keepRow As Boolean = True
        Try

            With Me.DataGrid1
                ' 设置行的背景颜色
                Try
                    ' A non-empty value in this column tints the whole row MintCream, otherwise
                    ' White. The inner Try swallows any error here so that the other formatting
                    ' still runs.
                    If .Item(StringTable.StringAt6436(), rowIndex).Value <> StringTable.EmptyText() Then
                        .Rows(rowIndex).DefaultCellStyle.BackColor = Color.MintCream
                    Else
                        .Rows(rowIndex).DefaultCellStyle.BackColor = Color.White
                    End If
                Catch
                End Try


                ' 设置账目查询类属
                With .Rows(rowIndex).Cells(Me.GetTextColumn16.Name)
                    ' A value of 2 in GetColumn30 writes the text from GetString3807, and any
                    ' other value writes CachedText1437.
                    .Value = IIf(Me.DataGrid1.Rows(rowIndex).Cells(Me.GetColumn30.Name).Value = 2, StringTable.GetString3807(), StringTable.CachedText1437())
                End With

                ' The length of the date text chooses the handling. Ten characters are first
                ' passed through SetDateInSaveFormat, eight characters go to GetDayDiff as they
                ' are, and any other length leaves GetColumn18 unchanged.
                If Len(Me.DataGrid1.Rows(rowIndex).Cells(Me.GetColumn19.Name).Value) = 10 Then
                    With Me.DataGrid1.Rows(rowIndex).Cells(Me.GetColumn18.Name)
                        Dim dateText As String = CType(Me.DataGrid1.Rows(rowIndex).Cells(Me.GetColumn19.Name).Value, String)
                        Dim savedDate As String = mySWTOOL.melraRel.ToolModule.SetDateInSaveFormat(dateText)
                        Me.DataGrid1.Rows(rowIndex).Cells(Me.GetColumn19.Name).Value = dateText
                        ' GetColumn18 receives the day difference between the converted date and
                        ' DataHelpers.TodayDate.
                        .Value = mySWTOOL.melraRel.ToolModule.GetDayDiff(savedDate, DataHelpers.TodayDate, True)
                    End With
                ElseIf Len(Me.DataGrid1.Rows(rowIndex).Cells(Me.GetColumn19.Name).Value) = 8 Then
                    With Me.DataGrid1.Rows(rowIndex).Cells(Me.GetColumn18.Name)
                        .Value =
                            mySWTOOL.melraRel.ToolModule.GetDayDiff(Me.DataGrid1.Rows(rowIndex).Cells(Me.GetColumn19.Name).Value,
                            DataHelpers.TodayDate, True)
                    End With
                End If

                ' GetColumn34 is coloured only in ModeSummary: 1 gives Brown and 2 gives
                ' MistyRose, while any other value keeps the cell's current style.
                If CurrentMode = ModeSummary Then
                    If Me.DataGrid1.Rows(rowIndex).Cells(Me.GetColumn34.Name).Value = 1 Then
                        Me.DataGrid1.Rows(rowIndex).Cells(Me.GetColumn34.Name).Style.BackColor = Color.Brown
                    ElseIf Me.DataGrid1.Rows(rowIndex).Cells(Me.GetColumn34.Name).Value = 2 Then
                        Me.DataGrid1.Rows(rowIndex).Cells(Me.GetColumn34.Name).Style.BackColor = Color.MistyRose
                    End If
                End If

                ' The GetTextColumn21 cell is reset to White when it does not match, so formatting
                ' a row again clears an earlier Coral highlight.
                If Me.DataGrid1(StringTable.GetStringSlot2657(), rowIndex).Value = StringTable.GetString1018() Then
                    Me.DataGrid1.Rows(rowIndex).Cells(Me.GetTextColumn21.Name).Style.BackColor = Color.Coral
                Else
                    Me.DataGrid1.Rows(rowIndex).Cells(Me.GetTextColumn21.Name).Style.BackColor = Color.White
                End If

                ' Each of the four flags pairs with one column. With the flag on, a cell equal to
                ' GetString1102 marks the row MistyRose, and with it off, a cell equal to
                ' GetString1018 does. This overrides the MintCream or White chosen at the top. And
                ' and Or do not short-circuit, so every cell is read and compared even after a
                ' match.
                If (Me.HideDetails And Me.DataGrid1.Rows(rowIndex).Cells(Me.GetColumn46.Name).Value = StringTable.GetString1102()) Or
                    (HighlightEmptySecond And Me.DataGrid1.Rows(rowIndex).Cells(Me.GetColumn45.Name).Value = StringTable.GetString1102()) Or
                    (HighlightEmptyThird And Me.DataGrid1.Rows(rowIndex).Cells(Me.GetColumn44.Name).Value = StringTable.GetString1102()) Or
                    (HighlightEmptyFourth And Me.DataGrid1.Rows(rowIndex).Cells(Me.GetColumn47.Name).Value = StringTable.GetString1102()) Then
                    Me.DataGrid1.Rows(rowIndex).DefaultCellStyle.BackColor = Color.MistyRose
                ElseIf (Not Me.HideDetails And Me.DataGrid1.Rows(rowIndex).Cells(Me.GetColumn46.Name).Value = StringTable.GetString1018()) Or
                    (Not Me.HighlightEmptySecond And Me.DataGrid1.Rows(rowIndex).Cells(Me.GetColumn45.Name).Value = StringTable.GetString1018()) Or
                    (Not Me.HighlightEmptyThird And Me.DataGrid1.Rows(rowIndex).Cells(Me.GetColumn44.Name).Value = StringTable.GetString1018()) Or
                    (Not Me.HighlightEmptyFourth And Me.DataGrid1.Rows(rowIndex).Cells(Me.GetColumn47.Name).Value = StringTable.GetString1018()) Then
                    Me.DataGrid1.Rows(rowIndex).DefaultCellStyle.BackColor = Color.MistyRose
                End If
            End With

            ' 除去已收回保函和保证金的行
            If Me.DateFilterMode > 0 Then
                ' In active or closed mode, a row whose StringAt6509 value is zero or negative is
                ' removed outright. Otherwise the date in the StringAt6466 column is checked
                ' against today.
                If (Me.DataGrid1(StringTable.StringAt6509(), rowIndex).Value <= 0 And (
                     Me.DateFilterMode = Me.ActiveStatusValue Or
                     Me.DateFilterMode = Me.ClosedStatusValue)) Then
                    keepRow = False
                Else
                    If Me.DateFilterMode = Me.ActiveStatusValue Or Me.DateFilterMode = Me.ClosedStatusValue Then
                        ' Closed mode always keeps a row whose GetDayDiff result is positive,
                        ' whatever GetScaleCombo shows. Active mode uses that test at index 1 and
                        ' the inverse at index 2, and any other index keeps the row. For example,
                        ' a result of 3 keeps the row under the first test and drops it under the
                        ' second, and a result of 0 does the reverse.
                        If Me.GetScaleCombo.SelectedIndex = 1 Or Me.DateFilterMode = Me.ClosedStatusValue Then
                            ' An empty date cell skips the test, so the row is kept.
                            If Me.DataGrid1(StringTable.StringAt6466(), rowIndex).Value <> StringTable.EmptyText() Then
                                Dim daysLeft As Integer = mySWTOOL.melraRel.ToolModule.GetDayDiff(Me.DataGrid1(StringTable.StringAt6466(), rowIndex).Value,
                                                                                            DataHelpers.TodayDate, True)
                                If daysLeft > 0 Then
                                    keepRow = True
                                Else
                                    keepRow = False
                                End If
                            End If
                        ElseIf Me.GetScaleCombo.SelectedIndex = 2 Then
                            If Me.DataGrid1(StringTable.StringAt6466(), rowIndex).Value <> StringTable.EmptyText() Then
                                Dim daysRemaining As Integer = mySWTOOL.melraRel.ToolModule.GetDayDiff(Me.DataGrid1(StringTable.StringAt6466(), rowIndex).Value,
                                                                                            DataHelpers.TodayDate, True)
                                If daysRemaining > 0 Then
                                    keepRow = False
                                Else
                                    keepRow = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            ' 删除不满足条件的行
            If Not keepRow Then
                ' Removing the row here shifts every later row's index down by one, and the False
                ' return marks that shift.
                Me.DataGrid1.Rows.RemoveAt(rowIndex)
            End If
        Catch
        End Try

        Return keepRow
    End Function

    ''' <summary>
    ''' Marks RequestForm as showing an existing record opened from the ledger. ContractId comes
    ''' from the second-to-last HelpValues entry when ProjectHelpBox has text, otherwise from
    ''' AltIndex. ProjectId is not assigned here.
    ''' </summary>
    Private Sub OpenHelpDialogFirst(sender As Object, e As EventArgs)
        Forms2.MainForm.RequestForm().IsNewEntry = False
        Forms2.MainForm.RequestForm().IsFromLedger = True
        If CType(Me.ProjectHelpBox, TextBox).Text.Trim <> StringTable.EmptyText() Then
            Forms2.MainForm.RequestForm().ContractId = Me.ProjectHelpBox.HelpValues(Me.ProjectHelpBox.HelpValues.Length - 2)
        Else
            Forms2.MainForm.RequestForm().ContractId = Me.AltIndex
        End If
        Forms2.MainForm.RequestForm().Show()
    End Sub

    ''' <summary>
    ''' Unlike OpenHelpDialogFirst, this does nothing when ProjectHelpBox is blank, and it also sets
    ''' ProjectId. With five HelpValues, ProjectId comes from index 4 and ContractId from index 3.
    ''' </summary>
    Private Sub OpenHelpDialogLast(sender As Object, e As EventArgs)
        If CType(Me.ProjectHelpBox, TextBox).Text.Trim <> StringTable.EmptyText() Then
            Forms2.MainForm.RequestForm().IsNewEntry = False
            Forms2.MainForm.RequestForm().IsFromLedger = True
            Forms2.MainForm.RequestForm().ProjectId = Me.ProjectHelpBox.HelpValues(Me.ProjectHelpBox.HelpValues.Length - 1)
            Forms2.MainForm.RequestForm().ContractId = Me.ProjectHelpBox.HelpValues(Me.ProjectHelpBox.HelpValues.Length - 2)
            Forms2.MainForm.RequestForm().Show()
        End If
    End Sub

    ''' <summary>
    ''' Copies the panel's visibility into the DataHelpers.ListPanelVisible field.
    ''' </summary>
    Private Sub StoreDetailPanelVisibility(sender As Object, e As EventArgs)
        DataHelpers.ListPanelVisible = Me.GetListPanel2.Visible
    End Sub

    ''' <summary>
    ''' IsNavigating is set before the report form opens. ShowReportForm receives this form as the
    ''' caller, with all three flags False.
    ''' </summary>
    Private Sub OpenLookupForm2(sender As Object, e As EventArgs)
        Me.IsNavigating = True
        Dim formId As Integer = ReportHelpers.Slot36
        Dim currentForm As System.Windows.Forms.Form = Me
        ReportHelpers.ShowReportForm(formId, currentForm, False, False, False)
    End Sub

    Private Sub ForwardToBaseHandler(sender As Object, e As EventArgs)
        Me.UpdateControlVisibility(sender, e)
    End Sub

    ''' <summary>
    ''' Recalculates only when both the form and GridPanel are enabled and RetQueryStr is non-empty.
    ''' BeginAddRecord disables GridPanel, so no refresh happens while the history list is open.
    ''' </summary>
    Private Sub RefreshOnActivate(sender As Object, e As EventArgs)
        If Me.Enabled And Me.GridPanel.Enabled Then
            If mySWTOOL.melraRel.ToolModule.RetQueryStr <> StringTable.EmptyText() Then
                Me.CalculateTotals()
                Me.UpdateControlStates()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both lookups append the last HelpValues entry of GetHelpBox3 to a query text and fetch one
    ''' value. The first goes to Textbox4 and the second is shown in ContractDatePicker. Nothing
    ''' changes while the help box is blank.
    ''' </summary>
    Private Sub UpdateDateFields(sender As Object, e As EventArgs)
        If CType(Me.GetHelpBox3, TextBox).Text.Trim <> StringTable.EmptyText() Then
            Me.Textbox4.Text = DataHelpers.LookupScalar(DataHelpers.Db.connectionString, StringTable.GetString9030() & Me.GetHelpBox3.HelpValues(Me.GetHelpBox3.HelpValues.Length - 1), True)
            Me.ContractDatePicker.SetDateInShowFormat(DataHelpers.LookupScalar(DataHelpers.Db.connectionString, StringTable.GetString9031() & Me.GetHelpBox3.HelpValues(Me.GetHelpBox3.HelpValues.Length - 1), True), False)
        End If
    End Sub

    ''' <summary>
    ''' Undoes ShowEntryPanel2: it hides the results grid, re-enables the keyword box that
    ''' ShowEntryPanel2 disabled, and returns focus to it.
    ''' </summary>
    Private Sub HideEditPanel2(sender As Object, e As EventArgs)
        Me.GetResultsGrid.Visible = False
        Me.GetKeywordBox.Enabled = True
        Me.GetKeywordBox.Focus()
    End Sub

    ' 查找
    Private Sub FilterGridRows(sender As Object, e As EventArgs)
        ' Searches the current cell's column and hides each row whose text lacks the filter text.
        ' Nothing happens without a current cell, and a blank filter only shows a message.
        If Not IsNothing(Me.GetItemsGrid.CurrentCell) Then
            If CType(Me.GetFilterBox, TextBox).Text.Trim <> StringTable.EmptyText() Then
                Dim rowNo As Integer
                For rowNo = 0 To Me.GetItemsGrid.RowCount - 1
                    Try
                        ' Both sides are upper-cased, so filter "ab" matches a cell "xABy". A cell
                        ' whose Value is Nothing throws on ToString, and the Catch then leaves
                        ' that row's visibility as it was.
                        Me.GetItemsGrid.Rows(rowNo).Visible = IIf(Me.GetItemsGrid.Rows(rowNo).Cells(Me.GetItemsGrid.CurrentCell.ColumnIndex).Value.ToString.ToUpper().IndexOf(CType(Me.GetFilterBox, TextBox).Text.ToUpper()) > -1, True, False)
                    Catch
                    End Try
                Next
            Else
                MsgBox(StringTable.LazyString1993())
            End If
        End If
    End Sub

    ' 显示全部
    Private Sub ShowAllGridRows(sender As Object, e As EventArgs)
        ' Makes every row of GetItemsGrid visible again after FilterGridRows. A row that throws is
        ' skipped.
        Dim rowNo As Integer
        For rowNo = 0 To Me.GetItemsGrid.RowCount - 1
            Try
                Me.GetItemsGrid.Rows(rowNo).Visible = True
            Catch
            End Try
        Next
    End Sub

    ' 查找
    Private Sub FilterSecondaryGridRows(sender As Object, e As EventArgs)
        ' Same search as FilterGridRows, applied to GetEntryGrid with the text from
        ' GetNotesTextbox.
        If Not IsNothing(Me.GetEntryGrid.CurrentCell) Then
            If CType(Me.GetNotesTextbox, TextBox).Text.Trim <> StringTable.EmptyText() Then
                Dim rowNo As Integer
                For rowNo = 0 To Me.GetEntryGrid.RowCount - 1
                    Try
                        Me.GetEntryGrid.Rows(rowNo).Visible = IIf(Me.GetEntryGrid.Rows(rowNo).Cells(Me.GetEntryGrid.CurrentCell.ColumnIndex).Value.ToString.ToUpper().IndexOf(CType(Me.GetNotesTextbox, TextBox).Text.ToUpper()) > -1, True, False)
                    Catch
                    End Try
                Next
            Else
                MsgBox(StringTable.LazyString1993())
            End If
        End If
    End Sub

    ' 显示全部
    Private Sub ShowAllSecondaryRows(sender As Object, e As EventArgs)
        ' Restores every row that FilterSecondaryGridRows hid.
        Dim rowNo As Integer
        For rowNo = 0 To Me.GetEntryGrid.RowCount - 1
            Try
                Me.GetEntryGrid.Rows(rowNo).Visible = True
            Catch
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Acts only while the history list is active and GetRadioButton02 is checked. It reloads
    ''' through RefreshGrid(-1) only if a filter had been set, so switching back without a filter
    ''' costs no reload. The input text and SelectedRowIndex are reset in every case.
    ''' </summary>
    Private Sub ResetFilterOnUncheck(sender As Object, e As EventArgs)
        If Me.IsFilterActive Then
            If Me.GetRadioButton02.Checked Then
                Me.GetInputTextbox.Enabled = False
                Me.GetQuaternaryButton.Enabled = False
                If Me.FilterQueryText <> StringTable.EmptyText() Then
                    Me.FilterQueryText = StringTable.EmptyText()
                    Me.RefreshGrid(-1)
                End If
                CType(Me.GetInputTextbox, TextBox).Text = StringTable.EmptyText()
                Me.SelectedRowIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Counterpart of ResetFilterOnUncheck: checking GetOptionRadio re-enables the input box and
    ''' its button, and unchecking it changes nothing here.
    ''' </summary>
    Private Sub EnableFilterInputs(sender As Object, e As EventArgs)
        If Me.GetOptionRadio.Checked Then
            Me.GetInputTextbox.Enabled = True
            Me.GetQuaternaryButton.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the history list panel over GridPanel and disables GridPanel. Setting IsFilterActive
    ''' lets ResetFilterOnUncheck and SaveFilterQuery act.
    ''' </summary>
    Private Sub BeginAddRecord(sender As Object, e As EventArgs)
        Me.IsEditMode2 = True

        Me.IsFilterActive = True
        ' A SelectedRowIndex above 0 selects the matching row through SelectMatchingRow on the two
        ' columns. Otherwise the first row is selected, if there is one.
        If Me.SelectedRowIndex > 0 Then
            ' 显示相应行
            DataHelpers.SelectMatchingRow(Me.GetHistoryGrid, Me.GetHistoryGrid.Columns(Me.GetTextColumn72.Name).Index, Me.GetHistoryGrid.Columns(Me.GetTextColumn15.Name).Index, Me.SelectedRowIndex)
        ElseIf Me.GetHistoryGrid.RowCount > 0 Then
            Me.GetHistoryGrid(Me.GetTextColumn72.Name, 0).Selected = True
        End If
        Me.GetListPanel2.Visible = True
        Me.GetListPanel2.BringToFront()
        Me.GridPanel.Enabled = False
        Me.GetHistoryGrid.Focus()
    End Sub

    ''' <summary>
    ''' Builds FilterQueryText from the input with single quotes doubled, so the text stays inside a
    ''' SQL string literal, and appends SelectedRowIndex before reloading. If building that text
    ''' throws, a shorter form without SelectedRowIndex is used. Blank input leaves the old filter
    ''' in place.
    ''' </summary>
    Private Sub SaveFilterQuery(sender As Object, e As EventArgs)
        If Me.IsFilterActive And Me.GetOptionRadio.Checked Then
            If CType(Me.GetInputTextbox, TextBox).Text <> StringTable.EmptyText() Then
                Try
                    Me.FilterQueryText = StringTable.FilterPrefix() & CType(Me.GetInputTextbox, TextBox).Text.Replace("'", "''") & StringTable.GetString9032() & Me.SelectedRowIndex & StringTable.FilterSuffix()
                Catch
                    Me.FilterQueryText = StringTable.FilterPrefixAlt() & CType(Me.GetInputTextbox, TextBox).Text.Replace("'", "''") & StringTable.GetString1059()
                End Try
                Me.RefreshGrid(-1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the rows before showing GetResultsGrid on top. The keyword box is disabled so that
    ''' keys reach the grid.
    ''' </summary>
    Private Sub ShowEntryPanel2(sender As Object, e As EventArgs)
        Me.IsEntryPanelOpen = True
        Me.LoadRecords4()

        Me.GetResultsGrid.Visible = True
        Me.GetResultsGrid.BringToFront()
        Me.GetKeywordBox.Enabled = False
        Me.GetItemsGrid.Focus()
    End Sub

    ''' <summary>
    ''' When not browsing, the fragment starts with GetString9033 and the keyword box is cleared.
    ''' When browsing, it wraps SelectedRecordId with GetString9034. A non-blank amount box appends
    ''' _recordCount.
    ''' </summary>
    Private Sub LoadRecords4()
        Dim filter As String = StringTable.EmptyText()
        If Not Me.IsBrowsing Then
            Me.GetKeywordBox.Text = StringTable.EmptyText()
            filter = filter & StringTable.GetString9033()
        Else
            filter = filter & StringTable.GetString9034() & Me.SelectedRecordId & StringTable.FilterSuffix()
        End If

        If CType(Me.GetAmountTextbox, TextBox).Text.Trim <> StringTable.EmptyText() Then
            filter = filter & StringTable.GetString8799() & Me._recordCount
        End If

        ' The query head depends on whether RecordValues at KindIndex is 37, 38 or anything else,
        ' and every head shares the GetString9036 tail.
        If ImportModule.RecordValues(ImportModule.KindIndex) = 37 Then
            DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString9035() & filter & StringTable.GetString9036(), Me.GetItemsGrid)
        ElseIf ImportModule.RecordValues(ImportModule.KindIndex) = 38 Then
            DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString9037() & filter & StringTable.GetString9036(), Me.GetItemsGrid)
        Else
            DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString9038() & filter & StringTable.GetString9036(), Me.GetItemsGrid)
        End If
        ' Selecting the matching row, or else the first row, gives HandleReturnKeyDown a current
        ' row to read.
        If Me.SelectedRecordId > 0 Then
            DataHelpers.SelectMatchingRow(Me.GetItemsGrid, Me.GetItemsGrid.Columns(Me.GetNameColumn2.Name).Index, Me.GetItemsGrid.Columns(Me.GetNoteColumn.Name).Index, Me.SelectedRecordId)
        ElseIf Me.GetItemsGrid.RowCount > 0 Then
            Me.GetItemsGrid(Me.GetNameColumn2.Name, 0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Does nothing while _isBusy is True.
    ''' </summary>
    Private Sub RefreshIfIdle(sender As Object, e As EventArgs)
        If Not Me._isBusy Then
            Me.RecalculateTotals()
        End If
    End Sub

    Private Sub CopyTextToField(sender As Object, e As EventArgs)
        CType(Me.NoteTextbox2, TextBox).Text = CType(Me.GetCodeTextbox, TextBox).Text
    End Sub

    Private Sub HandleSpaceKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then
            Me.ShowEntryPanel2(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Hides this form rather than closing it, then shows the ledger form with ReportType 1001.
    ''' </summary>
    Private Sub OpenSecondaryForm(sender As Object, e As EventArgs)
        Me.Hide()
        Forms2.MainForm.LedgerForm().ReportType = 1001
        Forms2.MainForm.LedgerForm().Show()
    End Sub

    ''' <summary>
    ''' Toggles only while the keyword box is blank. One call opens the panel, and the next only
    ''' clears IsEntryPanelOpen without hiding anything.
    ''' </summary>
    Private Sub ToggleEntryPanel(sender As Object, e As EventArgs)
        Try
            If Me.GetKeywordBox.Text.Trim = StringTable.EmptyText() Then
                If Not Me.IsEntryPanelOpen Then
                    Me.IsEntryPanelOpen = True
                    Me.ShowEntryPanel2(sender, e)
                Else
                    Me.IsEntryPanelOpen = False
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Enter commits the selected lookup row. Setting e.Handled stops the default Enter handling.
    ''' The inner Catch means that a failure reading the row still lets HideEditPanel2 close the
    ''' panel.
    ''' </summary>
    Private Sub HandleReturnKeyDown(sender As Object, e As KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                Try
                    ' Val turns text that is not numeric into its leading number or 0, so "12ab"
                    ' gives 12.
                    SelectedRecordId = Val(Me.GetItemsGrid.CurrentRow.Cells(GetNoteColumn.Name).Value)
                    SelectedAmount = Val(Me.GetItemsGrid.CurrentRow.Cells(GetCodeColumn2.Name).Value)
                    Me.GetKeywordBox.Text = Me.GetItemsGrid.CurrentRow.Cells(Me.GetNameColumn2.Name).Value
                    Try
                        ' Kind 37 fills both date boxes. Kind 38 fills one date box and puts the
                        ' trimmed unit cell into GetTextBox110. Other kinds fill neither. This
                        ' block has its own Catch, so a bad date does not skip the copying below.
                        If ImportModule.RecordValues(ImportModule.KindIndex) = 37 Then
                            CType(Me.GetDatePicker2, MaskedTextBox).Text = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(Me.GetItemsGrid.CurrentRow.Cells(Me.GetQuantityColumn2.Name).Value)
                            CType(Me.GetDatePicker1, MaskedTextBox).Text = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(Me.GetItemsGrid.CurrentRow.Cells(GetUnitColumn2.Name).Value)
                        ElseIf ImportModule.RecordValues(ImportModule.KindIndex) = 38 Then
                            CType(Me.GetDatePicker2, MaskedTextBox).Text = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(Me.GetItemsGrid.CurrentRow.Cells(Me.GetQuantityColumn2.Name).Value)
                            CType(Me.GetTextBox110, TextBox).Text = Me.GetItemsGrid.CurrentRow.Cells(Me.GetUnitColumn2.Name).Value.ToString.Trim
                        End If
                    Catch
                    End Try

                    ' Outside browsing, the name also goes to the remarks box. When the
                    ' DateOptionIndex setting equals GetString1018, the date cell goes to the
                    ' masked date box if MaskedDateOptionIndex also matches, and to the plain text
                    ' box otherwise.
                    If Not Me.IsBrowsing Then
                        CType(Me.GetRemarksBox, TextBox).Text = Me.GetItemsGrid.CurrentRow.Cells(Me.GetNameColumn2.Name).Value
                        If ImportModule.RecordValues(ImportModule.DateOptionIndex) = StringTable.GetString1018() Then
                            If ImportModule.RecordValues(ImportModule.MaskedDateOptionIndex) = StringTable.GetString1018() Then
                                CType(Me.DocumentDateBox, MaskedTextBox).Text = Me.GetItemsGrid.CurrentRow.Cells(Me.GetDateColumn.Name).Value
                            Else
                                CType(Me.GetTextBox09, TextBox).Text = Me.GetItemsGrid.CurrentRow.Cells(Me.GetDateColumn.Name).Value
                            End If
                        End If
                    End If
                Catch
                End Try
                Me.HideEditPanel2(sender, e)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Every term is amount × days × GetAmountBox.Value / (GetDescriptionBox.Value × 100). For
    ''' example, a balance of 10000 over 30 days, with 5 and 360 in the boxes, gives 1500000 / 36000
    ''' = 41.67. The result is 0 when the rate box is zero or fromDate is not positive. Errors are
    ''' shown in a MsgBox, and whatever was summed before the error is returned.
    ''' </summary>
    Private Function CalculateAccruedAmount(ByVal totalAmount As Double, ByVal paidAmount As Double, ByVal balanceAmount As Double, ByVal fromDate As Integer, ByVal toDate As Integer, Optional ByVal recordId As Integer = -1) As Double
        Dim result As Double = 0.0
        Try
            Dim days As Integer = 0

            If Me.GetAmountBox.Value <> 0 And fromDate > 0 Then
                Try
                    ' Payment rows are read only for a positive paid amount and a positive
                    ' recordId, so the default of -1 skips them. The query takes 1 or 2 depending
                    ' on whether CurrentMode is AdminRole. Each row whose date lies a positive
                    ' number of days after fromDate adds its own term, rounded to two places.
                    If paidAmount > 0.0# And recordId > 0 Then
                        DataHelpers.Db.Command = New System.Data.OleDb.OleDbCommand((StringTable.GetString9039() & IIf(Me.CurrentMode = Me.AdminRole, 1, 2)) & StringTable.StringAt7263() & recordId, DataHelpers.Db.connectionString)
                        DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader

                        While DataHelpers.Db.Reader.Read()
                            days = mySWTOOL.melraRel.ToolModule.GetDateDifference(fromDate, DataHelpers.Db.Reader(StringTable.DateField()), True)
                            If days > 0 Then
                                result += Math.Round(DataHelpers.Db.Reader(StringTable.AmountField()) * days * Me.GetAmountBox.Value / (Me.GetDescriptionBox.Value * 100), 2)
                            End If
                        End While
                        ' The reader is closed on both the normal path and the error path, because
                        ' the Catch swallows the failure and the calculation goes on.
                        DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
                    End If
                Catch
                    DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
                End Try
                ' Resetting days stops the payment loop's last value from carrying into the
                ' balance term.
                days = 0

                ' When fully paid, the span is GetDateDifference from fromDate to toDate, and it
                ' stays 0 when toDate is not set.
                If paidAmount = totalAmount Then
                    If toDate > 0 Then
                        days = mySWTOOL.melraRel.ToolModule.GetDateDifference(fromDate, toDate, True)
                    End If
                Else
                    ' The cutoff is the picker's date, or today when Val of the picker text gives
                    ' 0. No balance days accrue unless the cutoff is later than fromDate.
                    Dim cutoffDate As Integer = Val(Me.GetDatePicker.SetDateInSaveFormat())
                    If cutoffDate = 0 Then
                        cutoffDate = DataHelpers.TodayDate
                    End If

                    If cutoffDate > fromDate Then
                        days = ReportHelpers.FormatNumberValue(mySWTOOL.melraRel.ToolModule.GetDateDifference(fromDate, cutoffDate, True), StringTable.GetString9040())
                    End If
                End If

                ' A zero or negative balance adds nothing.
                If balanceAmount > 0 Then
                    result += (balanceAmount * days * Me.GetAmountBox.Value / (Me.GetDescriptionBox.Value * 100))
                End If
                ' The paid amount is charged over the days from fromDate to toDate on top of the
                ' per-payment rows summed above.
                If toDate > 0 Then
                    days = mySWTOOL.melraRel.ToolModule.GetDateDifference(fromDate, toDate, True)
                    If days > 0 Then
                        result += (paidAmount * days * Me.GetAmountBox.Value / (Me.GetDescriptionBox.Value * 100))
                    End If
                End If
            End If
        Catch
            MsgBox(Err.Description)
        End Try

        ' Rounds the total again, because the balance and paid-amount terms are added without
        ' rounding.
        Return Math.Round(result, 2)
    End Function
End Class
End Namespace
