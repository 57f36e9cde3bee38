' Event handlers for a report form that exports a record for the operation chosen in a combo box,
' fills three path boxes from a file dialog and runs them, and runs a popup panel for picking
' rows. The panel works in a fixed order: ShowResultPanel calls LoadRows, which queries rows for
' SelectedPeriod and ticks any row already in SelectedRows. ConfirmSelection then rebuilds
' SelectedRows from the ticked rows, shows them joined in NotesTextBox, refreshes the report grid
' and hides the panel. ResetSelection empties SelectedRows the same way. StatusLabel holds the row
' count from LoadRows, which ConfirmSelection compares against.
Imports System.ComponentModel
Imports myGTOOL.ToolModule
Imports App.Forms
Imports Localization

Namespace App
    Partial Public Class ReportForm
        Inherits Form

        Private Sub RunSelectedOperation(sender As Object, e As EventArgs)
            ' Index 0 counts as no choice as well as -1, so the first combo entry can never be
            ' run.
            If GetComboBox02.SelectedIndex < 1 Then
                MsgBox(StringTable.GetString4985, MsgBoxStyle.Exclamation, StringTable.GetString4986)
            Else
                Dim prefix As String = StringTable.GetDefaultText
                ' The record key is a prefix followed by this counter, and some choices add one.
                ' For example, a RunCounter of 5 with the GetString880 entry gives GetString4785
                ' followed by 6.
                Dim period As Integer = DataHelpers.RunCounter
                ' The combo text is matched against table strings, so text matching no case keeps
                ' the default prefix. Several entries share a prefix, such as 873 and 883.
                Select Case GetComboBox02.Text
                    Case StringTable.GetString871
                        prefix = StringTable.GetString4788
                    Case StringTable.GetString872
                        prefix = StringTable.GetString4789
                    Case StringTable.GetString873
                        prefix = StringTable.GetString4790
                    Case StringTable.GetString874
                        prefix = StringTable.GetString4791
                    Case StringTable.GetString875
                        prefix = StringTable.GetString4792
                    Case StringTable.GetString876
                        prefix = StringTable.GetString4793
                    Case StringTable.GetString877
                        prefix = StringTable.GetPrefixText
                    Case StringTable.GetString878
                        prefix = StringTable.GetString4794
                    Case StringTable.GetString879
                        prefix = StringTable.GetString4045
                    Case StringTable.GetString880
                        prefix = StringTable.GetString4785
                        period += 1
                    Case StringTable.GetString881
                        prefix = StringTable.GetString4786
                        period += 1
                    Case StringTable.GetString882
                        prefix = StringTable.GetString4787
                        period += 1
                    Case StringTable.GetString883
                        prefix = StringTable.GetString4790
                    Case StringTable.GetString884
                        prefix = StringTable.GetString4793
                    Case StringTable.GetString885
                        prefix = StringTable.GetString4045
                    Case StringTable.GetString886
                        prefix = StringTable.GetString4787
                        period += 1
                End Select
                ' The & operator turns period into text after the prefix to form the exported
                ' record's key.
                ReportExporter.ExportRecord(StringTable.GetString4987, prefix & period, StringTable.GetDefaultText, StringTable.GetDefaultText, True, Nothing, 1000, StringTable.GetDefaultText, StringTable.GetDefaultText, StringTable.GetDefaultText, StringTable.GetDefaultText, StringTable.GetDefaultText, StringTable.GetDefaultText, StringTable.GetExportOption, StringTable.GetDefaultText, StringTable.GetDefaultText, False)
                MsgBox(StringTable.GetString4988, MsgBoxStyle.Information, StringTable.GetString4989)
            End If
        End Sub

        Private Sub BrowseFile(sender As Object, e As EventArgs)
            With New OpenFileDialog
                .Filter = StringTable.GetString4990
                ' Any result other than Cancel counts as accepted.
                If .ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                    ' Name is looked up at run time on the sender, and the button's name decides
                    ' which box gets the path. A sender whose name matches no case drops the
                    ' chosen file.
                    Select Case sender.Name
                        Case StringTable.GetString4551
                            GetMyTextbox02.Text = .FileName
                            GetMyTextbox02.Focus()
                        Case StringTable.GetString4550
                            Me.GetMyTextbox01.Text = .FileName
                            GetMyTextbox01.Focus()
                        Case StringTable.GetString4539
                            Me.SearchTextBox.Text = .FileName
                            SearchTextBox.Focus()
                    End Select
                End If
            End With
        End Sub


        Private Sub ProcessPathOne(sender As Object, e As EventArgs)
            RunProgram(GetMyTextbox02.Text)
        End Sub

        Private Sub ProcessPathTwo(sender As Object, e As EventArgs)
            RunProgram(GetMyTextbox01.Text)
        End Sub

        ''' <summary>
        ''' Each of three checkboxes controls one path box and its button. Checking one unchecks
        ''' PrimaryCheckBox. Unchecking it clears the box and disables both controls.
        ''' </summary>
        Private Sub ToggleSourceInputs(sender As Object, e As EventArgs)

            Select Case sender.Name
                Case StringTable.GetString4556
                    If SecondFilterCheckBox.Checked = False Then Me.GetMyTextbox02.Text = StringTable.GetDefaultText
                    If SecondFilterCheckBox.Checked = True Then Me.PrimaryCheckBox.Checked = False
                    Me.GetMyTextbox02.Enabled = SecondFilterCheckBox.Checked
                    Me.GetButton14.Enabled = SecondFilterCheckBox.Checked
                Case StringTable.GetString4554
                    If FirstFilterCheckBox.Checked = False Then Me.GetMyTextbox01.Text = StringTable.GetDefaultText
                    If FirstFilterCheckBox.Checked = True Then Me.PrimaryCheckBox.Checked = False
                    Me.GetMyTextbox01.Enabled = FirstFilterCheckBox.Checked
                    Me.GetButton13.Enabled = FirstFilterCheckBox.Checked
                Case StringTable.GetString4540
                    If ThirdFilterCheckBox.Checked = False Then Me.SearchTextBox.Text = StringTable.GetDefaultText
                    If ThirdFilterCheckBox.Checked = True Then Me.PrimaryCheckBox.Checked = False
                    Me.SearchTextBox.Enabled = ThirdFilterCheckBox.Checked
                    Me.CloseButton.Enabled = ThirdFilterCheckBox.Checked
            End Select

        End Sub

        Private Sub ProcessPathThree(sender As Object, e As EventArgs)
            RunProgram(SearchTextBox.Text)
        End Sub

        ''' <summary>
        ''' LoadRows runs first so the ticks show the current SelectedRows. The search area stays
        ''' disabled until HideResultPanel turns it back on.
        ''' </summary>
        Private Sub ShowResultPanel(sender As Object, e As EventArgs)
            LoadRows()
            Me.pnSearch.Enabled = False
            FilterPanel.Visible = True
            FilterPanel.BringToFront()
            ResultsGrid.Focus()
        End Sub

        Private Sub ConfirmSelection(sender As Object, e As EventArgs)
            Try
                ' A new list replaces the earlier selection, so only rows ticked now are kept.
                SelectedRows = New ArrayList
                If ResultsGrid.RowCount > 0 Then
                    Dim sItem As String = StringTable.GetDefaultText
                    For i As Integer = 0 To ResultsGrid.RowCount - 1
                        ' The tick column's value is used as a Boolean at run time.
                        If ResultsGrid.Item(StringTable.GetString4607, i).Value Then
                            SelectedRows.Add(ResultsGrid.Item(StringTable.GetString4609, i).Value)
                            ' The separator GetString1076 goes in front of every value except the
                            ' first. Ticking A then B gives "A", then "A" with the separator and
                            ' "B".
                            sItem += IIf(sItem.Trim = StringTable.GetDefaultText, StringTable.GetDefaultText, StringTable.GetString1076) & ResultsGrid.Item(StringTable.GetString4609, i).Value
                        End If
                    Next
                    ' If nothing is ticked, the value of the row under the cursor becomes the only
                    ' selection.
                    If SelectedRows.Count = 0 Then
                        SelectedRows.Add(ResultsGrid.CurrentRow.Cells(StringTable.GetString4609).Value)
                        sItem += IIf(sItem.Trim = StringTable.GetDefaultText, StringTable.GetDefaultText, StringTable.GetString1076) & ResultsGrid.CurrentRow.Cells(StringTable.GetString4609).Value
                    End If
                    NotesTextBox.Text = sItem
                End If
                ' StatusLabel holds the number of rows loaded, so selecting every row counts as no
                ' selection. With 12 rows and 12 ticked, the list is cleared and the reset text is
                ' shown. An empty grid matches too, since both counts are 0.
                If Val(StatusLabel.Text) = SelectedRows.Count Then
                    SelectedRows.Clear()
                    NotesTextBox.Text = StringTable.GetResetText
                End If
                ' The report grid is refilled for the same period with the new SelectedRows, and
                ' then the panel closes.
                FillReportGrid(SelectedPeriod, StringTable.GetText3667)
                HideResultPanel(sender, e)
            Catch ex As Exception

            End Try
        End Sub

        Private Sub GridCellMouseClicked(sender As Object, e As DataGridViewCellMouseEventArgs)
            ' Clicking a cell confirms right away, with the same result as pressing Enter.
            ConfirmSelection(sender, e)
        End Sub

        Private Sub HideResultPanel(sender As Object, e As EventArgs)
            ' Only acts while the panel is shown, so calling it more than once does nothing.
            If FilterPanel.Visible Then
                Me.pnSearch.Enabled = True
                FilterPanel.Visible = False
                NotesTextBox.Focus()
            End If
        End Sub
        Public Sub LoadRows()
            Try

                ' count is the index of the row just added. The grid is sorted only after the
                ' loop, so these indexes stay in step with the reader while it fills.
                ResultsGrid.Rows.Clear()
                Dim count As Integer = 0
                ' The query text is the two table strings with SelectedPeriod placed between them.
                DbCommand = New OleDb.OleDbCommand(StringTable.GetString4991 & SelectedPeriod & StringTable.GetString1059, DataHelpers.ConnectionHolder2.connectionString)
                DbReader = DbCommand.ExecuteReader()
                While DbReader.Read
                    Me.ResultsGrid.Rows.Add(1)
                    ResultsGrid.Item(StringTable.GetString4992(), count).Value = DbReader(StringTable.GetString3815).ToString.Trim
                    ResultsGrid.Item(StringTable.GetString4609(), count).Value = DbReader(StringTable.GetStringSlot2616).ToString.Trim
                    Try

                        ' If SelectedRows has not been set yet, IndexOf fails and the inner Catch
                        ' skips the pre-tick for that row.
                        If SelectedRows.IndexOf(DbReader(StringTable.GetStringSlot2616).ToString.Trim) >= 0 Then
                            ResultsGrid.Item(StringTable.GetString4607(), count).Value = True
                        End If
                    Catch

                    End Try

                    count += 1
                End While
                closeConn(DbCommand, DbReader, Nothing)
                ' Sorting is ascending on column GetString4608, once every row has been added.
                ResultsGrid.Sort(ResultsGrid.Columns(StringTable.GetString4608), ListSortDirection.Ascending)
            Catch ex As Exception
                ' The error text is shown, and StatusLabel and focus are still updated below.
                MsgBox(Err.Description)
            End Try
            ' This count is what ConfirmSelection compares with the number of selected rows.
            StatusLabel.Text = ResultsGrid.RowCount
            ResultsGrid.Focus()
        End Sub

        Private Sub GridKeyDownFocus(sender As Object, e As KeyEventArgs)
            ' The navigation keys send focus to the grid, so the user can move from the criteria
            ' box into the rows.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
                ResultsGrid.Focus()
            End If
        End Sub

        Private Sub SearchGridCell(sender As Object, e As EventArgs)
            ' The search runs only when there are rows and a current cell. The current cell's
            ' column is the one searched with CriteriaTextBox.
            If Not (ResultsGrid.Rows.Count < 1) Then
                If Not IsNothing(ResultsGrid.CurrentCell) Then
                    check4Search(ResultsGrid, ResultsGrid.CurrentCell.ColumnIndex, CriteriaTextBox)
                End If
            End If
        End Sub


        Private Sub FilterKeyPress(sender As Object, e As KeyPressEventArgs)
            PressChar(e.KeyChar, CriteriaTextBox)
        End Sub
        Private Sub GridCellClicked(sender As Object, e As DataGridViewCellEventArgs)
            searchByClick(e, CriteriaTextBox)
        End Sub

        Private Sub ConfirmOnEnter(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
            ' Enter confirms only while the panel is shown, but the key is marked handled either
            ' way.
            If e.KeyCode = Keys.Return Then
                If FilterPanel.Visible Then
                    ConfirmSelection(sender, e)
                End If
                e.Handled = True
            End If
        End Sub

        Private Sub CheckAllRows(sender As Object, e As EventArgs)
            ' Every row's tick is set to match ActiveCheckBox, whether it was on or off.
            For i = 0 To ResultsGrid.Rows.Count - 1
                ResultsGrid.Item(StringTable.GetString4607, i).Value = ActiveCheckBox.Checked
            Next
        End Sub

        Private Sub ResetSelection(sender As Object, e As EventArgs)
            ' The report grid is refilled with an empty selection and NotesTextBox cleared, and
            ' then the panel closes.
            SelectedRows.Clear()
            NotesTextBox.Text = StringTable.GetDefaultText
            FillReportGrid(SelectedPeriod, StringTable.GetText3667)
            HideResultPanel(sender, e)
        End Sub
    End Class
End Namespace
