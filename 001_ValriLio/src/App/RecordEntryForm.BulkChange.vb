Option Explicit On

Imports myGTOOL
Imports mySWTOOL
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class RecordEntryForm
    Inherits System.Windows.Forms.Form '聲明繼承自System.Windows.Forms.Form類

    '------------------------------------------------------------本Form所需使用的私有變數------------------------------------------------------------begin

    '顯示批次更新資訊面板與統計
    Private Sub ShowSummary()
        BatchPanel.Visible = True
        If IsNothing(RecordsGrid.CurrentRow) = False Then
            Dim checkedCount As Integer = 0
            Dim unpaidCount As Integer = 0
            '計算勾選的項目數
            For i = 0 To RecordsGrid.Rows.Count - 1
                If RecordsGrid.Item(StringTable.GetText3662(), i).Value = True Then
                    checkedCount = checkedCount + 1
                End If
                Try
                    If RecordsGrid.Item(StringTable.GetString3896(), i).Value = StringTable.GetString1018() Then
                        unpaidCount = unpaidCount + 1
                    End If
                Catch ex As Exception

                End Try
            Next

            TotalCountLabel.Text = CStr(RecordsGrid.RowCount)
            CurrentItemLabel.Text = StringTable.CurrentItemPrefix() & RecordsGrid.CurrentRow.Cells(StringTable.GetText3673()).Value
            CheckedCountLabel.Text = CStr(checkedCount)
            UnpaidCountLabel.Text = CStr(unpaidCount)
            CurrentItemLabel2.Text = CurrentItemLabel.Text

            SelectedCountLabel.Text = CStr(checkedCount)

            BatchPanel.BringToFront()
            PaymentModeRadio.Checked = True
            PayCheckedRowsRadio.Checked = True
            '預設只更新目前所選的一筆
            CurrentRowRadio.Checked = True

        Else
            MsgBox(StringTable.NoRowSelectedMessage())
        End If
    End Sub

    '按下批次更改-付款方式
    Private Sub OnFirstActionClick(ByVal sender As Object, ByVal e As EventArgs)
        ApplyChange(StringTable.GetString1018())
    End Sub

    '按下批次更改-付款方式
    Private Sub OnSecondActionClick(ByVal sender As Object, ByVal e As EventArgs)
        ApplyChange(StringTable.GetString1102())
    End Sub

    '按下批次更改-付款方式
    Private Sub OnThirdActionClick(ByVal sender As Object, ByVal e As EventArgs)
        ApplyChange(StringTable.CachedText1438())
    End Sub

    '傳入付款方式，進行批次更新資訊
    Private Sub ApplyChange(ByVal inParam As String)
        Dim mesStr As String = StringTable.ChangePrompt()
        Select Case inParam
            Case StringTable.CachedText1438()
                mesStr = mesStr & StringTable.ChangePromptForThird()
            Case StringTable.GetString1102()
                mesStr = mesStr & StringTable.ChangePromptForSecond()
            Case StringTable.GetString1018()
                mesStr = mesStr & StringTable.ChangePromptForFirst()
        End Select
        Try
            If MsgBox(mesStr, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim tmpCallID As Integer = 0
                Dim concatstr As String = inParam
                '判斷目前勾選的方式
                If CurrentRowRadio.Checked Then
                    tmpCallID = RecordsGrid.CurrentRow.Index
                    If inParam = StringTable.CachedText1438() Then
                        concatstr = CStr(IIf(RecordsGrid.Item(StringTable.GetString3898(), tmpCallID).Value = StringTable.GetString1018(), StringTable.GetString1102(), StringTable.GetString1018()))
                    End If
                    '新增一筆變更紀錄
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, CStr(StringTable.CachedText1268() & CustomerName & StringTable.PaymentUpdateSqlPart() & concatstr & StringTable.GetText3757() & RecordsGrid.Item(StringTable.GetText3667(), tmpCallID).Value), False, True, StringTable.BlankText())
                    RecordsGrid.Item(StringTable.GetString3898(), tmpCallID).Value = concatstr
                    '設定欄位底色
                    Call ColorRow(tmpCallID)
                Else
                    For tmpCallID = 0 To RecordsGrid.Rows.Count - 1
                        If (CheckedRowsRadio.Checked = True And RecordsGrid.Item(StringTable.GetText3662(), tmpCallID).Value = True) Or (UnpaidRowsRadio.Checked = True And RecordsGrid.Item(StringTable.GetString3896(), tmpCallID).Value = StringTable.GetString1018()) Then
                            If inParam = StringTable.CachedText1438() Then
                                concatstr = CStr(IIf(RecordsGrid.Item(StringTable.GetString3898(), tmpCallID).Value = StringTable.GetString1018(), StringTable.GetString1102(), StringTable.GetString1018()))
                            End If
                            '新增一筆變更紀錄
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, CStr(StringTable.CachedText1268() & CustomerName & StringTable.PaymentUpdateSqlPart() & concatstr & StringTable.GetText3757() & RecordsGrid.Item(StringTable.GetText3667(), tmpCallID).Value), False, True, StringTable.BlankText())
                            RecordsGrid.Item(StringTable.GetString3898(), tmpCallID).Value = concatstr
                            '設定欄位底色
                            Call ColorRow(tmpCallID)
                        End If
                    Next
                End If
                HideEditPanel(CloseBatchButton, _lastEventArgs)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    '按下批次更改-繳費狀態
    Private Sub OnBulkFirstClick(ByVal sender As Object, ByVal e As EventArgs)
        ApplyBulkChange(StringTable.GetString1018())
    End Sub

    '按下批次更改-繳費狀態
    Private Sub OnBulkSecondClick(ByVal sender As Object, ByVal e As EventArgs)
        ApplyBulkChange(StringTable.GetString1102())
    End Sub

    '傳入繳費狀態，進行批次更新付款狀態欄位資訊
    Private Sub ApplyBulkChange(ByVal inParam As String)
        Dim mesStr As String = StringTable.BulkChangePrompt()
        Select Case inParam
            Case StringTable.GetString1018()
                mesStr = mesStr & StringTable.BulkPromptForFirst()
            Case StringTable.GetString1102()
                mesStr = mesStr & StringTable.BulkPromptForSecond()
        End Select
        Try
            If MsgBox(mesStr, MsgBoxStyle.YesNo, StringTable.BulkChangeTitle()) = MsgBoxResult.Yes Then
                Dim tmpCallID As Integer = 0
                Dim concatstr As String = inParam
                If PayCurrentRowRadio.Checked Then
                    tmpCallID = RecordsGrid.CurrentRow.Index
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, CStr(StringTable.CachedText1268() & CustomerName & StringTable.StatusUpdateSqlPart() & concatstr & StringTable.GetText3757() & RecordsGrid.Item(StringTable.GetText3667(), tmpCallID).Value), False, True, StringTable.BlankText())
                    RecordsGrid.Item(StringTable.GetString3896(), tmpCallID).Value = concatstr
                    Call ColorRow(tmpCallID)
                Else
                    For tmpCallID = 0 To RecordsGrid.Rows.Count - 1
                        If (PayCheckedRowsRadio.Checked = True And RecordsGrid.Item(StringTable.GetText3662(), tmpCallID).Value = True) Or PayAllRowsRadio.Checked = True Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, CStr(StringTable.CachedText1268() & CustomerName & StringTable.StatusUpdateSqlPart() & concatstr & StringTable.GetText3757() & RecordsGrid.Item(StringTable.GetText3667(), tmpCallID).Value), False, True, StringTable.BlankText())
                            RecordsGrid.Item(StringTable.GetString3896(), tmpCallID).Value = concatstr

                            Call ColorRow(tmpCallID)
                        End If
                    Next
                End If
                HideEditPanel(CloseBatchButton, _lastEventArgs)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub OnCheckChanged(ByVal sender As Object, ByVal e As EventArgs)
        PaymentModePanel.Visible = PaymentModeRadio.Checked
        PayStatusPanel.Visible = PayStatusModeRadio.Checked
    End Sub

    '關閉快速批次更新資訊Panel
    Private Sub HideEditPanel(ByVal sender As Object, ByVal e As EventArgs)
        BatchPanel.Visible = False
        MainPanel.Focus()
        RecordsGrid.Focus()
    End Sub

    '變更清單-繳費狀態篩選
    Private Sub OnFirstFilterChanged(ByVal sender As Object, ByVal e As EventArgs)
        If BatchPanel.Visible = False Then
            _firstFilterValue = StringTable.BlankText()
            StatusFilterCombo.Text = StringTable.DefaultFilterText()
        Else
            Select Case StatusFilterCombo.SelectedIndex
                Case 1
                    _firstFilterValue = StringTable.StatusFilter1()
                Case 2
                    _firstFilterValue = StringTable.StatusFilter2()
                Case Else
                    _firstFilterValue = StringTable.BlankText()
            End Select
            RefreshGridData()
        End If
    End Sub

    '變更清單-付款方式篩選
    Private Sub OnSecondFilterChanged(ByVal sender As Object, ByVal e As EventArgs)
        If BatchPanel.Visible = False Then
            _dateFilter = StringTable.BlankText()
            DateFilterCombo.Text = StringTable.DefaultFilterText()
        Else
            Select Case DateFilterCombo.SelectedIndex
                Case 1
                    _dateFilter = StringTable.DateFilter1()
                Case 2
                    _dateFilter = StringTable.DateFilter2()
                Case Else
                    _dateFilter = StringTable.BlankText()
            End Select
            RefreshGridData()
        End If
    End Sub

    '負責設定欄位底色
    Private Sub ColorRow(callID As Integer)
        Try
            If CallByName(CallByName(RecordsGrid.Rows(callID).Cells(StringTable.GetString3896()).Value, StringTable.GetCachedString2859(), CallType.Get), StringTable.GetCachedString2860(), CallType.Get) = StringTable.GetString1018() Then
                RecordsGrid.Rows(callID).DefaultCellStyle.BackColor = Color.Gainsboro
            End If
            If CallByName(CallByName(RecordsGrid.Rows(callID).Cells(StringTable.GetString3898()).Value, StringTable.GetCachedString2859(), CallType.Get), StringTable.GetCachedString2860(), CallType.Get) = StringTable.GetString1018() Then
                RecordsGrid.Rows(callID).DefaultCellStyle.BackColor = Color.Beige
            End If
            '批次面板開啟時，其餘欄位顏色設定為白色
            If BatchPanel.Visible = True Then
                If CallByName(CallByName(RecordsGrid.Rows(callID).Cells(StringTable.GetString3898()).Value, StringTable.GetCachedString2859(), CallType.Get), StringTable.GetCachedString2860(), CallType.Get) <> StringTable.GetString1018() And CallByName(CallByName(RecordsGrid.Rows(callID).Cells(StringTable.GetString3896()).Value, StringTable.GetCachedString2859(), CallType.Get), StringTable.GetCachedString2860(), CallType.Get) <> StringTable.GetString1018() Then
                    RecordsGrid.Rows(callID).DefaultCellStyle.BackColor = Color.White
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    '設定全選或全不選
    Private Sub OnSelectAllChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim loopCount As Integer
        Dim CheckCount As Integer = 0
        If SelectAllCheckBox.Checked Then
            Try
                '當前清單全選，計算勾選數
                For loopCount = 0 To RecordsGrid.Rows.Count - 1
                    RecordsGrid.Item(StringTable.GetText3662(), loopCount).Value = True
                    CheckCount = CheckCount + 1
                Next
            Catch ex As Exception

            End Try
        Else
            '當前清單全不選
            For loopCount = 0 To RecordsGrid.Rows.Count - 1
                RecordsGrid.Item(StringTable.GetText3662(), loopCount).Value = False
            Next
        End If
        If BatchPanel.Visible = True Then
            CheckedCountLabel.Text = CStr(CheckCount)
            SelectedCountLabel.Text = CStr(CheckCount)
        End If


    End Sub


    '開啟編輯詳細資料面板
    Private Sub OnEditClick(ByVal sender As Object, ByVal e As EventArgs)
        If IsNothing(RecordsGrid.CurrentRow) = False Then
            '提供當前資料資訊
            _recordId = CInt(RecordsGrid.CurrentRow.Cells(StringTable.GetText3667()).Value)
            DetailNoteTextBox.Text = CStr(RecordsGrid.CurrentRow.Cells(StringTable.GetString3861()).Value)
            DetailDateBox.Text = CStr(RecordsGrid.CurrentRow.Cells(StringTable.GetString3862()).Value)
            DetailRemarkTextBox.Text = CStr(RecordsGrid.CurrentRow.Cells(StringTable.GetString3863()).Value)
            '將母單停用
            MainPanel.Enabled = False
            '秀出填寫詳細資料面板
            DetailPanel.Visible = True
            DetailPanel.BringToFront()
            DetailNoteTextBox.Focus()
        End If
    End Sub

    '解除此資料欄的鎖定
    Private Sub OnCancelEditClick(ByVal sender As Object, ByVal e As EventArgs)
        MainPanel.Enabled = True
        DetailPanel.Visible = False
        RecordsGrid.Focus()
    End Sub

    '進行儲存詳細資料
    Private Sub OnSaveEditClick(ByVal sender As Object, ByVal e As EventArgs)

        MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, CStr(StringTable.CachedText1268() & CustomerName & StringTable.GetString3797() & Replace(DetailNoteTextBox.Text, "'", "''") & StringTable.GetString3798() & DateHelper.ToCompactDate(DetailDateBox.Text) & StringTable.GetString3799() & IIf(DetailDateBox.IsBlankDate(StringTable.BlankText(), False), StringTable.BlankText(), DetailDateBox.Text) & StringTable.GetString3800() & Replace(DetailRemarkTextBox.Text, "'", "''") & StringTable.GetText3757() & _recordId), False)

        RecordsGrid.CurrentRow.Cells(StringTable.GetString3861()).Value = DetailNoteTextBox.Text
        RecordsGrid.CurrentRow.Cells(StringTable.GetString3862()).Value = CStr(IIf(DetailDateBox.IsBlankDate(StringTable.BlankText(), False), StringTable.BlankText(), DetailDateBox.Text))
        RecordsGrid.CurrentRow.Cells(StringTable.GetString3863()).Value = DetailRemarkTextBox.Text

        MsgBox(StringTable.SavedMessage())

        OnCancelEditClick(sender, e)

    End Sub

    Private Sub OnStatusFilterClick(sender As Object, e As System.EventArgs)
        Cashier = StringTable.CashierFilterText()
        RefreshGridData()
    End Sub

    Private Sub ExportToCsv(csvFilePath As String, GridView As DataGridView, Headerstr As String)
        Try

            Dim tmpRowStr As String = StringTable.BlankText()
            Dim loopCount As Integer

            '如果檔案存在，刪除既有檔案
            If My.Computer.FileSystem.FileExists(csvFilePath) Then
                My.Computer.FileSystem.DeleteFile(csvFilePath)
            End If

            '新增一份新的檔案
            My.Computer.FileSystem.WriteAllText(csvFilePath, Headerstr & StringTable.GetCachedString2820(), True)
            '新增表頭
            For loopCount = 0 To GridView.ColumnCount - 1
                '標頭只存顯示的部分
                If GridView.Columns(loopCount).Visible = True Then
                    tmpRowStr = tmpRowStr & GridView.Columns(loopCount).HeaderText & StringTable.GetString1076()
                End If
            Next
            tmpRowStr = tmpRowStr & StringTable.CachedText1528()
            My.Computer.FileSystem.WriteAllText(csvFilePath, tmpRowStr, True)

            My.Forms.ProgressForm.Begin(StringTable.BlankText())
            My.Forms.ProgressForm.ProgressBar1.Maximum = GridView.RowCount
            '新增表身
            For rowCount = 0 To GridView.RowCount - 1
                tmpRowStr = StringTable.BlankText()
                For columnIndex = 0 To GridView.ColumnCount - 1
                    If GridView.Columns(columnIndex).Visible = True Then
                        tmpRowStr = tmpRowStr & Replace(CStr(GridView.Item(columnIndex, rowCount).Value), StringTable.GetString1076(), StringTable.GetString1155()) & StringTable.GetString1076()
                    End If
                Next
                tmpRowStr = tmpRowStr & StringTable.CachedText1528()
                My.Computer.FileSystem.WriteAllText(csvFilePath, tmpRowStr, True)
                My.Forms.ProgressForm.StepUp()
            Next
            My.Forms.ProgressForm.Close()

            '開啟所在檔案
            DataHelpers.RunProgram(csvFilePath)
        Catch ex As Exception
            My.Forms.ProgressForm.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub OnExportClick(ByVal sender As Object, ByVal e As EventArgs)

        ExportToCsv(StringTable.ExportFileName(), RecordsGrid, TitleLabel.Text)


    End Sub
End Class
End Namespace
