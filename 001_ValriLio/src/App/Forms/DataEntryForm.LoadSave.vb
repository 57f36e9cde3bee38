' Prepares a data-entry form on load, loads a document into it through Save, and copies late-bound
' row data into its item and summary grids. LoadRecord hides the form and sets up its controls
' differently depending on whether Mode equals ViewMode. It then scales and formats the grids,
' fills the customer grid with a query chosen by the settlement flags, and shows the form. When
' one of six main-form views is visible, LoadRecord queries the document number and status for
' RecordId and calls Save at once. Save either refreshes the summary or calls LoadReport, then
' locks the header on success. State shared across methods includes _lastPrepayment, and
' _loadStage, which Save sets and FillGrid reads.
Imports System.Data.OleDb
Imports System.Reflection
Imports Localization

Namespace App.Forms
    Partial Public Class DataEntryForm
        Inherits Form

        ''' <summary>
        ''' Compared with Mode in Save to choose between the summary-refresh path and the LoadReport
        ''' path.
        ''' </summary>
        Public ReadOnly EntryMode As Object

        ''' <summary>
        ''' Appended to two queries in LoadRecord and passed to LoadReport in Save, so it must be
        ''' set before the form loads when the automatic path runs.
        ''' </summary>
        Public RecordId As Integer '调用的单据编号
        ''' <summary>
        ''' Read from the database in LoadRecord's automatic path, then passed unchanged to
        ''' LoadReport.
        ''' </summary>
        Public RecordStatus As Integer

        ''' <summary>
        ''' Seeded from RunCounter in view mode, updated after each successful Save and written back
        ''' into the prepayment box when Save fails, so a failed load reverts to the last accepted
        ''' amount.
        ''' </summary>
        Private _lastPrepayment As Integer '上一次输入的预收款金额

        ''' <summary>
        ''' Wired to Load, so the setup, the grid loads and the automatic Save run once.
        ''' </summary>
        Private Sub LoadRecord(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            ' Any failure during setup is shown in a message box, leaving the form in whatever
            ' state it had reached.
            Try
                ' The form stays hidden while its controls are rearranged; MyBase.Show further
                ' down makes it visible only after configuration.
                Me.Hide()
                Call DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
                ' All three buttons start hidden and are shown again only in view mode.
                GetResetButton().Visible = False
                Me.GetApplyButton().Visible = False
                GetCloseButton().Visible = False

                If Mode = ViewMode Then
                    GetResetButton().Visible = True
                    Me.GetApplyButton().Visible = True
                    GetCloseButton().Visible = True
                    Me.GetStatusLabel().Text = StringTable.LookupString28617() '多个单据对应一个结算单编号
                    GetExportButton().Visible = False
                    GetPrintButton().Visible = False
                    GetDatePicker().Visible = False
                    GetBrowseButton().Visible = False
                    GetBoxCountColumn().Visible = True
                    Me.GetAmountColumn().Visible = True
                    GetPrepaymentBox().Visible = True
                    GetPrepaymentLabel().Visible = True
                    ' The field and the box both take RunCounter, so a Save that fails before any
                    ' success restores this same value.
                    _lastPrepayment = DataHelpers.RunCounter
                    GetPrepaymentBox().Text = DataHelpers.RunCounter
                    _connection = DataHelpers.Db.connectionString
                    ' The refresh button appears only when the setting stored under ThresholdKey
                    ' is positive.
                    If DataHelpers.SettingsStore(DataHelpers.ThresholdKey) > 0 Then Me.GetRefreshButton().Visible = True
                Else
                    Me.GetDiscountLabel().Visible = False
                    GetDateColumn().Visible = False
                    Me.GetNameColumn().Visible = False
                    GetBoxCountColumn().Visible = True
                    Me.GetAmountColumn().Visible = True
                    GetPrepaymentBox().Visible = False '不能修改预收款金额
                    GetPrepaymentLabel().Visible = False
                    Me.GetIncomingRadio().Text = StringTable.LookupString28618()
                    Me.GetOutgoingRadio().Text = StringTable.LookupString28619()
                    GetDatePicker().Visible = True
                    GetBrowseButton().Visible = True
                End If
                App.Forms2.MainForm.GetHostForm().GetTitleLabel().Text = Me.GetStatusLabel().Text

                ' Each grid is read, scaled with -1 and written back through its setter; the same
                ' get-scale-set pattern repeats for the summary and customer grids.
                Dim grid As DataGridView = GetItemGrid()
                Call ScreenScaler.ScaleGridColumns(grid, -1)
                Call Me.SetItemGrid(grid)
                grid = GetSummaryGrid()
                Call ScreenScaler.ScaleGridColumns(grid, -1)
                Call Me.SetSummaryGrid(grid)
                ' The formats are applied only when the FormatKey setting matches; a missing
                ' column throws here and is swallowed so loading continues.
                Try
                    If DataHelpers.TargetObject(DataEntry.ImportModule.FormatKey) = StringTable.GetString1018() Then
                        GetItemGrid().Columns(StringTable.LookupString28584()).DefaultCellStyle.Format = StringTable.GetString1019()
                        GetSummaryGrid().Columns(StringTable.LookupString28569()).DefaultCellStyle.Format = StringTable.GetString1019()
                        GetCustomerGrid().Columns(StringTable.GetString975()).DefaultCellStyle.Format = StringTable.GetString1019()
                    End If
                Catch

                End Try
                GetRawDateColumn().SortMode = DataGridViewColumnSortMode.NotSortable
                Me.GetStatusColumn().SortMode = DataGridViewColumnSortMode.NotSortable
                GetDescriptionColumn().SortMode = DataGridViewColumnSortMode.NotSortable
                Me.GetNotesColumn().SortMode = DataGridViewColumnSortMode.NotSortable
                Me.GetCodeColumn().SortMode = DataGridViewColumnSortMode.NotSortable
                Me.GetQuantityColumn().SortMode = DataGridViewColumnSortMode.NotSortable
                '加载客户数据库
                GetCustomerSource().DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020() '系统数据库
                ' The customer query is chosen by the flags in order: credit first, then prepaid,
                ' otherwise a default query; the credit query embeds BalanceTools.Choice29 and
                ' Choice38.
                If DataHelpers.CreditSettlement Then
                    grid = GetCustomerGrid()
                    Call DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1021() & BalanceTools.Choice29 & StringTable.GetString1022() & BalanceTools.Choice38 & StringTable.GetString1023(), grid)
                    Call Me.SetCustomerGrid(grid)
                ElseIf DataHelpers.PrepaidSettlement Then
                    grid = GetCustomerGrid()
                    Call DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1025(), grid)
                    Call Me.SetCustomerGrid(grid)
                Else
                    grid = GetCustomerGrid()
                    Call DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1026(), grid)
                    Call Me.SetCustomerGrid(grid)
                End If
                ' The customer grid is scaled only after it has been filled.
                grid = GetCustomerGrid()
                Call ScreenScaler.ScaleGridColumns(grid, -1)
                Call Me.SetCustomerGrid(grid)

                ' Or does not short-circuit, so all four flags are evaluated; for any of them
                ' every customer column becomes read-only, and credit settlement also hides the
                ' balance labels.
                If DataHelpers.CreditSettlement Or DataHelpers.PrepaidSettlement Or DataHelpers.FixedSettlement Or DataHelpers.QuotaSettlement Then '这几种结算方式禁止编辑
                    If DataHelpers.CreditSettlement Then
                        GetBalanceLabel().Visible = False
                        GetBalanceValueLabel().Visible = False
                        GetBalanceHintLabel().Visible = False
                    End If
                    For i = 0 To GetCustomerGrid().ColumnCount - 1
                        GetCustomerGrid().Columns(i).ReadOnly = True
                    Next
                Else
                    Try
                        ' With price hiding on, every visible column is hidden and then re-shown
                        ' only if a SecondaryRows entry has field 2 True and field 0 equal to the
                        ' upper-cased DataPropertyName; field 1 gives its DisplayIndex. For
                        ' example, DataPropertyName "qty" matched by a row ("QTY", 3, True) is
                        ' shown read-only at position 3, while unmatched columns stay hidden.
                        If DataEntry.ImportModule.RecordValues(DataEntry.ImportModule.PriceHideKey) = StringTable.GetString1018() Then
                            '隐藏价格
                            For i = 0 To GetCustomerGrid().ColumnCount - 1
                                If GetCustomerGrid().Columns(i).Visible Then
                                    GetCustomerGrid().Columns(i).Visible = False
                                    For r = 0 To DataEntry.ImportModule.SecondaryRows.Count - 1
                                        If DataEntry.ImportModule.SecondaryRows(r)(2) = True Then
                                            If DataEntry.ImportModule.SecondaryRows(r)(0) = UCase(GetCustomerGrid().Columns(i).DataPropertyName) Then
                                                '找到匹配列
                                                GetCustomerGrid().Columns(i).DisplayIndex = DataEntry.ImportModule.SecondaryRows(r)(1)
                                                GetCustomerGrid().Columns(i).Visible = True

                                                GetCustomerGrid().Columns(i).ReadOnly = True
                                                ' Exit For leaves only the row loop, so the first
                                                ' matching entry decides the column's position.
                                                Exit For
                                            End If
                                        End If

                                    Next
                                End If
                            Next
                        End If
                    Catch

                    End Try

                End If

                MyBase.Show()
                ' A SettingKey value of 2 shows the confirm box here and, in Save, forces every
                ' load to count as successful.
                If DataHelpers.SettingsStore(DataHelpers.SettingKey) = 2 Then GetConfirmCheckBox().Visible = True
                ' When any of these main-form views is visible, manual entry is skipped: the
                ' number box, cancel button and total label are hidden, the details panel moves
                ' up, and the document for RecordId is loaded directly.
                If App.Forms2.MainForm.GetSummaryView().Visible Or App.Forms2.MainForm.GetDetailView().Visible Or App.Forms2.MainForm.GetLedgerView().Visible Or App.Forms2.MainForm.GetStatementView().Visible Or App.Forms2.MainForm.GetQueryView().Visible Or App.Forms2.MainForm.GetHistoryView().Visible Then '查看多个单据时自动打开单据
                    GetDocumentNumberBox().Visible = False
                    GetCancelButton().Visible = False
                    Me.GetTotalLabel().Visible = False
                    Me.GetDetailsPanel().Top = Me.GetTotalLabel().Top
                    ' Both values come from queries formed by appending RecordId to a query
                    ' prefix, read through DataConnection rather than Db.
                    GetDocumentNumberBox().Text = DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.LazyString1960() & RecordId, True) '调用的单据号
                    RecordStatus = DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString8992() & RecordId, True)

                    Me.GetStatusLabel().Text = GetDocumentNumberBox().Text
                    ' Save's emptiness check now tests the queried number, so it passes only if
                    ' that number differs from StringTable.GetDefaultString().
                    Call Me.Save(sender, e)
                Else
                    GetDocumentNumberBox().Focus()
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
            End Try
        End Sub

        ''' <summary>
        ''' Three-way back action: return to edit mode while the customer source is shown, close the
        ''' form while no document is loaded (a successful Save disables the number box), otherwise
        ''' return to the menu.
        ''' </summary>
        Private Sub HandleBack(ByVal sender As Object, ByVal e As System.EventArgs)
            If GetCustomerSource().Visible Then

                EnterEditMode(sender, e)
            ElseIf GetDocumentNumberBox().Enabled Then
                Me.Close()
            Else
                Call Me.ReturnToMenu(sender, e)
            End If
        End Sub

        '保存单据状态或检查提交
        Public Sub Save(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Stays True on the entry-mode path; on the other path it takes LoadReport's result.
            Dim isDone As Boolean
            ' The trimmed number is compared with the default string; when they are equal, only
            ' the error message and refocus happen.
            If GetDocumentNumberBox().Text.Trim <> StringTable.GetDefaultString() Then
                isDone = True

                If Mode = EntryMode Then
                    '重新设置销售日期
                    GetDatePicker().SetDateInShowFormat(DataHelpers.CurrentDate, False)

                    Dim au As String = GetDatePicker().SetDateInSaveFormat
                    Dim av, aw As Double
                    ' Incoming selects stage 1 and outgoing stage 2; FillGrid adds its sign suffix
                    ' only in stage 2.
                    _loadStage = IIf(GetIncomingRadio().Checked, 1, 2)
                    ' av and aw start at 0 and are passed along with the date string.
                    Call Me.RefreshSummary(au, av, aw)

                    GetPrepaymentLabel().Visible = False
                    '这里不允许录入预收款
                    GetPrepaymentBox().Visible = False
                Else
                    isDone = Me.LoadReport(RecordId, RecordStatus, GetConfirmCheckBox().Checked)
                End If
                ' Overrides a failed LoadReport, matching the confirm box shown under the same
                ' setting.
                If DataHelpers.SettingsStore(DataHelpers.SettingKey) = 2 Then isDone = True
                If isDone Then
                    ' Val reads leading digits, so "12abc" stores 12 and non-numeric text stores
                    ' 0.
                    _lastPrepayment = Val(GetPrepaymentBox().Text)
                    ' Locking the header prevents a second load into the same form; HandleBack
                    ' reads the disabled number box to tell that a document is open.
                    GetPrepaymentBox().Enabled = False
                    GetConfirmCheckBox().Enabled = False
                    GetCancelButton().Visible = False
                    GetToolbarPanel().Enabled = False
                    GetDocumentNumberBox().Enabled = False
                    GetLookupButton().Enabled = False
                    Me.GetDetailsPanel().BringToFront()
                    GetDetailsPanel().Visible = True

                    ' Focus goes to the item grid when it has rows, otherwise to the summary grid.
                    If GetItemGrid().RowCount > 0 Then
                        GetItemGrid().Focus()
                    Else
                        GetSummaryGrid().Focus()
                    End If
                Else
                    ' On failure the prepayment reverts to the last accepted amount and the user
                    ' can enter another number.
                    GetPrepaymentBox().Text = _lastPrepayment  '设置预收款金额

                    GetDocumentNumberBox().Focus()
                End If
            Else

                MsgBox(StringTable.LookupString28620(), MsgBoxStyle.Critical)
                GetDocumentNumberBox().Focus()
            End If
        End Sub

        ''' <summary>
        ''' The same code fills either grid: comparing grid.Name with the item grid's name picks an
        ''' item column or its summary counterpart for each field. Rows are indexed late-bound as
        ''' rows(i)(n) for fields 1 to 9, and both the cell lookup and the value write use member
        ''' names taken from StringTable.
        ''' </summary>
        Public Sub FillGrid(ByRef grid As DataGridView, ByVal rows As Object)
            Try
                Dim suffix = Nothing
                ' Clearing first makes row i the row just added by Rows.Add(1).
                grid.Rows.Clear()
                For i As Integer = 0 To CallByName(rows, StringTable.GetString823(), CallType.Get) - 1
                    Try
                        ' Reset for each row so one row's suffix is not carried into the next.
                        suffix = Nothing
                        grid.Rows.Add(1)
                        CallByName(CallByName(grid.Rows(i).Cells, StringTable.GetStringSlot2363(), CallType.Get, IIf(grid.Name = GetItemGrid().Name, GetDeliveryDateColumn().Name, GetTotalColumn().Name)), StringTable.GetString5886(), CallType.Let, rows(i)(1))
                        CallByName(CallByName(grid.Rows(i).Cells, StringTable.GetStringSlot2363(), CallType.Get, IIf(grid.Name = GetItemGrid().Name, GetStatusColumn().Name, GetCodeColumn().Name)), StringTable.GetString5886(), CallType.Let, rows(i)(8))
                        ' Field 7 is stored only after mapping through
                        ' BalanceTools.MapChoiceToText.
                        CallByName(CallByName(grid.Rows(i).Cells, StringTable.GetStringSlot2363(), CallType.Get, IIf(grid.Name = GetItemGrid().Name, GetBoxCountColumn().Name, GetAmountColumn().Name)), StringTable.GetString5886(), CallType.Let, BalanceTools.MapChoiceToText(rows(i)(7)))
                        CallByName(CallByName(grid.Rows(i).Cells, StringTable.GetStringSlot2363(), CallType.Get, IIf(grid.Name = GetItemGrid().Name, GetCommissionColumn().Name, GetRateColumn().Name)), StringTable.GetString5886(), CallType.Let, rows(i)(4))
                        CallByName(CallByName(grid.Rows(i).Cells, StringTable.GetStringSlot2363(), CallType.Get, IIf(grid.Name = GetItemGrid().Name, GetPaidColumn().Name, GetTaxColumn().Name)), StringTable.GetString5886(), CallType.Let, rows(i)(5))
                        ' Date columns are filled only in view mode.
                        If Mode = ViewMode Then  '结算单
                            ' This first date text comes from the active entry form's date field;
                            ' the next block replaces it with this form's picker output when the
                            ' raw value has at least 8 characters, so a 6-character value keeps
                            ' this text.
                            CallByName(CallByName(grid.Rows(i).Cells, StringTable.GetStringSlot2363(), CallType.Get, IIf(grid.Name = GetItemGrid().Name, GetDateColumn().Name, GetNameColumn().Name)), StringTable.GetString5886(), CallType.Let, App.Forms2.MainForm.GetActiveEntryForm().GetDateField().SetDateInShowFormat(CStr(rows(i)(2)), True))
                            ' The unformatted field 2 is kept in the raw column.
                            CallByName(CallByName(grid.Rows(i).Cells, StringTable.GetStringSlot2363(), CallType.Get, IIf(grid.Name = GetItemGrid().Name, GetRawDateColumn().Name, GetNotesColumn().Name)), StringTable.GetString5886(), CallType.Let, rows(i)(2))
                            If Not Len(rows(i)(2)) < 8 Then
                                CallByName(CallByName(grid.Rows(i).Cells, StringTable.GetStringSlot2363(), CallType.Get, IIf(grid.Name = GetItemGrid().Name, GetDateColumn().Name, GetNameColumn().Name)), StringTable.GetString5886(), CallType.Let, GetDatePicker().SetDateInShowFormat(CStr(rows(i)(2)), True))
                            End If
                            ' In stage 2 a positive field 3 gets one suffix, while zero or a
                            ' negative value gets the other.
                            If _loadStage = 2 Then suffix = IIf(rows(i)(3) > 0, StringTable.LookupString28621(), StringTable.LookupString28622())
                        End If
                        ' Field 3 is passed through a Math method, invoked by reflection under a
                        ' name from StringTable, then formatted, trimmed and given the suffix; a
                        ' Nothing suffix adds no text.
                        CallByName(CallByName(grid.Rows(i).Cells, StringTable.GetStringSlot2363(), CallType.Get, IIf(grid.Name = GetItemGrid().Name, GetDescriptionColumn().Name, GetQuantityColumn().Name)), StringTable.GetString5886(), CallType.Let, ReportHelpers.FormatNumberValue(GetType(Math).InvokeMember(StringTable.CachedText1280(), BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {rows(i)(3)}), StringTable.CachedString18257()).Trim & suffix)
                        CallByName(CallByName(grid.Rows(i).Cells, StringTable.GetStringSlot2363(), CallType.Get, IIf(grid.Name = GetItemGrid().Name, GetIdColumn().Name, GetUnitColumn().Name)), StringTable.GetString5886(), CallType.Let, rows(i)(9))
                        CallByName(CallByName(grid.Rows(i).Cells, StringTable.GetStringSlot2363(), CallType.Get, IIf(grid.Name = GetItemGrid().Name, GetMarkColumn().Name, GetSummaryMarkColumn().Name)), StringTable.GetString5886(), CallType.Let, rows(i)(6))
                    Catch
                        ' A failing row shows its message and the loop continues, leaving that row
                        ' partly filled.
                        MsgBox(Err.Description)
                    End Try
                Next
            Catch
                ' An outer failure, such as reading the row count, stops the loop and leaves the
                ' rows already added.
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try
        End Sub
    End Class
End Namespace
