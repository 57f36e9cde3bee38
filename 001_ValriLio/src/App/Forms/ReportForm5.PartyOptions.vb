' Builds the text header of a report page and drives the party, period and filter controls on this
' form. BuildPageHeader fills a seven-slot line array and returns its width; WriteHeaderBlock then
' writes those lines to a buffer, so it must be called after the array is built. The period radio
' handlers compute start and end dates from DataHelpers.RunCounter and the selected month or
' quarter. The filter menu items fill DataGridView1, Ok_Click summarises the checked rows into
' TextBox4, and RefreshGrid reloads the grid from TextBox5 and may rearrange its columns.
Imports System.Data.OleDb
Imports DataEntry
Imports Localization

Namespace App.Forms
    Partial Public Class ReportForm5
        Inherits Form

        ''' <summary>
        ''' Slots 0 to 6 start as the default text, so any slot not set here (0, 2, 5, 6) stays at
        ''' that value. Slot 1 is the title, slot 3 the column-header row and slot 4 a rule line of
        ''' the same length. The return value is the header row's length, which is what callers can
        ''' use as the page width.
        ''' </summary>
        Public Function BuildPageHeader(ByRef lines, option1, option2, addressParts, widths)
            Dim length As Integer = 0
            lines = New Object(6) {}
            ReportHelpers.FillArrayRange(lines, StringTable.DefaultText(), 0)
            ' The settings value is padded to 35 characters before trimming, so the padding only
            ' affects the text if the helpers keep it.
            lines(1) = ReportHelpers.MarkupStart & DataHelpers.NormalizeText(DataHelpers.AlignLeft(DataHelpers.SettingsStore(DataHelpers.SettingsKey), 35, " "c)).Trim & ReportHelpers.MarkupEnd
            lines(1) += StringTable.HeaderText1() & DataHelpers.ValueToText(addressParts(1), True) & StringTable.GetCachedString7956() & DataHelpers.ValueToText(addressParts(2), True) & StringTable.HeaderText2()
            lines(1) += StringTable.CachedText1521()
            lines(3) = StringTable.StringAt32447()
            ' The column widths come from widths(2), widths(1) and widths(3), with one space
            ' between columns. The three right-aligned columns all use widths(3), widened by 3, 3
            ' and 5.
            lines(3) += DataHelpers.AlignLeft(StringTable.StringAt32448(), CInt(widths(2)), " "c)
            lines(3) += Space(1)
            lines(3) += DataHelpers.AlignLeft(StringTable.Text6752(), CInt(widths(1)), " "c)
            lines(3) += Space(1)
            lines(3) += DataHelpers.AlignRight(StringTable.CachedString15091(), CInt(widths(3) + 3), " "c)
            lines(3) += Space(1)
            lines(3) += DataHelpers.AlignRight(StringTable.StringAt6412(), CInt(widths(3) + 3), " "c)
            lines(3) += Space(1)
            lines(3) += DataHelpers.AlignRight(StringTable.ColumnTitle(), CInt(widths(3) + 5), " "c)
            ' The rule line repeats its text to exactly the header row's length, so both lines
            ' print at the same width.
            lines(4) = DataHelpers.RepeatToLength(StringTable.CachedText1480(), Len(lines(3)))
            length = Len(lines(3))
            Return length
        End Function

        ''' <summary>
        ''' Mode 1 or 3 adds the title line with the report number, and mode 3 adds one more line
        ''' after the subtitle. Other modes start directly at the centred subtitle. The block always
        ''' ends with the rule line, the header row and the rule line again, read from slots 4, 3
        ''' and 4 of an array from BuildPageHeader.
        ''' </summary>
        Public Function WriteHeaderBlock(buffer, lines, mode)
            If mode = 1 Or mode = 3 Then
                Dim titleLine = lines(1) + DataHelpers.FormatText(ReportHelpers.FormatNumberValue(ReportHelpers.ReportNumber, StringTable.LookupString15360()))
                ReportHelpers.AppendToBuffer(buffer, titleLine)
                ReportHelpers.AppendToBuffer(buffer, StringTable.GetString1155())
            End If
            ' When markup is in use, the subtitle is centred in four fewer characters than the
            ' rule line, so the added markup text does not make the line wider than the rule.
            If ReportHelpers.MarkupStart <> StringTable.DefaultText() Then
                ReportHelpers.AppendToBuffer(buffer, ReportHelpers.MarkupStart & DataHelpers.CenterText(DataHelpers.FormatText(lines(2)), Len(lines(4)) - 4) & ReportHelpers.MarkupEnd)
            Else
                ReportHelpers.AppendToBuffer(buffer, DataHelpers.CenterText(DataHelpers.FormatText(lines(2)), Len(lines(4))))
            End If
            If mode = 3 Then
                ReportHelpers.AppendToBuffer(buffer, StringTable.StringAt32449())
            End If
            ' Slot 5 is optional and is written only when it is not empty.
            If Len(lines(5)) > 0 Then
                ReportHelpers.AppendToBuffer(buffer, lines(5))
            End If
            ReportHelpers.AppendToBuffer(buffer, lines(4))
            ReportHelpers.AppendToBuffer(buffer, lines(3))
            ReportHelpers.AppendToBuffer(buffer, lines(4))
            Return True
        End Function

        Public Function CheckDateRange(source, ByRef result, mode, startYear, startMonth, startDay, endYear, endMonth, reserved, endDay)
            Return True
        End Function

        Private Sub PartyComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PartyComboBox.SelectedIndexChanged
            If PartyComboBox.SelectedIndex > -1 Then
                ' The combo index is used to look up the party id in _partyList, so the list must
                ' stay in the same order as the combo items.
                ShowPartyDetails(_partyList.Item(PartyComboBox.SelectedIndex))
            End If
        End Sub

        ''' <summary>
        ''' Fills DetailListBox with one fixed-width row per record: 45, 15, 15, 5 and 10
        ''' characters. A partyId of 0 leaves out the id clause, so the query is not narrowed to one
        ''' party.
        ''' </summary>
        Private Sub ShowPartyDetails(partyId As Integer)
            Try
                DetailListBox.Items.Clear()
                Dim line = StringTable.DefaultText()
                Dim balance As Double = 0
                DetailListBox.Items.Add(StringTable.StringAt32450())
                DataHelpers.DataConnection.Command = New OleDb.OleDbCommand(StringTable.CachedString18331() & IIf(partyId = 0, StringTable.DefaultText(), (StringTable.StringAt32451() & partyId & StringTable.StringAt32452() & partyId)) & StringTable.LazyString2124(), DataHelpers.DataConnection.Connection)
                DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader()
                Do While DataHelpers.DataConnection.Reader.Read()
                    ' Each row runs its own scalar query, keyed by the FieldName3 column, to get
                    ' that record's balance.
                    balance = DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.StringAt7319() & DataHelpers.DataConnection.Reader(StringTable.FieldName3()), True)
                    line = DataHelpers.AlignLeft(DataHelpers.DataConnection.Reader(StringTable.FieldName1()), 45, " "c)
                    line &= DataHelpers.AlignLeft(DataHelpers.DataConnection.Reader(StringTable.LazyString2224()), 15, " "c)
                    ' The amount is shown without its sign, with a suffix chosen by the sign. For
                    ' example, -12.5 shows as 12.50 with the second suffix. Zero also takes the
                    ' second suffix because the test is strictly greater than zero.
                    line &= DataHelpers.AlignRight(FormatNumber(Math.Abs(balance), 2) & IIf(balance > 0, StringTable.LookupString28639(), StringTable.LookupString28640()), 15, " "c)
                    line &= DataHelpers.AlignRight(DataHelpers.DataConnection.Reader(StringTable.FieldName2()), 5, " "c)
                    line &= DataHelpers.AlignRight(DataHelpers.DataConnection.Reader(StringTable.FieldName3()).ToString, 10, " "c)
                    DetailListBox.Items.Add(line)
                Loop
                DataHelpers.CloseReader(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, Nothing)
            Catch ex As Exception
                ' The shared reader is closed here if the query failed partway, so the next use of
                ' DataHelpers.DataConnection does not meet an open reader.
                If DataHelpers.DataConnection.Reader IsNot Nothing AndAlso Not DataHelpers.DataConnection.Reader.IsClosed Then DataHelpers.DataConnection.Reader.Close()
                MsgBox(Err.Description, vbCritical)
            End Try
        End Sub

        Private Sub RB40_CheckedChanged(sender As Object, e As EventArgs) Handles RB40.CheckedChanged
            If RB40.Checked Then MonthComboBox.Visible = True
            QuarterComboBox.Visible = False
            If MonthComboBox.SelectedIndex < 0 Then MonthComboBox.SelectedIndex = 0
            DayE.Visible = False
            DayS.Visible = False
            DayMore.Visible = False
            ' Month index 0 to 8 gives months 04 to 12 of RunCounter, and index 9 to 11 gives
            ' months 01 to 03 of RunCounter + 1. For example, index 9 gives 9 - 8 = 01 in the
            ' following year.
            DayE.SetDateInShowFormat(DataHelpers.RunCounter + IIf(MonthComboBox.SelectedIndex > 8, 1, 0) & (MonthComboBox.SelectedIndex + IIf(MonthComboBox.SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0") & StringTable.GetString4785(), False)
            ' The end suffix depends on the month. Index 10 (month 02) picks a suffix by whether
            ' the year divides by 4, and indices 0, 2, 5 and 7 (months 04, 06, 09, 11) share
            ' another suffix.
            DayS.SetDateInShowFormat(DataHelpers.RunCounter + IIf(MonthComboBox.SelectedIndex > 8, 1, 0) & (MonthComboBox.SelectedIndex + IIf(MonthComboBox.SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0") & IIf(MonthComboBox.SelectedIndex = 10, IIf((DataHelpers.RunCounter + IIf(MonthComboBox.SelectedIndex > 8, 1, 0)) Mod 4 = 0, StringTable.LookupString17215(), StringTable.GetString4047()), IIf(MonthComboBox.SelectedIndex = 0 Or MonthComboBox.SelectedIndex = 2 Or MonthComboBox.SelectedIndex = 5 Or MonthComboBox.SelectedIndex = 7, StringTable.StringAt6565(), StringTable.LookupString17216())), False)
        End Sub

        Private Sub Quarterly_CheckedChanged(sender As Object, e As EventArgs) Handles Quarterly.CheckedChanged
            If Quarterly.Checked Then QuarterComboBox.Visible = True
            MonthComboBox.Visible = False
            If QuarterComboBox.SelectedIndex < 0 Then QuarterComboBox.SelectedIndex = 0
            DayE.Visible = False
            DayS.Visible = False
            DayMore.Visible = False
            ' Only quarter index 3 moves to RunCounter + 1. Indices 1 to 3 each pick their own
            ' start and end suffix strings, and any other index, including 0, falls to the last
            ' branch.
            DayE.SetDateInShowFormat(DataHelpers.RunCounter + IIf(QuarterComboBox.SelectedIndex = 3, 1, 0) & IIf(QuarterComboBox.SelectedIndex = 1, StringTable.LookupString17217(), IIf(QuarterComboBox.SelectedIndex = 2, StringTable.LookupString17218(), IIf(QuarterComboBox.SelectedIndex = 3, StringTable.LookupString17219(), StringTable.GetString4023()))), False)
            DayS.SetDateInShowFormat(DataHelpers.RunCounter + IIf(QuarterComboBox.SelectedIndex = 3, 1, 0) & IIf(QuarterComboBox.SelectedIndex = 1, StringTable.LookupString17220(), IIf(QuarterComboBox.SelectedIndex = 2, StringTable.LookupString17221(), IIf(QuarterComboBox.SelectedIndex = 3, StringTable.ResourceString14359(), StringTable.LookupString17222()))), False)
        End Sub

        Private Sub Yearly_CheckedChanged(sender As Object, e As EventArgs) Handles Yearly.CheckedChanged
            MonthComboBox.Visible = False
            QuarterComboBox.Visible = False
            DayE.Visible = False
            DayS.Visible = False
            DayMore.Visible = False
            ' The start date is in RunCounter and the end date in RunCounter + 1, so the year
            ' period spans two calendar years.
            DayE.SetDateInShowFormat(CStr(DataHelpers.RunCounter) & StringTable.GetString4023(), False)
            DayS.SetDateInShowFormat(CStr(DataHelpers.RunCounter + 1) & StringTable.ResourceString14359(), False)
        End Sub

        ''' <summary>
        ''' Only this choice shows the date boxes, so the user types the range by hand. The other
        ''' choices hide the boxes and fill them from code.
        ''' </summary>
        Private Sub More_CheckedChanged(sender As Object, e As EventArgs) Handles More.CheckedChanged
            MonthComboBox.Visible = False
            QuarterComboBox.Visible = False
            DayE.Visible = True
            DayS.Visible = True
            DayMore.Visible = True
            DayE.Focus()
        End Sub

        Private Sub Control_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox4.KeyDown, DataGridView1.KeyDown
            DataHelpers.HandleNavigationKey(sender, e.KeyCode)
        End Sub

        Private Sub DataGridView1_KeyUp(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyUp
            Try
                ' Enter confirms the selection through Ok_Click. Space or Tab toggles the check
                ' cell of the current row. Exceptions are ignored, for example when there is no
                ' current row.
                If e.KeyCode = Keys.Enter Then
                    e.Handled = True
                    Ok_Click(sender, e)
                ElseIf e.KeyCode = Keys.Space Or e.KeyCode = Keys.Tab Then
                    DataGridView1.CurrentRow.Cells(Chk.Name).Value = Not (DataGridView1.CurrentRow.Cells(Chk.Name).Value)
                End If
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' name holds the last checked row's FName value. If one row is checked, TextBox4 shows
        ''' that name; if several are checked, it shows a fixed text followed by the count, for
        ''' example the text then 3.
        ''' </summary>
        Private Sub Ok_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
            Dim count = 0
            Dim name = StringTable.DefaultText()
            For i = 0 To DataGridView1.RowCount - 1
                If DataGridView1(Chk.Name, i).Value = True Then
                    name = DataGridView1(FName.Name, i).Value.ToString.Trim
                    count += 1
                End If
            Next
            If count > 1 Then
                TextBox4.Text = StringTable.LookupString17223() & count
            Else
                If count > 0 Then
                    TextBox4.Text = name
                Else
                    TextBox4.Text = StringTable.DefaultText()
                End If
            End If
            ' Hiding the panel and re-enabling TextBox4 undoes what ToolStripMenuItem2_Click set
            ' when the panel was opened.
            FilterPanel.Visible = False
            TextBox4.Enabled = True
            TextBox4.Focus()
        End Sub

        Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
            Dim grid As DataGridView = DataGridView1
            ' Index 0 of ComboBox5 means no filter. Otherwise the combo text goes into the SQL
            ' with single quotes doubled, so a value such as O'Neil stays inside its literal.
            DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.LookupString18667() & IIf(ComboBox5.SelectedIndex > 0, (StringTable.LazyString1972() & Replace(ComboBox5.Text, "'", "''") & StringTable.GetString1059()), StringTable.DefaultText()) & StringTable.LazyString1934(), grid)
            SetRowIsEven(grid)
        End Sub

        Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
            FilterPanel.Visible = True
            FilterPanel.BringToFront()
            ' TextBox4 stays disabled until Ok_Click re-enables it. Selecting cell (1, 0) fails on
            ' an empty grid, and that error is caught so focus still moves to the grid.
            TextBox4.Enabled = False
            Try
                DataGridView1.Item(1, 0).Selected = True
            Catch ex As Exception

            End Try

            DataGridView1.Focus()
        End Sub

        Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
            FilterPanel2.Visible = True
        End Sub

        Private Sub ComboBox5_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox5.KeyDown
            If e.KeyCode = Keys.Space Then
                e.Handled = True
                ToolStripMenuItem2_Click(sender, e)
            ElseIf e.KeyCode = Keys.Enter Then
                ' Space opens the same filter panel as the menu item, and Enter sends a fixed key
                ' sequence instead of being handled here.
                Forms2.FileHelper.Keyboard.SendKeys(StringTable.CachedText1446())
            End If
        End Sub

        Private Sub In_Out_CheckedChanged(sender As Object, e As EventArgs) Handles In_Out.CheckedChanged
            For i = 0 To DataGridView1.RowCount - 1
                ' Sets every row's check cell to the checkbox state, checking or clearing all rows
                ' at once.
                DataGridView1(Chk.Name, i).Value = In_Out.Checked
            Next
        End Sub

        Private Sub TextBox5_TextChanged(sender As Object, e As EventArgs) Handles TextBox5.TextChanged
            RefreshGrid()
        End Sub

        Private Sub RefreshGrid()
            Try
                Dim grid As DataGridView
                If TextBox5.Text.Trim <> StringTable.DefaultText() Then
                    grid = DataGridView1
                    ' HelpIDArr(1) is placed twice in the query, each time with single quotes
                    ' doubled. Empty or blank text in TextBox5 loads the unfiltered query instead.
                    DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.StringAt32453() & Replace(TextBox5.HelpIDArr(1), "'", "''") & StringTable.StringAt32454() & Replace(TextBox5.HelpIDArr(1), "'", "''") & StringTable.LazyString1934(), grid)
                    SetRowIsEven(grid)
                Else
                    grid = DataGridView1
                    DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1026(), grid)
                    SetRowIsEven(grid)
                End If
                ' In this record mode, each visible column from index 1 onward is hidden unless
                ' SecondaryRows has an entry flagged True in slot 2 whose slot 0 equals the
                ' column's upper-cased DataPropertyName. Column 0 is never changed.
                If ImportModule.RecordValues(ImportModule.RecordIndex) = StringTable.GetString1018() Then
                    For i = 1 To DataGridView1.ColumnCount - 1

                        If DataGridView1.Columns(i).Visible = True Then
                            DataGridView1.Columns(i).Visible = False
                            For j = 0 To ImportModule.SecondaryRows.Count - 1
                                If ImportModule.SecondaryRows(j)(2) = True Then
                                    If ImportModule.SecondaryRows(j)(0) = UCase(DataGridView1.Columns(i).DataPropertyName) Then
                                        ' Slot 1 is shifted by one for the display position. For
                                        ' example, 0 gives DisplayIndex 1, placing the column
                                        ' after the first display position.
                                        DataGridView1.Columns(i).DisplayIndex = ImportModule.SecondaryRows(j)(1) + 1
                                        DataGridView1.Columns(i).Visible = True
                                        Exit For
                                    End If
                                End If
                            Next
                        End If
                    Next
                End If
            Catch ex As Exception
                MsgBox(Err.Description, vbCritical)
            End Try
        End Sub
    End Class
End Namespace
