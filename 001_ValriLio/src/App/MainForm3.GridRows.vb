' Builds and fills the form's item grid for report Modes 1, 2, 3 and 7, totals it, and switches
' controls and panels for the history grid used by Modes 4 and 5. ConfigureGridColumns sets the
' title and columns, and LoadRows then writes each cell by the same StringTable keys passed to
' AddColumn as its first argument, so the columns must exist before rows are loaded. LoadRows runs
' its query through the shared ConnectionHolder3 command and reader and adds two running sums to
' labels. CalculateTotal either re-reads a total from the database or sums the filled grid. The
' methods share Mode, _rowIndex, _currentQuery and _selectedId, and Mode decides the column
' layout, the fields read and the totals.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel.ToolModule
Imports Localization
Imports App.Forms

Namespace App
Partial Public Class MainForm3
    Inherits Form

    ''' <summary>
    ''' Picks the report title from Mode, and Mode 7 also checks FiscalYear (2018 or later gives one
    ''' text, earlier years another); any other Mode leaves the title as it was, then the columns
    ''' are rebuilt.
    ''' </summary>
    Private Sub ConfigureGridColumns()
        Select Case Mode
            Case 1
                ReportTitle.Text = StringTable.GetString13004
            Case 2
                ReportTitle.Text = StringTable.GetCachedText12866
            Case 3
                ReportTitle.Text = StringTable.GetString13005
            Case 7
                If DataHelpers.FiscalYear >= 2018 Then
                    ReportTitle.Text = StringTable.GetString13006
                Else
                    ReportTitle.Text = StringTable.GetString13007
                End If

        End Select

        Try
            ' Existing columns are removed first so a repeated call does not add duplicates under
            ' the same keys.
            If ItemsGrid.Columns.Count >= 1 Then
                ItemsGrid.Columns.Clear()
            End If
            ' The Mode 1 layout is a narrow 40-wide first column, a 225-wide second column and six
            ' 80-wide columns; only the first column passes True as its tenth argument.
            If Mode = 1 Then
                DataHelpers.AddColumn(ItemsGrid, StringTable.GetString11960, StringTable.LazyString2231, 40, True, True, False, True, True, True, -1, True)
                DataHelpers.AddColumn(ItemsGrid, StringTable.GetString13008, StringTable.GetString200, 225, True, True, False, True, True, False, -1, True)
                DataHelpers.AddColumn(ItemsGrid, StringTable.GetString13009, StringTable.LazyString2250, 80, True, True, False, True, True, False, -1, True)
                DataHelpers.AddColumn(ItemsGrid, StringTable.GetString13002, StringTable.GetString13010, 80, False, True, False, True, True, False, -1, True)
                DataHelpers.AddColumn(ItemsGrid, StringTable.GetString13011, StringTable.GetString13012, 80, False, True, False, True, True, False, -1, True)
                DataHelpers.AddColumn(ItemsGrid, StringTable.GetString13013, StringTable.GetString13014, 80, False, True, False, True, True, False, -1, True)
                DataHelpers.AddColumn(ItemsGrid, StringTable.GetString13015, StringTable.GetString849, 80, False, True, False, True, True, False, -1, True)
                DataHelpers.AddColumn(ItemsGrid, StringTable.GetString13016, StringTable.GetString13017, 80, False, True, False, True, True, False, -1, True)
            ElseIf Mode = 2 Or Mode = 3 Or Mode = 7 Then
                DataHelpers.AddColumn(ItemsGrid, StringTable.GetString11960, StringTable.LazyString2231, 40, True, True, False, True, True, True, -1, True)
                DataHelpers.AddColumn(ItemsGrid, StringTable.GetString13008, StringTable.GetString200, 225, True, True, False, True, True, False, -1, True)
                If Mode = 7 Then
                    DataHelpers.AddColumn(ItemsGrid, StringTable.GetString13009, StringTable.GetString5775, 80, True, True, False, True, True, False, -1, True)
                Else
                    DataHelpers.AddColumn(ItemsGrid, StringTable.GetString13009, StringTable.LazyString2250, 80, True, True, False, True, True, False, -1, True)
                End If
                DataHelpers.AddColumn(ItemsGrid, StringTable.GetString13018, StringTable.GetString13019, 50, True, True, False, True, True, False, -1, True)
                DataHelpers.AddColumn(ItemsGrid, StringTable.GetString13020, StringTable.CachedString723, 80, True, True, True, True, True, False, -1, True)
                DataHelpers.AddColumn(ItemsGrid, StringTable.GetString13002, StringTable.GetString13021, 80, False, True, False, True, True, False, -1, True)
                DataHelpers.AddColumn(ItemsGrid, StringTable.GetString13011, StringTable.GetString13022, 80, False, True, False, True, True, False, -1, True)
                DataHelpers.AddColumn(ItemsGrid, StringTable.GetString13013, StringTable.GetString13023, 80, False, True, False, True, True, False, -1, True)
                ' From RunCounter 2019 onward, Modes 2 and 7 get one more 100-wide column, which
                ' LoadRows fills from the numeric code mapping; the empty Catch lets the grid
                ' build even if this step fails.
                Try
                    If DataHelpers.RunCounter >= 2019 Then
                        If Mode = 2 Or Mode = 7 Then
                            DataHelpers.AddColumn(ItemsGrid, StringTable.GetString13024, StringTable.GetCachedText12925, 100, True, True, False, True, True, False, -1, True)
                        End If
                    End If
                Catch
                End Try

                Try
                    ' And binds tighter than Or, so the test reads Mode 2, or Mode 7, or
                    ' (RunCounter >= 2023 and Mode 3); for example RunCounter 2020 with Mode 3
                    ' fails it and keeps the default headers.
                    If DataHelpers.RunCounter >= 2018 Then
                        If Mode = 2 Or Mode = 7 Or DataHelpers.RunCounter >= 2023 And Mode = 3 Then
                            ItemsGrid.Columns.Item(StringTable.GetString13002).Visible = True
                            ItemsGrid.Columns.Item(StringTable.GetString13002).HeaderText = StringTable.GetString13025
                            ItemsGrid.Columns.Item(StringTable.GetString13011).HeaderText = StringTable.GetString13026
                            ItemsGrid.Columns.Item(StringTable.GetString13013).HeaderText = StringTable.GetString13027
                        End If
                    End If
                Catch
                End Try
            End If
            ' Every Mode gets this column, and its fifth argument is True only in Mode 3.
            DataHelpers.AddColumn(ItemsGrid, StringTable.GetString13028, StringTable.GetString13029, 100, True, IIf(Mode = 3, True, False), False, True, True, False, -1, True)
            ' LoadRows fills this column from reader field GetString10337, and OnDeleteClicked
            ' reads a cell under the same key on HistoryGrid as the id to delete.
            DataHelpers.AddColumn(ItemsGrid, StringTable.GetCachedString2968, StringTable.GetString12996, 50, True, True, False, True, True, False, -1, True)

            ' Mode 1 adds this column last at width 90, while Modes 2, 3 and 7 insert it fifth at
            ' width 80.
            If Mode = 1 Then
                DataHelpers.AddColumn(ItemsGrid, StringTable.GetString13020, StringTable.CachedString723, 90, True, True, True, True, True, False, -1, True)
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the report total rounded to 2 places, either as one scalar from the database or as a
    ''' sum over the grid rows; any Mode other than 1, 2, 3 or 7 sums nothing and returns 0.
    ''' </summary>
    Private Function CalculateTotal() As Double
        Dim RptNum As Double = 0
        Dim Rptpb As Boolean = True
        ' This is the same test LoadRows uses to pick a period-filtered query; Val turns a
        ' non-numeric or empty scalar into 0, and clearing Rptpb skips the grid sum.
        If DataHelpers.RunCounter >= 2019 And (Mode = 2 Or Mode = 7) And PeriodComboBox.SelectedIndex > 0 Then
            RptNum = Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13030 & DataHelpers.FiscalYear & StringTable.GetString9280 & DataHelpers.CompanyId & StringTable.GetString12998 & Mode, False))
            Rptpb = False
        End If
        If Rptpb Then
            ' The loop runs over the shared _rowIndex field and leaves it equal to the row count.
            ' Mode 1 sums column 13015 and the other Modes sum column 13013, so rows of 1.25 and
            ' 2.4 give 3.65.
            For _rowIndex = 0 To ItemsGrid.Rows.Count - 1
                If Mode = 1 Then
                    RptNum += Val(ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13015).Value)
                ElseIf Mode = 2 Or Mode = 3 Or Mode = 7 Then
                    RptNum += Val(ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13013).Value)
                End If
            Next
        End If
        Return Math.Round(RptNum, 2)
    End Function

    ''' <summary>
    ''' Rebuilds the grid from the database: it builds the query, clears old rows, reads each record
    ''' into a new row by Mode, shades rows, keeps two running sums and finally fills the total and
    ''' export labels.
    ''' </summary>
    Public Sub LoadRows()
        Try
            ' A period filter applies only from RunCounter 2019, in Modes 2 and 7, when an entry
            ' past index 0 is selected; combo text equal to DefaultText sends period 0, otherwise
            ' the selected index is appended.
            If DataHelpers.RunCounter >= 2019 And (Mode = 2 Or Mode = 7) And PeriodComboBox.SelectedIndex > 0 Then
                If PeriodComboBox.Text.Trim = StringTable.DefaultText Then
                    _currentQuery = StringTable.GetString13031 & DataHelpers.FiscalYear & StringTable.GetString9280 & DataHelpers.CompanyId & StringTable.GetString12998 & Mode & StringTable.GetString13032 & 0 & StringTable.GetString4222
                Else
                    _currentQuery = StringTable.GetString13031 & DataHelpers.FiscalYear & StringTable.GetString9280 & DataHelpers.CompanyId & StringTable.GetString12998 & Mode & StringTable.GetString13032 & PeriodComboBox.SelectedIndex & StringTable.GetString4222
                End If
            Else
                _currentQuery = StringTable.GetString13031 & DataHelpers.FiscalYear & StringTable.GetString9280 & DataHelpers.CompanyId & StringTable.GetString12998 & Mode & StringTable.GetString4222
            End If
            ' Rows are cleared only when there are some, and the checkbox is reset with errors
            ' ignored, so a missing or failing checkbox does not stop the load.
            If ItemsGrid.Rows.Count > 0 Then
                ItemsGrid.Rows.Clear()
                ItemsGrid.RowCount = 0
                Try
                    GetEnableCheckBox.Checked = False
                Catch
                End Try
            End If

            ' A non-default baseCommandText replaces the query just built, although _currentQuery
            ' is still kept.
            If DataHelpers.baseCommandText = StringTable.DefaultText Then
                DataHelpers.ConnectionHolder3.Command = New OleDbCommand(_currentQuery, DataHelpers.ConnectionHolder3.Connection)
            Else
                DataHelpers.ConnectionHolder3.Command = New OleDbCommand(DataHelpers.baseCommandText, DataHelpers.ConnectionHolder3.Connection)
            End If

            ' Command and reader live on the shared holder, and they are released after the loop
            ' or in the Catch below.
            DataHelpers.ConnectionHolder3.Reader = DataHelpers.ConnectionHolder3.Command.ExecuteReader

            ' _rowIndex follows the row that Rows.Add just appended, which matches only because
            ' the grid was emptied above.
            _rowIndex = 0
            ' Rptar sums column 13015 in Mode 1 and column 13013 in the other Modes, and Rptbr
            ' sums 13002; for example 13013 values of 100 and -30 give Rptar 70.
            Dim Rptar As Double = 0
            Dim Rptbr As Double = 0
            Do While DataHelpers.ConnectionHolder3.Reader.Read
                ItemsGrid.Rows.Add(1)
                ' Every new row starts with its first cell set to False.
                ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString11960).Value = False
                ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13008).Value = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetStringSlot2415)

                If Mode = 7 Then
                    ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13009).Value = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13009)
                Else
                    ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13009).Value = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13009)
                End If

                If Mode = 1 Then
                    ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13002).Value = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13002)
                    ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13011).Value = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13011)
                    ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13013).Value = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13013)
                    ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13015).Value = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13015)
                    ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13016).Value = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13016)
                    ' A negative amount gives the row a MistyRose background with Maroon text;
                    ' Modes 2, 3 and 7 check 13013 instead and change only the background.
                    If DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13015) < 0 Then
                        ItemsGrid.Rows(_rowIndex).DefaultCellStyle.BackColor = Color.MistyRose
                        ItemsGrid.Rows(_rowIndex).DefaultCellStyle.ForeColor = Color.Maroon
                    End If
                    ' The reader returns Object and the sum relies on late binding, so a null
                    ' field throws here and the outer Catch ends the load, keeping the rows
                    ' already added.
                    Rptar += DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13015)
                    Rptbr += DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13002)
                    Try
                        ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13033).Value = SetDateInShowFormat(DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13001).ToString)
                    Catch
                    End Try

                ElseIf Mode = 2 Or Mode = 3 Or Mode = 7 Then
                    Try
                        ' Rows whose field 13034 matches GetString1018 get an Azure background,
                        ' but the negative-amount check that follows runs later and can replace it
                        ' with MistyRose.
                        If DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13034).ToString = StringTable.GetString1018 Then
                            ItemsGrid.Rows(_rowIndex).DefaultCellStyle.BackColor = Color.Azure
                        End If
                    Catch
                    End Try

                    ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13018).Value = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13000).ToString
                    ' This date is written outside any inner Try, so a failure here ends the whole
                    ' load through the outer Catch, unlike in Mode 1.
                    ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13033).Value = SetDateInShowFormat(DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13001).ToString)
                    ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13002).Value = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13002)
                    ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13011).Value = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13011)
                    ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13013).Value = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13013)

                    If DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13013) < 0 Then
                        ItemsGrid.Rows(_rowIndex).DefaultCellStyle.BackColor = Color.MistyRose
                    End If

                    Try
                        ' This is the same RunCounter and Mode gate that unhides and relabels the
                        ' columns in ConfigureGridColumns, so these cells are filled only when
                        ' that layout applies.
                        If DataHelpers.RunCounter >= 2018 Then
                            If Mode = 2 Or Mode = 7 Or DataHelpers.RunCounter >= 2023 And Mode = 3 Then
                                ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13015).Value = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13015)
                                ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13016).Value = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13016)
                                ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13035).Value = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13035)
                            End If
                        End If
                    Catch
                    End Try
                    Try
                        If DataHelpers.RunCounter >= 2019 Then
                            If Mode = 2 Or Mode = 7 Then
                                ' Codes 1 to 11 in field 13036 each map to a label, any other
                                ' value leaves the cell empty, and errors are ignored so the row
                                ' is still counted.
                                Select Case DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13036)
                                    Case 1
                                        ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13024).Value = StringTable.GetCachedText12881
                                    Case 2
                                        ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13024).Value = StringTable.GetCachedText12882
                                    Case 3
                                        ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13024).Value = StringTable.GetCachedText12883
                                    Case 4
                                        ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13024).Value = StringTable.GetCachedText12884
                                    Case 5
                                        ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13024).Value = StringTable.GetString13037
                                    Case 6
                                        ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13024).Value = StringTable.GetString13038
                                    Case 7
                                        ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13024).Value = StringTable.GetString13039
                                    Case 8
                                        ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13024).Value = StringTable.GetString13040
                                    Case 9
                                        ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13024).Value = StringTable.GetString13041
                                    Case 10
                                        ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13024).Value = StringTable.GetString13042
                                    Case 11
                                        ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13024).Value = StringTable.GetString13043
                                End Select
                            End If
                        End If
                    Catch
                    End Try

                    Rptar += DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13013)
                    Rptbr += DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13002)
                End If

                ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetCachedString2968).Value = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString10337)
                ' The string form is stored first, and when it equals DefaultText the raw field
                ' value replaces it with its original type.
                ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13028).Value = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13028).ToString
                Try
                    If ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13028).Value = StringTable.DefaultText Then
                        ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetString13028).Value = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13028)
                    End If
                Catch
                End Try

                _rowIndex += 1
            Loop

            ' Both sums appear rounded to 2 places, for example 70.456 shows as 70.46.
            MessageLabel.Text = Math.Round(Rptar, 2)
            GetErrorLabel.Text = Math.Round(Rptbr, 2)
            ' ExportLabel gets a scalar only in Modes 1 to 3, so Mode 7 keeps whatever text it had
            ' before.
            If Mode = 1 Then
                ExportLabel.Text = DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13044 & DataHelpers.FiscalYear & StringTable.GetString9280 & DataHelpers.CompanyId, True)
            ElseIf Mode = 2 Or Mode = 3 Then
                ExportLabel.Text = DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13045 & DataHelpers.FiscalYear & StringTable.GetString9280 & DataHelpers.CompanyId, True)
            End If
            DataHelpers.ConnectionHolder3.Command.Dispose()
            DataHelpers.ConnectionHolder3.Reader.Close()

        Catch
            ' The error message carries a prefix, and the reader and command are released inside a
            ' nested Try so a second failure while closing stays silent.
            MsgBox(StringTable.GetString13003 & Err.Description, MsgBoxStyle.Critical, Err.Source)
            Try
                If DataHelpers.ConnectionHolder3.Reader IsNot Nothing Then DataHelpers.ConnectionHolder3.Reader.Close()
                If DataHelpers.ConnectionHolder3.Command IsNot Nothing Then DataHelpers.ConnectionHolder3.Command.Dispose()
            Catch
            End Try
        End Try
        ' Focus returns to the grid whether or not the load worked.
        ItemsGrid.Focus()
    End Sub
    ''' <summary>
    ''' Enables or shows the print, browse, filter and message controls only when the grid has rows;
    ''' scrolling to row 0 happens only in that branch, because an empty grid cannot scroll to it.
    ''' </summary>
    Private Sub UpdateButtonStates()
        If ItemsGrid.Rows.Count > 0 Then
            ItemsGrid.FirstDisplayedScrollingRowIndex = 0
            PrintButton.Enabled = True
            BrowseButton.Enabled = True
            FilterLabel.Visible = True
            FilterTextBox.Visible = True
            WarningLabel.Visible = True
            MessageLabel.Visible = True
            ItemsGrid.Focus()
        Else
            PrintButton.Enabled = False
            BrowseButton.Enabled = False
            FilterLabel.Visible = False
            FilterTextBox.Visible = False
            WarningLabel.Visible = False
            MessageLabel.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Does the same for HistoryGrid, turning the cancel button and the search controls on or off
    ''' by its row count.
    ''' </summary>
    Private Sub UpdateSecondaryButtonStates()
        If HistoryGrid.Rows.Count > 0 Then
            HistoryGrid.FirstDisplayedScrollingRowIndex = 0
            CancelButton.Enabled = True
            SearchLabel.Visible = True
            SearchTextBox.Visible = True
        Else
            CancelButton.Enabled = False
            SearchLabel.Visible = False
            SearchTextBox.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' While ReturnPanel is visible and IsLocked is False, Back only hides that panel and
    ''' re-enables both return buttons; in every other case it closes the form.
    ''' </summary>
    Private Sub OnBackClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ReturnPanel.Visible = True And IsLocked = False Then
            ReturnPanel.Visible = False
            ReturnAllButton.Enabled = True
            ReturnButton.Enabled = True
            ReturnAllButton.Focus()
        Else
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Mode is set to 4 before the other calls, so any of them that reads Mode sees 4; the content
    ''' panel covers the footer and column 13046 of HistoryGrid is hidden.
    ''' </summary>
    Private Sub OnAddClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Mode = 4
        SetPanelVisible(True)
        LoadSubtotals()
        ContentPanel.Visible = True
        ContentPanel.BringToFront()
        FooterPanel.Visible = False
        HistoryGrid.Columns.Item(StringTable.GetString13046).Visible = False
        RefreshDetailTotals()
    End Sub
    ''' <summary>
    ''' Puts the footer back in front of the content panel; only Mode 5 does more, and Mode 4 does
    ''' nothing extra.
    ''' </summary>
    Private Sub OnCancelClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ContentPanel.Visible = False
        FooterPanel.BringToFront()
        FooterPanel.Visible = True

        If Mode = 5 Then
            ' The Mode 5 total is re-read with a literal 5 in the query, and a non-numeric result
            ' becomes 0 through Val.
            ItemLabel.Text = Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13047 & DataHelpers.FiscalYear & StringTable.GetString9280 & DataHelpers.CompanyId & StringTable.GetString12998 & 5, True))
            ' CalculateBalance runs twice, once to test and once to show, and the box shows 0
            ' unless the balance is positive, so -15 shows as 0.
            If CalculateBalance() > 0 Then
                NameTextBox.Text = CalculateBalance()
            Else
                NameTextBox.Text = 0
            End If

            NameTextBox.Focus()
        ElseIf Mode = 4 Then
        End If

    End Sub
    ''' <summary>
    ''' Deletes the current HistoryGrid row from the database and from the grid only after two Yes
    ''' answers, and the first prompt defaults to No; an empty grid returns at once.
    ''' </summary>
    Private Sub OnDeleteClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If HistoryGrid.RowCount < 1 Then
                Exit Sub
            End If
            If MsgBox(StringTable.CachedString5436, MsgBoxStyle.Information + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.GetText3671) <> MsgBoxResult.Yes Then
                Exit Sub
            End If
            If MsgBox(StringTable.GetString3942, MsgBoxStyle.Critical + MsgBoxStyle.YesNo, StringTable.GetText3671) <> MsgBoxResult.Yes Then
                Exit Sub
            End If
            ' The id comes from the current row's cell under key 2968 and is appended straight to
            ' the delete command.
            _selectedId = HistoryGrid.CurrentRow.Cells(StringTable.GetCachedString2968).Value
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13048 & _selectedId, True, True, StringTable.DefaultText)
            If Mode = 5 Then
                ' In Mode 5 the row's 12993 value is taken from ItemLabel before the row is
                ' removed, for example 500 minus 120 gives 380, and DepartmentLabel copies it;
                ' this must come before RemoveAt, while CurrentCell still points at the deleted
                ' row.
                ItemLabel.Text = Val(ItemLabel.Text) - Val(HistoryGrid.Rows.Item(HistoryGrid.CurrentCell.RowIndex).Cells(StringTable.GetString12993).Value)
                DepartmentLabel.Text = ItemLabel.Text
            ElseIf Mode = 4 Then
                LoadSubtotals()
            End If
            ' After removing the row, the controls are refreshed, so deleting the last row hides
            ' the search controls.
            HistoryGrid.Rows.RemoveAt(HistoryGrid.CurrentCell.RowIndex)
            UpdateSecondaryButtonStates()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
End Class
End Namespace
