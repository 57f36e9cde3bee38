' Event handlers and helpers for a report form's filter area: radio handlers fill a start and end
' date into panel3 and panel4, and the checkbox grid DataGridView4 is loaded, filtered and turned
' into the text in textBox2. ShowSelectionPanel opens the grid panel panel7 and disables button3.
' ApplyCheckedSelection closes panel7 and enables button3 again, so these two calls are meant to
' come in pairs. OnCloseRequested applies the selection instead of closing while panel7 is shown.
' BuildDisplayText and WriteRowFields are public formatting and row-writing helpers used from
' outside the form's events.
Imports DataEntry
Imports Localization

Namespace App.Forms
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns ah unchanged for any ad other than 1, 2, 3, 4, 6 or 7. Case 1 starts from 48 spaces
    ''' and drops ah. Cases 2, 6 and 7 append to ah. Values of ag(OptionSix) above 99999999 get a
    ''' different number format.
    ''' </summary>
    Public Function BuildDisplayText(ad As Object, ae As Object, af As Object, ag As Object, ah As Object) As String
        Dim ai As String
        ai = StringTable.DefaultString()
        ai = ah
        Select Case ad
            Case 1
                ai = Space(48)
                ai = ai + ReportHelpers.FormatNumberValue(ag(OptionFive), StringTable.CachedText1486())
                If ag(OptionSix) > 99999999 Then
                    ai = ai + ReportHelpers.FormatNumberValue(ag(OptionSix), StringTable.LazyStringAt32338())
                Else
                    ai = ai + ReportHelpers.FormatNumberValue(ag(OptionSix), StringTable.NumericFormat())
                End If
                ' When ae is set, the absolute value of ag(OptionSeven) is appended, followed by
                ' one of two suffixes chosen by sign. Zero takes the second suffix, the same as a
                ' negative value.
                If ae Then
                    ai = ai + (ReportHelpers.FormatNumberValue(Math.Abs(ag(OptionSeven)), StringTable.NumericFormat()) + IIf(ag(OptionSeven) > 0, StringTable.CachedString570(), StringTable.CachedText1480()))

                End If
            Case 2, 6, 7
                ai = ai + ReportHelpers.FormatNumberValue(ag(OptionFive), StringTable.CachedText1486())
                If ag(OptionSix) > 99999999 Then
                    ai = ai + ReportHelpers.FormatNumberValue(ag(OptionSix), StringTable.LazyStringAt32338())
                Else
                    ai = ai + ReportHelpers.FormatNumberValue(ag(OptionSix), StringTable.NumericFormat())
                End If
                If ae Then
                    ai = ai + (ReportHelpers.FormatNumberValue(Math.Abs(ag(OptionSeven)), StringTable.NumericFormat()) + IIf(ag(OptionSeven) > 0, StringTable.CachedString570(), StringTable.CachedText1480()))
                End If
            Case 3
                ai = ai + ReportHelpers.FormatNumberValue(ag(OptionSix), StringTable.CachedString18257())
            Case 4
                ai = ai + ReportHelpers.FormatNumberValue(ag(OptionFive), StringTable.CachedString18257())
        End Select
        Return ai
    End Function

    ''' <summary>
    ''' When ag is false, appends the seven fields at indexes 1, 5, 6, 8, 9, 10 and 11 of ae to ad.
    ''' It then advances the caller's counter af by the same seven. Always returns True.
    ''' </summary>
    Public Function WriteRowFields(ad As Object, ae As Object, ByRef af As Object, ag As Object) As Object
        If ag Then
            ReportHelpers.WriteNestedItems(ae, af)
        Else
            ReportHelpers.AppendToBuffer(ad, ae(1))
            ReportHelpers.AppendToBuffer(ad, ae(5))
            ReportHelpers.AppendToBuffer(ad, ae(6))
            ReportHelpers.AppendToBuffer(ad, ae(8))
            ReportHelpers.AppendToBuffer(ad, ae(9))
            ReportHelpers.AppendToBuffer(ad, ae(10))
            ReportHelpers.AppendToBuffer(ad, ae(11))
            af = af + 7
        End If
        Return True
    End Function

    Private Sub OnCloseRequested(ad As Object, ae As EventArgs)
        ' While the selection panel is open, a close request commits the checked rows and hides
        ' the panel. The form itself stays open.
        If panel7.Visible Then
            ApplyCheckedSelection(ad, ae)
        Else
            Me.Close()
        End If
    End Sub

    Private Sub OnSubmitClicked(ad As Object, ae As EventArgs)
        Try


            If textBox1.Text.Trim = StringTable.DefaultString() Then
                ' The prompt's middle part changes depending on whether CurrentMode equals
                ' AllModeValue.
                MsgBox(StringTable.StringAt7307() & IIf(CurrentMode = AllModeValue, StringTable.GetString11727(), StringTable.CachedString793()) & StringTable.LazyStringAt32339(), vbInformation)
                textBox1.Focus()
            Else
                ReportHelpers.ShowReportForm(ReportHelpers.Slot6, Me, False, False, False)
            End If


        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try

    End Sub

    Private Sub UpdateApplyEnabled(ad As Object, ae As EventArgs)
        button1.Enabled = chkListData.Checked Or chkUpdData.Checked
        ' Clearing the check when disabling keeps button1 from staying checked while neither
        ' source checkbox is ticked.
        If Not button1.Enabled Then
            button1.Checked = False
        End If
    End Sub

    Private Sub ShowStartDateRange(ad As Object, ae As EventArgs)
        If RadioButton3.Checked Then
            cmbMonthSel.Visible = True
        End If
        cmbOrMonthSel.Visible = False
        If cmbMonthSel.SelectedIndex < 0 Then
            cmbMonthSel.SelectedIndex = 0
        End If
        panel3.Visible = False
        panel4.Visible = False
        panel2.Visible = False
        ' The month is derived from the combo index. Indexes 0 to 8 give months 04 to 12 of
        ' RunCounter, and indexes 9 to 11 give months 01 to 03 of RunCounter + 1. For example,
        ' index 9 gives month 01 of the next year.
        panel3.SetDateInShowFormat(DataHelpers.RunCounter + IIf(cmbMonthSel.SelectedIndex > 8, 1, 0) & (cmbMonthSel.SelectedIndex + IIf(cmbMonthSel.SelectedIndex > 8, -8, 4)).ToString().PadLeft(2, "0"c) & StringTable.GetString4785(), False)
        ' The end-date suffix depends on the month. Index 10 (month 02) picks its suffix by
        ' whether the computed year is divisible by 4. Indexes 0, 2, 5 and 7 (months 04, 06, 09,
        ' 11) share one suffix, and every other month uses another.
        panel4.SetDateInShowFormat(DataHelpers.RunCounter + IIf(cmbMonthSel.SelectedIndex > 8, 1, 0) & (cmbMonthSel.SelectedIndex + IIf(cmbMonthSel.SelectedIndex > 8, -8, 4)).ToString().PadLeft(2, "0"c) & IIf(cmbMonthSel.SelectedIndex = 10, IIf((DataHelpers.RunCounter + IIf(cmbMonthSel.SelectedIndex > 8, 1, 0)) Mod 4 = 0, StringTable.LookupString17215(), StringTable.GetString4047()), IIf(cmbMonthSel.SelectedIndex = 0 Or cmbMonthSel.SelectedIndex = 2 Or cmbMonthSel.SelectedIndex = 5 Or cmbMonthSel.SelectedIndex = 7, StringTable.StringAt6565(), StringTable.LookupString17216())), False)

    End Sub

    Private Sub ShowEndDateRange(ad As Object, ae As EventArgs)
        If radioButton4.Checked Then
            cmbOrMonthSel.Visible = True
        End If
        cmbMonthSel.Visible = False
        If cmbOrMonthSel.SelectedIndex < 0 Then
            cmbOrMonthSel.SelectedIndex = 0
        End If
        panel3.Visible = False
        panel4.Visible = False
        panel2.Visible = False

        ' Index 3 moves the year to RunCounter + 1. Indexes 1, 2 and 3 each pick their own start
        ' and end suffix, and index 0 uses the default pair.
        panel3.SetDateInShowFormat(DataHelpers.RunCounter + IIf(cmbOrMonthSel.SelectedIndex = 3, 1, 0) & IIf(cmbOrMonthSel.SelectedIndex = 1, StringTable.LookupString17217(), IIf(cmbOrMonthSel.SelectedIndex = 2, StringTable.LookupString17218(), IIf(cmbOrMonthSel.SelectedIndex = 3, StringTable.LookupString17219(), StringTable.GetString4023()))), False)
        panel4.SetDateInShowFormat(DataHelpers.RunCounter + IIf(cmbOrMonthSel.SelectedIndex = 3, 1, 0) & IIf(cmbOrMonthSel.SelectedIndex = 1, StringTable.LookupString17220(), IIf(cmbOrMonthSel.SelectedIndex = 2, StringTable.LookupString17221(), IIf(cmbOrMonthSel.SelectedIndex = 3, StringTable.ResourceString14359(), StringTable.LookupString17222()))), False)
    End Sub

    Private Sub ShowYearView(ad As Object, ae As EventArgs)
        cmbMonthSel.Visible = False
        cmbOrMonthSel.Visible = False
        panel3.Visible = False
        panel4.Visible = False
        panel2.Visible = False
        ' Start falls in RunCounter and end falls in RunCounter + 1, each with a fixed suffix.
        panel3.SetDateInShowFormat(CStr(DataHelpers.RunCounter) + StringTable.GetString4023(), False)
        panel4.SetDateInShowFormat(CStr(DataHelpers.RunCounter + 1) + StringTable.ResourceString14359(), False)
    End Sub

    Private Sub ShowGridPanel(ad As Object, ae As EventArgs)
        cmbMonthSel.Visible = False
        cmbOrMonthSel.Visible = False
        panel3.Visible = True
        panel4.Visible = True
        panel2.Visible = True
        panel3.Focus()
    End Sub

    Private Sub OnGridKeyDown(ad As Object, ae As KeyEventArgs)
        DataHelpers.HandleNavigationKey(ad, ae.KeyCode)
    End Sub

    Private Sub OnFilterKeyDown(ad As Object, ae As KeyEventArgs)
        Try
            If ae.KeyCode = Keys.Enter Then
                ae.Handled = True
                ' Copies the focused row's value into textBox2, then lets ApplyCheckedSelection
                ' set textBox2 from the checked rows and close the panel. Errors such as a missing
                ' current row are ignored.
                textBox2.Text = CStr(DataGridView4.CurrentRow.Cells.Item(dataGridViewTextBoxColumn5.Name).Value)
                ApplyCheckedSelection(ad, ae)
            End If
        Catch

        End Try
    End Sub

    Private Sub ApplyCheckedSelection(ad As Object, ae As EventArgs)
        Dim aj As Integer
        Dim ak As Integer
        ak = 0
        Dim ah = StringTable.DefaultString()
        ' Counts checked rows. ah keeps the value from the last checked row, so with exactly one
        ' checked row it holds that row's value.
        For aj = 0 To DataGridView4.RowCount - 1
            If DataGridView4(column1.Name, aj).Value = True Then
                ah = Me.DataGridView4(dataGridViewTextBoxColumn5.Name, aj).Value.ToString().Trim
                ak = ak + 1
            End If
        Next
        If ak > 1 Then
            ' With 3 checked rows, textBox2 shows the prefix string followed by 3. With none, it
            ' is cleared.
            textBox2.Text = StringTable.LookupString17223() + CStr(ak)
        Else
            If ak > 0 Then
                textBox2.Text = ah
            Else
                textBox2.Text = StringTable.DefaultString()
            End If
        End If

        panel7.Visible = False
        ' Re-enables button3, which ShowSelectionPanel disabled while the grid was open.
        button3.Enabled = True
        textBox2.Focus()

    End Sub

    Private Sub RunExportQuery(ad As Object, ae As EventArgs)
        ' The combo filter is added only when an item past index 0 is selected. Doubling single
        ' quotes keeps the combo text inside the quoted literal of the query.
        DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.LookupString18667() & IIf(comboBox1.SelectedIndex > 0, StringTable.LazyString1972() + comboBox1.Text.Replace("'", "''") + StringTable.GetString1059(), StringTable.DefaultString()) & StringTable.LazyString1934(), DataGridView4)

    End Sub

    Private Sub ShowSelectionPanel(ad As Object, ae As EventArgs)
        panel7.Visible = True
        panel7.BringToFront()
        button3.Enabled = False
        DataGridView4.Focus()

    End Sub

    Private Sub OnSelectionToggle(ad As Object, ae As EventArgs)
        panel8.Visible = True
        ' Only acts while textBox2 is empty. Successive calls alternate, using _isDirty, between
        ' opening the selection panel and just resetting the flag. This means every second call
        ' opens it.
        If textBox2.Text.Trim = StringTable.DefaultString() Then
            Try
                If Not _isDirty Then
                    _isDirty = True
                    ShowSelectionPanel(ad, ae)
                Else
                    _isDirty = False
                End If
            Catch

            End Try

        End If
    End Sub

    Private Sub FilterRowsByText(ad As Object, ae As EventArgs)
        ' Matching is a case-insensitive substring test on the column of the current cell, so
        ' nothing happens without a current cell. Rows whose cell throws, for example a null
        ' value, keep their visibility because the error is swallowed.
        If Not IsNothing(DataGridView4.CurrentCell) Then
            If textBox5.Text.Trim <> StringTable.DefaultString() Then
                For ai = 0 To DataGridView4.RowCount - 1
                    Try
                        DataGridView4.Rows(ai).Visible = IIf(DataGridView4.Rows(ai).Cells(DataGridView4.CurrentCell.ColumnIndex).Value.ToString().ToUpper().IndexOf(textBox5.Text.ToUpper()) > -1, True, False)
                    Catch

                    End Try
                Next
            Else
                ' An empty search text shows a message instead of filtering.
                MsgBox(StringTable.LazyString1993())
            End If
        End If
    End Sub

    Private Sub ShowAllRows(ad As Object, ae As EventArgs)
        Dim ai As Integer
        ' Undoes FilterRowsByText by making every row visible again. Per-row errors are ignored so
        ' the loop can finish.
        For ai = 0 To DataGridView4.RowCount - 1
            Try
                DataGridView4.Rows(ai).Visible = True
            Catch

            End Try
        Next
    End Sub

    Private Sub OnPanelKeyDown(ad As Object, ae As KeyEventArgs)
        If ae.KeyCode = Keys.Space Then
            ae.Handled = True
            ShowSelectionPanel(ad, ae)
        ElseIf ae.KeyCode = Keys.Enter Then
            ' Enter is passed on as a simulated keystroke sequence taken from the string table.
            My.Computer.Keyboard.SendKeys(StringTable.CachedText1446())
        End If
    End Sub

    Private Sub OnSelectAllChanged(ad As Object, ae As EventArgs)
        Dim ai As Integer

        For ai = 0 To DataGridView4.RowCount - 1
            ' Sets the checkbox column of every row, hidden ones included, to the state of
            ' ChkBoxImportData.
            DataGridView4(column1.Name, ai).Value = ChkBoxImportData.Checked
        Next

    End Sub

    Private Sub LoadGridColumns()
        Try
            DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1026(), DataGridView4)
            ScreenScaler.ScaleGridColumns(DataGridView4, -1)
            ' Column layout is applied only when the active import record matches a specific
            ' value. Column 0 is never touched.
            If ImportModule.RecordValues(ImportModule.ActiveIndex) = StringTable.GetString1018() Then
                Dim ai As Integer
                For ai = 1 To Me.DataGridView4.ColumnCount - 1
                    If Me.DataGridView4.Columns(ai).Visible = True Then
                        ' Each visible column is hidden first. It is shown again only if an
                        ' enabled SecondaryRows entry (item 2 True) has a name (item 0) equal to
                        ' its upper-cased DataPropertyName. That first match also sets the
                        ' column's position from item 1.
                        Me.DataGridView4.Columns(ai).Visible = False
                        Dim aj As Integer
                        For aj = 0 To ImportModule.SecondaryRows.Count - 1
                            If ImportModule.SecondaryRows(aj)(2) = True Then
                                If ImportModule.SecondaryRows(aj)(0) = UCase((Me.DataGridView4.Columns(ai).DataPropertyName)) Then
                                    Me.DataGridView4.Columns(ai).DisplayIndex = ImportModule.SecondaryRows(aj)(1)
                                    Me.DataGridView4.Columns(ai).Visible = True
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                Next
            End If


        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub

    Private Sub OnEnableChanged(ad As Object, ae As EventArgs)
        ' The single-value text box and its panel are usable only while SingleRadio is checked.
        textBox2.Enabled = SingleRadio.Checked
        panel8.Enabled = SingleRadio.Checked
    End Sub

End Class
End Namespace
