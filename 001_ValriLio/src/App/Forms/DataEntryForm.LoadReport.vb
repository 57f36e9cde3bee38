' LoadReport builds a period report into two grids and returns whether there was anything to show.
' AccumulateTotals first fills the res array. With loadall, it also reads rows through an OleDb
' query and passes each one to LoadRecords, which works on nkq. The contents of nkq are then
' merged into histReportColumnCache. Next, the incoming radio button picks one of two layouts: a
' split item/summary view, or a single combined, sorted grid. _loadStage remembers the active
' layout, so the control geometry is only rearranged when the layout changes.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.CompilerServices
Imports mySWTOOL.melraRel
Imports Localization

Namespace App.Forms
Partial Public Class DataEntryForm
    Inherits Form

    ''' <summary>
    ''' Read through late binding and never assigned here, so it must already hold data when
    ''' LoadReport runs. Slots BalanceTools.Choice13 and BackupPrefix hold collections that accept
    ''' the Add member and expose a count member. Slots 3 and 4 hold numbers that accumulate.
    ''' </summary>
    Private histReportColumnCache As Object
    ''' <summary>
    ''' Reset to curStt on every call. It is later passed to LoadRecords and appended to the
    ''' last-date query.
    ''' </summary>
    Public histReportColumnCacheCurrent As Integer


    ''' <summary>
    ''' curStt and nxtStt go to AccumulateTotals. loadall adds the database re-read and the cache
    ''' merge, and leaves the Id and Unit columns visible.
    ''' </summary>
    Public Function LoadReport(curStt As Integer, nxtStt As Integer, Optional loadall As Boolean = False) As Boolean
        Dim nkq As Object = Nothing
        ' Only indices 1 to 3 are used. res(1) and res(2) are the two totals that are compared.
        ' The sign of res(3) decides where the carry-over row goes and which suffix it gets.
        Dim res(3) As Object
        res(1) = 0.0
        res(2) = 0.0
        res(3) = 0.0
        histReportColumnCacheCurrent = curStt
        GetIdColumn().Visible = False
        GetUnitColumn().Visible = False
        Dim dataItem As String, descriptitem As String
        AccumulateTotals(curStt, nxtStt, res)

        If loadall Then
            GetTotalPageLabel().Visible = True
            GetRefreshButton().Text = StringTable.LookupString28633()
            GetIdColumn().Visible = True
            GetUnitColumn().Visible = True
            ' nkq starts as Nothing and is handed to InitializeTable before the read loop. If it
            ' is still Nothing afterwards, the merge below is skipped.
            InitializeTable(nkq)
            ' The SQL text is built by concatenating a configured column name with
            ' DataHelpers.condition. The command and reader are kept in the shared DbSession, so
            ' the ExecuteNonQuery call after the loop receives the same objects.
            DataHelpers.DbSession.cmd = New OleDbCommand(StringTable.LookupString28634() & DataHelpers.SettingsStore(DataHelpers.CmdColumn) & StringTable.LookupString28635() & DataHelpers.condition, DataHelpers.DbSession.cnn)
            DataHelpers.DbSession.dataR = DataHelpers.DbSession.cmd.ExecuteReader()
            Do While DataHelpers.DbSession.dataR.Read()
                ' When the search box holds something other than the current period, Val of its
                ' text becomes the last argument. Otherwise -1 is passed. Non-numeric text gives
                ' Val 0, so it passes 0, not -1.
                If GetSearchBox().Text <> DataHelpers.currentPeriod.ToString() Then
                    LoadRecords(histReportColumnCacheCurrent, CInt(DataHelpers.DbSession.dataR(StringTable.HstColumnName())), res, nkq, CInt(Val(GetSearchBox().Text)))
                Else
                    LoadRecords(histReportColumnCacheCurrent, CInt(DataHelpers.DbSession.dataR(StringTable.HstColumnName())), res, nkq, -1)
                End If
            Loop

            DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.cmd, DataHelpers.DbSession.dataR, Nothing)
        Else
            GetTotalPageLabel().Visible = False
            GetRefreshButton().Text = StringTable.LookupString28597()
        End If

        ' These defaults stay in place whenever the day or month target is not positive, or when
        ' reading either one throws, because the Catch below is empty.
        dataItem = StringTable.GetString1070() & DataHelpers.currentPeriod
        descriptitem = DataHelpers.currentPeriod & StringTable.GetString4023()
        Try
            If DataHelpers.TargetObject(DataHelpers.DayIndex) > 0 And DataHelpers.TargetObject(DataHelpers.MonthIndex) > 0 Then
                dataItem = TextFormatter.StartColum(CStr(DataHelpers.TargetObject(DataHelpers.DayIndex)), 2, "0"c) & StringTable.GetString1125() & TextFormatter.StartColum(CStr(DataHelpers.TargetObject(DataHelpers.MonthIndex)), 2, "0"c) & StringTable.GetString1125() & DataHelpers.currentPeriod
                ' The sort key puts period, then month, then day, each passed to StartColum with
                ' width 2 and fill '0'c. This value later fills the sort-key column that the
                ' combined grid is ordered by.
                descriptitem = DataHelpers.currentPeriod & TextFormatter.StartColum(CStr(DataHelpers.TargetObject(DataHelpers.MonthIndex)), 2, "0"c) & TextFormatter.StartColum(CStr(DataHelpers.TargetObject(DataHelpers.DayIndex)), 2, "0"c)
            End If
        Catch
        End Try

        ' Nothing is shown unless at least one of the two totals is positive. Otherwise the user
        ' gets a message, both grids are cleared and the method returns False.
        If res(1) > 0 Or res(2) > 0 Then
            ExportRecords()

            Try
                If loadall Then
                    If Not IsNothing(nkq) Then
                        ' Each element of nkq's two collections is appended to the matching cache
                        ' collection. The Math member named by CachedText1280, applied to nkq(3)
                        ' and nkq(4), is added to cache slots 3 and 4. An exception partway
                        ' through leaves the merge partly done with no notice.
                        For i As Integer = 0 To CallByName(nkq(BalanceTools.Choice13), StringTable.GetString823(), CallType.Get) - 1
                            CallByName(histReportColumnCache(BalanceTools.Choice13), StringTable.AddMethodName(), CallType.Method, nkq(BalanceTools.Choice13)(i))
                        Next
                        For j As Integer = 0 To CallByName(nkq(BalanceTools.BackupPrefix), StringTable.GetString823(), CallType.Get) - 1
                            CallByName(histReportColumnCache(BalanceTools.BackupPrefix), StringTable.AddMethodName(), CallType.Method, nkq(BalanceTools.BackupPrefix)(j))
                        Next
                        histReportColumnCache(3) = histReportColumnCache(3) + NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {nkq(3)}, Nothing, Nothing, Nothing)
                        histReportColumnCache(4) = histReportColumnCache(4) + NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {nkq(4)}, Nothing, Nothing, Nothing)
                    End If
                End If
            Catch
            End Try

            If GetIncomingRadio().Checked Then
                ' Stage 1 is the split layout. The summary grid is shown, the item grid is matched
                ' to its size, and each grid sits directly under its label.
                If _loadStage <> 1 Then
                    _loadStage = 1
                    GetFooterPanel().Visible = True
                    GetAuxColumn1().Visible = False
                    GetAuxColumn2().Visible = False
                    GetSummaryGrid().Visible = True
                    GetItemGrid().Width = GetSummaryGrid().Width
                    GetItemGrid().Height = GetSummaryGrid().Height
                    GetCodeLabel().Top = 0
                    GetDateLabel().Top = 0
                    GetItemGrid().Top = GetCodeLabel().Bottom
                    GetSummaryGrid().Top = GetDateLabel().Bottom
                    GetCodeLabel().Text = StringTable.TextEntry17521()
                    GetDateLabel().Text = StringTable.TextEntry17522()
                    GetDateLabel().TextAlign = ContentAlignment.BottomRight
                End If
                ' FillGrid fills the grid fetched from GetItemGrid, and the result is stored back
                ' through SetItemGrid. The summary grid is handled the same way.
                Dim grid As DataGridView = GetItemGrid()
                FillGrid(grid, histReportColumnCache(BalanceTools.Choice13))
                SetItemGrid(grid)
                grid = GetSummaryGrid()
                FillGrid(grid, histReportColumnCache(BalanceTools.BackupPrefix))
                SetSummaryGrid(grid)

                ' The date query uses histReportColumnCacheCurrent. A non-blank result is
                ' converted by YyyyMmDdToDisplay and replaces dataItem in the carry-over row.
                Dim lastDate As String = CStr(DataHelpers.ExecuteNonQuery(_connection, StringTable.LookupString28428() & histReportColumnCacheCurrent, False))
                ' A positive carry-over becomes the first item-grid row. A negative one becomes
                ' the first summary-grid row, with its value passed through the CachedText1280
                ' Math member. Zero inserts no row.
                If res(3) > 0 Then
                    GetItemGrid().Rows.Insert(0, 1)
                    If lastDate.Trim() <> StringTable.EmptyText() Then
                        lastDate = DateHelper.YyyyMmDdToDisplay(lastDate)
                        GetItemGrid().Rows(0).Cells(GetDateColumn().Name).Value = lastDate
                    Else
                        GetItemGrid().Rows(0).Cells(GetDateColumn().Name).Value = dataItem
                    End If
                    GetItemGrid().Rows(0).Cells(GetSortKeyColumn().Name).Value = descriptitem
                    GetItemGrid().Rows(0).Cells(GetStatusColumn().Name).Value = StringTable.GetString14548()
                    GetItemGrid().Rows(0).Cells(GetDescriptionColumn().Name).Value = ReportHelpers.FormatNumberValue(res(3), StringTable.CachedString18257()).Trim()
                    GetItemGrid().Rows(0).Cells(GetAmountColumn().Name).Value = 0
                ElseIf res(3) < 0 Then
                    GetSummaryGrid().Rows.Insert(0, 1)
                    If lastDate.Trim() <> StringTable.EmptyText() Then
                        lastDate = DateHelper.YyyyMmDdToDisplay(lastDate)
                        GetSummaryGrid().Rows(0).Cells(GetNameColumn().Name).Value = lastDate
                    Else
                        GetSummaryGrid().Rows(0).Cells(GetNameColumn().Name).Value = dataItem
                    End If
                    GetSummaryGrid().Rows(0).Cells(GetNotesColumn().Name).Value = descriptitem
                    GetSummaryGrid().Rows(0).Cells(GetCodeColumn().Name).Value = StringTable.GetString14548()
                    GetSummaryGrid().Rows(0).Cells(GetQuantityColumn().Name).Value = ReportHelpers.FormatNumberValue(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {res(3)}, Nothing, Nothing, Nothing), StringTable.CachedString18257()).Trim()
                    GetSummaryGrid().Rows(0).Cells(GetTotalColumn().Name).Value = 0
                End If

                GetDiscountLabel().Visible = True
                ' Shows res(1) - res(2), passed through the CachedText1280 member, then a
                ' two-argument Math member with 2, then left-padded to width 15.
                GetDiscountLabel().Text = StringTable.LookupString28605() & ToolModule.Padleft(CStr(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285(), New Object() {NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {res(1) - res(2)}, Nothing, Nothing, Nothing), 2}, Nothing, Nothing, Nothing)), 15, " "c)
                ' The label sits under the larger side. For example, res(1)=100 and res(2)=40
                ' moves it under the note label, and equal totals hide it.
                If res(2) > res(1) Then
                    GetDiscountLabel().Left = GetTaxLabel().Left
                ElseIf res(2) < res(1) Then
                    GetDiscountLabel().Left = GetNoteLabel().Left
                Else
                    GetDiscountLabel().Visible = False
                End If
                ' Both labels get the same text, built from res(1) and res(2) through the Math
                ' member named by LookupString28637.
                GetTaxLabel().Text = StringTable.LookupString28636() & ToolModule.Padleft(CStr(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285(), New Object() {NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.LookupString28637(), New Object() {res(1), res(2)}, Nothing, Nothing, Nothing), 2}, Nothing, Nothing, Nothing)), 15, " "c)
                GetNoteLabel().Text = GetTaxLabel().Text
            Else
                Dim combined As Object
                ' Stage 2 is the single-grid layout. The footer and summary grid are hidden, the
                ' item grid is stretched to the summary grid's right edge, and both labels move
                ' below it.
                If _loadStage <> 2 Then
                    _loadStage = 2
                    GetFooterPanel().Visible = False
                    GetAuxColumn1().Visible = True
                    GetAuxColumn2().Visible = True
                    GetSummaryGrid().Visible = False
                    GetItemGrid().Width = GetSummaryGrid().Right - GetItemGrid().Left
                    GetItemGrid().Height = GetSummaryGrid().Height + GetFooterPanel().Height - GetCodeLabel().Height * 2
                    GetItemGrid().Top = GetCodeLabel().Top
                    GetCodeLabel().Top = GetItemGrid().Bottom
                    GetDateLabel().Top = GetItemGrid().Bottom
                    GetDateLabel().TextAlign = ContentAlignment.MiddleLeft
                End If
                ' The suffix is chosen by sign, so a zero value takes the second suffix.
                GetCodeLabel().Text = StringTable.LookupString28638() & res(3) & IIf(res(3) > 0, StringTable.LookupString28639(), StringTable.LookupString28640())
                GetDateLabel().Text = StringTable.LookupString28641() & NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {res(1) - res(2)}, Nothing, Nothing, Nothing) & IIf(res(1) - res(2) > 0, StringTable.LookupString28639(), StringTable.LookupString28640())
                ' combined starts from the copy of the Choice13 collection. A copy of each
                ' BackupPrefix element is then added, so both lists fill one grid.
                combined = CallByName(histReportColumnCache(BalanceTools.Choice13), StringTable.CopyMethodName(), CallType.Get)
                For k As Integer = 0 To CallByName(histReportColumnCache(BalanceTools.BackupPrefix), StringTable.GetString823(), CallType.Get) - 1
                    CallByName(combined, StringTable.AddMethodName(), CallType.Method, CallByName(histReportColumnCache(BalanceTools.BackupPrefix)(k), StringTable.CopyMethodName(), CallType.Get))
                Next
                Dim grid As DataGridView = GetItemGrid()
                FillGrid(grid, combined)
                SetItemGrid(grid)
                ' Sorting ascending by the period-month-day key puts the merged rows in date
                ' order.
                GetItemGrid().Sort(GetSortKeyColumn(), ListSortDirection.Ascending)
                ' The carry-over row is inserted after the sort, so it stays first whatever its
                ' key.
                If res(3) <> 0 Then
                    GetItemGrid().Rows.Insert(0, 1)
                    GetItemGrid().Rows(0).Cells(GetDateColumn().Name).Value = dataItem
                    GetItemGrid().Rows(0).Cells(GetSortKeyColumn().Name).Value = descriptitem
                    GetItemGrid().Rows(0).Cells(GetStatusColumn().Name).Value = StringTable.GetString14548()
                    GetItemGrid().Rows(0).Cells(GetDescriptionColumn().Name).Value = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {res(3)}, Nothing, Nothing, Nothing) & IIf(res(3) > 0, StringTable.LookupString28621(), StringTable.LookupString28622())
                    GetItemGrid().Rows(0).Cells(GetAmountColumn().Name).Value = 0
                End If
            End If
        Else
            MsgBox(StringTable.LookupString28642())
            GetItemGrid().Rows.Clear()
            GetSummaryGrid().Rows.Clear()
            Return False
        End If

        Return True
    End Function

End Class
End Namespace
