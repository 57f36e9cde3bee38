' Handles the record grid's button actions: permission-checked launch of an external tool for the
' current row, opening report forms, and switching and filtering the file-name picker.
' BuildSelectedText walks the grid and calls BuildRowText for each checked row. BuildRowText reads
' the row's record and a linked system row through the shared DataHelpers connections, loads a
' template into ReportHelpers.OutputBuffer, gathers key/value pairs and detail lines, and renders
' them with ReportHelpers.RenderTableList. ReportHelpers.OutputBuffer is shared state:
' BuildRowText overwrites it with the template, and BuildSelectedText reads what the last call
' left there before storing the final text in it.
Imports System.Data.OleDb
Imports Localization

Namespace App.Forms
Partial Public Class EntryForm2
    Inherits Form

    ''' <summary>
    ''' Compared with BalanceTools.Choice35 in the print and edit handlers; only when equal does the
    ''' per-level ScoreGrid check run.
    ''' </summary>
    Public QueryMode As Integer

    '設計權限
    Private Sub OnPrintClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Any failure here ends the click with an error message.
        Try
            ' Users without the design right get a message and nothing else happens.
            If DataHelpers.HasDesignRight = False Then '無設計權限者
                MsgBox(StringTable.CachedString29285(), MsgBoxStyle.Information, StringTable.DialogTitle)
                Exit Sub
            End If

            ' The row's level cell is parsed by DateHelper.ParseMonth; a result of 1 to 12 is used
            ' as the first index into DataHelpers.ScoreGrid, e.g. 3 checks ScoreGrid(3, 7).
            Dim intAccWidth As Integer = DateHelper.ParseMonth(CStr(RecordsGrid.CurrentRow.Cells(AccountLevelColumn.Name).Value)) '帳戶寬度

            ' Values outside 1..12 skip the per-level check, so the action goes ahead.
            If intAccWidth >= 1 And intAccWidth <= 12 Then
                'User權限控管
                If QueryMode = BalanceTools.Choice35 Then     '查詢外檔中
                    ' A 1 in column 7 of that level's ScoreGrid row blocks the action.
                    If DataHelpers.ScoreGrid(intAccWidth, 7) = 1 Then
                        MsgBox(StringTable.CachedString29286(), MsgBoxStyle.Information, Nothing)
                        Exit Sub
                    End If
                End If
            End If
            ' The tool path is loaded only when blank; if it is still blank afterwards, the
            ' message below is shown instead of launching.
            If DataHelpers.ToolPath.Trim = StringTable.EmptyText Then DataHelpers.EnsureToolsPath() '讀取帳戶設定資料庫
            If (Not IsNothing(RecordsGrid.CurrentRow)) Then
                If DataHelpers.ToolPath.Trim <> StringTable.EmptyText Then    '帳戶名稱 不是空值時
                    ' Builds the argument from the code padded to four digits with zeros (code
                    ' "12" becomes "0012"), the run counter and the row name with its separators
                    ' replaced and one text removed.
                    Dim strAcc As String = DataHelpers.PadLeftText(RecordsGrid.CurrentRow.Cells(CodeColumn.Name).Value.ToString.Trim, 4, "0"c) & StringTable.JoinText & CStr(DataHelpers.RunCounter) & StringTable.JoinText _
                               & RecordsGrid.CurrentRow.Cells(NameColumn.Name).Value.ToString.Replace(StringTable.SourceSeparator, StringTable.JoinText).Replace(StringTable.CachedText1457, StringTable.EmptyText)
                    ' Shell starts the tool and returns without waiting; the window gets focus.
                    Shell(DataHelpers.ToolPath & StringTable.ArgumentPrefix & DataHelpers.DataPath & StringTable.GetString1043 & strAcc & StringTable.CachedString29313, AppWinStyle.NormalFocus)
                Else
                    MsgBox(StringTable.CachedString29314(), MsgBoxStyle.Information)
                End If
            End If
        Catch ex As Exception
            ' Any exception in the handler ends up here as a critical message box.
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringTable.DialogTitle)
        End Try
    End Sub

    '連結(複製)設定
    Private Sub OnEditClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Needs the copy right rather than the design right used by the print and open handlers.
        If DataHelpers.HasCopyRight = False Then  '無複製設定權限者
            MsgBox(StringTable.CachedString29315(), MsgBoxStyle.Information, StringTable.DialogTitle)
            Exit Sub
        End If
        ' With no current row the click does nothing and shows no message.
        If RecordsGrid.CurrentRow Is Nothing Then Exit Sub

        Dim intAccWidth As Integer = DateHelper.ParseMonth(CStr(RecordsGrid.CurrentRow.Cells(AccountLevelColumn.Name).Value)) '帳戶寬度

        If intAccWidth >= 1 And intAccWidth <= 12 Then
            'User權限控管
            If QueryMode = BalanceTools.Choice35 Then     '查詢外檔中
                If DataHelpers.ScoreGrid(intAccWidth, 7) = 1 Then
                    MsgBox(StringTable.CachedString29316(), MsgBoxStyle.Information, Nothing)
                    Exit Sub
                End If
            End If
        End If

        ' The row index and account name are stored in shared DataHelpers fields before the report
        ' form is shown, so they hold this row's values when it opens.
        DataHelpers.SelectedRowIndex = RecordsGrid.CurrentRow.Index
        ' The account name comes from a scalar query built by appending the party cell's value to
        ' the query text.
        DataHelpers.SelectedAccountName = CStr(DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.AccountNameQuery() & RecordsGrid.CurrentRow.Cells(GetPartyColumn.Name).Value, True))   '產生會計科目名稱
        ReportHelpers.ShowReportForm(ReportHelpers.Slot4, Me, True, False, True)
    End Sub


    '取得DW code
    Public Function BuildSelectedText(ByVal bRptDoc As Boolean) As Object
        ' Accumulates the text of every selected row.
        Dim strRptDW As String = StringTable.EmptyText '順序DW Code
        ' Flag: 0 until the first checked row is added, then 1.
        Dim df As Integer = 0   '層數

        ' Cleared first; BuildRowText reloads the template into this buffer for each row.
        ReportHelpers.OutputBuffer = StringTable.EmptyText

        '取得各列DW code
        For i As Integer = 0 To RecordsGrid.RowCount - 1
            Try
                ' Rows whose select cell is checked are added in grid order.
                If CBool(RecordsGrid(SelectColumn.Name, i).Value) = True Then     '任一列有打勾
                    ' The separator slot goes before every row except the first, e.g. rows 0 and 2
                    ' checked give text(0) & DefaultSlot & text(2).
                    If df = 1 Then strRptDW += ReportHelpers.DefaultSlot     '大於一層需多加 分頁設定
                    df = 1
                    strRptDW += BuildRowText(bRptDoc, i)
                End If
            Catch ex As Exception
                ' A failing row shows its index in the title and the loop continues with the next
                ' row.
                MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.GetCachedString7870 & i)
            End Try
        Next
        ' If no row was checked, the user is asked whether to use the current row instead.
        If df = 0 Then  '全部都沒打勾
            If MsgBox(StringTable.StringAt20501(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes AndAlso RecordsGrid.CurrentRow IsNot Nothing Then
                strRptDW += BuildRowText(bRptDoc, RecordsGrid.CurrentRow.Index)     '現行列
            End If
        End If

        ' When the include-message option is ticked and some text was built, the template tail
        ' from the end marker onward is appended, taken from the buffer as the last BuildRowText
        ' call left it.
        If My.Forms.ReportOptionsForm.IncludeMessageCheck.Checked = True And strRptDW.Trim <> StringTable.EmptyText Then  '含訊息行
            strRptDW = strRptDW & StringTable.CachedText1528 & ReportHelpers.OutputBuffer.Substring(ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872))
        End If
        ' The result goes back into the shared buffer; callers read it there.
        ReportHelpers.OutputBuffer = strRptDW

        ' Returns True whatever happened; the text itself is passed through
        ' ReportHelpers.OutputBuffer.
        Return True
    End Function

    '取得DW code(只有一項明細的才有 "單配合期間超過一頁"--一個月) 2023-9-11
    Private Function BuildRowText(ByVal bRptDoc As Boolean, ByVal iRow As Integer) As String
        ' Key/value pairs handed to RenderTableList for substitution into the template.
        Dim aryData As New ArrayList    'Excel用
        ' Detail lines, each an array of a line number and three formatted values.
        Dim OneData As New ArrayList    '資料來源用

        ' Built fresh for each call.
        Dim strRptDW As String = StringTable.EmptyText  '順序DW Code

        Try
            Dim k As Integer, j As Integer, i As Integer
            Dim dblSum As Double = 0.0

            '讀入檔案紀錄資料庫
            i = 1

            '單層DW
            DataHelpers.Db.command = New OleDbCommand(StringTable.CachedString29168 & RecordsGrid(GetSrNoColumn.Name, iRow).Value, DataHelpers.Db.connectionString)
            ' Only the first row of each reader is used; the record's field supplies the key for
            ' the system query below.
            DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader()
            DataHelpers.Db.reader.Read()
            DataHelpers.DataConnection.command = New OleDbCommand(StringTable.SystemQuery & DataHelpers.Db.reader(StringTable.CachedString784), DataHelpers.DataConnection.connectionString)
            DataHelpers.DataConnection.reader = DataHelpers.DataConnection.command.ExecuteReader()
            DataHelpers.DataConnection.reader.Read()

            ' Loads the template into the shared buffer, replacing whatever was there.
            ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.TemplatePath & StringTable.CachedString29317)
            ' The first branch keeps the template up to the end marker.
            If strRptDW.Trim = StringTable.EmptyText Then
                strRptDW += ReportHelpers.OutputBuffer.Substring(0, ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872))
            Else
                ' The second branch adds separators and the slot, then the text between the start
                ' marker plus 6 characters and the end marker; with the start marker at 10 and the
                ' end marker at 50 this is Substring(16, 34).
                strRptDW += StringTable.CachedText1528 & ReportHelpers.DefaultSlot & StringTable.CachedText1528 & ReportHelpers.OutputBuffer.Substring(ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7949) + 6, ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872) - ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7949) - 6)
            End If
            'set table name
            Dim strTblName As String = CStr(DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedString29183 & DataHelpers.Db.reader(StringTable.CachedString784), True))
            ' Both names are read with the same system key; each is added below with its label
            ' only when it is not blank.
            Dim strTblName2 As String = CStr(DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.SecondTableQuery & DataHelpers.Db.reader(StringTable.CachedString784), True))

            ' When bRptDoc is False, the entries get the ReportHelpers.Indent(0) value instead of
            ' the stored settings.
            aryData.Add(New Object() {StringTable.CachedText1514, IIf(bRptDoc, DataHelpers.SettingsStore(DataHelpers.ReportTitleKey), ReportHelpers.Indent(0))})  '報表名稱
            ' Optional lines are added only when their setting is non-empty, and the second
            ' optional or footer key is only looked at when the first one of its pair is
            ' non-empty.
            aryData.Add(New Object() {StringTable.GetString5770, IIf(bRptDoc, StringTable.GetCachedString7952 & DataHelpers.SettingsStore(DataHelpers.HeaderKey1) & StringTable.GetString5772 & DataHelpers.SettingsStore(DataHelpers.HeaderKey2) & StringTable.LineBreakText & DataHelpers.SettingsStore(DataHelpers.HeaderKey3) & StringTable.GetString1076 & DataHelpers.SettingsStore(DataHelpers.HeaderKey4) & StringTable.GetCachedString7956 & DataHelpers.SettingsStore(DataHelpers.HeaderKey5) _
                                               & StringTable.GetCachedString7953 & StringTable.LineBreakText & IIf(DataHelpers.SettingsStore(DataHelpers.OptionalKey1) <> StringTable.EmptyText, StringTable.Text19464 & DataHelpers.SettingsStore(DataHelpers.OptionalKey1) & StringTable.GetCachedString7953 & IIf(DataHelpers.SettingsStore(DataHelpers.OptionalKey2) <> StringTable.EmptyText, StringTable.Text19465 & DataHelpers.SettingsStore(DataHelpers.OptionalKey2) & StringTable.GetCachedString7953, StringTable.EmptyText), StringTable.EmptyText) _
                                               & IIf(DataHelpers.SettingsStore(DataHelpers.FooterKey1) <> StringTable.EmptyText, ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.GetString8681 & DataHelpers.SettingsStore(DataHelpers.FooterKey1) & StringTable.GetCachedString7953 & IIf(DataHelpers.SettingsStore(DataHelpers.FooterKey2) <> StringTable.EmptyText, ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.CachedString29175 & DataHelpers.SettingsStore(DataHelpers.FooterKey2) & StringTable.GetCachedString7953, StringTable.EmptyText), StringTable.EmptyText), ReportHelpers.Indent(0))}) '報表附註

            aryData.Add(New Object() {StringTable.CachedString29184, IIf(strTblName.Trim <> StringTable.EmptyText, StringTable.CachedString29185 & strTblName, StringTable.EmptyText) & IIf(strTblName2.Trim <> StringTable.EmptyText, StringTable.CachedString29186 & strTblName2, StringTable.EmptyText)})
            aryData.Add(New Object() {StringTable.GetString5776, DataHelpers.DataConnection.reader(StringTable.GetStringSlot2415)}) '弊端報表名稱

            ' Same nesting: the second extra field is added only when ExtraField1 is non-empty.
            aryData.Add(New Object() {StringTable.GetString5777, DataHelpers.DataConnection.reader(StringTable.GetStringSlot2418) & StringTable.NameSeparator & DataHelpers.DataConnection.reader(StringTable.GetStringSlot2419) & StringTable.LineBreakText & DataHelpers.DataConnection.reader(StringTable.AddressField) & StringTable.GetString4732 & DataHelpers.DataConnection.reader(StringTable.PhoneField) & StringTable.LineBreakText _
                                      & IIf(DataHelpers.DataConnection.reader(StringTable.ExtraField1) <> StringTable.EmptyText, StringTable.GetCachedString7951 & DataHelpers.DataConnection.reader(StringTable.ExtraField1) & IIf(DataHelpers.DataConnection.reader(StringTable.GetCachedString7954) <> StringTable.EmptyText, StringTable.GetString8686 & DataHelpers.DataConnection.reader(StringTable.GetCachedString7954), StringTable.EmptyText), StringTable.EmptyText)}) '系統名稱
            aryData.Add(New Object() {StringTable.GetString5784, DataHelpers.Db.reader(StringTable.GetCachedString7866)}) '結算計畫  
            ' Stored dates are turned into display format by DateBox.SetDateInShowFormat.
            aryData.Add(New Object() {StringTable.GetString5785, DateBox.SetDateInShowFormat(CStr(DataHelpers.Db.reader(StringTable.StartDateField)), True)}) '結算開始日期 
            aryData.Add(New Object() {StringTable.GetString5786, DataHelpers.Db.reader(StringTable.StringAt7235)}) '結算期間
            aryData.Add(New Object() {StringTable.GetString5787, DateBox.SetDateInShowFormat(CStr(DataHelpers.Db.reader(StringTable.StringAt7234)), True)}) '結算期間
            aryData.Add(New Object() {StringTable.GetCachedString8136, DataHelpers.Db.reader(StringTable.StringAt7233)}) '結算期末頁
            aryData.Add(New Object() {StringTable.GetCachedString8137, DateBox.SetDateInShowFormat(CStr(DataHelpers.Db.reader(StringTable.StringAt7232)), True)}) '結算結束日期
            aryData.Add(New Object() {StringTable.CachedString29188, DataHelpers.Db.reader(StringTable.CachedString29090)})    '稅藉編號
            aryData.Add(New Object() {StringTable.CachedString29189, DataHelpers.Db.reader(StringTable.CachedString29091)})    '稅藉名稱

            ' k is a fixed choice and j is the record's account id; both are put into the detail
            ' query.
            k = BalanceTools.Choice81    '1:counter
            j = DataHelpers.Db.reader(StringTable.AccountIdField)    '帳戶代號
            Dim k2 As New OleDbCommand(StringTable.CachedString14901 & k & StringTable.QueryJoinText & j & StringTable.CachedText1495, DataHelpers.Db.connectionString)
            Dim SqlOneMaxID As OleDbDataReader = k2.ExecuteReader

            Do While SqlOneMaxID.Read()
                Try
                    OneData.Add(New Object() {i & StringTable.CachedText1457, SqlOneMaxID(StringTable.GetStringSlot2446).ToString, ReportHelpers.FormatNumberValue(SqlOneMaxID(StringTable.GetStringSlot2452), StringTable.CachedStringAt18892), ReportHelpers.FormatNumberValue(SqlOneMaxID(StringTable.CachedText6073), StringTable.GetString5828)})
                    dblSum += SqlOneMaxID(StringTable.GetStringSlot2452)
                    i += 1
                Catch ex As Exception
                    ' A failing line shows a message and reading goes on; i is only advanced after
                    ' both the add and the sum succeed.
                    MsgBox(ex.Message, MsgBoxStyle.Critical, StringTable.GetCachedString7870 & i)
                End Try
            Loop
            ' Releases the detail command and reader before rendering.
            DataHelpers.CloseResources(k2, SqlOneMaxID, Nothing)

            ' The detail list goes in under one key, with four strings alongside it.
            aryData.Add(New Object() {StringTable.DetailTableKey, New Object() {OneData, StringTable.CachedText1500, StringTable.GetString5822, StringTable.GetString5824, StringTable.GetString5827}})

            ' The placeholder in the template text is replaced by the formatted total of the
            ' detail amounts.
            strRptDW = strRptDW.Replace(StringTable.GetString5834, ReportHelpers.FormatNumberValue(dblSum, StringTable.CachedStringAt18892))

        Catch ex As Exception
            ' Any failure while reading returns empty text for the row, even though the caller may
            ' already have added the separator before it.
            MsgBox(ex.Message, MsgBoxStyle.Critical, StringTable.GetCachedString7870 & iRow)
            Return StringTable.EmptyText
        End Try

        ' This runs only when the steps above have succeeded.
        strRptDW = ReportHelpers.RenderTableList(aryData, strRptDW)  '進行資料來源置換

        ' Returns the template after RenderTableList has filled in the gathered values.
        Return strRptDW
    End Function

    '預覽DOC
    Private Sub OnOpenClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Previewing also needs the design right.
        If DataHelpers.HasDesignRight = False Then  '無設計權限者
            MsgBox(StringTable.CachedString29318(), MsgBoxStyle.Information, Nothing)
            Exit Sub
        End If
        ReportHelpers.ShowReportForm(ReportHelpers.Slot27, Me, False, False, False)
    End Sub

    '選檔案名預設
    Private Sub OnTypeChanged(sender As Object, e As EventArgs)
        ' The checkbox chooses between two sources; each sets the labels, the combo's query choice
        ' and the help box's table.
        If ReportTypeCheck.Checked = True Then
            TypeLabel.Text = StringTable.CachedString634
            ColumnHeaderLabel.Text = StringTable.StringAt6656

            ' The combo is refilled with BalanceTools.Choice27; the other branch uses Choice28.
            DataHelpers.FillComboBox(DataHelpers.Db.connectionString, StringTable.GetString8782 & BalanceTools.Choice27 & StringTable.LazyString1934, FileNameCombo, New Integer() {100, 5}, False)
            FileHelpBox.DbTableName = StringTable.ActiveTableName
        Else
            TypeLabel.Text = StringTable.LazyString2100
            ColumnHeaderLabel.Text = StringTable.GetString8783

            DataHelpers.FillComboBox(DataHelpers.Db.connectionString, StringTable.GetString8782 & BalanceTools.Choice28 & StringTable.LazyString1934, FileNameCombo, New Integer() {100, 5}, False)
            FileHelpBox.DbTableName = StringTable.GetString8744
        End If
        ' The old text is cleared so it cannot point into the source that was just replaced.
        CType(FileHelpBox, TextBox).Text = StringTable.EmptyText
        ' A blank first item lets the user select nothing.
        FileNameCombo.Items.Insert(0, StringTable.EmptyText)
        ' The help box's first grid header follows the label chosen above.
        FileHelpBox.DbGridHeadText(0) = ColumnHeaderLabel.Text
    End Sub

    Private Sub OnKeyDown(sender As Object, e As KeyEventArgs)
        ' The key code is passed on as an integer along with the control that raised it.
        DataHelpers.HandleNavigationKey(sender, CInt(e.KeyCode))
    End Sub

    '選檔案名預設(所有查詢檔置換及選擇)
    Private Sub OnFilterTextChanged(sender As Object, e As EventArgs)
        ' The condition is rebuilt on every change from the batch number, so an id from earlier
        ' text is not kept.
        FileHelpBox.DbCondition = StringTable.GetString8608 & _batchNumber
        If FileNameCombo.Text.Length > 100 Then
            ' Text longer than 100 characters adds the number read from character 103 onward; Val
            ' gives 0 when that part does not start with a number.
            FileHelpBox.DbCondition &= StringTable.GetString8785 & Val(Mid(FileNameCombo.Text, 103).Trim)
        End If
    End Sub
End Class
End Namespace
