' Configures a data-entry form for one of four modes (AdminRole, ModeSummary, CategoryTransfer,
' CategoryExpense) and decides what happens when it closes. InitializeForm opens a private OLE DB
' connection, fills combos and GetEntryGrid, and then shows, hides, relabels and reorders controls
' and grid columns from CurrentMode, IsEditMode and settings read through
' ImportModule.RecordValues. The public flags are meant to be set by the caller before the form is
' shown or closed, because both methods read them. On close, HandleFormClosing releases the
' connection and then either shows the report viewer, writes a computed net amount back into the
' voucher entry's current row, or reopens a main-window menu and selects the item that matches the
' mode.
Imports System.Data.OleDb
Imports App.Forms
Imports DataEntry
Imports Localization


Namespace App
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblTaxable40 As Label
    Friend WithEvents vERIFYgstinqUICK As mySWTOOL.melraRel.MyButton.StylishButton

    ''' <summary>
    ''' When True and no rows are pending, closing returns before any main-window menu is reopened.
    ''' </summary>
    Public _skipFocus As Boolean
    ''' <summary>
    ''' When True, closing shows the report viewer and skips the pending-row and menu logic.
    ''' </summary>
    Public _openReportOnClose As Boolean
    ''' <summary>
    ''' One-shot flag read on close: if set, it is cleared and the transactions menu is not
    ''' reopened.
    ''' </summary>
    Public CloseRequested As Boolean
    ''' <summary>
    ''' Starts True in admin and summary modes and becomes False when the mode-list setting contains
    ''' the mode's marker text.
    ''' </summary>
    Dim _hasDefaultSelection As Boolean
    ''' <summary>
    ''' Chooses between the detail item under EntryMenu and the entry item under AdminMenu when
    ''' closing in admin mode.
    ''' </summary>
    Public HideDetails As Boolean
    ''' <summary>
    ''' On close, selects the reports-menu branch instead of the entry-menu branch.
    ''' </summary>
    Public HighlightEmptySecond As Boolean
    ''' <summary>
    ''' Changes StylishButton3's caption on load, and on close selects items under OptionsMenu
    ''' instead of the transaction items.
    ''' </summary>
    Public HighlightEmptyThird As Boolean
    ''' <summary>
    ''' Hides both detail labels and textboxes in admin and summary modes, and picks
    ''' SummaryQuickItem on close.
    ''' </summary>
    Public HighlightEmptyFourth As Boolean
    ''' <summary>
    ''' On close, picks the entry/report menu branch; when False, the transactions or date-filter
    ''' menu is used.
    ''' </summary>
    Public _focusOnLoad As Boolean
    Public _pendingReopen As Boolean
    ''' <summary>
    ''' A value above zero makes closing run the amount reconciliation; the same count is also built
    ''' into those four queries.
    ''' </summary>
    Public RowsPending As Integer
    ''' <summary>
    ''' Set to 1 for admin and summary modes and to 2 for transfer and expense modes.
    ''' </summary>
    Dim _viewMode As Integer
    Public CurrentMode As Integer
    Public IncludeMatches As Boolean
    Public IsEditMode As Boolean
    ''' <summary>
    ''' Zero sends the closing form back to the transactions menu; any other value uses the
    ''' date-filter menu, and ActiveStatusValue selects its active item.
    ''' </summary>
    Public DateFilterMode As Integer
    Dim _documentCode As String
    Dim _cycle As Integer
    Dim _endMonth As Integer
    ''' <summary>
    ''' Holds the connection opened in InitializeForm; HandleFormClosing closes it.
    ''' </summary>
    Dim _connectionHolder As DataHelpers.DataAccessor
    ''' <summary>
    ''' Order matters: the connection must be open before the category combo is filled, and the
    ''' mode-specific layout runs before grid columns are rearranged and the grid is filled and
    ''' scaled.
    ''' </summary>
    Private Sub InitializeForm()
        _viewMode = 1

        ' A failure here only shows a message, so the form still loads without the category list.
        Try
            ' Any error opening the connection is shown and loading continues.
            _connectionHolder.Connection = New OleDbConnection(StringTable.GetString1037 & DataHelpers.DataFolder & StringTable.ConnectionPart & StatusFiles.TitleText & StringTable.ConnectionSuffix)
            _connectionHolder.Connection.Open()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try



        ' The state check keeps a failed open from breaking the fill; the combo simply stays
        ' unfilled.
        If _connectionHolder.Connection IsNot Nothing AndAlso _connectionHolder.Connection.State = System.Data.ConnectionState.Open Then DataHelpers.FillComboBox(_connectionHolder.Connection, StringTable.CategoryListQuery, GetCategoryCombo3, False)

        GetPanel13.Enabled = True
        GetPanel23.Enabled = False
        GetTextbox4.Enabled = False
        GetTextbox2.Enabled = False
        GetTextbox3.Enabled = False
        GetTextbox5.Enabled = False
        GetTextbox1.Enabled = False
        ' TabStop is False unless the setting equals the compared string exactly.
        StylishButton3.TabStop = IIf(ImportModule.RecordValues(ImportModule.TabStopSetting) <> StringTable.GetString1102, False, True)
        OptionControl.Enabled = False
        If ImportModule.RecordValues(ImportModule.OptionSetting) = 1 Then OptionControl.Enabled = True
        If HighlightEmptyThird Then StylishButton3.Text = StringTable.StringAt7154

        If CurrentMode = AdminRole Or CurrentMode = ModeSummary Then
            _viewMode = 1
            ' In AdminRole the column is hidden, and in ModeSummary it is shown; the detail
            ' textboxes and ExtraLabel below follow the same rule.
            GetColumn34.Visible = IIf(CurrentMode = AdminRole, False, True)
            If HighlightEmptyFourth = True Then


                DetailLabel1.Visible = False
                DetailLabel2.Visible = False

                DetailTextbox1.Visible = False
                DetailTextbox2.Visible = False
            Else
                DetailTextbox1.Visible = IIf(CurrentMode = AdminRole, False, True)
                DetailTextbox2.Visible = IIf(CurrentMode = AdminRole, False, True)
            End If


            ReferenceLabel.Visible = False
            ReferenceTextbox.Visible = False
            ExtraLabel.Visible = IIf(CurrentMode = AdminRole, False, True)

            _hasDefaultSelection = True
            Try
                ' Each mode looks for its own marker text in the same setting. Any exception, such
                ' as a missing setting, is swallowed and leaves _hasDefaultSelection True with the
                ' reference field hidden.
                If (CurrentMode = AdminRole And ImportModule.RecordValues(ImportModule.ModeListSetting).ToString.IndexOf(StringTable.CachedText1210) > -1) Or (CurrentMode = ModeSummary And ImportModule.RecordValues(ImportModule.ModeListSetting).ToString.IndexOf(StringTable.CachedText1437) > -1) Then
                    _hasDefaultSelection = False
                    ReferenceLabel.Visible = True
                    ReferenceTextbox.Visible = True
                    ' Gives FollowingTextbox the amount textbox's tab position so the visible
                    ' reference field fits into keyboard order.
                    FollowingTextbox.TabIndex = GetAmountTextbox.TabIndex
                End If
            Catch
            End Try


        ElseIf CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense Then
            ' Transfer and expense modes hide the option controls and many columns, and relabel
            ' headers with account-oriented text.
            _viewMode = 2
            OptionControl.Visible = False
            SecondaryOptionControl.Visible = False
            ModeLabel.Visible = True
            ModeLabel.Text = StringTable.StringAt7155
            ReferenceTextbox.Visible = True
            TransferLabel1.Visible = True
            TransferTextbox1.Visible = True

            TransferLabel2.Visible = True
            TransferTextbox2.Visible = True

            GetTextColumn21.HeaderText = StringTable.GetString5866
            GetTextColumn25.HeaderText = StringTable.ColumnTitleText
            Label15.Text = StringTable.StringAt7156
            GetTextColumn16.HeaderText = StringTable.AccountTitleText
            HeaderCaptionLabel.Text = StringTable.AccountTitleText
            Label16.Text = StringTable.StringAt7157

            GetColumn34.Visible = False
            GetColumn17.Visible = False
            GetColumn18.Visible = False
            GetColumn19.Visible = False
            GetColumn24.Visible = False
            GetColumn25.Visible = False

            GetColumn22.Visible = False
            GetColumn23.Visible = False
            GetColumn29.Visible = False
            GetTextColumn18.Visible = False
            GetColumn26.Visible = False
            NoteControl1.Visible = False

            NoteControl2.Visible = False
            ' Points the lookup helper at the current data path.
            LookupHelpBox.DbSourcePath = DataHelpers.CurrentPath


            ExtraLabel.Visible = False

            InfoControl.Visible = False
            GetColumn42.Visible = True
            GetColumn43.Visible = True
        End If

        ' Each mode sets its caption and column headers and picks a _cycle/_endMonth pair from
        ' BalanceTools. AdminRole and CategoryExpense leave _documentCode unassigned here.
        If CurrentMode = ModeSummary Then

            _documentCode = StringTable.CachedText1269
            Label1.Text = StringTable.StringAt7158
            GetColumn31.HeaderText = StringTable.StringAt7159
            GetColumn28.HeaderText = StringTable.StringAt7159

            GetTextColumn222.HeaderText = StringTable.GetString838
            _cycle = BalanceTools.Choice81
            _endMonth = BalanceTools.Choice10

            ModeLabel.Visible = True
        ElseIf CurrentMode = AdminRole Then


            Label1.Text = StringTable.GetString5856
            ' Replaces the third entry, so ReportCombo must already hold at least three items or
            ' this throws.
            ReportCombo.Items(2) = StringTable.GetString3812
            ReportCombo.Items.Add(StringTable.StringAt7160)

            _cycle = BalanceTools.Choice80
            _endMonth = BalanceTools.Choice09

            ' Admin mode replaces the period choices with exactly five options.
            PeriodCombo.Items.Clear()
            PeriodCombo.Items.Add(StringTable.PeriodOption1)
            PeriodCombo.Items.Add(StringTable.PeriodOption2)
            PeriodCombo.Items.Add(StringTable.DecodedText3103)
            PeriodCombo.Items.Add(StringTable.GetCachedString2705)
            PeriodCombo.Items.Add(StringTable.GetStringSlot2373)
            ModeLabel.Visible = True
        ElseIf CurrentMode = CategoryTransfer Then


            _documentCode = StringTable.CachedText1269
            Label1.Text = StringTable.StringAt7161
            GetColumn31.HeaderText = StringTable.StringAt7162
            GetTextColumn222.HeaderText = StringTable.LazyString2009

            _cycle = BalanceTools.Choice89
            _endMonth = BalanceTools.Choice10
        ElseIf CurrentMode = CategoryExpense Then

            Label1.Text = StringTable.StringAt7163
            GetColumn31.HeaderText = StringTable.StringAt7162
            GetTextColumn222.HeaderText = StringTable.LazyString2009

            _cycle = BalanceTools.Choice88
            _endMonth = BalanceTools.Choice09
        End If
        GetItemsPanel.DbSourceFile = DataHelpers.BasePath & StringTable.StringAt7164


        Try


            ' Every column visible at this point is hidden and shown again only if an enabled
            ' PrimaryRows entry names its DataPropertyName in upper case. For example, a column
            ' bound to "qty" reappears at DisplayIndex 3 only if a row ("QTY", 3, True) exists.
            ' Unmatched columns stay hidden, and columns already hidden are left alone.
            If ImportModule.RecordValues(ImportModule.ColumnLayoutSetting) = StringTable.GetString1018 Then
                Dim lastColumn As Integer
                lastColumn = GetEntryGrid.ColumnCount - 1
                For columnIndex As Integer = 0 To lastColumn

                    If GetEntryGrid.Columns.Item(columnIndex).Visible = True Then
                        GetEntryGrid.Columns.Item(columnIndex).Visible = False
                        ' Row fields used: (0) the upper-case property name, (1) the display
                        ' index, (2) an enabled flag.
                        For rowIndex As Integer = 0 To ImportModule.PrimaryRows.Count - 1
                            If ImportModule.PrimaryRows(rowIndex)(2) = True Then
                                If ImportModule.PrimaryRows(rowIndex)(0) = UCase(GetEntryGrid.Columns.Item(columnIndex).DataPropertyName) Then


                                    GetEntryGrid.Columns.Item(columnIndex).DisplayIndex = ImportModule.PrimaryRows(rowIndex)(1)
                                    GetEntryGrid.Columns.Item(columnIndex).Visible = True


                                    ' Stops at the first match, so a duplicate entry for the same
                                    ' column is ignored.
                                    Exit For
                                End If
                            End If

                        Next


                    End If


                Next

            End If

        Catch


        End Try



        ' Both fills target GetEntryGrid through the shared DataHelpers connection rather than
        ' _connectionHolder. The second query embeds DataHelpers.RunCounter twice.
        DataHelpers.FillGrid(DataHelpers.DataConnection.Connection, StringTable.StringAt7165, GetEntryGrid)

        DataHelpers.FillGrid(DataHelpers.DataConnection.Connection, StringTable.StringAt7166 & DataHelpers.RunCounter & StringTable.StringAt7167 & DataHelpers.RunCounter & StringTable.StringAt7168, GetEntryGrid)

        ' Scaling runs after both fills and after the column layout, so it covers the final set of
        ' columns.
        ScreenScaler.ScaleGridColumns(GetEntryGrid, -1)

        ' Edit mode lets users add rows in DataGrid2, unlocks the editable columns, keeps the two
        ' locked columns read-only and hides Button7 and Button8.
        If IsEditMode = True Then
            DataGrid2.AllowUserToAddRows = True
            EditableColumn1.ReadOnly = False
            EditableColumn2.ReadOnly = False

            EditableColumn3.ReadOnly = False
            EditableColumn4.ReadOnly = False

            LockedColumn1.ReadOnly = True
            LockedColumn2.ReadOnly = True
            EditableColumn5.ReadOnly = False
            EditableColumn6.ReadOnly = False

            DataGrid2.RowHeadersWidth += 20
            DataGrid2.TabIndex = 0


            ' Setting a DisplayIndex shifts the other columns, so the order of these four
            ' assignments decides the final arrangement.
            EditableColumn4.DisplayIndex = EditableColumn5.DisplayIndex
            MovedColumn.DisplayIndex = HiddenColumn1.DisplayIndex
            LockedColumn2.DisplayIndex = HiddenColumn1.DisplayIndex
            LockedColumn1.DisplayIndex = HiddenColumn1.DisplayIndex


            HiddenColumn1.Visible = False
            HiddenColumn2.Visible = False
            HiddenColumn3.Visible = False

            Button7.Visible = False
            Button8.Visible = False

            ' Refills the category combo through DataHelpers.Accessor and puts AllItemsText first
            ' at index 0. Errors are ignored, so the combo may lack that entry.
            Try
                DataHelpers.FillComboBox(DataHelpers.Accessor.Connection, StringTable.CategoryListQuery, GetCategoryCombo3, False)
                GetCategoryCombo3.Items.Insert(0, StringTable.AllItemsText)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The branches are exclusive in this order: report viewer, pending-row adjustment, then menu
    ''' restoration. The connection is closed first in every case.
    ''' </summary>
    Private Sub HandleFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Try
            ' Close errors are swallowed so they cannot stop the form from closing.
            _connectionHolder.CloseConnection(_connectionHolder)

        Catch
        End Try

        If _openReportOnClose Then
            Forms2.MainForm.ReportViewer.Show()
            Exit Sub
        End If

        If RowsPending > 0 Then
            Try
                ' Index 0 receives the net result, and indexes 1 to 4 receive the four query
                ' totals for this voucher entry and RowsPending.
                Dim amounts() As Double = New Double(4) {}
                ' Val turns an empty or non-numeric scalar into 0, so a missing total counts as
                ' zero.
                amounts(1) = Val(DataHelpers.ReadScalar(DataHelpers.Db.Connection, StringTable.StringAt7169 & Forms2.MainForm.VoucherEntry.EntryId & StringTable.GetCachedString2840 & RowsPending, True))
                amounts(2) = Val(DataHelpers.ReadScalar(DataHelpers.Db.Connection, StringTable.StringAt7170 & Forms2.MainForm.VoucherEntry.EntryId & StringTable.GetCachedString2840 & RowsPending, True))
                amounts(3) = Val(DataHelpers.ReadScalar(DataHelpers.Db.Connection, StringTable.StringAt7171 & Forms2.MainForm.VoucherEntry.EntryId & StringTable.GetCachedString2840 & RowsPending, True))
                amounts(4) = Val(DataHelpers.ReadScalar(DataHelpers.Db.Connection, StringTable.StringAt7172 & Forms2.MainForm.VoucherEntry.EntryId & StringTable.GetCachedString2840 & RowsPending, True))

                ' Net = (2 − 1) + (4 − 3). For example, totals 100, 250, 40 and 10 give 150 − 30 =
                ' 120.
                amounts(0) = amounts(2) - amounts(1) + amounts(4) - amounts(3)

                ' A zero net leaves the voucher row unchanged.
                If amounts(0) <> 0 Then
                    ' The user is asked only when the row already holds a different nonzero
                    ' amount. An empty or equal amount is overwritten without a prompt.
                    If Forms2.MainForm.VoucherEntry.ItemsGrid.CurrentRow.Cells(Forms2.MainForm.VoucherEntry.AmountColumn.Name).Value <> 0 And Forms2.MainForm.VoucherEntry.ItemsGrid.CurrentRow.Cells(Forms2.MainForm.VoucherEntry.AmountColumn.Name).Value <> amounts(0) Then
                        ' Declining jumps past the write, leaving both cells as they were. Any
                        ' exception, such as no current row, also abandons the adjustment.
                        If MsgBox(StringTable.StringAt7173 & amounts(0) & StringTable.LazyString1938, MsgBoxStyle.YesNo) <> vbYes Then
                            GoTo SkipAdjustment
                        End If

                    End If
                    ' Balance plus amount is kept constant. For example, balance 500 with amount
                    ' 80 gives a total of 580, and a new amount of 120 leaves a balance of 460.
                    Dim previousAmount As Double = Forms2.MainForm.VoucherEntry.ItemsGrid.CurrentRow.Cells(Forms2.MainForm.VoucherEntry.AmountColumn.Name).Value
                    Dim total As Double = Forms2.MainForm.VoucherEntry.ItemsGrid.CurrentRow.Cells(Forms2.MainForm.VoucherEntry.BalanceColumn.Name).Value + previousAmount
                    Forms2.MainForm.VoucherEntry.ItemsGrid.CurrentRow.Cells(Forms2.MainForm.VoucherEntry.AmountColumn.Name).Value = amounts(0)
                    Forms2.MainForm.VoucherEntry.ItemsGrid.CurrentRow.Cells(Forms2.MainForm.VoucherEntry.BalanceColumn.Name).Value = total - Forms2.MainForm.VoucherEntry.ItemsGrid.CurrentRow.Cells(Forms2.MainForm.VoucherEntry.AmountColumn.Name).Value
                End If
            Catch
            End Try
' The pending-row branch ends here, so no main-window menu is reopened after an adjustment.
SkipAdjustment:
        Else
            ' One-shot: ToolPanel is shown again once and the flag is cleared.
            If _pendingReopen Then
                _pendingReopen = False
                Forms2.MainForm.MainWindow.ToolPanel.Visible = True
            End If
            If _skipFocus = True Then Exit Sub

            ' Returns focus to the menu item that opened this mode, under the reports menu or the
            ' entry and admin menus.
            If _focusOnLoad = True Then
                If HighlightEmptySecond = True Then
                    Forms2.MainForm.MainWindow.ReportsMenu.ShowDropDown()
                    If CurrentMode = AdminRole Then
                        Forms2.MainForm.MainWindow.AdminReportItem.Select()
                    ElseIf CurrentMode = ModeSummary Then
                        Forms2.MainForm.MainWindow.SummaryReportItem.Select()
                    ElseIf CurrentMode = CategoryTransfer Then
                        Forms2.MainForm.MainWindow.TransferReportItem.Select()
                    ElseIf CurrentMode = CategoryExpense Then
                        Forms2.MainForm.MainWindow.ExpenseReportItem.Select()
                    End If
                Else
                    ' Admin mode depends on IncludeMatches and HideDetails. Each other mode has
                    ' one fixed entry item.
                    Select Case CurrentMode
                        Case AdminRole
                            If IncludeMatches Then
                                If HideDetails Then
                                    Forms2.MainForm.MainWindow.EntryMenu.ShowDropDown()
                                    Forms2.MainForm.MainWindow.AdminDetailItem.Select()
                                Else
                                    Forms2.MainForm.MainWindow.AdminMenu.ShowDropDown()
                                    Forms2.MainForm.MainWindow.AdminEntryItem.Select()
                                End If
                            Else
                                Forms2.MainForm.MainWindow.EntryMenu.ShowDropDown()
                                Forms2.MainForm.MainWindow.AdminListItem.Select()
                            End If

                        Case ModeSummary
                            Forms2.MainForm.MainWindow.EntryMenu.ShowDropDown()
                            Forms2.MainForm.MainWindow.SummaryEntryItem.Select()

                        Case CategoryTransfer

                            Forms2.MainForm.MainWindow.EntryMenu.ShowDropDown()
                            Forms2.MainForm.MainWindow.TransferEntryItem.Select()
                        Case CategoryExpense
                            Forms2.MainForm.MainWindow.EntryMenu.ShowDropDown()
                            Forms2.MainForm.MainWindow.ExpenseEntryItem.Select()

                    End Select
                End If
            Else

                If DateFilterMode = 0 Then
                    ' SuppressMenuReturn set in DataHelpers blocks all menu reopening in both
                    ' date-filter branches.
                    If DataHelpers.SuppressMenuReturn = False Then

                        If CloseRequested Then
                            CloseRequested = False
                        Else

                            Forms2.MainForm.MainWindow.TransactionsMenu.ShowDropDown()
                            Select Case CurrentMode
                                Case AdminRole
                                    If IncludeMatches Then
                                        Forms2.MainForm.MainWindow.AdminMatchItem.Select()
                                    Else
                                        Forms2.MainForm.MainWindow.AdminTransactionItem.Select()
                                    End If

                                Case ModeSummary
                                    ' For summary mode, HighlightEmptyFourth takes precedence over
                                    ' HighlightEmptyThird.
                                    If HighlightEmptyFourth Then
                                        Forms2.MainForm.MainWindow.SummaryQuickItem.Select()
                                    Else
                                        If HighlightEmptyThird Then
                                            Forms2.MainForm.MainWindow.OptionsMenu.ShowDropDown()
                                            Forms2.MainForm.MainWindow.SummaryOptionItem.Select()
                                        Else
                                            Forms2.MainForm.MainWindow.SummaryTransactionItem.Select()
                                        End If
                                    End If

                                Case CategoryTransfer
                                    If HighlightEmptyThird Then
                                        Forms2.MainForm.MainWindow.OptionsMenu.ShowDropDown()
                                        Forms2.MainForm.MainWindow.TransferOptionItem.Select()
                                    Else
                                        Forms2.MainForm.MainWindow.TransferTransactionItem.Select()
                                    End If

                                Case CategoryExpense
                                    If HighlightEmptyThird Then
                                        Forms2.MainForm.MainWindow.OptionsMenu.ShowDropDown()
                                        Forms2.MainForm.MainWindow.ExpenseOptionItem.Select()
                                    Else
                                        Forms2.MainForm.MainWindow.ExpenseTransactionItem.Select()
                                    End If
                            End Select
                        End If

                    End If
                Else
                    ' Only admin and summary modes have date-filter items. In transfer and expense
                    ' modes the menu opens with nothing selected.
                    If DataHelpers.SuppressMenuReturn = False Then
                        Forms2.MainForm.MainWindow.DateFilterMenu.ShowDropDown()
                        Select Case CurrentMode
                            Case AdminRole
                                If DateFilterMode = ActiveStatusValue Then
                                    Forms2.MainForm.MainWindow.AdminActiveItem.Select()
                                Else

                                    Forms2.MainForm.MainWindow.AdminDateItem.Select()
                                End If
                            Case ModeSummary
                                If DateFilterMode = ActiveStatusValue Then
                                    Forms2.MainForm.MainWindow.SummaryActiveItem.Select()
                                Else
                                    Forms2.MainForm.MainWindow.SummaryDateItem.Select()
                                End If

                        End Select
                    End If
                End If

            End If
        End If
    End Sub

End Class
End Namespace
