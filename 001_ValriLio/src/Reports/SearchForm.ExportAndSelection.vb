' Builds the search form's HTML-style report from template files and drives the filter controls
' that feed it. ExportReport relies on LoadRecords to fill the pending rows and totals, then picks
' one of two template paths: a grouped body when EnableCheckBox is checked, otherwise a flat table
' with a totals row. The period handlers write computed date strings into EndDate and StartDate
' from RunCounter and the combo indices. Two checkbox grids act as pick lists: a shared
' _focusHandled flag keeps a selection box's Enter event from reopening its panel when focus comes
' back from the grid.
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace Reports

    Partial Public Class SearchForm
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Always returns True, even after an exception; errors are only shown in a message box, so
        ''' callers cannot tell a failed export from a good one. ReportHelpers.OutputBuffer is the
        ''' shared result and is cleared first so a failure never leaves a previous report in it.
        ''' </summary>
        Public Function ExportReport() As Boolean
            Dim reportText As String = StringTable.DefaultText()

            ReportHelpers.OutputBuffer = StringTable.DefaultText()

            Try
                Dim groupName As String = StringTable.DefaultText()
                Dim groupLevel As Integer = 0
                Dim subGroupName As String = StringTable.DefaultText()
                ' Only indices 1 and 2 are accumulated here, from row columns 5 and 6.
                Dim totals(2) As Double
                Dim replacements As New ArrayList
                Dim totalRow(13) As Object
                Dim groupRows As New ArrayList
                ' totalRow has 14 elements (0 to 13), so this array gets 15: slot 0 later holds
                ' the row list and slots 1 to 14 hold the header strings.
                Dim templateArgs(totalRow.Length) As Object
                Dim sections As Object = Nothing

                ' Must run before either branch, because both read _pendingRows and the flat
                ' branch formats the totals this call receives.
                Call LoadRecords(totals)

                templateArgs(1) = StringTable.LookupString17193()
                templateArgs(2) = StringTable.LookupString17194()
                templateArgs(3) = StringTable.LookupString17195()
                templateArgs(4) = StringTable.LookupString17196()
                templateArgs(5) = StringTable.LookupString17188()
                templateArgs(6) = StringTable.GetString8918()
                templateArgs(7) = StringTable.LookupString17197()
                templateArgs(8) = StringTable.LookupString17198()
                templateArgs(9) = StringTable.LookupString17199()
                templateArgs(10) = StringTable.LookupString17200()
                templateArgs(11) = StringTable.LookupString17201()
                templateArgs(12) = StringTable.LookupString17202()
                templateArgs(13) = StringTable.LookupString17203()
                templateArgs(14) = StringTable.LookupString17204()

                My.Forms.MainForm.AddReportHeader(replacements, StringTable.LookupString17205(), False, StringTable.DefaultText())

                ' Each IIf part adds its prefix and date text only when the matching filter text
                ' is not the default, so with neither filter set the row's value is just two
                ' default strings joined. IIf evaluates both branches, so EndDate.Text and
                ' StartDate.Text are always read.
                replacements.Add(New Object() {StringTable.LookupString17206(), IIf(_filterTexts(1) <> StringTable.DefaultText(), StringTable.GetCachedString8130() & EndDate.Text, StringTable.DefaultText()) & IIf(_filterTexts(2) <> StringTable.DefaultText(), StringTable.GetCachedString8131() & StartDate.Text, StringTable.DefaultText())})

                If EnableCheckBox.Checked Then
                    ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.TemplateFolder & StringTable.LookupString17207())
                    ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(replacements, ReportHelpers.OutputBuffer)

                    ' Keeps parts 2 and 3 of the split, dropping the part between the first marker
                    ' pair; the second split then leaves the repeating row block in sections(1)
                    ' and the text around it in sections(2) and sections(3).
                    sections = DataHelpers.SplitByMarkers(StringTable.LookupString17208(), StringTable.LookupString17209(), ReportHelpers.OutputBuffer)

                    ReportHelpers.OutputBuffer = sections(2) & sections(3)
                    sections = DataHelpers.SplitByMarkers(StringTable.LookupString17191(), StringTable.LookupString17192(), ReportHelpers.OutputBuffer)

                    For I As Integer = 0 To _pendingRows.Count - 1
                        ' With ThirdRadioButton or FifthRadioButton checked no group break is ever
                        ' taken, so every row falls into the single final BuildReportText call
                        ' after the loop.
                        If Not ThirdRadioButton.Checked And Not FifthRadioButton.Checked Then
                            ' A break happens when either column 3 (group) or column 4 (sub-group)
                            ' changes. On the first row groupName is still the default, so when
                            ' that row's column 3 differs a flush runs before any row has been
                            ' added.
                            If groupName <> _pendingRows(I)(3) Or subGroupName <> _pendingRows(I)(4) Then

                                ' The caption is "group + separator + sub-group" when the group
                                ' name has text, otherwise just the sub-group name; e.g. group "A"
                                ' and sub-group "B" give "A", the separator text, then "B".
                                reportText &= BuildReportText(groupRows, replacements, totals, sections(1), IIf(groupName.Trim <> StringTable.DefaultText(), groupName & StringTable.CachedText1480(), StringTable.DefaultText()) & subGroupName, templateArgs)

                                If groupName <> _pendingRows(I)(3) Then
                                    ' The separator slot is only inserted between major groups,
                                    ' only when VisibleCheckBox is checked, and only once some
                                    ' report text exists, so no separator precedes the first
                                    ' group.
                                    If reportText.Trim <> StringTable.DefaultText() And VisibleCheckBox.Checked Then
                                        reportText = reportText + (StringTable.CachedText1528() & ReportHelpers.DefaultSlot & StringTable.CachedText1528())
                                    End If
                                    groupName = _pendingRows(I)(3)
                                    ' Clearing the sub-group makes the next check always copy
                                    ' column 4, so a new group starts with its own sub-group even
                                    ' if the name matches the old one.
                                    subGroupName = StringTable.DefaultText()
                                End If

                                If subGroupName <> _pendingRows(I)(4) Then
                                    subGroupName = _pendingRows(I)(4)
                                End If
                            End If
                        End If
                        groupRows.Add(_pendingRows(I))

                        ' Val reads the leading number of the cell's text and yields 0 for
                        ' non-numeric text, so bad cells add nothing rather than failing.
                        totals(1) += Val(_pendingRows(I)(5))
                        totals(2) += Val(_pendingRows(I)(6))
                    Next

                    ' Flushes the last group, which the loop never reaches because breaks only
                    ' fire on the next differing row.
                    reportText &= BuildReportText(groupRows, replacements, totals, sections(1), IIf(groupName.Trim <> StringTable.DefaultText(), groupName & StringTable.CachedText1480(), StringTable.DefaultText()) & subGroupName, templateArgs)

                    ReportHelpers.OutputBuffer = sections(2) & reportText & sections(3)
                Else
                    ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.TemplateFolder & StringTable.LookupString17210())
                    ' The placeholder is replaced with the stored title field, converted with
                    ' CStr, so a missing value surfaces in the Catch block.
                    ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LookupString17211(), CStr(ImportModule.RecordValues(CInt(ImportModule.TitleFieldIndex))))

                    ' Chooses which marker section is removed: with the print-date option the date
                    ' and time placeholders are kept and filled from the stored date and time
                    ' fields; otherwise a different marker pair's block is dropped.
                    If GetPrintDateCheck.Checked Then
                        sections = DataHelpers.SplitByMarkers(StringTable.LookupString17191(), StringTable.LookupString17192(), ReportHelpers.OutputBuffer)
                        ReportHelpers.OutputBuffer = sections(2) & sections(3)
                        ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LookupString17212(), CStr(ImportModule.RecordValues(CInt(ImportModule.DateFieldIndex))))
                        ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LookupString17213(), CStr(ImportModule.RecordValues(CInt(ImportModule.TimeFieldIndex))))
                    Else
                        sections = DataHelpers.SplitByMarkers(StringTable.LookupString17208(), StringTable.LookupString17214(), ReportHelpers.OutputBuffer)
                        ReportHelpers.OutputBuffer = sections(2) & sections(3)
                    End If

                    ' The flat path renders every pending row in one table; no grouping or
                    ' per-group totals apply here.
                    groupRows = _pendingRows

                    If groupRows.Count > 0 Then
                        ' ReDim without Preserve gives a fresh 14-element array of Nothing, so
                        ' indices 9, 11 and 12, which are not assigned below, stay Nothing.
                        ReDim totalRow(totalRow.Length - 1)
                        totalRow(0) = StringTable.DefaultText()
                        totalRow(1) = StringTable.DefaultText()
                        totalRow(2) = StringTable.DefaultText()
                        totalRow(3) = StringTable.DefaultText()
                        totalRow(4) = StringTable.DefaultText()
                        ' Only columns 5 and 6 carry values: each total is formatted with
                        ' ReportHelpers.FormatNumberValue and wrapped in the same prefix and
                        ' suffix strings.
                        totalRow(5) = StringTable.GetCachedString7952() & ReportHelpers.FormatNumberValue(totals(1), StringTable.CachedText1523()) & StringTable.GetCachedString7953()
                        totalRow(6) = StringTable.GetCachedString7952() & ReportHelpers.FormatNumberValue(totals(2), StringTable.CachedText1523()) & StringTable.GetCachedString7953()
                        totalRow(13) = StringTable.DefaultText()
                        totalRow(7) = StringTable.DefaultText()
                        totalRow(8) = StringTable.DefaultText()
                        totalRow(10) = StringTable.DefaultText()
                        groupRows.Add(totalRow)
                    End If

                    templateArgs(0) = groupRows
                    ' The entry pairs a table marker with a copy of templateArgs, whose slot 0 is
                    ' the row list and slots 1 to 14 are the column headers; RenderTableList then
                    ' fills the whole template in one pass.
                    replacements.Add(New Object() {StringTable.LookupString17190(), templateArgs.Clone()})

                    ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(replacements, ReportHelpers.OutputBuffer)
                End If

            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
            Return True
        End Function

        ''' <summary>
        ''' Builds a single month's range. Month number is index + 4 for indices 0 to 8 and index −
        ''' 8 above 8, with the year raised by one then; e.g. index 3 gives year RunCounter and
        ''' month "07", index 9 gives year RunCounter + 1 and month "01".
        ''' </summary>
        Private Sub OnMonthSelectionChanged(sender As Object, e As System.EventArgs)
            If TenthRadioButton.Checked = True Then
                SecondComboBox.Visible = True
            End If
            FirstComboBox.Visible = False

            ' Defaults to the first month so the index arithmetic below never starts from −1.
            If SecondComboBox.SelectedIndex < 0 Then
                SecondComboBox.SelectedIndex = 0
            End If
            EndDate.Visible = False
            StartDate.Visible = False
            DescriptionLabel.Visible = False

            EndDate.SetDateInShowFormat((DataHelpers.RunCounter + IIf(SecondComboBox.SelectedIndex > 8, 1, 0)) & (SecondComboBox.SelectedIndex + IIf(SecondComboBox.SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0"c) & StringTable.GetString4785(), False)

            ' StartDate's day suffix depends on the month: index 10 (month "02") picks one of two
            ' suffixes by whether its year is divisible by 4, indices 0, 2, 5 and 7 (months 04,
            ' 06, 09, 11) share another, and all other months use a third.
            StartDate.SetDateInShowFormat((DataHelpers.RunCounter + IIf(SecondComboBox.SelectedIndex > 8, 1, 0)) & (SecondComboBox.SelectedIndex + IIf(SecondComboBox.SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0"c) & IIf(SecondComboBox.SelectedIndex = 10, IIf((DataHelpers.RunCounter + IIf(SecondComboBox.SelectedIndex > 8, 1, 0)) Mod 4 = 0, StringTable.LookupString17215(), StringTable.GetString4047()), IIf(SecondComboBox.SelectedIndex = 0 Or SecondComboBox.SelectedIndex = 2 Or SecondComboBox.SelectedIndex = 5 Or SecondComboBox.SelectedIndex = 7, StringTable.StringAt6565(), StringTable.LookupString17216())), False)
        End Sub

        ''' <summary>
        ''' Builds a sub-period of the year from FirstComboBox: indices 1, 2 and 3 each pick their
        ''' own pair of suffixes, anything else falls back to the default pair, and only index 3
        ''' moves both dates into year RunCounter + 1.
        ''' </summary>
        Private Sub OnYearSelectionChanged(sender As Object, e As System.EventArgs)

            If NinthRadioButton.Checked = True Then
                FirstComboBox.Visible = True
            End If
            Me.SecondComboBox.Visible = False

            If FirstComboBox.SelectedIndex < 0 Then
                FirstComboBox.SelectedIndex = 0
            End If
            EndDate.Visible = False
            StartDate.Visible = False
            DescriptionLabel.Visible = False

            EndDate.SetDateInShowFormat((DataHelpers.RunCounter + IIf(FirstComboBox.SelectedIndex = 3, 1, 0)) & IIf(FirstComboBox.SelectedIndex = 1, StringTable.LookupString17217(), IIf(FirstComboBox.SelectedIndex = 2, StringTable.LookupString17218(), IIf(FirstComboBox.SelectedIndex = 3, StringTable.LookupString17219(), StringTable.GetString4023()))), False)

            StartDate.SetDateInShowFormat((DataHelpers.RunCounter + IIf(FirstComboBox.SelectedIndex = 3, 1, 0)) & IIf(FirstComboBox.SelectedIndex = 1, StringTable.LookupString17220(), IIf(FirstComboBox.SelectedIndex = 2, StringTable.LookupString17221(), IIf(FirstComboBox.SelectedIndex = 3, StringTable.ResourceString14359(), StringTable.LookupString17222()))), False)

        End Sub

        ''' <summary>
        ''' The full period runs from RunCounter with one suffix to RunCounter + 1 with another;
        ''' both date boxes are hidden because their values are computed, not typed.
        ''' </summary>
        Private Sub OnFullYearSelected(sender As Object, e As System.EventArgs)
            Me.SecondComboBox.Visible = False
            Me.FirstComboBox.Visible = False
            EndDate.Visible = False
            StartDate.Visible = False
            DescriptionLabel.Visible = False

            EndDate.SetDateInShowFormat(CStr(DataHelpers.RunCounter) & StringTable.GetString4023(), False)


            StartDate.SetDateInShowFormat(CStr(DataHelpers.RunCounter + 1) & StringTable.ResourceString14359(), False)
        End Sub

        ''' <summary>
        ''' The only period option that shows the date boxes for typing; focus goes to EndDate so
        ''' entry starts there.
        ''' </summary>
        Private Sub OnCustomRangeSelected(sender As Object, e As System.EventArgs)
            Me.SecondComboBox.Visible = False
            Me.FirstComboBox.Visible = False
            EndDate.Visible = True
            StartDate.Visible = True
            DescriptionLabel.Visible = True
            EndDate.Focus()
        End Sub

        ''' <summary>
        ''' Each group box or checkbox is tied to specific radio buttons: the item-name and
        ''' item-code groups hide for the Fifth and Third options, EnableCheckBox shows only for the
        ''' Sixth and Fourth, and the period and align groups show for the Sixth, Third or Fourth.
        ''' </summary>
        Private Sub UpdateControlVisibility(sender As Object, e As System.EventArgs)
            grp_ItemName.Visible = IIf(FifthRadioButton.Checked, False, True)

            grp_ItemCode.Visible = IIf(ThirdRadioButton.Checked, False, True)

            EnableCheckBox.Visible = IIf(SixthRadioButton.Checked Or FourthRadioButton.Checked, True, False)

            ' VisibleCheckBox only applies to the grouped path in ExportReport, so it is shown
            ' only when EnableCheckBox is both visible and checked.
            VisibleCheckBox.Visible = EnableCheckBox.Visible And EnableCheckBox.Checked

            grp_Period.Visible = IIf(SixthRadioButton.Checked Or ThirdRadioButton.Checked Or FourthRadioButton.Checked, True, False)
            grp_AlignBill.Visible = IIf(SixthRadioButton.Checked Or ThirdRadioButton.Checked Or FourthRadioButton.Checked, True, False)
        End Sub

        Private Sub UpdateOptionVisibility(sender As Object, e As System.EventArgs)
            VisibleCheckBox.Visible = EnableCheckBox.Visible And EnableCheckBox.Checked
        End Sub


        ''' <summary>
        ''' Enter is marked handled so the grid does not move to the next row; the current row is
        ''' ticked and UpdateSelectionText then replaces the shown name with the checked-row
        ''' summary. Any exception, such as no current row, is ignored.
        ''' </summary>
        Private Sub OnGridKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
            Try
                If e.KeyCode = Keys.Enter Then
                    e.Handled = True
                    show_select_name.Text = DataGridView1.CurrentRow.Cells(Nominate.Name).Value
                    DataGridView1.CurrentRow.Cells(ticket_cell.Name).Value = True
                    UpdateSelectionText(sender, e)
                End If
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' Shows a count prefix when more than one row is ticked, the trimmed code of the single
        ''' ticked row when exactly one is, and the default text when none is; e.g. three ticked
        ''' rows show the prefix followed by "3".
        ''' </summary>
        Private Sub UpdateSelectionText(sender As Object, e As System.EventArgs)
            Dim checkCount As Integer = 0
            Dim selectedCode As String = StringTable.DefaultText()

            For I As Integer = 0 To DataGridView1.RowCount - 1
                If DataGridView1.Item(ticket_cell.Name, I).Value = True Then
                    selectedCode = DataGridView1.Item(Nominate.Name, I).Value.ToString.Trim
                    checkCount += 1
                End If
            Next

            If checkCount > 1 Then
                show_select_name.Text = StringTable.LookupString17223() & checkCount
            ElseIf checkCount > 0 Then
                show_select_name.Text = selectedCode
            Else
                show_select_name.Text = StringTable.DefaultText()
            End If
            LadyBox1.Visible = False
            show_select_name.Enabled = True
            ' Focusing the box fires OnSelectionBoxEnter; because ShowSelectionPanel left
            ' _focusHandled True, that Enter only resets the flag instead of reopening the panel.
            show_select_name.Focus()
        End Sub

        Private Sub ShowSelectionPanel(sender As Object, e As System.EventArgs)
            _focusHandled = True
            LadyBox1.Visible = True
            LadyBox1.BringToFront()
            show_select_name.Enabled = False
            DataGridView1.Focus()
        End Sub

        ''' <summary>
        ''' The panel opens on entry only while the box is empty, and the flag alternates so that
        ''' every other entry is skipped, which absorbs the Enter caused by focus returning from the
        ''' grid.
        ''' </summary>
        Private Sub OnSelectionBoxEnter(sender As Object, e As System.EventArgs)
            ButtonEdit_BackDropBox1.Visible = True
            If show_select_name.Text.Trim = StringTable.DefaultText() Then
                Try

                    If _focusHandled = False Then
                        _focusHandled = True
                        ShowSelectionPanel(sender, e)
                    Else
                        _focusHandled = False
                    End If

                Catch
                End Try
            End If
        End Sub

        Private Sub OnSelectionBoxKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
            ' Space opens the pick list directly; Enter is turned into a key sequence sent to the
            ' form.
            If (e.KeyCode = Keys.Space) Then
                e.Handled = True
                Call ShowSelectionPanel(sender, e)
            ElseIf e.KeyCode = Keys.Enter Then
                My.Computer.Keyboard.SendKeys(StringTable.CachedText1446())
            End If
        End Sub

        ''' <summary>
        ''' Every row's tick cell copies CheckBox1's state, including rows hidden by the text
        ''' filter.
        ''' </summary>
        Private Sub SelectAllRows(sender As Object, e As System.EventArgs)
            For I As Integer = 0 To DataGridView1.RowCount - 1
                DataGridView1.Item(ticket_cell.Name, I).Value = CheckBox1.Checked
            Next
        End Sub

        Private Sub LoadGridData()
            Try

                ' The query text is joined from string-table pieces and the two BalanceTools
                ' choices; FillGrid binds the result to DataGridView1 before columns are scaled.
                DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.LookupString17224() & BalanceTools.Choice29 & StringTable.GetString1022() & BalanceTools.Choice38 & StringTable.LookupString17225(), DataGridView1)
                ScreenScaler.ScaleGridColumns(DataGridView1, -1)

                ' With the matching layout value, every visible column except column 0 is hidden
                ' and then re-shown only if an enabled SecondaryRows entry (flag in slot 2) names
                ' its upper-cased DataPropertyName, taking that entry's slot 1 as its display
                ' position.
                If ImportModule.RecordValues(CInt(ImportModule.LayoutFieldIndex)) = StringTable.GetString1018() Then
                    For I As Integer = 1 To DataGridView1.ColumnCount - 1
                        If DataGridView1.Columns(I).Visible = True Then
                            DataGridView1.Columns(I).Visible = False
                            For II As Integer = 0 To ImportModule.SecondaryRows.Count - 1
                                If ImportModule.SecondaryRows(II)(2) = True Then
                                    If ImportModule.SecondaryRows(II)(0) = UCase(DataGridView1.Columns(I).DataPropertyName) Then
                                        DataGridView1.Columns(I).DisplayIndex = ImportModule.SecondaryRows(II)(1)
                                        DataGridView1.Columns(I).Visible = True
                                        Exit For
                                    End If
                                End If
                            Next
                        End If
                    Next
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Filters on the column of the current cell with a case-insensitive substring match. Rows
        ''' whose cell value throws, such as an empty value, keep their previous visibility; an
        ''' empty search text only shows a message.
        ''' </summary>
        Private Sub FilterRowsByText(sender As Object, e As System.EventArgs)
            If Not IsNothing(DataGridView1.CurrentCell) Then
                If Not Txt_SearchKey.Text.Trim = StringTable.DefaultText() Then
                    For I As Integer = 0 To DataGridView1.RowCount - 1
                        Try
                            DataGridView1.Rows(I).Visible = IIf(DataGridView1.Rows(I).Cells(DataGridView1.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(Txt_SearchKey.Text.ToUpper) > -1, True, False)
                        Catch
                        End Try
                    Next
                Else
                    MsgBox(StringTable.LazyString1993())
                End If
            End If
        End Sub

        ''' <summary>
        ''' Errors on single rows are ignored so the loop still reaches every row.
        ''' </summary>
        Private Sub ShowAllRows(sender As Object, e As System.EventArgs)
            For I As Integer = 0 To DataGridView1.RowCount - 1
                Try
                    DataGridView1.Rows(I).Visible = True
                Catch
                End Try
            Next
        End Sub

        ''' <summary>
        ''' Same count-or-code summary as UpdateSelectionText, applied to the second grid and its
        ''' own box and panel.
        ''' </summary>
        Private Sub UpdateSecondSelectionText(sender As Object, e As System.EventArgs)
            Dim checkCount As Integer = 0
            Dim selectedCode As String = StringTable.DefaultText()

            For I As Integer = 0 To DataGridView2.RowCount - 1
                If DataGridView2.Item(ticket_cell2.Name, I).Value = True Then
                    selectedCode = DataGridView2.Item(Nominate2.Name, I).Value.ToString.Trim
                    checkCount += 1
                End If
            Next

            If checkCount > 1 Then
                show_select_name2.Text = StringTable.LookupString17226() & checkCount
            ElseIf checkCount > 0 Then
                show_select_name2.Text = selectedCode
            Else
                show_select_name2.Text = StringTable.DefaultText()
            End If
            LadyBox2.Visible = False
            show_select_name2.Enabled = True
            show_select_name2.Focus()
        End Sub

        ''' <summary>
        ''' Mirrors FilterRowsByText for the second grid, using Txt_SearchKey2 and that grid's
        ''' current column.
        ''' </summary>
        Private Sub FilterSecondRowsByText(sender As Object, e As System.EventArgs)
            If Not IsNothing(DataGridView2.CurrentCell) Then
                If Not Txt_SearchKey2.Text.Trim = StringTable.DefaultText() Then
                    For I As Integer = 0 To DataGridView2.RowCount - 1
                        Try
                            DataGridView2.Rows(I).Visible = IIf(DataGridView2.Rows(I).Cells(DataGridView2.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(Txt_SearchKey2.Text.ToUpper) > -1, True, False)
                        Catch
                        End Try
                    Next
                Else
                    MsgBox(StringTable.LazyString1993())
                End If
            End If
        End Sub

        Private Sub ShowAllSecondRows(sender As Object, e As System.EventArgs)
            For I As Integer = 0 To DataGridView2.RowCount - 1
                Try
                    DataGridView2.Rows(I).Visible = True
                Catch
                End Try
            Next
        End Sub

        ''' <summary>
        ''' The count is the row count when checking all and zero when unchecking; the count label
        ''' and box are shown only in the checked case.
        ''' </summary>
        Private Sub OnSelectAllSecondRows(sender As Object, e As System.EventArgs)
            Dim selectedCount As Integer = 0

            For I As Integer = 0 To DataGridView2.RowCount - 1
                DataGridView2.Item(ticket_cell2.Name, I).Value = cb_checkall2.Checked
                selectedCount += IIf(cb_checkall2.Checked, 1, 0)
            Next

            If cb_checkall2.Checked Then
                txt_selected_count2.Text = CStr(selectedCount)
                LabelSelectCount2.Visible = True
                txt_selected_count2.Visible = True
            Else
                LabelSelectCount2.Visible = False
                txt_selected_count2.Visible = False
            End If

        End Sub

        ''' <summary>
        ''' Unlike the first panel, RunSearch is called before the panel is shown, so the grid is
        ''' refreshed each time it opens; _focusHandled is set first, as in ShowSelectionPanel.
        ''' </summary>
        Private Sub ShowSecondSelectionPanel(sender As Object, e As System.EventArgs)
            _focusHandled = True

            RunSearch()

            LadyBox2.Visible = True
            LadyBox2.BringToFront()
            show_select_name2.Enabled = False
            DataGridView2.Focus()
        End Sub

    End Class

End Namespace
