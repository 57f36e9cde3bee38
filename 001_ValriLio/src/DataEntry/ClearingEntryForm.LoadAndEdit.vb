' Runs the clearing entry form's life cycle: loading, keyboard shortcuts, closing, and the add,
' edit and delete actions. On load the form stays hidden while it is arranged under the main
' window, its labels, grid headers and help boxes are set from loaded record values, three grids
' are scaled and rows are filled; only then is it shown. F2, F3 and F4 act on the content panel's
' grid when that panel is visible and enabled, otherwise on the details list or the main edit
' panel. Add and edit both swap the details panel for the main panel: add zeroes
' _currentInvoiceId, _pageIndex and _ledgerId, while edit loads the selected record instead.
' RefreshPendingRows and LoadDetailRows build their OleDb queries from those same fields, so the
' fields must be set before either is called.
Imports mySWTOOL.melraRel.ToolModule
Imports App.Forms
Imports App.Forms2
Imports Localization
Imports Reports

Namespace DataEntry
Partial Public Class ClearingEntryForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shows the navigation panel again, then opens the accounts menu and one nested drop-down
    ''' before selecting an item. IsActive picks the new-account menu and item when true and the
    ''' account menu and item otherwise. Each parent drop-down is opened before its child, so the
    ''' selected item sits in an open menu chain.
    ''' </summary>
    Private Sub HandleFormClosing(ByVal sender As Object,
                  ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                  Handles Me.FormClosing
        MainForm.Instance.NavigationPanel.Visible = True

        '設定帳戶過帳後設定在帳戶新增所選帳戶ComboBox  或  帳戶ComboBox才Focus
        If IsActive Then

            MainForm.Instance.AccountsMenu.ShowDropDown()

            MainForm.Instance.NewAccountMenu.ShowDropDown()

            MainForm.Instance.NewAccountItem.[Select]()

        Else


            MainForm.Instance.AccountsMenu.ShowDropDown()


            MainForm.Instance.AccountMenu.ShowDropDown()


            MainForm.Instance.AccountItem.[Select]()

        End If
    End Sub

    '  表單在 KeyDown 時處理

    Private Sub HandleKeyDown(ByVal sender As Object,
                  ByVal e As System.Windows.Forms.KeyEventArgs) _
                  Handles Me.KeyDown

        ' 執行 F2 顯示新增面板

        If e.KeyCode = System.Windows.Forms.Keys.F2 Then

            ' With the content panel active, F2 starts a new record only when its save button is
            ' enabled. Both operands of And are evaluated, because VB's And does not
            ' short-circuit.
            If Me.GetContentPanel.Visible And Me.GetContentPanel.Enabled Then

                If Me.GetSaveButton.Enabled Then

                    Me.BeginAddRecord(sender, e)

                End If

            Else

                ' When the content panel is not active, F2 falls back to the details list, and
                ' there the enabled OK button gates HandleAddClick.
                If Me.DetailsPanel.Visible Then

                    If Me.OkButton.Enabled Then

                        Me.HandleAddClick(sender, e)


                    End If

                End If
            End If

        ElseIf e.KeyCode = System.Windows.Forms.Keys.F3 Then

            If Me.GetContentPanel.Visible And Me.GetContentPanel.Enabled Then

                ' F3 edits only when the grid has at least one row and the cancel button is
                ' enabled, so an empty grid never opens an edit.
                If Me.GetItemsGrid.Rows.Count > 0 And Me.GetCancelButton.Enabled Then

                    If Me.GetCancelButton.Enabled Then

                        Me.BeginEditRecord(sender, e)

                    End If


                End If

            Else

                If Me.DetailsPanel.Visible Then

                    ' In the details list, F3 calls HandleEditClick only when ItemsGrid has rows
                    ' and CancelButton is enabled.
                    If Me.ItemsGrid.Rows.Count > 0 And Me.CancelButton.Enabled Then

                        Me.HandleEditClick(sender, e)

                    End If

                End If
            End If

        ElseIf e.KeyCode = System.Windows.Forms.Keys.F4 And Not e.Alt Then

            ' Alt+F4 is excluded from this branch, so it reaches the Escape branch below instead
            ' of deleting anything.
            If Me.GetContentPanel.Visible And Me.GetContentPanel.Enabled Then


                If Me.GetItemsGrid.Rows.Count > 0 And Me.GetNextButton.Enabled Then

                    If Me.GetNextButton.Enabled Then

                        Me.DeleteRecord(sender, e)

                    End If

                End If


            Else

                ' When the content panel is not active, F4 tries the details list first. Only when
                ' that list is hidden does F4 remove the current DetailGrid row on the main panel.
                If Me.DetailsPanel.Visible Then

                    If Me.ItemsGrid.Rows.Count > 0 And Me.ApplyButton.Enabled Then


                        Me.HandleDeleteClick(sender, e)

                    End If


                Else


                    If Me.MainPanel.Visible Then


                        If Me.DetailGrid.Rows.Count > 0 And Me.RefreshButton.Enabled Then

                            Me.DeleteCurrentRow(sender, e)

                        End If

                    End If

                End If
            End If


        ElseIf e.KeyCode = System.Windows.Forms.Keys.F10 Then

            ' F10 saves through SaveRecord when SubmitButton is shown and enabled. Otherwise it
            ' uses the main panel's save handler, and only if that panel is visible.
            If Me.SubmitButton.Visible And Me.SubmitButton.Enabled Then

                Me.SaveRecord(sender, e)

            Else


                If Me.MainPanel.Visible Then

                    Me.OnSaveClicked(sender, e)

                End If
            End If


        ElseIf e.KeyCode = System.Windows.Forms.Keys.Escape Or (e.Alt And e.KeyCode = System.Windows.Forms.Keys.F4) Then

            '----------------------------------------------------------------------
            ' 攔截ESC鍵結束視窗
            '----------------------------------------------------------------------
            e.Handled = True

            ' Escape and Alt+F4 share this path to OnBackClick.
            Me.OnBackClick(sender, e)

        End If

    End Sub

    '  表單在 Load 時處理

    Private Sub HandleFormLoad(ByVal sender As Object,
                  ByVal e As System.EventArgs) _
                  Handles MyBase.Load


        ' MyBase.Show is the last step in the Try, so any exception during setup shows its message
        ' and leaves the form hidden.
        Try

            '隱藏
            Me.Hide()

            '設定表單視窗
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)

            ' The main window's title label takes this form's ItemsLabel text.
            MainForm.Instance.TitleLabel.Text = Me.ItemsLabel.Text

            '公司統一編號
            _baseQuery = StringTable.GetString14484()


            '資產科目GroupID
            Me.PriceLabel.Text = RecordLoader.RowValues(RecordLoader.ColumnEleven)
            '負債科目GroupID
            Me.QuantityLabel.Text = RecordLoader.RowValues(RecordLoader.ColumnTwelve)
            '權益科目GroupID
            Me.AmountLabel.Text = RecordLoader.RowValues(RecordLoader.ColumnThirteen)
            '收益科目GroupID
            Me.NoteHintLabel.Text = RecordLoader.RowValues(RecordLoader.ColumnFourteen)
            '費損科目GroupID
            Me.NoteCaptionLabel.Text = RecordLoader.RowValues(RecordLoader.ColumnFifteen)

            '設定顯示主科目輸入的科目群組名稱

            Me.GetGridColumn06.HeaderText = RecordLoader.RowValues(RecordLoader.ColumnEleven)
            Me.GetGridColumn07.HeaderText = RecordLoader.RowValues(RecordLoader.ColumnTwelve)
            Me.GetGridColumn08.HeaderText = RecordLoader.RowValues(RecordLoader.ColumnThirteen)
            Me.GetGridColumn09.HeaderText = RecordLoader.RowValues(RecordLoader.ColumnFourteen)
            Me.GetGridColumn10.HeaderText = RecordLoader.RowValues(RecordLoader.ColumnFifteen)

            ' Columns 37 to 41 receive the same five headers as columns 06 to 10, in the same
            ' order from value columns eleven to fifteen. LoadDetailRows later fills DetailGrid
            ' columns 37 to 41.
            Me.GetGridColumn37.HeaderText = RecordLoader.RowValues(RecordLoader.ColumnEleven)
            Me.GetGridColumn38.HeaderText = RecordLoader.RowValues(RecordLoader.ColumnTwelve)
            Me.GetGridColumn39.HeaderText = RecordLoader.RowValues(RecordLoader.ColumnThirteen)
            Me.GetGridColumn40.HeaderText = RecordLoader.RowValues(RecordLoader.ColumnFourteen)
            Me.GetGridColumn41.HeaderText = RecordLoader.RowValues(RecordLoader.ColumnFifteen)

            ' 顯示本月貨幣單位

            Me.CurrencyUnitLabel.Text = ImportModule.RecordValues(ImportModule.CurrencyIndex) & StringTable.GetString19824()

            ' Column 13 uses the same currency text as CurrencyUnitLabel, built from the record's
            ' currency value plus a fixed suffix.
            Me.GetGridColumn13.HeaderText = ImportModule.RecordValues(ImportModule.CurrencyIndex) & StringTable.GetString19824()

            ' 顯示傳票類 目前資料庫
            Me.DateHelpBox.DbSourcePath = DataHelpers.CurrentPath

            ' All four help boxes point at the current data path. The date box and GetHelpBox
            ' share a condition built around Choice29, while the entry box and GetSecondaryHelpBox
            ' use Choice38.
            Me.DateHelpBox.DbCondition = StringTable.StringAt7195() & BalanceTools.Choice29 & StringTable.StringAt7196()

            Me.EntryHelpBox.DbSourcePath = DataHelpers.CurrentPath

            Me.EntryHelpBox.DbCondition = StringTable.StringAt7195() & BalanceTools.Choice38 & StringTable.StringAt7196()

            Me.GetHelpBox.DbSourcePath = DataHelpers.CurrentPath

            Me.GetHelpBox.DbCondition = StringTable.StringAt7195() & BalanceTools.Choice29 & StringTable.StringAt7196()

            Me.GetSecondaryHelpBox.DbSourcePath = DataHelpers.CurrentPath

            Me.GetSecondaryHelpBox.DbCondition = StringTable.StringAt7195() & BalanceTools.Choice38 & StringTable.StringAt7196()

            Me.GridPanel.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020()

            '-------------------------------------------------------------------------
            ' 結算表
            '-------------------------------------------------------------------------

            ScreenScaler.ScaleGridColumns(Me.ItemsGrid, -1)

            ScreenScaler.ScaleGridColumns(Me.SearchGrid, -1)

            ScreenScaler.ScaleGridColumns(Me.GetItemsGrid, -1)

            ' Rows are loaded only after the headers are set and the grids are scaled, and before
            ' the form is shown.
            Me.LoadRows()

            MyBase.Show()

        Catch ex As Exception

            MsgBox(Err.Description, MsgBoxStyle.Information)

        End Try

    End Sub


    '   帳戶新增副程式。清除及設定欄位，並在第一個欄位設定Focus。

    Private Sub HandleAddClick(ByVal sender As Object, ByVal e As System.EventArgs)


        '設定total_typ=""
        _currentInvoiceId = 0

        '設定Group=0
        _pageIndex = 0

        '設定DetID=0
        _ledgerId = 0

        '-----------------------------------------------------------------------------
        '設定為 新增帳戶
        _isEditing = False

        '顯示面板 pn10(新增/修改帳戶資料面板)
        Me.MainPanel.Visible = True

        ' The edit panel is brought to the front so that it covers the list panel, which is hidden
        ' next.
        Me.MainPanel.BringToFront()

        '隱藏面板 pn11(帳戶清單面板)
        Me.DetailsPanel.Visible = False

        '取目前在 Listview 上被點選的列索引
        _currentRowIndex = Me.ItemsGrid.RowCount

        '取 Listview 上的科目資產負債編號 所在的欄位編號
        _currentColumnIndex = Me.ItemsGrid.Columns(Me.GetVendorColumn.Name).Index

        '清除交易清單內容
        Me.DetailGrid.Rows.Clear()

        '移動游標到[名稱]欄
        Me.DateHelpBox.Enabled = True

        ' Both help boxes are enabled here, while HandleEditClick disables them, so these fields
        ' can be chosen only when adding. _currentRowIndex was set to RowCount, one past the last
        ' index, for example 5 for a five-row grid, rather than to a selected row.
        Me.EntryHelpBox.Enabled = True

        '啟用[供應商群組]欄
        Me.SupplierGroupPanel.Enabled = True

        '設定編輯介面
        DataHelpers.PrepareEditPanel(Me, Me.MainPanel)

        ' 設定日期格式及初使值
        Me.CodeTextBox.Text = StringTable.DefaultText()

        ' The code, date, memo and remark boxes all start from the default text.
        Me.DateMaskedTextBox.Text = StringTable.DefaultText()
        Me.MemoTextBox.Text = StringTable.DefaultText()
        Me.RemarkTextBox.Text = StringTable.DefaultText()

        '設定 trade_head 為未過帳狀態
        _currentInvoiceId = 0

        '設定 trade_head 為未發票狀態
        _pageIndex = 0

        '設定交易順號
        _ledgerId = 0

        ' The deduction and adjustment totals restart at zero for each new record.
        _deductionTotal = 0
        _adjustmentTotal = 0

        '清除"品名", "數量", "單價",  交易金額,  "備註", "摘要",
        '    "發票日", "NO", "統一編用", "商家名稱", "發票金額",
        '"稅額", "進項類別",  '扣抵代號
        Me.RefreshSecondaryHelp()

        ' 點選 供應商群組
        Me.RefreshPrimaryHelp()


        ' The option is checked and then locked, so every new record starts with it on.
        Me.OptionCheckBox.Checked = True

        Me.OptionCheckBox.Enabled = False

        ' 設定日期元件為空白
        Me.DatePicker.SetDateInShowFormat(DataHelpers.BlankDate, False)

        '取得最後可用交易序號
        Me.SecondEntryTextBox.Text = Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString19825(), True)) + 1

        ' The entry number was set to the scalar query result plus one: 41 gives 42, and a result
        ' that Val reads as 0 gives 1. Focus then goes to the date picker.
        Me.DatePicker.Focus()

    End Sub

    '   修改帳戶副程式。清除及設定欄位，並在第一個欄位設定Focus。

    Private Sub HandleEditClick(ByVal sender As Object, ByVal e As System.EventArgs)


        '設定為 修改帳戶
        _isEditing = True

        '取目前在 Listview 上被點選的列索引
        If Not IsNothing(Me.ItemsGrid.CurrentCell) Then

            ' Row and column are taken from the current cell only when one exists. With no current
            ' cell, the previous _currentRowIndex and _currentColumnIndex are kept.
            _currentRowIndex = Me.ItemsGrid.CurrentCell.RowIndex
            '取 Listview 上的科目資產負債編號 所在的欄位編號
            _currentColumnIndex = Me.ItemsGrid.CurrentCell.ColumnIndex

        End If


        '禁用[名稱]欄
        Me.DateHelpBox.Enabled = False
        '禁用[簡稱]欄
        Me.EntryHelpBox.Enabled = False

        '清除群組選項
        Me.LoadSelectedRecord()

        '設定編輯介面
        Me.OptionCheckBox.Enabled = False

        '顯示面板 pn10(新增/修改帳戶資料面板)
        Me.MainPanel.Visible = True

        ' Unlike HandleAddClick, this method clears no fields, ids or DetailGrid rows; the panel
        ' is shown after LoadSelectedRecord has run.
        Me.MainPanel.BringToFront()

        '隱藏面板 pn11(帳戶清單面板)
        Me.DetailsPanel.Visible = False

        ' 設定焦點在 驗證日期的元件上
        Me.DatePicker.Focus()

    End Sub

    '   計算"明細帳類" 顯示筆數的函式
    Public Function RefreshPendingRows(Optional ByVal showAll As Boolean = False) As Integer

        ' The returned count is the number of SearchGrid rows made visible or loaded. It stays 0
        ' unless both _ledgerId and _pageIndex are above zero. After an error it holds whatever
        ' was counted before the failure.
        Dim count As Integer = 0

        Try

            '檢查是傳票選項
            '查詢 資產負債表 所選的 sub_id 資料
            If (Me._ledgerId > 0 And Me._pageIndex > 0) Then


                '顯示所有未沖帳
                If showAll Then

                    Dim i As Integer

                    Dim idList As String

                    idList = StringTable.DefaultText()

                    For i = 0 To Me.DetailGrid.RowCount - 1

                        ' Ids of zero or below, or empty cells, are skipped. Each kept id is
                        ' wrapped in the same delimiter on both sides, and the search below wraps
                        ' its id the same way, so a hit means the whole wrapped id is present in
                        ' the list.
                        If Val(Me.DetailGrid(StringTable.GetString19740(), i).Value) > 0 Then

                            idList &= StringTable.GetString1076() & Me.DetailGrid(StringTable.GetString19740(), i).Value.ToString & StringTable.GetString1076()

                        End If
                    Next

                    ' 找出沒有在"交易清單"中的交易不沖帳項目

                    count = 0

                    For i = 0 To Me.SearchGrid.RowCount - 1

                        '利用IndexOf()函式檢查 "交易清單"中的 "附註編號" 是否包含在 "未沖帳項目"中

                        If idList.IndexOf(StringTable.GetString1076() & Me.SearchGrid(Me.DgHInvId.Name, i).Value.ToString.Trim & StringTable.GetString1076()) >= 0 Then

                            ' Items already listed in DetailGrid are hidden rather than removed,
                            ' so a later call with different detail rows can show them again.
                            Me.SearchGrid.Rows(i).Visible = False

                        Else

                            ' Only rows left visible are counted.
                            Me.SearchGrid.Rows(i).Visible = True

                            ' 計數

                            count += 1

                        End If
                    Next

                Else

                    Dim command As OleDb.OleDbCommand

                    Dim reader As OleDb.OleDbDataReader = Nothing

                    Dim rowIndex As Integer = 0

                    count = 0

                    ' Without showAll, SearchGrid is rebuilt from the database using a query built
                    ' by joining fixed text with _ledgerId and _pageIndex.
                    command = New OleDb.OleDbCommand(StringTable.GetString19826() & Me._ledgerId & StringTable.GetString19827() & Me._pageIndex & StringTable.GetString19828(), DataHelpers.ConnectionHolder2.connectionString)

                    Try

                    reader = command.ExecuteReader

                    ' The grid is cleared only after ExecuteReader returns, so a failing query
                    ' leaves the earlier rows in place.
                    Me.SearchGrid.Rows.Clear()

                    While reader.Read

                        ' Rows.Add(1) appends one row. Because the grid was emptied first,
                        ' rowIndex always equals that new row's index.
                        Me.SearchGrid.Rows.Add(1)

                        Me.SearchGrid(Me.GetGridColumn54.Name, rowIndex).Value = reader(StringTable.GetText3673()).ToString.Trim

                        Me.SearchGrid(Me.GetGridColumn53.Name, rowIndex).Value = SetDateInShowFormat(reader(StringTable.GetString3827()).ToString)

                        ' A field value of 2 selects one display text; any other value selects the
                        ' other.
                        Me.SearchGrid(Me.GetGridColumn55.Name, rowIndex).Value = IIf(reader(StringTable.CachedText1315()) = 2, StringTable.GetString3807(), StringTable.CachedText1437())

                        Me.SearchGrid(Me.GetGridColumn56.Name, rowIndex).Value = reader(StringTable.CachedString732())

                        ' The current amount column starts at 0 on every loaded row.
                        Me.SearchGrid(Me.CurrentAmountColumn.Name, rowIndex).Value = 0

                        ' DgHOthCAmt comes from a separate scalar query per row, keyed by
                        ' _currentInvoiceId and the row's record key.
                        Me.SearchGrid(Me.DgHOthCAmt.Name, rowIndex).Value = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString19829() & Me._currentInvoiceId & StringTable.GetString19830() & reader(StringTable.GetRecordKey()), True)
                        Me.SearchGrid(Me.DeductionColumn.Name, rowIndex).Value = 0

                        Try

                            ' If the deduction query fails, the column keeps the 0 set above, so
                            ' the pending amount can still be computed.
                            Me.SearchGrid(Me.DeductionColumn.Name, rowIndex).Value = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString19831() & Me._currentInvoiceId & StringTable.GetString19830() & reader(StringTable.GetRecordKey()), True)

                        Catch
                        End Try

                        ' The pending amount is the amount minus (DgHOthCAmt plus deduction), each
                        ' read through Val. For example, 1000 − (300 + 50) = 650. Text that Val
                        ' cannot read as a number counts as 0.
                        Me.SearchGrid(Me.DgHPendAmt.Name, rowIndex).Value = Val(Me.SearchGrid(Me.GetGridColumn56.Name, rowIndex).Value.ToString) - (Val(Me.SearchGrid(Me.DgHOthCAmt.Name, rowIndex).Value.ToString) + Val(Me.SearchGrid(Me.DeductionColumn.Name, rowIndex).Value.ToString))

                        Me.SearchGrid(Me.CustomerIdColumn.Name, rowIndex).Value = reader(StringTable.LazyString2286())

                        Me.SearchGrid(Me.DgHSupId.Name, rowIndex).Value = reader(StringTable.GetString14478())

                        Me.SearchGrid(Me.DgHInvId.Name, rowIndex).Value = reader(StringTable.GetInvoiceKey())

                        rowIndex += 1
                        '計數
                        count += 1

                    End While

                    Finally

                    '關閉Reader
                    If reader IsNot Nothing Then reader.Close()

                    ' The Finally block closes the reader and disposes the command whether or not
                    ' reading succeeded. An exception still reaches the outer Catch afterward.
                    command.Dispose()

                    End Try

                End If


            End If

        Catch

            ' Style 16 shows the critical icon. Rows added before the error stay in the grid.
            MsgBox(Err.Description, 16)

        End Try

        Return count

    End Function

    '   計算結算表 交易清單 顯示筆數的函式
    Public Sub LoadDetailRows()

        Try

            Dim command As OleDb.OleDbCommand

            Dim reader As OleDb.OleDbDataReader = Nothing

            Dim rowIndex As Integer = 0

            ' The query is built by appending _currentInvoiceId to fixed text, so that id must be
            ' set before this method runs.
            command = New OleDb.OleDbCommand(StringTable.GetString19614() & Me._currentInvoiceId & StringTable.GetString14458(), DataHelpers.ConnectionHolder2.connectionString)

            Try

            reader = command.ExecuteReader

            ' Auto-sizing is turned off while rows are added one at a time. The Finally block
            ' restores AllCells, so sizing runs once at the end, even after a read failure.
            Me.DetailGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None

            Me.DetailGrid.Rows.Clear()

            While reader.Read

                ' Each row is appended and then addressed by rowIndex, which matches its index
                ' because the grid was cleared first.
                Me.DetailGrid.Rows.Add(1)

                Me.DetailGrid(Me.GetGridColumn34.Name, rowIndex).Value = reader(StringTable.GetText3673()).ToString.Trim

                Me.DetailGrid(Me.GetGridColumn33.Name, rowIndex).Value = SetDateInShowFormat(reader(StringTable.GetString3827()).ToString)

                Me.DetailGrid(Me.GetGridColumn35.Name, rowIndex).Value = reader(StringTable.GetString19615())

                Me.DetailGrid(Me.GetGridColumn36.Name, rowIndex).Value = reader(StringTable.GetString19616())

                Me.DetailGrid(Me.GetGridColumn42.Name, rowIndex).Value = reader(StringTable.StringAt6503())

                Me.DetailGrid(Me.GetGridColumn37.Name, rowIndex).Value = reader(StringTable.GetString14459())

                Me.DetailGrid(Me.GetGridColumn38.Name, rowIndex).Value = reader(StringTable.GetString14460())

                Me.DetailGrid(Me.GetGridColumn39.Name, rowIndex).Value = reader(StringTable.GetString14461())

                Me.DetailGrid(Me.GetGridColumn40.Name, rowIndex).Value = reader(StringTable.GetString14462())

                Me.DetailGrid(Me.GetGridColumn41.Name, rowIndex).Value = reader(StringTable.GetString14463())

                Me.DetailGrid(Me.GetGridColumn44.Name, rowIndex).Value = reader(StringTable.CachedString732())

                Me.DetailGrid(Me.GetGridColumn48.Name, rowIndex).Value = reader(StringTable.GetString19618())

                Me.DetailGrid(Me.GetGridColumn52.Name, rowIndex).Value = reader(StringTable.GetRecordKey())

                ' Columns 43 and 45 each need their own scalar query per detail row, keyed by the
                ' same reader field that fills column 48. Column 43's query also uses
                ' _currentInvoiceId.
                Me.DetailGrid(Me.GetGridColumn43.Name, rowIndex).Value = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString19832() & Me._currentInvoiceId & StringTable.GetString19830() & reader(StringTable.GetString19618()), True)

                Me.DetailGrid(Me.GetGridColumn45.Name, rowIndex).Value = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString19833() & reader(StringTable.GetString19618()), True)

                rowIndex += 1

            End While

            Finally

            Me.DetailGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells

            '關閉Reader
            If reader IsNot Nothing Then reader.Close()

            command.Dispose()

            End Try


        Catch

            ' A failure shows the message with the critical icon. Rows read before the failure
            ' remain.
            MsgBox(Err.Description, 16)

        End Try

    End Sub

    '   刪除帳戶副程式。
    Private Sub HandleDeleteClick(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Deleting needs two Yes answers. The style 16 + 4 + 256 combines the critical icon,
        ' Yes/No buttons and the second button as default, so pressing Enter answers No. The
        ' database is changed only when the row's id is above zero: MarkDeleted runs first, then
        ' two deletes keyed by that id, with the second also keyed by _batchId. Next, _pageIndex
        ' and _ledgerId are read from the row before LoadLinkedRecords runs. After both
        ' confirmations the list row is removed whatever its id. Any exception skips the remaining
        ' steps without a message.
        Try
            ' 表單焦點返回 lvMTHead 元件

            Me.ItemsGrid.Focus()

            ' 確定要刪除資料

            If MsgBox(StringTable.LocalizedText7586(), 16 + 4 + 256, StringTable.CachedText1255()) = MsgBoxResult.Yes Then


                ' 顯示確實無誤的訊息
                If MsgBox(StringTable.CachedText1256(), 16 + 4 + 256, StringTable.CachedText1255()) = MsgBoxResult.Yes Then

                    ' 取先前在清單中所點選的"列索引"
                    '       " 抓取 主帳類的 科目編號
                    Me._currentInvoiceId = Me.ItemsGrid.CurrentRow.Cells(Me.GetGridColumn25.Name).Value

                    ' 判斷 科目編號 > 0

                    If Me._currentInvoiceId > 0 Then

                        '呼叫 刪除結算表的資料行
                        Me.MarkDeleted(Me._currentInvoiceId)


                        '刪除主帳類
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString19834() & Me._currentInvoiceId, True, True, StringTable.DefaultText())

                        '刪除結算表
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString19835() & Me._batchId & StringTable.StringAt7263() & Me._currentInvoiceId, True, True, StringTable.DefaultText())

                        '取得刪除行的 group
                        Me._pageIndex = Me.ItemsGrid.CurrentRow.Cells(Me.GetGridColumn28.Name).Value
                        '抓取 傳票明細帳類 的 sub_id
                        Me._ledgerId = Me.ItemsGrid.CurrentRow.Cells(Me.GetGridColumn27.Name).Value

                        ' 抓取傳票明細帳類 trade_force_acc  trade_force_acc2,  trade_outcomeAcc 只要有一個是傳票 group 為 0 的 科目編號就刪除 is_show =0

                        Me.LoadLinkedRecords()

                    End If

                    ' 取本 LIST 編號

                    Me._currentRowIndex = Me.ItemsGrid.CurrentRow.Index


                    '刪除 LIST 上的目前列
                    Me.ItemsGrid.Rows.RemoveAt(Me._currentRowIndex)

                    ' Totals and button states are recomputed after RemoveAt, so they reflect only
                    ' the remaining rows.
                    Me.UpdateTotal()

                    Me.UpdateButtons()

                End If
            End If

        Catch

        End Try

        ' 表單焦點返回 lvMTHead 元件

        Me.ItemsGrid.Focus()

    End Sub


    '---------------------------------------------------------------------------------------
End Class
End Namespace
