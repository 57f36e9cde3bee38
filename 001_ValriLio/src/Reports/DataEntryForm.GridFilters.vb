' Drives the filters, sorting, keyboard and mouse routing, result-grid columns and panel switching
' of the data-entry form. The two filter handlers set Comment or FilterDateRange and then call
' RefreshGrid, so those fields must be set before the grid reloads. ToggleColumnSort uses the
' IsInitialized field as a shared direction toggle, and ConfigureGridColumns uses IsChecked as a
' one-time guard. Grid clicks, key presses and refreshes pass the form's search value to
' DataHelpers routines. Most handlers catch errors and show Err.Description in a message box, but
' the mouse-down handler and the cell-selection step in ToggleView discard errors silently.
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class DataEntryForm
    Inherits Form

    ''' <summary>
    ''' Builds eight queries, each from a different cached prefix followed by PathText and the
    ''' caller's cc. Each query is run against the ConnectionHolder2 connection, and its single
    ''' string result goes into the matching ValueTextBox. The queries run one after another in box
    ''' order, 1 through 8.
    ''' </summary>
    Public Sub FillTextBoxes(ByVal cc As String)
        Try
            ' If any query throws, the Catch reports it. Boxes filled before the failure keep
            ' their new text, the rest keep their old text, and TargetTextBox is not copied.
            ValueTextBox1.Text = DataHelpers.GetStr_excel(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString5611() & PathText & cc, True)
            ValueTextBox2.Text = DataHelpers.GetStr_excel(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString5612() & PathText & cc, True)
            ValueTextBox3.Text = DataHelpers.GetStr_excel(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString5613() & PathText & cc, True)
            ValueTextBox4.Text = DataHelpers.GetStr_excel(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString5614() & PathText & cc, True)
            ValueTextBox5.Text = DataHelpers.GetStr_excel(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString5615() & PathText & cc, True)
            ValueTextBox6.Text = DataHelpers.GetStr_excel(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString5616() & PathText & cc, True)
            ValueTextBox7.Text = DataHelpers.GetStr_excel(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString5617() & PathText & cc, True)
            ValueTextBox8.Text = DataHelpers.GetStr_excel(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString5618() & PathText & cc, True)
            TargetTextBox.Text = SourceTextBox.Text
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub


    Private Sub OnFirstFilterChanged(sender As Object, e As EventArgs)
        Try
            ' Index 0 counts as no filter, and so does -1 when nothing is selected. Only a real
            ' choice builds the Comment fragment, which wraps the trimmed item text between a
            ' fixed prefix and a fixed suffix.
            If FirstFilterComboBox.SelectedIndex > 0 Then
                Comment = StringTable.Text15968() & FirstFilterComboBox.Text.Trim & StringTable.GetString1059()
            Else
                Comment = StringTable.EmptyText()
            End If
            ' RefreshGrid runs on both branches, so clearing the selection also reloads the grid
            ' without the fragment.
            RefreshGrid()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub OnSecondFilterChanged(sender As Object, e As EventArgs)
        Try
            If SecondFilterComboBox.SelectedIndex > 0 Then
                ' Only indexes 1 and 2 have a mapped range. With no Case Else, an index of 3 or
                ' higher keeps the previous FilterDateRange, but the grid still refreshes below.
                Select Case SecondFilterComboBox.SelectedIndex
                    Case 1
                        FilterDateRange = StringTable.GetText15709()
                    Case 2
                        FilterDateRange = StringTable.GetText15710()
                End Select
            Else
                ' An empty range removes the date condition before the grid is reloaded.
                FilterDateRange = StringTable.EmptyText()
            End If
            RefreshGrid()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' For three particular header columns, a click sorts the grid by a companion column and draws
    ''' the sort arrow on the clicked header. IsInitialized is one flag shared by all three columns,
    ''' so the direction alternates across clicks whichever column is used. For example, if it is
    ''' True, the first click sorts descending and sets it False, and the next click sorts ascending
    ''' and sets it True again.
    ''' </summary>
    Private Sub ToggleColumnSort(sender As Object, e As EventArgs)
        ' Each If reads SortedColumn again after any earlier Sort call in this method, so a sort
        ' done by one block changes which later block matches.
        If hosodilyhang_sw.SortedColumn.Name = StringTable.GetText15711() Then
            Dim abc = hosodilyhang_sw.SortOrder
            If IsInitialized Then
                hosodilyhang_sw.Sort(hosodilyhang_sw.Columns(StringTable.SortDateColumn()), System.ComponentModel.ListSortDirection.Descending)
                hosodilyhang_sw.Columns(StringTable.GetText15711()).HeaderCell.SortGlyphDirection = SortOrder.Descending
                IsInitialized = False
            Else
                hosodilyhang_sw.Sort(hosodilyhang_sw.Columns(StringTable.SortDateColumn()), System.ComponentModel.ListSortDirection.Ascending)
                hosodilyhang_sw.Columns(StringTable.GetText15711()).HeaderCell.SortGlyphDirection = SortOrder.Ascending
                IsInitialized = True
            End If
        End If
        ' Same toggle for the second header column, which sorts by its own companion column.
        If hosodilyhang_sw.SortedColumn.Name = StringTable.GetText15700() Then
            Dim abc = hosodilyhang_sw.SortOrder
            If IsInitialized Then
                hosodilyhang_sw.Sort(hosodilyhang_sw.Columns(StringTable.GetText15698()), System.ComponentModel.ListSortDirection.Descending)
                hosodilyhang_sw.Columns(StringTable.GetText15700()).HeaderCell.SortGlyphDirection = SortOrder.Descending
                IsInitialized = False
            Else
                hosodilyhang_sw.Sort(hosodilyhang_sw.Columns(StringTable.GetText15698()), System.ComponentModel.ListSortDirection.Ascending)
                hosodilyhang_sw.Columns(StringTable.GetText15700()).HeaderCell.SortGlyphDirection = SortOrder.Ascending
                IsInitialized = True
            End If
        End If
        ' Same toggle for the third header column and its companion column.
        If hosodilyhang_sw.SortedColumn.Name = StringTable.GetText15696() Then
            Dim abc = hosodilyhang_sw.SortOrder
            If IsInitialized Then
                hosodilyhang_sw.Sort(hosodilyhang_sw.Columns(StringTable.GetStringSlot2536()), System.ComponentModel.ListSortDirection.Descending)
                hosodilyhang_sw.Columns(StringTable.GetText15696()).HeaderCell.SortGlyphDirection = SortOrder.Descending
                IsInitialized = False
            Else
                hosodilyhang_sw.Sort(hosodilyhang_sw.Columns(StringTable.GetStringSlot2536()), System.ComponentModel.ListSortDirection.Ascending)
                hosodilyhang_sw.Columns(StringTable.GetText15696()).HeaderCell.SortGlyphDirection = SortOrder.Ascending
                IsInitialized = True
            End If
        End If
        ' Row colouring runs after every click, sorted or not, because sorting reorders the rows
        ' that the colours were applied to.
        ColorRows()
    End Sub



    Private Sub OnGridCellClick(sender As Object, e As DataGridViewCellEventArgs)
        ' Passes the click arguments and the form's search value straight to the shared grid
        ' handler, with Nothing as its third argument.
        DataHelpers.my_grid(e, search, Nothing)
    End Sub

    Private Sub OnGridCellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs)
        Try
            ' A RowIndex of -1 means the column header was pressed, and that does not change the
            ' row. Any error from the row handler is discarded without a message.
            If Not e.RowIndex < 0 Then HandleRowChanged(sender, e)
        Catch
        End Try
    End Sub

    Private Sub OnEnterKeyPressed(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' Marking the key as handled keeps the control from also processing Enter before the
            ' row handler runs.
            e.Handled = True
            HandleRowChanged(sender, e)
        End If
    End Sub

    Private Sub OnFilterKeyPress(sender As Object, e As KeyPressEventArgs)
        ' Every typed character goes to the shared key routine together with the search value.
        ' This handler does not filter keys itself.
        DataHelpers.my_key(e.KeyChar, search)
    End Sub

    Private Sub OnNavigationKeyDown(sender As Object, e As KeyEventArgs)

        ' Only the four vertical navigation keys move focus to the grid, so typing other keys
        ' leaves focus where it is.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
            hosodilyhang_sw.Focus()
        End If
    End Sub

    Private Sub OnGridRefresh(sender As Object, e As EventArgs)
        ' An empty grid is skipped, so the copy routine only ever sees a grid with at least one
        ' row.
        If Not hosodilyhang_sw.Rows.Count < 1 Then
            DataHelpers.my_copygrid(hosodilyhang_sw, DataHelpers.HdfDauVaoRowIndex, search)
        End If
    End Sub

    ''' <summary>
    ''' Adds the result-grid columns for one of two layouts chosen by kho, then sets their tooltips.
    ''' The default argument is used only when the caller passes nothing.
    ''' </summary>
    Private Sub ConfigureGridColumns(Optional kho As String = "EWB")
        ' IsChecked makes the setup happen only once per form, which avoids adding duplicate
        ' columns on later calls.
        If IsChecked = True Then Exit Sub
        ' Counts the columns as they are added, starting at 0 and passed to AddColumn for each
        ' one. In the first layout it reaches 13 on the 14th column.
        Dim sumrowtext As Integer = 0
        Select Case kho
            Case StringTable.GetString5121()
                DataHelpers.AddColumn(ResultGrid, StringTable.Text15969(), StringTable.GetString3929(), 190, True, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.GetString3835(), StringTable.GetString3877(), 130, False, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.GetStringSlot2502(), StringTable.GetText3566(), 100, False, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.GetString3951(), StringTable.HeaderText1(), 100, False, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.GetString3836(), StringTable.CachedString5471(), 100, False, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.GetString3953(), StringTable.HeaderText2(), 100, False, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.GetString3837(), StringTable.CachedString5472(), 100, False, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.GetString3954(), StringTable.HeaderText3(), 100, False, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.CachedText1283(), StringTable.CachedString5473(), 100, False, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.GetString3838(), StringTable.StringAt6586(), 100, False, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.GetString3838(), StringTable.CachedString5474(), 100, False, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.CachedString5422(), StringTable.GetText3527(), 150, False, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.GetText3667(), StringTable.GetString3946(), 50, True, False, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.CachedString5475(), StringTable.CachedString5476(), 50, True, False, False, True, True, False, sumrowtext, False)
            ' Either of these two kho values selects the second layout of 15 columns, with
            ' sumrowtext running from 0 to 14.
            Case StringTable.CachedText1210(), StringTable.CachedText1437()
                DataHelpers.AddColumn(ResultGrid, StringTable.CachedText6064(), StringTable.GetString3929(), 190, True, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.ColumnName2(), StringTable.Text15970(), 80, True, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.CachedText6101(), StringTable.GetString3877(), 130, False, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.GetStringSlot2502(), StringTable.GetText3566(), 100, False, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.CachedText6092(), StringTable.HeaderText1(), 100, False, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.ColumnName6(), StringTable.CachedString5471(), 100, False, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.CachedText6089(), StringTable.HeaderText2(), 100, False, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.ColumnName8(), StringTable.CachedString5472(), 100, False, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.CachedText6086(), StringTable.HeaderText3(), 100, False, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.ColumnName10(), StringTable.CachedString5473(), 100, False, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.GetStringSlot2474(), StringTable.StringAt6586(), 100, False, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.GetStringSlot2476(), StringTable.CachedString5474(), 100, False, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.LocalizedText7683(), StringTable.GetText3527(), 150, False, True, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.ColumnName14(), StringTable.GetString3946(), 50, True, False, False, True, True, False, sumrowtext, False)
                sumrowtext += 1
                DataHelpers.AddColumn(ResultGrid, StringTable.CachedText1273(), StringTable.CachedString5476(), 50, True, False, False, True, True, False, sumrowtext, False)
        End Select

        ' The flag is set even when kho matches neither case and no columns were added, so later
        ' calls with a matching kho will still exit early.
        IsChecked = True
        ' Tooltips go on in a separate pass after all columns exist. Each layout gives some
        ' columns an empty tooltip text and the rest a shared text.
        Select Case kho
            Case StringTable.GetString5121()
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.Text15969(), False, StringTable.EmptyText())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.GetString3835(), False, StringTable.GetString1019())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.GetStringSlot2502(), False, StringTable.EmptyText())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.GetString3951(), False, StringTable.GetString1019())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.GetString3953(), False, StringTable.GetString1019())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.GetString3954(), False, StringTable.GetString1019())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.GetString3952(), False, StringTable.GetString1019())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.GetString3836(), False, StringTable.GetString1019())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.GetString3837(), False, StringTable.GetString1019())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.CachedText1283(), False, StringTable.GetString1019())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.GetString3838(), False, StringTable.GetString1019())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.CachedString5422(), False, StringTable.GetString1019())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.GetText3667(), False, StringTable.EmptyText())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.CachedString5475(), False, StringTable.EmptyText())
            Case StringTable.CachedText1210(), StringTable.CachedText1437()
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.GetString3929(), False, StringTable.EmptyText())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.ColumnName2(), False, StringTable.EmptyText())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.CachedText6101(), False, StringTable.GetString1019())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.GetStringSlot2502(), False, StringTable.EmptyText())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.CachedText6092(), False, StringTable.GetString1019())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.ColumnName6(), False, StringTable.GetString1019())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.CachedText6089(), False, StringTable.GetString1019())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.ColumnName8(), False, StringTable.GetString1019())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.CachedText6086(), False, StringTable.GetString1019())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.ColumnName10(), False, StringTable.GetString1019())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.GetStringSlot2474(), False, StringTable.GetString1019())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.GetStringSlot2476(), False, StringTable.GetString1019())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.LocalizedText7683(), False, StringTable.GetString1019())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.ColumnName14(), False, StringTable.EmptyText())
                ReportExporter.SetColumnTooltip(ResultGrid, StringTable.CachedText1273(), False, StringTable.EmptyText())
        End Select

    End Sub

    ''' <summary>
    ''' If ItemCount is not zero, the form closes. Otherwise, and only while the main panel is
    ''' showing and Panel1 is hidden, it switches to the alternate grid panel, reloads that panel's
    ''' data when needed and restores the selection.
    ''' </summary>
    Private Sub ToggleView(sender As Object, e As EventArgs)
        Try
            If ItemCount <> 0 Then
                Me.Close()
                Exit Sub
            End If
            ' Uses And rather than AndAlso, so both visibility checks are always evaluated. The
            ' switch happens only from this exact panel state and is otherwise a no-op.
            If hoSoDiLyHang_Panel.Visible = True And Panel1.Visible = False Then
                hoSoDiLyHang_Panel.Visible = False
                HoSoDiLyHang_Panel1.Visible = False
                ' Bringing the panel to the front before making it visible keeps it above the
                ' panels it shares space with.
                HoSoDiLyHang_Panel1_sw.BringToFront()
                HoSoDiLyHang_Panel1_sw.Visible = True
                ' When IsLocked is set, both grids reload. The result grid's query is the stored
                ' base query plus a fixed fragment and the text "-1".
                If IsLocked Then
                    RefreshGrid()
                    DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, _baseQuery & StringTable.CachedString5423() & CStr(-1), ResultGrid)
                End If
                ' If the alternate grid ends up with no rows, the back action runs at once instead
                ' of leaving the user on an empty view.
                If hosodilyhang_sw.RowCount = 0 Then
                    HandleBackAction(sender, e)
                End If
                ' Focus goes to the panel first and then to the grid inside it, so the grid ends
                ' up with keyboard focus.
                HoSoDiLyHang_Panel1_sw.Focus()
                hosodilyhang_sw.Focus()
                Try
                    ' Item takes the column index first, so Limit picks the column and Offset
                    ' picks the row. For example, with 5 rows an Offset of 4 selects a cell and an
                    ' Offset of 5 is skipped. A Limit outside the column range throws, and the
                    ' inner Catch discards that error.
                    If hosodilyhang_sw.RowCount > 0 And hosodilyhang_sw.RowCount > Offset Then
                        hosodilyhang_sw.Item(Limit, Offset).Selected = True
                    End If
                Catch
                End Try
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub OnIdleTick(sender As Object, e As EventArgs)
        Try
            ' The rest runs only when ValidateInputs returns False.
            If Not ValidateInputs() Then
                ' The view toggles only when SaveChanges returns exactly 0. Any other return value
                ' leaves the current view unchanged.
                If SaveChanges() = 0 Then
                    ToggleView(sender, e)
                End If
            End If
        Catch
            ' Failures here are shown to the user instead of being
            ' swallowed.
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub
End Class
End Namespace
