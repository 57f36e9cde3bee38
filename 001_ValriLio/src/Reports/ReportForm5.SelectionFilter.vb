' Lets the user tick one or more parties in a grid shown on a pop-up panel, then summarizes the
' choice in the party name box. ShowSelectionPanel opens the panel and disables the name box.
' ApplyCheckedSelection closes the panel, re-enables the box and writes one of three things: the
' single ticked name, a prefix plus the count, or empty text. The grid is filled from a query
' built from FilterMode, and on reload also from the category combo. The _isReady flag links
' ToggleSelectionPanel and ShowSelectionPanel.
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace Reports
Partial Public Class ReportForm5
    Inherits Form

    Private Sub SearchKeyDown(sender As Object, e As KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                ' Enter first copies the current row's name into the box. If any row is ticked,
                ' ApplyCheckedSelection then overwrites that text. Any exception, such as when no
                ' row is current, is swallowed.
                GetPartyNameBox().Text = GetPartyGrid().CurrentRow.Cells(GetNameColumn().Name).Value
                ApplyCheckedSelection(sender, e)
            End If
        Catch
        End Try
    End Sub

    Private Sub ApplyCheckedSelection(sender As Object, e As EventArgs)
        Dim checkedCount As Integer = 0
        Dim value As String = StringTable.EmptyText()
        ' The loop keeps only the last ticked name. For example, if rows 2 and 5 are ticked, the
        ' count is 2 and the box shows the looked-up text followed by "2".
        For i As Integer = 0 To GetPartyGrid().RowCount - 1
            If GetPartyGrid()(GetTickColumn().Name, i).Value = True Then
                value = GetPartyGrid()(GetNameColumn().Name, i).Value.ToString.Trim
                checkedCount += 1
            End If
        Next
        If checkedCount > 1 Then
            GetPartyNameBox().Text = StringTable.LookupString17223() & checkedCount
        ElseIf checkedCount > 0 Then
            GetPartyNameBox().Text = value
        Else
            GetPartyNameBox().Text = StringTable.EmptyText()
        End If
        GetSelectionPanel().Visible = False
        GetPartyNameBox().Enabled = True
        GetPartyNameBox().Focus()
    End Sub

    Private Sub ReloadGridData(sender As Object, e As EventArgs)
        Dim cnn = DataHelpers.ConnectionHolder2.connectionString
        ' FilterMode picks one of two fragments. A category clause is added only when the combo
        ' index is above 0, and single quotes in the category text are doubled so the name stays
        ' inside its SQL literal.
        Dim cmdText As String = StringTable.LookupString17224() & IIf(FilterMode = BalanceTools.Choice33, BalanceTools.Choice38, BalanceTools.Choice29) & StringTable.GetString8651() & IIf(GetCategoryCombo().SelectedIndex > 0, StringTable.CachedString18265() & GetCategoryCombo().Text.Replace("'", "''") & StringTable.GetString1059(), StringTable.EmptyText()) & StringTable.LazyString1934()
        Dim grid As DataGridView = GetPartyGrid()
        DataHelpers.FillGrid(cnn, cmdText, grid)
        SetPartyGrid(grid)
    End Sub

    Private Sub ShowSelectionPanel(sender As Object, e As EventArgs)
        ' Setting the flag here means the next ToggleSelectionPanel call with an empty box clears
        ' it instead of reopening the panel.
        _isReady = True
        GetSelectionPanel().Visible = True
        GetSelectionPanel().BringToFront()
        GetPartyNameBox().Enabled = False
        GetPartyGrid().Focus()
    End Sub

    Private Sub ToggleSelectionPanel(sender As Object, e As EventArgs)
        GetSelectButton().Visible = True
        ' Nothing happens unless the name box is blank. With a blank box, repeated calls alternate
        ' between opening the panel and clearing the flag.
        If GetPartyNameBox().Text.Trim = StringTable.EmptyText() Then
            Try
                If Not _isReady Then
                    _isReady = True
                    ShowSelectionPanel(sender, e)
                Else
                    _isReady = False
                End If
            Catch
            End Try
        End If
    End Sub

    Private Sub HandlePanelKeys(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then
            e.Handled = True
            ShowSelectionPanel(sender, e)
        ElseIf e.KeyCode = Keys.Enter Then
            ' Enter sends a key sequence from the string table rather than applying the selection
            ' directly.
            My.Computer.Keyboard.SendKeys(StringTable.CachedText1446())
        End If
    End Sub

    Private Sub SetAllRowsChecked(sender As Object, e As EventArgs)
        For row As Integer = 0 To GetPartyGrid().RowCount - 1
            ' Every row's tick cell is set to match the select-all checkbox.
            GetPartyGrid()(GetTickColumn().Name, row).Value = GetSelectAllCheckBox().Checked
        Next
    End Sub

    Private Sub LoadAndArrangeColumns()
        Try
            Dim cnn = DataHelpers.ConnectionHolder2.connectionString
            Dim cmdText As String = StringTable.LookupString17224() & IIf(FilterMode = BalanceTools.Choice33, BalanceTools.Choice38, BalanceTools.Choice29) & StringTable.LazyString1932()
            Dim grid As DataGridView = GetPartyGrid()
            DataHelpers.FillGrid(cnn, cmdText, grid)
            SetPartyGrid(grid)
            grid = GetPartyGrid()
            ScreenScaler.ScaleGridColumns(grid, -1)
            SetPartyGrid(grid)
            ' Columns are rearranged only when the current record value matches. Column 0 is never
            ' changed. Each visible column is hidden and then shown again only if a SecondaryRows
            ' entry flagged true in item 2 matches its uppercased DataPropertyName in item 0. Item
            ' 1 supplies its display index.
            If ImportModule.RecordValues(CInt(ImportModule.CurrentIndex)) = StringTable.GetString1018() Then
                For col As Integer = 1 To GetPartyGrid().ColumnCount - 1
                    If GetPartyGrid().Columns(col).Visible Then
                        GetPartyGrid().Columns(col).Visible = False
                        For index As Integer = 0 To ImportModule.SecondaryRows.Count - 1
                            If ImportModule.SecondaryRows(index)(2) = True Then
                                If ImportModule.SecondaryRows(index)(0) = UCase(GetPartyGrid().Columns(col).DataPropertyName) Then
                                    GetPartyGrid().Columns(col).DisplayIndex = ImportModule.SecondaryRows(index)(1)
                                    GetPartyGrid().Columns(col).Visible = True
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

    Private Sub FilterRowsByText(sender As Object, e As EventArgs)
        If Not IsNothing(GetPartyGrid().CurrentCell) Then
            If GetMemberSearchBox().Text.Trim <> StringTable.EmptyText() Then
                For index As Integer = 0 To GetPartyGrid().RowCount - 1
                    Try
                        ' Rows are matched by a case-insensitive substring test on the current
                        ' cell's column. A row whose cell raises an exception keeps its previous
                        ' visibility.
                        GetPartyGrid().Rows(index).Visible = IIf(GetPartyGrid().Rows(index).Cells(GetPartyGrid().CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(GetMemberSearchBox().Text.ToUpper) > -1, True, False)
                    Catch
                    End Try
                Next
            Else
                ' An empty search shows a message and leaves row visibility unchanged.
                MsgBox(StringTable.LazyString1993())
            End If
        End If
    End Sub

    Private Sub ToggleTextFilterEnabled(sender As Object, e As EventArgs)
        ' The filter checkbox enables or disables the name box and the select button together.
        GetPartyNameBox().Enabled = GetFilterCheckBox().Checked
        GetSelectButton().Enabled = GetFilterCheckBox().Checked
    End Sub

    Private Sub ShowAllRows(sender As Object, e As EventArgs)
        For index As Integer = 0 To GetPartyGrid().RowCount - 1
            Try
                GetPartyGrid().Rows(index).Visible = True
            Catch
            End Try
        Next
    End Sub

    Private Sub ForwardKeyCode(sender As Object, e As KeyEventArgs)
        ' Only the key code is passed on, not the Handled flag.
        DataHelpers.ProcessKey(sender, e.KeyCode)
    End Sub
End Class
End Namespace
