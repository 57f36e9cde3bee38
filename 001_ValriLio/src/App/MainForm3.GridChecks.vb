' Loads one record for the current company and branch into text boxes and labels, toggles check
' marks in ItemsGrid rows, deletes the selected ItemsGrid row after two confirmations, and fills
' five subtotal labels from scalar queries. Database work goes through the shared connection,
' command and reader held in DataHelpers.ConnectionHolder3, so a later query through that holder
' replaces the command and reader set here. The integer Mode field decides which column a delete
' subtracts and which captions SetPanelVisible writes, so SwitchToSummaryView sets Mode before
' calling it. Key handlers clear a text box on navigation keys or move focus from a text box to
' its grid.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the first row of the query result into controls and fields. The two inner Try blocks
    ''' are independent: a failed read in the first skips the rest of the text fields, but the
    ''' second block still runs, and the reverse also holds. LoadCounters runs whether or not a row
    ''' was found.
    ''' </summary>
    Public Sub LoadRecord()
        Try
            ' The command text is string-table fragments joined with CompanyId and BranchId. The
            ' command and reader are stored on the shared holder rather than in locals, so other
            ' code using ConnectionHolder3 sees them and can replace them.
            DataHelpers.ConnectionHolder3.Command = New OleDbCommand(StringTable.GetString13049() & DataHelpers.CompanyId & StringTable.GetString9280() & DataHelpers.BranchId, DataHelpers.ConnectionHolder3.Connection)
            DataHelpers.ConnectionHolder3.Reader = DataHelpers.ConnectionHolder3.Command.ExecuteReader

            DataHelpers.ConnectionHolder3.Reader.Read()
            If DataHelpers.ConnectionHolder3.Reader.HasRows Then
                Try
                    EmailTextBox.Text = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13050()).ToString
                    AddressTextBox.Text = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13051()).ToString
                    PhoneTextBox.Text = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13052()).ToString
                    NoteLabel.Text = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13053()).ToString
                    PriceLabel.Text = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13054()).ToString
                    ' DepartmentLabel mirrors PriceLabel here, and LoadSubtotals keeps the same
                    ' pairing after it recomputes PriceLabel.
                    DepartmentLabel.Text = PriceLabel.Text
                    NameTextBox.Text = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13055()).ToString

                Catch
                End Try

                Try
                    GetNameTextBox.Text = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13056()).ToString
                    ' The reader returns Object values, and any conversion to the field types
                    ' happens at assignment. A failed conversion drops into the empty Catch and
                    ' leaves the remaining fields unchanged.
                    Attempts = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13057())
                    ClubbedCount = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13058())
                    Marker = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13059())
                    FourthCount = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13060())
                Catch
                End Try
            End If


            LoadCounters()
            EmailTextBox.Focus()
        Catch ex As Exception
            ' The message comes from the Err object, which holds the exception caught here.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Hands the cell event and both text boxes to DataHelpers.IsiTextBoxDataGrid.
    ''' HandleGridSelectionChanged makes the same call after recording an id.
    ''' </summary>
    Private Sub HandleCellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        DataHelpers.IsiTextBoxDataGrid(e, SearchTextBox, FilterTextBox)
    End Sub

    ''' <summary>
    ''' Flips the check cell only for a click in column 0 of a data row. A click on the header row
    ''' reports RowIndex -1 and is ignored.
    ''' </summary>
    Private Sub ToggleCheckMarkOnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        If e.RowIndex >= 0 Then
            If e.ColumnIndex = 0 Then
                If ItemsGrid.Rows(e.RowIndex).Cells(StringTable.CheckColumnName()).Value = False Then
                    ItemsGrid.Rows(e.RowIndex).Cells(StringTable.CheckColumnName()).Value = True
                Else
                    ItemsGrid.Rows(e.RowIndex).Cells(StringTable.CheckColumnName()).Value = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flip as ToggleCheckMarkOnClick, but the clicked column is not checked, so a click in
    ''' any cell of a data row flips that row's check cell.
    ''' </summary>
    Private Sub ToggleCheckMarkOnCellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        If e.RowIndex >= 0 Then
            If ItemsGrid.Rows(e.RowIndex).Cells(StringTable.CheckColumnName()).Value = False Then
                ItemsGrid.Rows(e.RowIndex).Cells(StringTable.CheckColumnName()).Value = True
            Else
                ItemsGrid.Rows(e.RowIndex).Cells(StringTable.CheckColumnName()).Value = False
            End If
        End If
    End Sub

    Private Sub HandleGridKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Arrow keys, Page Down (Keys.Next) and Page Up (Keys.Prior) reset FilterTextBox to the
        ' default text and never toggle. Or evaluates every comparison, which only costs time
        ' here.
        If e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Left Or e.KeyCode = System.Windows.Forms.Keys.Right Or e.KeyCode = System.Windows.Forms.Keys.Next Or e.KeyCode = System.Windows.Forms.Keys.Prior Then
            FilterTextBox.Text = StringTable.DefaultText()
        Else
            If Not IsNothing(ItemsGrid.CurrentCell) Then
                ' Space flips the current row's check cell only when the current cell is in column
                ' 0, the same column rule as the mouse handler. CurrentCell was checked for
                ' Nothing just above.
                If e.KeyCode = System.Windows.Forms.Keys.Space And ItemsGrid.CurrentCell.ColumnIndex = 0 Then
                    If ItemsGrid.Rows(ItemsGrid.CurrentRow.Index).Cells(StringTable.CheckColumnName()).Value = False Then
                        ItemsGrid.Rows(ItemsGrid.CurrentRow.Index).Cells(StringTable.CheckColumnName()).Value = True
                    Else
                        ItemsGrid.Rows(ItemsGrid.CurrentRow.Index).Cells(StringTable.CheckColumnName()).Value = False
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same navigation key set as HandleGridKeyDown, but resets SearchTextBox instead of
    ''' FilterTextBox.
    ''' </summary>
    Private Sub ClearOnNavigationKey(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Left Or e.KeyCode = System.Windows.Forms.Keys.Right Or e.KeyCode = System.Windows.Forms.Keys.Next Or e.KeyCode = System.Windows.Forms.Keys.Prior Then
            SearchTextBox.Text = StringTable.DefaultText()
        End If
    End Sub

    ''' <summary>
    ''' Both Yes/No prompts must be answered Yes. The first prompt defaults to No (DefaultButton2).
    ''' The current row's id is appended to string-table command text and run through
    ''' DataHelpers.ExecuteNonQuery before the grid row is removed. Any error is shown in a message
    ''' box.
    ''' </summary>
    Private Sub DeleteSelectedRow(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            If ItemsGrid.RowCount >= 1 Then
                Dim Baris As Integer = ItemsGrid.CurrentRow.Index ' menunjukkan nomor baris yang di select sekarang
                If MsgBox(StringTable.CachedString5436(), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.DefaultButton2, StringTable.GetText3671()) = MsgBoxResult.Yes Then
                    If MsgBox(StringTable.GetString3942(), MsgBoxStyle.YesNo + MsgBoxStyle.Critical, StringTable.GetText3671()) = MsgBoxResult.Yes Then
                        _selectedId = CInt(ItemsGrid.CurrentRow.Cells(StringTable.GetCachedString2968()).Value)
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13048() & _selectedId, True, True, StringTable.DefaultText())

                        If Mode = 1 Then
                            ' Lowers the running total in MessageLabel by the row's value, read
                            ' before the row is removed. Val turns blank or non-numeric text into
                            ' 0. For example, "150" minus a cell of 40 gives "110". Modes 2, 3 and
                            ' 7 subtract a different column, and every other mode leaves the total
                            ' alone.
                            MessageLabel.Text = Val(MessageLabel.Text) - Val(ItemsGrid.Rows(ItemsGrid.CurrentCell.RowIndex).Cells(StringTable.GetString13015()).Value)
                        ElseIf Mode = 2 Or Mode = 3 Or Mode = 7 Then
                            MessageLabel.Text = Val(MessageLabel.Text) - Val(ItemsGrid.Rows(ItemsGrid.CurrentCell.RowIndex).Cells(StringTable.GetString13013()).Value)
                        End If

                        ItemsGrid.Rows.RemoveAt(ItemsGrid.CurrentCell.RowIndex)
                        ' Once the grid is empty, the total is forced to 0 whatever the
                        ' subtraction produced.
                        If ItemsGrid.Rows.Count = 0 Then
                            MessageLabel.Text = 0
                        End If

                        Try
                            ' Selects the same index again, which now holds the row that followed
                            ' the deleted one. With rows 0 to 4, deleting row 2 gives Baris 2 and
                            ' a count of 4, so the former row 3 is selected. Deleting the last row
                            ' makes Baris equal the count, so nothing is selected.
                            If ItemsGrid.Rows.Count > 0 And ItemsGrid.Rows.Count > Baris Then
                                ItemsGrid.Rows(Baris).Selected = True
                            End If
                        Catch
                        End Try

                        ' Button states are refreshed after the row count changes.
                        UpdateButtonStates()

                    End If
                End If
            End If

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Stores HistoryGrid's current row id in _selectedId, the same field DeleteSelectedRow sets
    ''' from ItemsGrid. Any exception is swallowed, so a bad id leaves the field unchanged.
    ''' </summary>
    Private Sub HandleGridSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Try

            If HistoryGrid.Rows.Count >= 1 Then
                _selectedId = CInt(HistoryGrid.CurrentRow.Cells(StringTable.GetString12996()).Value)

            End If

            DataHelpers.IsiTextBoxDataGrid(e, SearchTextBox, FilterTextBox)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' CancelButton changes only when HistoryGrid has rows. With an empty grid it keeps its
    ''' previous enabled state while the grid and GetPreviewButton still change.
    ''' </summary>
    Private Sub SetControlsEnabled(ByVal ret As Boolean)
        HistoryGrid.Enabled = ret

        If HistoryGrid.Rows.Count > 0 Then
            CancelButton.Enabled = ret
        End If

        GetPreviewButton.Enabled = ret
    End Sub


    ''' <summary>
    ''' Shows or hides the label group as one unit, then sets captions by Mode. Modes 4 and 5 set
    ''' CountLabel, UnitLabel and QuantityLabel. Other modes leave CountLabel's text as it was.
    ''' </summary>
    Private Sub SetPanelVisible(ByVal ret As Boolean)

        UnitLabel.Visible = ret
        DiscountLabel.Visible = ret
        TaxLabel.Visible = ret

        SubtotalLabel.Visible = ret
        StatusLabel.Visible = ret

        AmountLabel.Visible = ret

        TimeLabel.Visible = ret

        RoleLabel.Visible = ret

        UserLabel.Visible = ret
        TimeLabel.Visible = ret

        DateLabel.Visible = ret

        PriceLabel.Visible = ret

        If Mode = 4 Then
            CountLabel.Text = StringTable.GetCachedText12797()
            UnitLabel.Text = StringTable.GetCachedText12797()

            QuantityLabel.Text = StringTable.GetCachedText12807()


        ElseIf Mode = 5 Then
            CountLabel.Text = StringTable.GetString13061()
            UnitLabel.Text = StringTable.DefaultText()
            QuantityLabel.Text = StringTable.GetString13062()


        Else
            UnitLabel.Text = StringTable.DefaultText()
            QuantityLabel.Text = StringTable.GetString13062()

        End If

    End Sub

    Private Sub SwitchToSummaryView(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Mode must be set before SetPanelVisible so that its mode 5 branch picks the captions.
        Mode = 5
        SetPanelVisible(False)
        ' The scalar result passes through Val, so an empty or non-numeric result shows as 0. The
        ' literal 5 appended to the query text is the same number just assigned to Mode.
        ItemLabel.Text = Val(DataHelpers.ExecuteScalarQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13047() & DataHelpers.CompanyId & StringTable.GetString9280() & DataHelpers.BranchId & StringTable.GetString12998() & 5, True))
        ContentPanel.Visible = True
        ContentPanel.BringToFront()
        FooterPanel.Visible = False

        HistoryGrid.Columns(StringTable.GetString13046()).Visible = True
        LoadSummary()

    End Sub

    Private Sub RecalculateTotal()
        ' Adds the four text boxes with Val. For example, "10", "", "2.5" and "abc" give 12.5,
        ' because blank and non-numeric text count as 0.
        NoteLabel.Text = Val(EmailTextBox.Text) + Val(AddressTextBox.Text) + Val(PhoneTextBox.Text) + Val(GetNameTextBox.Text)
    End Sub

    ''' <summary>
    ''' Runs five scalar queries. Each query's lower bound is one past the previous query's upper
    ''' bound (CountArray(k) + 1), and the last range ends at RunCounter + 1. When the setting
    ''' equals 3, the bounds come from CountArray(1) to CountArray(4); otherwise they come from
    ''' CountArray(1), (5), (6) and (7). For example, with CountArray(1)=8 and CountArray(5)=12,
    ''' RoleLabel's query gets 9 and 12.
    ''' </summary>
    Private Sub LoadSubtotals()
        Try
            If DataHelpers.SettingsStore(DataHelpers.SettingKey) = 3 Then
                ItemLabel.Text = Val(DataHelpers.ExecuteScalarQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13047() & DataHelpers.CompanyId & StringTable.GetString9280() & DataHelpers.BranchId & StringTable.GetString12998() & 4 & StringTable.GetString13063() & DataHelpers.RunCounter & StringTable.GetString13064() & CountArray(1) & StringTable.GetString1059(), True))

                RoleLabel.Text = Val(DataHelpers.ExecuteScalarQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13047() & DataHelpers.CompanyId & StringTable.GetString9280() & DataHelpers.BranchId & StringTable.GetString12998() & 4 & StringTable.GetString13063() & CInt(CountArray(1) + 1) & StringTable.GetString13065() & CountArray(2) & StringTable.GetString1059(), True))
                UserLabel.Text = Val(DataHelpers.ExecuteScalarQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13047() & DataHelpers.CompanyId & StringTable.GetString9280() & DataHelpers.BranchId & StringTable.GetString12998() & 4 & StringTable.GetString13063() & CInt(CountArray(2) + 1) & StringTable.GetString13065() & CountArray(3) & StringTable.GetString1059(), True))
                TimeLabel.Text = Val(DataHelpers.ExecuteScalarQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13047() & DataHelpers.CompanyId & StringTable.GetString9280() & DataHelpers.BranchId & StringTable.GetString12998() & 4 & StringTable.GetString13063() & CInt(CountArray(3) + 1) & StringTable.GetString13065() & CountArray(4) & StringTable.GetString1059(), True))


                DateLabel.Text = Val(DataHelpers.ExecuteScalarQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13047() & DataHelpers.CompanyId & StringTable.GetString9280() & DataHelpers.BranchId & StringTable.GetString12998() & 4 & StringTable.GetString13063() & CInt(CountArray(4) + 1) & StringTable.GetString13065() & CInt(DataHelpers.RunCounter + 1) & StringTable.GetString13066(), True))

            Else
                ItemLabel.Text = Val(DataHelpers.ExecuteScalarQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13047() & DataHelpers.CompanyId & StringTable.GetString9280() & DataHelpers.BranchId & StringTable.GetString12998() & 4 & StringTable.GetString13063() & DataHelpers.RunCounter & StringTable.GetString13064() & CountArray(1) & StringTable.GetString1059(), True))

                RoleLabel.Text = Val(DataHelpers.ExecuteScalarQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13047() & DataHelpers.CompanyId & StringTable.GetString9280() & DataHelpers.BranchId & StringTable.GetString12998() & 4 & StringTable.GetString13063() & CInt(CountArray(1) + 1) & StringTable.GetString13065() & CountArray(5) & StringTable.GetString1059(), True))
                UserLabel.Text = Val(DataHelpers.ExecuteScalarQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13047() & DataHelpers.CompanyId & StringTable.GetString9280() & DataHelpers.BranchId & StringTable.GetString12998() & 4 & StringTable.GetString13063() & CInt(CountArray(5) + 1) & StringTable.GetString13065() & CountArray(6) & StringTable.GetString1059(), True))
                TimeLabel.Text = Val(DataHelpers.ExecuteScalarQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13047() & DataHelpers.CompanyId & StringTable.GetString9280() & DataHelpers.BranchId & StringTable.GetString12998() & 4 & StringTable.GetString13063() & CInt(CountArray(6) + 1) & StringTable.GetString13065() & CountArray(7) & StringTable.GetString1059(), True))


                DateLabel.Text = Val(DataHelpers.ExecuteScalarQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13047() & DataHelpers.CompanyId & StringTable.GetString9280() & DataHelpers.BranchId & StringTable.GetString12998() & 4 & StringTable.GetString13063() & CInt(CountArray(7) + 1) & StringTable.GetString13065() & CInt(DataHelpers.RunCounter + 1) & StringTable.GetString13066(), True))

            End If
        Catch
            ' If any primary query or CountArray access throws, these fallback queries build every
            ' bound from RunCounter alone. This block has no handler of its own, so an error here
            ' reaches the caller.
            ItemLabel.Text = Val(DataHelpers.ExecuteScalarQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13047() & DataHelpers.CompanyId & StringTable.GetString9280() & DataHelpers.BranchId & StringTable.GetString12998() & 4 & StringTable.GetString13067() & DataHelpers.RunCounter & StringTable.GetString13064() & DataHelpers.RunCounter & StringTable.GetString13068(), True))
            RoleLabel.Text = Val(DataHelpers.ExecuteScalarQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13047() & DataHelpers.CompanyId & StringTable.GetString9280() & DataHelpers.BranchId & StringTable.GetString12998() & 4 & StringTable.GetString13067() & DataHelpers.RunCounter & StringTable.GetString13069() & DataHelpers.RunCounter & StringTable.GetString13070(), True))
            UserLabel.Text = Val(DataHelpers.ExecuteScalarQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13047() & DataHelpers.CompanyId & StringTable.GetString9280() & DataHelpers.BranchId & StringTable.GetString12998() & 4 & StringTable.GetString13067() & DataHelpers.RunCounter & StringTable.GetString13071() & DataHelpers.RunCounter & StringTable.GetString13072(), True))
            TimeLabel.Text = Val(DataHelpers.ExecuteScalarQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13047() & DataHelpers.CompanyId & StringTable.GetString9280() & DataHelpers.BranchId & StringTable.GetString12998() & 4 & StringTable.GetString13067() & DataHelpers.RunCounter & StringTable.GetString13073() & CInt(DataHelpers.RunCounter + 1) & StringTable.GetString13074(), True))
            DateLabel.Text = Val(DataHelpers.ExecuteScalarQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13047() & DataHelpers.CompanyId & StringTable.GetString9280() & DataHelpers.BranchId & StringTable.GetString12998() & 4 & StringTable.GetString13067() & CInt(DataHelpers.RunCounter + 1) & StringTable.GetString13075() & CInt(DataHelpers.RunCounter + 1) & StringTable.GetString13066(), True))
        End Try

        ' PriceLabel is the sum of the five subtotals. DepartmentLabel copies it, and LoadCounters
        ' then refreshes the counters.
        PriceLabel.Text = Val(TimeLabel.Text) + Val(ItemLabel.Text) + Val(RoleLabel.Text) + Val(UserLabel.Text) + Val(DateLabel.Text)

        DepartmentLabel.Text = Val(PriceLabel.Text)
        LoadCounters()
    End Sub

    Private Sub OnEnterFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Pairs HistoryGrid with SearchTextBox through the shared AutoNumberColumn. OnLeaveGrid
        ' makes the same pairing for ItemsGrid and FilterTextBox.
        DataHelpers.IsiTextBox_AutoNumeric(HistoryGrid, DataHelpers.AutoNumberColumn, SearchTextBox)
    End Sub

    Private Sub ForwardKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Passes each typed character and SearchTextBox to DataHelpers.IsiTextBox_Numberic.
        ' ForwardKeyPressToField does the same for FilterTextBox.
        DataHelpers.IsiTextBox_Numberic(e.KeyChar, SearchTextBox)
    End Sub

    Private Sub OnLeaveGrid(ByVal sender As Object, ByVal e As System.EventArgs)
        DataHelpers.IsiTextBox_AutoNumeric(ItemsGrid, DataHelpers.AutoNumberColumn, FilterTextBox)
    End Sub

    Private Sub MoveFocusToGrid(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Only vertical and page keys move focus to HistoryGrid, so Left and Right still move the
        ' caret inside the text box.
        If e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Next Or e.KeyCode = System.Windows.Forms.Keys.Prior Then
            HistoryGrid.Focus()
        End If
    End Sub

    Private Sub ForwardKeyPressToField(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        DataHelpers.IsiTextBox_Numberic(e.KeyChar, FilterTextBox)
    End Sub

    Private Sub MoveFocusToList(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Next Or e.KeyCode = System.Windows.Forms.Keys.Prior Then
            ' Uses the same key set as MoveFocusToGrid, but moves focus to ItemsGrid.
            ItemsGrid.Focus()
        End If
    End Sub

    Private Sub OnRecalculateClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Recomputes NoteLabel from the four input boxes on demand.
        RecalculateTotal()
    End Sub

    Private Sub OnPlaceholderClick(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
End Class
End Namespace
