Imports myGTOOL.ToolModule
Imports myGTOOL
Imports App.Forms
Imports Localization

Namespace App
''' <summary>
''' Closing this form re-shows MainForm, so the two forms are used in turn rather than side by side.
''' </summary>
Public Class NewsListForm

    ''' <summary>
    ''' Despite their names, DESCuid holds the clause chosen for date sorting and ASCuid holds the
    ''' clause chosen for uid sorting. Empty means GetData falls back to its default order.
    ''' </summary>
    Dim DESCuid As String = StringTable.EmptyText, ASCuid As String = StringTable.EmptyText
    Private Sub Me_Closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        My.Forms.MainForm.Show()
    End Sub

    Private Sub Me_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            e.Handled = True
            ' Escape is routed through the Close button's handler, so closing by key and by button
            ' follow the same path, including re-showing MainForm.
            CloseButton_Click(sender, e)
        End If
    End Sub
    Private Sub Me_Load(sender As Object, e As EventArgs) Handles Me.Load
        SkinTool.Form_Skin(Me, False)
        Me.CenterToScreen()
        ' A marker file in the output folder makes this statement run only once per output folder.
        ' Deleting the marker makes it run again on the next load.
        If Not My.Computer.FileSystem.FileExists(ReportExporter.OutputFolder & StringTable.GetCachedString11455) Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.Connection, StringTable.GetCachedString11456, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(ReportExporter.OutputFolder & StringTable.GetCachedString11455, StringTable.GetCachedString11457, False)
        End If
        ' Both sort clauses are reset before the first query, so every load starts in the default
        ' order.
        DESCuid = StringTable.EmptyText : ASCuid = StringTable.EmptyText
        GetData()
        YearComboBox.SelectedIndex = 0 : ModuleComboBox.SelectedIndex = 0
        ' Columns are laid out only after the grid has been filled, because getQD does nothing
        ' while the grid has no columns.
        getQD()
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub GetData(Optional ModuleLoad As Boolean = True)

        ' Index 0 in each combo box is the inserted "all" entry, so only a later index adds a
        ' condition. Val turns the year text into a number before it is placed in the query.
        Dim cmbUYearString As String = IIf(YearComboBox.SelectedIndex > 0, StringTable.GetCachedString11458 & Val(YearComboBox.Text) & StringTable.GetString1059, StringTable.EmptyText)
        ' The joining text depends on whether a year condition came first. The module name has
        ' each single quote doubled so it can sit inside a quoted SQL literal.
        cmbUYearString += IIf(ModuleComboBox.SelectedIndex > 0, IIf(cmbUYearString.Trim = StringTable.EmptyText, StringTable.GetString1053, StringTable.GetString1052) & StringTable.GetCachedString11459 & ModuleComboBox.Text.Replace("'", "''") & StringTable.GetString1059, StringTable.EmptyText)
        Dim OrderBy = StringTable.GetCachedString11460
        ' When both radio buttons qualify, the uid check below runs second and its clause wins.
        If DateRadioButton.Checked And DESCuid <> StringTable.EmptyText Then
            OrderBy = DESCuid
        End If
        If UidRadioButton.Checked And ASCuid <> StringTable.EmptyText Then
            OrderBy = ASCuid
        End If
        DataHelpers.FillGrid(DataHelpers.DbSession.Connection, StringTable.GetCachedString11461 & cmbUYearString & OrderBy, NewsGrid)
        ' Passing False skips refilling the combo boxes. This keeps the user's current filter
        ' selection when only the filter or the sort has changed.
        If ModuleLoad Then
            DataHelpers.FillComboBox(DataHelpers.DbSession.Connection, StringTable.GetCachedString11462, YearComboBox, False)
            DataHelpers.FillComboBox(DataHelpers.DbSession.Connection, StringTable.GetCachedString11463, ModuleComboBox, False)
            YearComboBox.Items.Insert(0, StringTable.AllItemsText)
            ModuleComboBox.Items.Insert(0, StringTable.AllItemsText)
        End If

        ' Reselecting index 0 after a refill raises SelectedIndexChanged. The handler only reloads
        ' while the form is visible.
        If YearComboBox.SelectedIndex = -1 Then YearComboBox.SelectedIndex = 0
        If ModuleComboBox.SelectedIndex = -1 Then ModuleComboBox.SelectedIndex = 0
        CountTextBox.Text = NewsGrid.RowCount
        ' Selecting a cell in the first row raises RowEnter, which writes and shows the preview
        ' for that row.
        If NewsGrid.RowCount > 0 Then NewsGrid.Item(StringTable.GetCachedString11464, 0).Selected = True
        NewsGrid.Focus()
    End Sub
    Private Sub getQD()
        ' A zero column count means the query produced no columns. In that case the layout, fonts
        ' and skin are skipped.
        If NewsGrid.ColumnCount > 0 Then
            Dim i = 0

            ' The counter i gives each column its display position, starting at 0. The eight
            ' columns land at positions 0 through 7 in the order listed.
            GridTool.GrdColAdd(NewsGrid, StringTable.GetCachedString11465, StringTable.FirstColumnHeader, 60, True, True, False, True, True, False, i, False)
            i += 1
            GridTool.GrdColAdd(NewsGrid, StringTable.GetCachedString11464, StringTable.GetString5197, 220, True, True, False, True, True, False, i, False)
            i += 1

            GridTool.GrdColAdd(NewsGrid, StringTable.GetCachedString11466, StringTable.GetCachedString11447, 85, True, True, False, True, True, False, i, False)
            i += 1
            GridTool.GrdColAdd(NewsGrid, StringTable.GetCachedString11467, StringTable.GetCachedString11468, 25, False, True, False, True, True, False, i, False)


            i += 1
            GridTool.GrdColAdd(NewsGrid, StringTable.GetCachedString11469, StringTable.GetCachedString11470, 200, True, False, False, True, True, False, i, False)
            i += 1


            GridTool.GrdColAdd(NewsGrid, StringTable.GetCachedString11471, StringTable.GetCachedString11472, 50, True, False, False, True, True, False, i, False)

            i += 1


            GridTool.GrdColAdd(NewsGrid, StringTable.GetCachedString11473, StringTable.GetCachedString11474, 100, True, False, False, True, True, False, i, False)

            i += 1

            GridTool.GrdColAdd(NewsGrid, StringTable.GetString3946, StringTable.GetString3946, 30, True, False, False, True, True, False, i, False)
            NewsGrid.Columns(StringTable.GetCachedString11464).DefaultCellStyle.WrapMode = DataGridViewTriState.True
            'set gridView autoSizeRows
            NewsGrid.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            ' Any font or size failure is ignored, so the grid keeps its default look instead of
            ' the form failing to open.
            Try
                NewsGrid.RowTemplate.Height = 35
                NewsGrid.ColumnHeadersHeight = 32
                NewsGrid.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.FontName, 13)
                NewsGrid.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
                NewsGrid.DefaultCellStyle.Font = New Font(StringTable.FontName, 13, FontStyle.Regular)
                NewsGrid.RowsDefaultCellStyle.Font = New Font(StringTable.FontName, 13, FontStyle.Regular)
                NewsGrid.AlternatingRowsDefaultCellStyle.Font = New Font(StringTable.FontName, 13, FontStyle.Regular)
            Catch ex As Exception

            End Try
            SkinTool.FormatGrid(NewsGrid)
        End If
    End Sub


    Private Sub NewsGrid_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles NewsGrid.RowEnter
        Try
            ' The previous preview file is deleted first, and a failed delete is ignored.
            ' WriteAllText with append False overwrites the file anyway.
            If Not IsNothing(NewsGrid.Rows(e.RowIndex)) Then
                Try
                    If System.IO.File.Exists(DataHelpers.WorkFolder & StringTable.GetCachedString11475) Then My.Computer.FileSystem.DeleteFile(DataHelpers.WorkFolder & StringTable.GetCachedString11475)
                Catch
                End Try
                ' The preview page is built from a fixed prefix and suffix around the row's
                ' content column, after a text replacement is applied to it.
                My.Computer.FileSystem.WriteAllText(DataHelpers.WorkFolder & StringTable.GetCachedString11475, StringTable.GetCachedString11476 & Replace(NewsGrid.Item(StringTable.GetCachedString11469, e.RowIndex).Value, StringTable.CachedString5502, StringTable.GetString1059) & StringTable.GetCachedString11477, False)
                PreviewBrowser.Navigate(DataHelpers.WorkFolder & StringTable.GetCachedString11475)
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub NewsGrid_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles NewsGrid.CellEnter
        ' Cell entry and typed keys are passed to shared DataHelpers routines, which tie the
        ' grid's incremental search to SearchTextBox.
        DataHelpers.GridSearchCellEnter(e, SearchTextBox, Nothing)
    End Sub

    Private Sub NewsGrid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles NewsGrid.KeyPress
        DataHelpers.GridSearchKeyPress(e.KeyChar, SearchTextBox)
    End Sub

    ''' <summary>
    ''' Both filter combo boxes share this handler. The Visible guard prevents reloads while the
    ''' form is still hidden.
    ''' </summary>
    Private Sub ModuleComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ModuleComboBox.SelectedIndexChanged, YearComboBox.SelectedIndexChanged
        If Me.Visible Then GetData(False)
    End Sub

    Private Sub SearchTextBox_KeyDown(sender As Object, e As KeyEventArgs) Handles SearchTextBox.KeyDown
        ' Navigation keys move focus into the grid, so the user can leave the search box and move
        ' through rows without the mouse.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
            Me.NewsGrid.Focus()
        End If
    End Sub

    Private Sub SearchTextBox_TextChanged(sender As Object, e As EventArgs) Handles SearchTextBox.TextChanged
        ' The search needs at least one row, because it uses the current cell's column.
        If NewsGrid.Rows.Count < 1 Then Exit Sub
        check4Search(NewsGrid, NewsGrid.CurrentCell.ColumnIndex, SearchTextBox, False, False)
    End Sub

    Private Sub SelectAllButton_Click(sender As Object, e As EventArgs) Handles SelectAllButton.Click
        ' A full reload also refills both combo boxes, unlike the filter and sort reloads.
        GetData()
    End Sub

    Private Sub FilterButton_Click(sender As Object, e As EventArgs) Handles FilterButton.Click
        If Not IsNothing(NewsGrid.CurrentCell) Then
            If Not SearchTextBox.Text.Trim = StringTable.EmptyText Then
                ' Rows are matched on the current cell's column, ignoring case because both
                ' strings are upper-cased. For example, the text "ab" keeps a row containing
                ' "xABy". A cell whose value throws is skipped and keeps its earlier visibility.
                For J = 0 To NewsGrid.RowCount - 1
                    Try
                        NewsGrid.Rows(J).Visible = IIf(NewsGrid.Rows(J).Cells(NewsGrid.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(SearchTextBox.Text.ToUpper) > -1, True, False)
                    Catch : End Try
                Next
            Else
                MsgBox(StringTable.LazyString1993)
            End If
        End If
    End Sub

    Private Sub CollectNewsButton_Click(sender As Object, e As EventArgs) Handles CollectNewsButton.Click
        ' The record is exported first, then the user is informed, then the grid and combos are
        ' reloaded so the new data shows.
        ReportExporter.ExportRecord(StringTable.CachedString9714, StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, True, Nothing, 1000, StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.ExportOptionText, StringTable.EmptyText, StringTable.EmptyText, False)
        MsgBox(StringTable.GetCachedString11478, vbInformation, StringTable.GetCachedString11479)
        GetData()
    End Sub

    Private Sub OpenInChromeButton_Click(sender As Object, e As EventArgs) Handles OpenInChromeButton.Click
        ' The external browser opens the same work-folder file that RowEnter last wrote, so it
        ' shows the most recently previewed row.
        DataHelpers.LaunchFile(DataHelpers.WorkFolder & StringTable.GetCachedString11475, DataHelpers.BrowserPath, AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub SortAscLabel_Click(sender As Object, e As EventArgs) Handles SortAscLabel.Click
        DESCuid = StringTable.GetCachedString11480
        GetData(False)
    End Sub
    Private Sub SortDescLabel_Click(sender As Object, e As EventArgs) Handles SortDescLabel.Click
        DESCuid = StringTable.GetCachedString11481
        GetData(False)
    End Sub

    Private Sub AscUidLabel_Click(sender As Object, e As EventArgs) Handles AscUidLabel.Click
        ASCuid = StringTable.GetCachedString11482
        GetData(False)
    End Sub
    Private Sub DescUidLabel_Click(sender As Object, e As EventArgs) Handles DescUidLabel.Click
        ' Choosing descending uid order sets the same clause that GetData uses by default.
        ASCuid = StringTable.GetCachedString11460
        GetData(False)
    End Sub

    Private Sub DateRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles DateRadioButton.CheckedChanged
        SortAscLabel.Visible = DateRadioButton.Checked
        SortDescLabel.Visible = DateRadioButton.Checked
        If DateRadioButton.Checked Then
            ' Checking the date option shows its sort labels and applies the clause from the
            ' descending-date label right away. Unchecking it only clears the clause, and the next
            ' reload falls back to the default order.
            SortDescLabel_Click(sender, e)
        Else
            DESCuid = StringTable.EmptyText
        End If
    End Sub

    Private Sub UidRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles UidRadioButton.CheckedChanged
        DescUidLabel.Visible = UidRadioButton.Checked
        AscUidLabel.Visible = UidRadioButton.Checked
        If UidRadioButton.Checked Then
            ' Checking the uid option starts in ascending uid order. Unchecking it clears the
            ' clause without reloading.
            AscUidLabel_Click(sender, e)
        Else
            ASCuid = StringTable.EmptyText
        End If
    End Sub

    Private Sub DeleteAllButton_Click(sender As Object, e As EventArgs) Handles DeleteAllButton.Click
        ' Two confirmations are required, and the first one defaults to No. The grid is reloaded
        ' only after the statement runs.
        If MsgBox(StringTable.GetCachedString11483, vbYesNo + vbInformation + vbDefaultButton2, StringTable.GetText3671) = vbYes Then
            If MsgBox(StringTable.GetString8796, vbYesNo + vbCritical, StringTable.GetText3671) = vbYes Then
                DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.Connection, StringTable.GetCachedString11484, True, True, StringTable.EmptyText)
                GetData()
            End If
        End If
    End Sub


End Class
End Namespace
