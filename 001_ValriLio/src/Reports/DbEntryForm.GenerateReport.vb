' Builds one report from the form's filter controls and leaves its text in
' ReportHelpers.OutputBuffer. Shared setup reads the two dates, picks a report kind from the radio
' buttons, and gathers marked filter and goods ids into 1-based arrays plus a goods condition.
' Then one Select Case branch per kind loads a template file, reads the database row by row into
' cell arrays, collects them as entries of a header list and renders that list with
' ReportHelpers.RenderTableList. Kinds 7, 8 and 9 also run statements carrying computed amounts
' per record. The form fields _dbCommand and _auxiliaryReader are reused by one query after
' another.
Imports System.Data.OleDb
Imports App.Forms
Imports App.Forms2
Imports DataEntry
Imports Localization
Imports mySWTOOL.melraRel

Namespace Reports
    Partial Public Class DbEntryForm
        Inherits Form

        ''' <summary>
        ''' Returns True whenever control reaches the end. The report itself is left in
        ''' ReportHelpers.OutputBuffer, and kinds 7, 8 and 9 also set ReportHelpers.PrefixText.
        ''' Exceptions raised outside the guarded blocks reach the caller, for example a failed
        ''' ExecuteReader in kinds 2, 3, 6, 7, 8 and 9. Kind 1 instead shows the error and swallows
        ''' it in its outer Catch.
        ''' </summary>
        Public Function GenerateReport() As Object
            ' Slots 1 and 2 hold the from and to dates in save format, and slot 0 is never used.
            ' The date headers compare these slots with StringTable.EmptyText. Kind 1 tests them
            ' with DateHelper.IsBlankDateValue and passes them through Val.
            Dim dateRange(2) As Object
            ' Goods ids and filter ids are kept 1-based: index 0 is never filled. The scans below
            ' grow each array with ReDim Preserve from index 1 upward, so every loop over them
            ' runs from 1 to Length - 1.
            Dim goodsIds(1) As Double
            Dim filterIds(1) As Double
            ' Only kind 6 adds to this total, and it restarts the total for each page. The other
            ' kinds set it to 0 and leave it there.
            Dim runningTotal As Object
            ' Read once here. Kinds 1, 2, 3 and 6 use this copy to choose between one page per
            ' group and one combined table. Kinds 7, 8 and 9 read GroupDetailCheck.Checked
            ' directly wherever they need it.
            Dim detailMode As Boolean = GroupDetailCheck.Checked
            ' In kinds 1, 2, 3 and 6 this collects the rendered page of each group.
            ' ReportHelpers.DefaultSlot goes in front of every page after the first, and the
            ' joined text finally replaces OutputBuffer.
            Dim combinedOutput As String = StringTable.EmptyText
            dateRange(1) = FromDateBox.SetDateInSaveFormat
            dateRange(2) = ToDateBox.SetDateInSaveFormat
            Dim reportKind As Object
            ' The first checked radio in the order 1, 2, 3, 4, 6 wins, and kind 1 is the fallback
            ' when none is checked. IIf evaluates all its arguments, which costs nothing here
            ' because each one is a plain Checked read.
            reportKind = IIf(Kind1Radio.Checked = True, 1, IIf(Kind2Radio.Checked = True, 2, IIf(Kind3Radio.Checked = True, 3, IIf(Kind4Radio.Checked = True, 4, IIf(Kind6Radio.Checked = True, 6, 1)))))
            ' Kinds 7, 8 and 9 pass this to FlushReportSection, and the row loops of kinds 2 and 3
            ' only add rows while it equals 1.
            Dim pageMode As Object = 1
            ' In the alternate layout, kinds 7, 8 and 9 override the earlier choice. Because the
            ' three checks run in order, the last checked one wins. For example, with Kind2Radio
            ' and Kind8Radio both checked the kind becomes 8.
            If IsAlternateLayout Then
                If Kind7Radio.Checked Then reportKind = 7
                If Kind8Radio.Checked Then reportKind = 8
                If Kind9Radio.Checked Then reportKind = 9
            End If
            ReDim filterIds(1)
            ' Any error while reading the grid is swallowed, such as a cell value that cannot
            ' convert to Boolean or Double. The ids collected up to that row are kept.
            Try
                If FilterSelectedCheck.Checked Then
                    Dim count As Integer = 1
                    ' Each marked row adds the value of its ValriLio cell, and count is the next
                    ' free slot. With rows 2 and 5 marked, the array ends with Length 3: slot 1
                    ' holds the id of row 2 and slot 2 the id of row 5.
                    For row As Integer = 0 To Me.FilterGrid.RowCount - 1
                        Dim marked As Boolean = FilterGrid.Item(FilterMarkColumn.Name, row).Value
                        If marked Then
                            ReDim Preserve filterIds(count)
                            filterIds(count) = FilterGrid.Item(ValriLio.Name, row).Value
                            count = count + 1
                        End If
                    Next
                End If
            Catch

            End Try

            ' This goods condition, with the status part added below, is used by kinds 2, 3 and 6.
            ' Kinds 9, 7 and 8 overwrite it with their own list from the grid, and kind 1 builds
            ' its query from filterClause instead.
            Dim whereClause As String = StringTable.EmptyText
            Try
                ' The list is built only when specific goods are requested: AllGoodsCheck is
                ' cleared and GoodsNameBox has text. Both operands of And are evaluated.
                If Not AllGoodsCheck.Checked And GoodsNameBox.Text.Trim <> StringTable.EmptyText Then
                    Dim count As Integer = 1
                    For row As Integer = 0 To Me.GoodsGrid.RowCount - 1
                        Dim marked As Boolean = GoodsGrid.Item(MarkColumn.Name, row).Value
                        If marked Then
                            ReDim Preserve goodsIds(count)
                            goodsIds(count) = GoodsGrid.Item(SerialColumn.Name, row).Value
                            count = count + 1
                        End If
                    Next
                    ' The ids are joined with GetString1076 between them and none before the
                    ' first, opened by CachedStringAt18830 and closed by ListEndText. With ids 4
                    ' and 9, the list part reads 4, then GetString1076, then 9.
                    If goodsIds.Length > 1 Then
                        whereClause = StringTable.CachedStringAt18830
                        For i As Integer = 1 To goodsIds.Length - 1
                            whereClause += IIf(i = 1, StringTable.EmptyText, StringTable.GetString1076) & goodsIds(i)
                        Next
                        whereClause &= StringTable.ListEndText
                    End If
                End If
            Catch

            End Try

            ' With specific goods a status condition is appended, ending in 1 when StatusFlagCheck
            ' is set and 0 otherwise. It is joined by GetString1052 when whereClause.Trim already
            ' differs from EmptyText, and by GetString1053 when it does not.
            If Not AllGoodsCheck.Checked Then
                whereClause += IIf(whereClause.Trim <> StringTable.EmptyText, StringTable.GetString1052, StringTable.GetString1053) & StringTable.CachedStringAt18831 & IIf(StatusFlagCheck.Checked = True, 1, 0)
            End If

            ' Each branch fills ReportHelpers.OutputBuffer on its own. Only kinds 2 and 3 reach
            ' Case Else, because every other kind the radios can yield has its own Case.
            Select Case reportKind
                ' Kind 9 lists records with the amounts QueryAllocationsDetailed returns, and runs
                ' a statement per listed record carrying the applied and remaining values.
                ' LayoutCombo index 0 gives one flat table. Index 1 cuts the rows into sections by
                ' the CachedText6064 column, each produced by FlushReportSection.
                Case 9
                    ' The template file name depends on the layout: index 0 uses the
                    ' CachedStringAt18833 part and any other index the CachedStringAt18834 part.
                    ' The same choice is stored in PrefixText at the end of the branch.
                    ReportHelpers.OutputBuffer = FileHelper.FileSystem.ReadAllText(DataHelpers.TemplateFolder & StringTable.CachedStringAt18832 & IIf(LayoutCombo.SelectedIndex = 0, StringTable.CachedStringAt18833, StringTable.CachedStringAt18834) & StringTable.CachedStringAt18835)
                    Dim header As New ArrayList
                    Dim rows As New ArrayList
                    ' A row has seven cells, 0 to 6. columnSet has one slot more, because slot 0
                    ' later receives the row list and slots 1 to 7 hold the column headings.
                    Dim rowCells(6) As Object
                    Dim columnSet(rowCells.Length) As Object
                    Dim lineIndex As Integer = 0
                    columnSet(1) = StringTable.LookupString17194
                    columnSet(2) = StringTable.LookupString17193
                    columnSet(3) = StringTable.LookupString17195
                    columnSet(4) = StringTable.LookupString17196
                    columnSet(5) = StringTable.CachedStringAt18836
                    columnSet(6) = StringTable.CachedStringAt18837
                    columnSet(7) = StringTable.CachedStringAt18838
                    runningTotal = 0
                    Dim accountId As Integer = 0
                    ' When an account is chosen in AccountHelpBox, its name is looked up with
                    ' CachedStringAt18839 and the last entry of HelpValues, and placed in front of
                    ' the title text. The layout 1 suffix CachedStringAt18841 is added in both
                    ' cases.
                    If CType(AccountHelpBox, TextBox).Text.Trim <> StringTable.EmptyText Then
                        accountId = AccountHelpBox.HelpValues(AccountHelpBox.HelpValues.Length - 1)
                        MainForm.ReportHost.AddReportTitle(header, DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedStringAt18839 & accountId, False) & StringTable.CachedStringAt18840 & IIf(LayoutCombo.SelectedIndex = 1, StringTable.CachedStringAt18841, StringTable.EmptyText), False, StringTable.EmptyText)
                    Else
                        MainForm.ReportHost.AddReportTitle(header, StringTable.CachedStringAt18842 & IIf(LayoutCombo.SelectedIndex = 1, StringTable.CachedStringAt18841, StringTable.EmptyText), False, StringTable.EmptyText)
                    End If
                    ' With AllDatesCheck the date entry has no text.
                    If AllDatesCheck.Checked Then
                        header.Add(New Object() {StringTable.LookupString17206, StringTable.EmptyText})
                    Else
                        ' With a date filter the GetCachedString8129 placeholder is removed from
                        ' the template. The date entry carries the from part only when
                        ' dateRange(1) differs from EmptyText, and the to part only when
                        ' dateRange(2) does, so it may show one end, both or neither.
                        ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetCachedString8129, StringTable.EmptyText)
                        header.Add(New Object() {StringTable.LookupString17206, IIf(dateRange(1) <> StringTable.EmptyText, StringTable.GetCachedString8130 & CType(FromDateBox, MaskedTextBox).Text, StringTable.EmptyText) & IIf(dateRange(2) <> StringTable.EmptyText, StringTable.GetCachedString8131 & CType(ToDateBox, MaskedTextBox).Text, StringTable.EmptyText)})
                    End If
                    ' These Replace calls work on the raw template, so they must run before
                    ' RenderTableList takes OutputBuffer as its input.
                    ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetCachedString7995, StringTable.CachedStringAt18843)
                    ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LazyString2009, StringTable.LazyString2070)
                    Dim orderClause As String = StringTable.EmptyText
                    Dim groupName As String = StringTable.EmptyText
                    Dim splitTemplate As Object = Nothing
                    Dim sectionText As String = StringTable.EmptyText
                    ' totals(1) to totals(3) sum the amount, applied and remaining cells of listed
                    ' rows. amounts takes the array QueryAllocationsDetailed returns for each
                    ' record, and this branch reads its slots 1 and 2.
                    Dim totals(3) As Double
                    Dim amounts(4) As Double
                    ' The shared condition is discarded here, so the status part added earlier
                    ' does not reach kind 9. The grid is scanned again with count restarting at 1,
                    ' which overwrites goodsIds from slot 1 in the same order.
                    whereClause = StringTable.EmptyText
                    Try
                        If Not AllGoodsCheck.Checked And GoodsNameBox.Text.Trim <> StringTable.EmptyText Then
                            Dim count As Integer = 1
                            For row As Integer = 0 To Me.GoodsGrid.RowCount - 1
                                Dim marked As Boolean = GoodsGrid.Item(MarkColumn.Name, row).Value
                                If marked Then
                                    ReDim Preserve goodsIds(count)
                                    goodsIds(count) = GoodsGrid.Item(SerialColumn.Name, row).Value
                                    count = count + 1
                                End If
                            Next
                            If goodsIds.Length > 1 Then
                                ' This list uses CachedStringAt18844 as its opening, not the
                                ' CachedStringAt18830 of the shared condition.
                                whereClause = StringTable.CachedStringAt18844
                                For i As Integer = 1 To goodsIds.Length - 1
                                    whereClause += IIf(i = 1, StringTable.EmptyText, StringTable.GetString1076) & goodsIds(i)
                                Next
                                whereClause &= StringTable.ListEndText
                            End If
                        End If
                    Catch

                    End Try
                    ' Layout 0 only picks its order clause and renders everything at the end. Any
                    ' other layout renders the header into the template now and starts a new
                    ' header list for the sections. It then passes the rendered text to
                    ' DataHelpers.SplitTemplate with CachedString18238 and CachedString18239, and
                    ' later places the joined sections between parts 2 and 3 of the result.
                    If LayoutCombo.SelectedIndex = 0 Then
                        orderClause = StringTable.DefaultOrderClause
                    Else
                        orderClause = StringTable.CachedStringAt18845
                        header.Add(New Object() {StringTable.CachedString18235, StringTable.GetStringSlot2440})
                        ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(header, ReportHelpers.OutputBuffer)
                        header = New ArrayList
                        splitTemplate = DataHelpers.SplitTemplate(StringTable.CachedString18238, StringTable.CachedString18239, ReportHelpers.OutputBuffer)
                        ' When part 2 is Nothing, the rendered buffer is left as it is.
                        If Not IsNothing(splitTemplate(2)) Then ReportHelpers.OutputBuffer = splitTemplate(2) & splitTemplate(3)
                    End If
                    Dim detailRows As New ArrayList
                    ' Two statements run before the listing query. The second is built from
                    ' PrepareStatementText and BalanceTools.Choice82.
                    DataHelpers.RunSql(DataHelpers.Db.connectionString, StringTable.CachedStringAt18846, False, True, StringTable.EmptyText)
                    DataHelpers.RunSql(DataHelpers.Db.connectionString, StringTable.PrepareStatementText & BalanceTools.Choice82, False, True, StringTable.EmptyText)
                    ' The goods list is added after GetString1053 only when whereClause.Trim
                    ' differs from EmptyText, and orderClause always closes the query text.
                    _dbCommand = New OleDbCommand(StringTable.ItemQueryText & IIf(whereClause.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetString1053 & whereClause) & orderClause, DataHelpers.Db.connectionString)
                    _auxiliaryReader = _dbCommand.ExecuteReader
                    While _auxiliaryReader.Read
                        ' The QueryAllocationsDetailed call runs for every record, including those
                        ' outside the date range, and also receives detailRows, which is appended
                        ' below when group detail is on. Its condition argument joins
                        ' CachedStringAt18847, Choice82, DateFilterText and the record's entry
                        ' date.
                        amounts = QueryAllocationsDetailed(_auxiliaryReader(StringTable.ItemIdColumn), dateRange, _auxiliaryReader(StringTable.GetString3955), StringTable.CachedStringAt18847 & BalanceTools.Choice82 & StringTable.DateFilterText & _auxiliaryReader(StringTable.EntryDateColumn) & StringTable.EmptyText, detailRows)
                        ' Inclusive check of the entry date against both boxes in save format,
                        ' with both comparisons always evaluated. Records outside the range add no
                        ' row, no totals and no statement.
                        Dim inRange As Boolean = _auxiliaryReader(StringTable.EntryDateColumn) >= FromDateBox.SetDateInSaveFormat And _auxiliaryReader(StringTable.EntryDateColumn) <= ToDateBox.SetDateInSaveFormat
                        If inRange Then
                            ' In layout 1, a change in the CachedText6064 value closes the current
                            ' section. Values are compared trimmed and lower-cased, so "Alpha",
                            ' "alpha " and "Beta" give one section for the first two rows and a
                            ' new one at "Beta". FlushReportSection receives the old groupName
                            ' before it takes the new value.
                            Select Case LayoutCombo.SelectedIndex
                                Case 1
                                    If groupName.Trim.ToLower <> _auxiliaryReader(StringTable.CachedText6064).ToString.Trim.ToLower Then
                                        ' No separator is added while sectionText.Trim equals
                                        ' EmptyText. Later sections are preceded by
                                        ' ReportHelpers.DefaultSlot when PageBreakCheck is set, or
                                        ' by SectionBreakText otherwise.
                                        sectionText += IIf(sectionText.Trim = StringTable.EmptyText, StringTable.EmptyText, IIf(PageBreakCheck.Checked, ReportHelpers.DefaultSlot, StringTable.SectionBreakText)) & FlushReportSection(rows, header, columnSet, groupName, splitTemplate, pageMode, totals)
                                        groupName = _auxiliaryReader(StringTable.CachedText6064).ToString
                                        lineIndex = 0
                                    End If
                                    If groupName.Trim = StringTable.EmptyText Then groupName = _auxiliaryReader(StringTable.CachedText6064).ToString
                                ' Every other layout resets lineIndex on each row, so in kind 9
                                ' only layout 1 reaches the blanking of repeated rows below.
                                Case Else
                                    lineIndex = 0
                            End Select
                            ' ReDim without Preserve gives each row a fresh array of the same
                            ' size. rows keeps references, so if one array were reused, every row
                            ' would end up showing the last record.
                            ReDim rowCells(rowCells.Length - 1)
                            rowCells(0) = ToolModule.SetDateInShowFormat(_auxiliaryReader(StringTable.EntryDateColumn).ToString)
                            rowCells(1) = _auxiliaryReader(StringTable.RefNumberColumn)
                            rowCells(2) = _auxiliaryReader(StringTable.CachedString758).ToString.Trim
                            rowCells(3) = _auxiliaryReader(StringTable.CachedText6064).ToString.Trim
                            rowCells(4) = _auxiliaryReader(StringTable.GetString3955)
                            ' The applied cell is the sum of slots 1 and 2, and the remaining cell
                            ' is the record amount minus that sum. An amount of 500 with 120 and
                            ' 80 shows 200 and 300.
                            rowCells(5) = amounts(1) + amounts(2)
                            rowCells(6) = rowCells(4) - rowCells(5)
                            ' Rows after the first in a section have repeated cells blanked: the
                            ' name cell in layout 1, or the date, reference and cell 2 in the
                            ' other branch.
                            If lineIndex > 0 Then
                                If LayoutCombo.SelectedIndex = 1 Then
                                    rowCells(3) = StringTable.EmptyText
                                Else
                                    rowCells(0) = StringTable.EmptyText
                                    rowCells(1) = StringTable.EmptyText
                                    rowCells(2) = StringTable.EmptyText
                                End If
                            End If
                            rows.Add(rowCells)
                            lineIndex = lineIndex + 1
                            ' Totals are summed while the cells still hold plain values, before
                            ' the group-detail wrapping below turns them into wrapped strings.
                            totals(1) += rowCells(4)
                            totals(2) += rowCells(5)
                            totals(3) += rowCells(6)
                            ' One statement per listed record, joining UpdateAmountText, the
                            ' applied cell, UpdateBalanceText, the remaining cell, GetString1121
                            ' and the RecordKeyColumn value.
                            DataHelpers.RunSql(DataHelpers.Db.connectionString, StringTable.UpdateAmountText & rowCells(5) & StringTable.UpdateBalanceText & rowCells(6) & StringTable.GetString1121 & _auxiliaryReader(StringTable.RecordKeyColumn), False, True, StringTable.EmptyText)
                            ' When group detail is on and detailRows has entries, each cell of the
                            ' record row is wrapped in GetCachedString7952 and
                            ' GetCachedString7953, and the detail rows follow it. rows(rows.Count
                            ' - 1) is the same array as rowCells, so the wrapping must come after
                            ' the totals and the statement have read the plain values.
                            If GroupDetailCheck.Checked And detailRows.Count > 0 Then
                                For i As Integer = 0 To rowCells.Length - 1
                                    rows(rows.Count - 1)(i) = StringTable.GetCachedString7952 & rows(rows.Count - 1)(i) & StringTable.GetCachedString7953
                                Next
                                rows.AddRange(detailRows)
                            End If
                        End If
                    End While
                    DataHelpers.CloseReader(_dbCommand, _auxiliaryReader, Nothing)
                    ' Layout 0 puts the whole row list into slot 0 of columnSet, adds a clone as
                    ' one LookupString17190 entry, and renders header into the template. Layout 1
                    ' flushes the last open section the way a group change does, then places all
                    ' sections between parts 2 and 3 of the split template.
                    If LayoutCombo.SelectedIndex = 0 Then
                        columnSet(0) = rows
                        header.Add(New Object() {StringTable.LookupString17190, columnSet.Clone})
                        ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(header, ReportHelpers.OutputBuffer)
                    Else
                        sectionText += IIf(sectionText.Trim = StringTable.EmptyText, StringTable.EmptyText, IIf(PageBreakCheck.Checked, ReportHelpers.DefaultSlot, StringTable.SectionBreakText)) & FlushReportSection(rows, header, columnSet, groupName, splitTemplate, pageMode, totals)
                        ReportHelpers.OutputBuffer = splitTemplate(2) & sectionText & splitTemplate(3)
                    End If
                    ' PrefixText gets the same name part that chose the template file.
                    ReportHelpers.PrefixText = IIf(LayoutCombo.SelectedIndex = 0, StringTable.CachedStringAt18833, StringTable.CachedStringAt18834)
                ' Kinds 7 and 8 run up to four passes over the records. First, a listing with the
                ' QueryAllocationsDetailed amounts. Second, statements carrying applied and
                ' remaining amounts for records with a positive balance. Third, in order-detail
                ' mode, a recount per record. Fourth, a final listing of records whose balance is
                ' still positive. Kind 8 reads amounts slot 3, and kind 7 reads slots 1 plus 2.
                Case 7, 8
                    ' The template name depends on the layout, with CachedStringAt18848 for index
                    ' 0 and CachedStringAt18849 otherwise. PrefixText gets the same part at the
                    ' end.
                    ReportHelpers.OutputBuffer = FileHelper.FileSystem.ReadAllText(DataHelpers.TemplateFolder & StringTable.CachedStringAt18832 & IIf(LayoutCombo.SelectedIndex = 0, StringTable.CachedStringAt18848, StringTable.CachedStringAt18849) & StringTable.CachedStringAt18835)
                    Dim header As New ArrayList
                    Dim rows As New ArrayList
                    Dim rowCells(6) As Object
                    ' Same seven cells and column headings as kind 9.
                    Dim columnSet(rowCells.Length) As Object
                    Dim lineIndex As Integer = 0
                    columnSet(1) = StringTable.LookupString17194
                    columnSet(2) = StringTable.LookupString17193
                    columnSet(3) = StringTable.LookupString17195
                    columnSet(4) = StringTable.LookupString17196
                    columnSet(5) = StringTable.CachedStringAt18836
                    columnSet(6) = StringTable.CachedStringAt18837
                    columnSet(7) = StringTable.CachedStringAt18838
                    runningTotal = 0
                    ' The title joins CachedStringAt18850, a part chosen by Kind8Radio,
                    ' CachedStringAt18851 and a layout suffix. The suffix is CachedStringAt18841
                    ' for index 1, CachedStringAt18852 for index 2, and none for index 0.
                    MainForm.ReportHost.AddReportTitle(header, StringTable.CachedStringAt18850 & IIf(Kind8Radio.Checked, StringTable.CachedString18223, StringTable.GetString14551) & StringTable.CachedStringAt18851 & IIf(LayoutCombo.SelectedIndex = 1, StringTable.CachedStringAt18841, IIf(LayoutCombo.SelectedIndex = 2, StringTable.CachedStringAt18852, StringTable.EmptyText)), False, StringTable.EmptyText)
                    If AllDatesCheck.Checked Then
                        header.Add(New Object() {StringTable.LookupString17206, StringTable.EmptyText})
                    Else
                        ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetCachedString8129, StringTable.EmptyText)
                        header.Add(New Object() {StringTable.LookupString17206, IIf(dateRange(1) <> StringTable.EmptyText, StringTable.GetCachedString8130 & CType(FromDateBox, MaskedTextBox).Text, StringTable.EmptyText) & IIf(dateRange(2) <> StringTable.EmptyText, StringTable.GetCachedString8131 & CType(ToDateBox, MaskedTextBox).Text, StringTable.EmptyText)})
                    End If
                    ' The CachedStringAt18853 placeholder becomes CachedStringAt18854 when group
                    ' detail is on, and StringAt6475 otherwise.
                    ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.CachedStringAt18853, IIf(GroupDetailCheck.Checked, StringTable.CachedStringAt18854, StringTable.StringAt6475))
                    Dim orderClause As String = StringTable.EmptyText
                    Dim groupName As String = StringTable.EmptyText
                    ' The last balance seen by the final listing in layout 0. The final listing
                    ' only takes balances above 0, so starting at -1 makes its first row always
                    ' open a new run.
                    Dim lastBalance As Integer = -1
                    Dim splitTemplate As Object = Nothing
                    Dim sectionText As String = StringTable.EmptyText
                    Dim docFilter As String = StringTable.EmptyText
                    Dim totals(3) As Double
                    Dim amounts(4) As Double
                    ' The QueryScalar result per record in the second and final passes. A record
                    ' whose result is not above 0 is skipped by both.
                    Dim balance As Double = 0
                    whereClause = StringTable.EmptyText
                    Try
                        If Not AllGoodsCheck.Checked And GoodsNameBox.Text.Trim <> StringTable.EmptyText Then
                            Dim count As Integer = 1
                            For row As Integer = 0 To Me.GoodsGrid.RowCount - 1
                                Dim marked As Boolean = GoodsGrid.Item(MarkColumn.Name, row).Value
                                If marked Then
                                    ReDim Preserve goodsIds(count)
                                    goodsIds(count) = GoodsGrid.Item(SerialColumn.Name, row).Value
                                    count = count + 1
                                End If
                            Next
                            If goodsIds.Length > 1 Then
                                whereClause = StringTable.CachedStringAt18844
                                For i As Integer = 1 To goodsIds.Length - 1
                                    whereClause += IIf(i = 1, StringTable.EmptyText, StringTable.GetString1076) & goodsIds(i)
                                Next
                                whereClause &= StringTable.ListEndText
                            End If
                        End If
                    Catch

                    End Try
                    ' Layout 0 uses CachedStringAt18855 and renders at the end. Layout 2 orders by
                    ' CachedStringAt18856 and sets the CachedString18235 entry to LazyString2009.
                    ' Layout 1 orders by CachedStringAt18857 with GetStringSlot2440. Both grouped
                    ' layouts then render and split the template as kind 9 does.
                    If LayoutCombo.SelectedIndex = 0 Then
                        orderClause = StringTable.CachedStringAt18855
                    Else
                        If LayoutCombo.SelectedIndex = 2 Then
                            orderClause = StringTable.CachedStringAt18856
                            header.Add(New Object() {StringTable.CachedString18235, StringTable.LazyString2009})
                        Else
                            orderClause = StringTable.CachedStringAt18857
                            header.Add(New Object() {StringTable.CachedString18235, StringTable.GetStringSlot2440})
                        End If
                        ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(header, ReportHelpers.OutputBuffer)
                        header = New ArrayList
                        splitTemplate = DataHelpers.SplitTemplate(StringTable.CachedString18238, StringTable.CachedString18239, ReportHelpers.OutputBuffer)
                        If Not IsNothing(splitTemplate(2)) Then ReportHelpers.OutputBuffer = splitTemplate(2) & splitTemplate(3)
                    End If
                    Dim detailRows As New ArrayList
                    ' Keyed by the record key as text. The second pass fills it, and the final
                    ' listing reads it, because that listing does not call
                    ' QueryAllocationsDetailed itself.
                    Dim detailMap As New Hashtable
                    DataHelpers.RunSql(DataHelpers.Db.connectionString, StringTable.CachedStringAt18858, False, True, StringTable.EmptyText)
                    ' docFilter starts with GetCachedString2847 and MainForm.LedgerOptions'
                    ' ReceivableFilter for kind 8 or PayableFilter for kind 7. With text in
                    ' FilterTextBox and FilterSelectedCheck set, a group of the marked filter ids
                    ' is appended. It opens with FilterOpenText, puts GetString8608 before each id
                    ' and GetCachedString2909 between ids, and closes with ListEndText.
                    docFilter = StringTable.GetCachedString2847 & IIf(Kind8Radio.Checked, MainForm.LedgerOptions.ReceivableFilter, MainForm.LedgerOptions.PayableFilter)
                    If FilterTextBox.Text.Trim <> StringTable.EmptyText Then
                        If FilterSelectedCheck.Checked Then
                            If docFilter <> StringTable.EmptyText Then
                                docFilter = docFilter & StringTable.GetString1052
                            Else
                                docFilter = docFilter & StringTable.GetString1053
                            End If
                            docFilter = docFilter & StringTable.FilterOpenText
                            For i As Integer = 1 To filterIds.Length - 1
                                docFilter += IIf(i > 1, StringTable.GetCachedString2909, StringTable.EmptyText) & StringTable.GetString8608 & filterIds(i)
                            Next
                            docFilter = docFilter & StringTable.ListEndText
                        End If
                    End If

                    ' The query text is CachedStringAt18859, then docFilter, then the goods list,
                    ' then orderClause. The goods list, when present, always follows docFilter, so
                    ' it is joined with GetString1052 rather than GetString1053.
                    _dbCommand = New OleDbCommand(StringTable.CachedStringAt18859 & docFilter & IIf(whereClause.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetString1052 & whereClause) & orderClause, DataHelpers.Db.connectionString)
                    _auxiliaryReader = _dbCommand.ExecuteReader
                    While _auxiliaryReader.Read
                        ' The condition passed to QueryAllocationsDetailed differs by kind. Kind 7
                        ' lists Choice87, Choice80 and Choice88 separated by ResourceString14352;
                        ' the other kind lists Choice81 and Choice89. Both include the record's
                        ' CachedString784 value after GetString8608, and its Text6784 date after
                        ' DateFilterText.
                        If Kind7Radio.Checked Then
                            amounts = QueryAllocationsDetailed(_auxiliaryReader(StringTable.ItemIdColumn), dateRange, _auxiliaryReader(StringTable.GetString3955), StringTable.GetString8608 & _auxiliaryReader(StringTable.CachedString784) & StringTable.CachedStringAt18860 & BalanceTools.Choice87 & StringTable.ResourceString14352 & BalanceTools.Choice80 & StringTable.ResourceString14352 & BalanceTools.Choice88 & StringTable.CachedStringAt18861 & IIf(Kind7Radio.Checked, BalanceTools.Choice09, BalanceTools.Choice10) & StringTable.DateFilterText & _auxiliaryReader(StringTable.Text6784) & StringTable.EmptyText, detailRows)
                        Else
                            amounts = QueryAllocationsDetailed(_auxiliaryReader(StringTable.ItemIdColumn), dateRange, _auxiliaryReader(StringTable.GetString3955), StringTable.GetString8608 & _auxiliaryReader(StringTable.CachedString784) & StringTable.CachedStringAt18860 & BalanceTools.Choice81 & StringTable.ResourceString14352 & BalanceTools.Choice89 & StringTable.CachedStringAt18861 & IIf(Kind7Radio.Checked, BalanceTools.Choice09, BalanceTools.Choice10) & StringTable.DateFilterText & _auxiliaryReader(StringTable.Text6784) & StringTable.EmptyText, detailRows)
                        End If
                        ' Inclusive range check on the Text6784 date, as in kind 9.
                        Dim inRange As Boolean = _auxiliaryReader(StringTable.Text6784) >= FromDateBox.SetDateInSaveFormat And _auxiliaryReader(StringTable.Text6784) <= ToDateBox.SetDateInSaveFormat
                        If inRange Then
                            ' Layout 1 closes a section when CachedText6064 changes, and layout 2
                            ' when PartnerCodeColumn changes, both compared trimmed and
                            ' lower-cased. Layout 0 resets lineIndex on every row in this pass,
                            ' unlike the final listing, which keeps runs of equal balance
                            ' together.
                            Select Case LayoutCombo.SelectedIndex
                                Case 1
                                    If groupName.Trim.ToLower <> _auxiliaryReader(StringTable.CachedText6064).ToString.Trim.ToLower Then
                                        sectionText += IIf(sectionText.Trim = StringTable.EmptyText, StringTable.EmptyText, IIf(PageBreakCheck.Checked, ReportHelpers.DefaultSlot, StringTable.SectionBreakText)) & FlushReportSection(rows, header, columnSet, groupName, splitTemplate, pageMode, totals)
                                        groupName = _auxiliaryReader(StringTable.CachedText6064).ToString
                                        lineIndex = 0
                                    End If
                                    If groupName.Trim = StringTable.EmptyText Then groupName = _auxiliaryReader(StringTable.CachedText6064).ToString
                                Case 2
                                    If groupName.Trim.ToLower <> _auxiliaryReader(StringTable.PartnerCodeColumn).ToString.Trim.ToLower Then
                                        sectionText += IIf(sectionText.Trim = StringTable.EmptyText, StringTable.EmptyText, IIf(PageBreakCheck.Checked, ReportHelpers.DefaultSlot, StringTable.SectionBreakText)) & FlushReportSection(rows, header, columnSet, groupName, splitTemplate, pageMode, totals)
                                        groupName = _auxiliaryReader(StringTable.PartnerCodeColumn).ToString
                                        lineIndex = 0
                                    End If
                                    If groupName.Trim = StringTable.EmptyText Then groupName = _auxiliaryReader(StringTable.PartnerCodeColumn).ToString
                                Case Else
                                    lineIndex = 0
                            End Select
                            ReDim rowCells(rowCells.Length - 1)
                            rowCells(0) = ToolModule.SetDateInShowFormat(_auxiliaryReader(StringTable.Text6784).ToString)
                            ' In this pass the reference cell gets CachedStringAt18862 appended,
                            ' while the final listing shows StringAt6474 alone.
                            rowCells(1) = _auxiliaryReader(StringTable.StringAt6474) & StringTable.CachedStringAt18862
                            rowCells(2) = _auxiliaryReader(StringTable.PartnerCodeColumn).ToString.Trim
                            rowCells(3) = _auxiliaryReader(StringTable.CachedText6064).ToString.Trim
                            rowCells(4) = _auxiliaryReader(StringTable.GetString3955)
                            ' Kind 8 shows amounts slot 3 as the applied cell, and kind 7 shows
                            ' slots 1 plus 2. The remaining cell is the amount minus that value,
                            ' so 400 with slot 3 at 150 shows 250 under kind 8.
                            rowCells(5) = IIf(Kind8Radio.Checked, amounts(3), amounts(1) + amounts(2))
                            rowCells(6) = rowCells(4) - rowCells(5)
                            If lineIndex > 0 Then
                                If LayoutCombo.SelectedIndex = 1 Then
                                    rowCells(3) = StringTable.EmptyText
                                Else
                                    rowCells(0) = StringTable.EmptyText
                                    rowCells(1) = StringTable.EmptyText
                                    rowCells(2) = StringTable.EmptyText
                                End If
                            End If
                            ' This pass runs no statement per record. Its rows, totals, lineIndex
                            ' and groupName carry over into the final listing, since none of them
                            ' is reset in between.
                            rows.Add(rowCells)
                            lineIndex = lineIndex + 1
                            totals(1) += rowCells(4)
                            totals(2) += rowCells(5)
                            totals(3) += rowCells(6)
                            ' Here the wrapping and the appending of detailRows run whenever group
                            ' detail is on, even when detailRows has no entries.
                            If GroupDetailCheck.Checked Then
                                For i As Integer = 0 To rowCells.Length - 1
                                    rows(rows.Count - 1)(i) = StringTable.GetCachedString7952 & rows(rows.Count - 1)(i) & StringTable.GetCachedString7953
                                Next
                                rows.AddRange(detailRows)
                            End If
                        End If
                    End While
                    DataHelpers.CloseReader(_dbCommand, _auxiliaryReader, Nothing)
                    ' The second pass rebuilds docFilter from MainForm.BalanceOptions instead of
                    ' LedgerOptions, with the same filter-id group appended.
                    docFilter = StringTable.GetCachedString2847 & IIf(Kind8Radio.Checked, MainForm.BalanceOptions.ReceivableFilter, MainForm.BalanceOptions.PayableFilter)
                    If FilterTextBox.Text.Trim <> StringTable.EmptyText Then
                        If FilterSelectedCheck.Checked Then
                            If docFilter <> StringTable.EmptyText Then
                                docFilter = docFilter & StringTable.GetString1052
                            Else
                                docFilter = docFilter & StringTable.GetString1053
                            End If
                            docFilter = docFilter & StringTable.FilterOpenText
                            For i As Integer = 1 To filterIds.Length - 1
                                docFilter += IIf(i > 1, StringTable.GetCachedString2909, StringTable.EmptyText) & StringTable.GetString8608 & filterIds(i)
                            Next
                            docFilter = docFilter & StringTable.ListEndText
                        End If
                    End If
                    ' dateColumn names the date read by the second pass. Order-detail mode
                    ' switches it to StringAt7220, and its upper-cased order clause has each
                    ' Text6784 replaced by StringAt7220.
                    Dim dateColumn As String = StringTable.Text6784
                    Dim remaining As Double = 0
                    Dim applied As Double = 0
                    ' Each mode first runs its own statement with the goods condition,
                    ' CachedStringAt18863 or CachedStringAt18865. It then reads
                    ' CachedStringAt18864 or CachedStringAt18866 with the same condition.
                    If OrderDetailCheck.Checked Then
                        DataHelpers.RunSql(DataHelpers.Db.connectionString, StringTable.CachedStringAt18863 & IIf(whereClause.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetString1053 & whereClause), False, True, StringTable.EmptyText)
                        dateColumn = StringTable.StringAt7220
                        _dbCommand = New OleDbCommand(StringTable.CachedStringAt18864 & IIf(whereClause.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetString1053 & whereClause) & orderClause.ToUpper.Replace(StringTable.Text6784, StringTable.StringAt7220), DataHelpers.Db.connectionString)
                    Else
                        DataHelpers.RunSql(DataHelpers.Db.connectionString, StringTable.CachedStringAt18865 & IIf(whereClause.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetString1053 & whereClause), False, True, StringTable.EmptyText)
                        _dbCommand = New OleDbCommand(StringTable.CachedStringAt18866 & IIf(whereClause.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetString1053 & whereClause) & orderClause, DataHelpers.Db.connectionString)
                    End If
                    _auxiliaryReader = _dbCommand.ExecuteReader
                    While _auxiliaryReader.Read
                        ' The balance scalar joins CachedStringAt18867, docFilter,
                        ' CachedStringAt18868 and the record's CachedText1273 value. Only a result
                        ' above 0 lets the record into this pass.
                        balance = DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.CachedStringAt18867 & docFilter & StringTable.CachedStringAt18868 & _auxiliaryReader(StringTable.CachedText1273), True)
                        If balance > 0 Then
                            If Kind7Radio.Checked Then
                                ' The detail rows of each record are kept by its key for the
                                ' final pass below.
                                amounts = QueryAllocationsDetailed(_auxiliaryReader(StringTable.ItemIdColumn), dateRange, _auxiliaryReader(StringTable.GetString3955), StringTable.GetString8608 & _auxiliaryReader(StringTable.CachedString784) & StringTable.CachedStringAt18860 & BalanceTools.Choice87 & StringTable.ResourceString14352 & BalanceTools.Choice80 & StringTable.ResourceString14352 & BalanceTools.Choice88 & StringTable.CachedStringAt18861 & IIf(Kind7Radio.Checked, BalanceTools.Choice09, BalanceTools.Choice10) & StringTable.DateFilterText & _auxiliaryReader(dateColumn) & StringTable.EmptyText, detailRows)
                            Else
                                ' The detail rows of each record are kept by its key for the
                                ' final pass below.
                                amounts = QueryAllocationsDetailed(_auxiliaryReader(StringTable.ItemIdColumn), dateRange, _auxiliaryReader(StringTable.GetString3955), StringTable.GetString8608 & _auxiliaryReader(StringTable.CachedString784) & StringTable.CachedStringAt18860 & BalanceTools.Choice81 & StringTable.ResourceString14352 & BalanceTools.Choice89 & StringTable.CachedStringAt18861 & IIf(Kind7Radio.Checked, BalanceTools.Choice09, BalanceTools.Choice10) & StringTable.DateFilterText & _auxiliaryReader(dateColumn) & StringTable.EmptyText, detailRows)
                            End If
                            ' Detail rows are stored only when group detail is on and order-detail
                            ' mode is off. Otherwise detailMap gets no entry for the record, and
                            ' the final listing adds no detail rows for it.
                            If GroupDetailCheck.Checked And Not OrderDetailCheck.Checked Then detailMap(CStr(_auxiliaryReader(StringTable.RecordKeyColumn))) = detailRows
                            ' The range check uses dateColumn, so order-detail mode filters by
                            ' StringAt7220 here.
                            Dim inRange As Boolean = _auxiliaryReader(dateColumn) >= FromDateBox.SetDateInSaveFormat And _auxiliaryReader(dateColumn) <= ToDateBox.SetDateInSaveFormat
                            If inRange Then
                                Try
                                    ' applied follows the same kind rule as the first pass, and
                                    ' remaining is the record's BalanceColumn minus applied. A
                                    ' balance of 500 with 120 and 80 under kind 7 gives 200 and
                                    ' 300. The statement joins CachedText1268, then
                                    ' CachedStringAt18869 in order-detail mode or
                                    ' ResourceString14294 otherwise, then CachedStringAt18870,
                                    ' applied, CachedStringAt18871, remaining and the key.
                                    applied = IIf(Kind8Radio.Checked, amounts(3), amounts(1) + amounts(2))
                                    remaining = _auxiliaryReader(StringTable.BalanceColumn) - applied
                                    DataHelpers.RunSql(DataHelpers.Db.connectionString, StringTable.CachedText1268 & IIf(OrderDetailCheck.Checked, StringTable.CachedStringAt18869, StringTable.ResourceString14294) & StringTable.CachedStringAt18870 & applied & StringTable.CachedStringAt18871 & remaining & StringTable.GetString1121 & _auxiliaryReader(StringTable.RecordKeyColumn), True, True, StringTable.EmptyText)
                                Catch
                                    ' A failed statement is shown, and the pass moves on to the
                                    ' next record.
                                    MsgBox(Err.Description)
                                End Try
                            End If
                        End If
                    End While
                    DataHelpers.CloseReader(_dbCommand, _auxiliaryReader, Nothing)
                    ' In order-detail mode, each record from CachedStringAt18866 gets amounts(1)
                    ' from CachedStringAt18872, and amounts(2) from CachedStringAt18873 only when
                    ' amounts(1) is above 0. The statement carries amounts(1) minus amounts(2),
                    ' then amounts(2). Values 300 and 120 give 180 and 120, and a first value of 0
                    ' gives 0 and 0.
                    Try
                        If OrderDetailCheck.Checked Then
                            _dbCommand = New OleDbCommand(StringTable.CachedStringAt18866 & IIf(whereClause.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetString1053 & whereClause) & orderClause, DataHelpers.Db.connectionString)
                            _auxiliaryReader = _dbCommand.ExecuteReader
                            While _auxiliaryReader.Read
                                amounts(1) = Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.CachedStringAt18872 & _auxiliaryReader(StringTable.RecordKeyColumn), True))
                                If amounts(1) > 0 Then
                                    amounts(2) = Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.CachedStringAt18873 & _auxiliaryReader(StringTable.RecordKeyColumn), True))
                                Else
                                    amounts(2) = 0
                                End If
                                DataHelpers.RunSql(DataHelpers.Db.connectionString, StringTable.CachedStringAt18874 & (amounts(1) - amounts(2)) & StringTable.CachedStringAt18871 & amounts(2) & StringTable.GetString1121 & _auxiliaryReader(StringTable.RecordKeyColumn), False, True, StringTable.EmptyText)
                            End While
                            DataHelpers.CloseReader(_dbCommand, _auxiliaryReader, Nothing)
                        End If
                    Catch
                        ' On any error the reader is closed and the message shown, and the final
                        ' listing still runs.
                        DataHelpers.CloseReader(_dbCommand, _auxiliaryReader, Nothing)
                        MsgBox(Err.Description)
                    End Try
                    ' The final listing repeats the CachedStringAt18866 query with the same goods
                    ' condition and order, and applies the positive balance check again. Its range
                    ' check reads Text6784 whatever dateColumn became.
                    _dbCommand = New OleDbCommand(StringTable.CachedStringAt18866 & IIf(whereClause.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetString1053 & whereClause) & orderClause, DataHelpers.Db.connectionString)
                    _auxiliaryReader = _dbCommand.ExecuteReader
                    While _auxiliaryReader.Read
                        balance = DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.CachedStringAt18867 & docFilter & StringTable.CachedStringAt18868 & _auxiliaryReader(StringTable.CachedText1273), True)
                        If balance > 0 Then
                            Dim inRange As Boolean = _auxiliaryReader(StringTable.Text6784) >= FromDateBox.SetDateInSaveFormat And _auxiliaryReader(StringTable.Text6784) <= ToDateBox.SetDateInSaveFormat
                            If inRange Then
                                Select Case LayoutCombo.SelectedIndex
                                    Case 1
                                        If groupName.Trim.ToLower <> _auxiliaryReader(StringTable.CachedText6064).ToString.Trim.ToLower Then
                                            sectionText += IIf(sectionText.Trim = StringTable.EmptyText, StringTable.EmptyText, IIf(PageBreakCheck.Checked, ReportHelpers.DefaultSlot, StringTable.SectionBreakText)) & FlushReportSection(rows, header, columnSet, groupName, splitTemplate, pageMode, totals)
                                            groupName = _auxiliaryReader(StringTable.CachedText6064).ToString
                                            lineIndex = 0
                                        End If
                                        If groupName.Trim = StringTable.EmptyText Then groupName = _auxiliaryReader(StringTable.CachedText6064).ToString
                                    Case 2
                                        If groupName.Trim.ToLower <> _auxiliaryReader(StringTable.PartnerCodeColumn).ToString.Trim.ToLower Then
                                            sectionText += IIf(sectionText.Trim = StringTable.EmptyText, StringTable.EmptyText, IIf(PageBreakCheck.Checked, ReportHelpers.DefaultSlot, StringTable.SectionBreakText)) & FlushReportSection(rows, header, columnSet, groupName, splitTemplate, pageMode, totals)
                                            groupName = _auxiliaryReader(StringTable.PartnerCodeColumn).ToString
                                            lineIndex = 0
                                        End If
                                        If groupName.Trim = StringTable.EmptyText Then groupName = _auxiliaryReader(StringTable.PartnerCodeColumn).ToString
                                    ' Layout 0 keeps runs of equal balance together: lineIndex
                                    ' resets only when balance differs from lastBalance. Balances
                                    ' 300, 300 and 120 give a full row, then a row with date,
                                    ' reference and cell 2 blanked, then a full row.
                                    Case Else
                                        If Not (lastBalance = balance) Then
                                            lastBalance = CInt(balance)
                                            lineIndex = 0
                                        End If
                                End Select
                                ReDim rowCells(rowCells.Length - 1)
                                rowCells(0) = ToolModule.SetDateInShowFormat(_auxiliaryReader(StringTable.Text6784).ToString)
                                rowCells(1) = _auxiliaryReader(StringTable.StringAt6474)
                                rowCells(2) = _auxiliaryReader(StringTable.PartnerCodeColumn).ToString.Trim
                                rowCells(3) = _auxiliaryReader(StringTable.CachedText6064).ToString.Trim
                                rowCells(4) = _auxiliaryReader(StringTable.GetString3955)
                                ' The paid and balance cells are read from the record's PaidColumn
                                ' and BalanceColumn, not from the amounts arrays the first listing
                                ' used.
                                rowCells(5) = _auxiliaryReader(StringTable.PaidColumn)
                                rowCells(6) = _auxiliaryReader(StringTable.BalanceColumn)
                                If lineIndex > 0 Then
                                    If LayoutCombo.SelectedIndex = 1 Then
                                        rowCells(3) = StringTable.EmptyText
                                    Else
                                        rowCells(0) = StringTable.EmptyText
                                        rowCells(1) = StringTable.EmptyText
                                        rowCells(2) = StringTable.EmptyText
                                    End If
                                Else
                                    ' When group detail is on, a blank seven-cell row separates
                                    ' each new run or section from what came before. It is not
                                    ' added before the first row. Because it is added ahead of
                                    ' rowCells, the totals below never read it.
                                    If GroupDetailCheck.Checked And rows.Count > 0 Then
                                        Dim blankCells(rowCells.Length - 1) As Object
                                        blankCells(0) = StringTable.EmptyText
                                        blankCells(1) = StringTable.EmptyText
                                        blankCells(2) = StringTable.EmptyText
                                        blankCells(3) = StringTable.EmptyText
                                        blankCells(4) = StringTable.EmptyText
                                        blankCells(5) = StringTable.EmptyText
                                        blankCells(6) = StringTable.EmptyText
                                        rows.Add(blankCells)
                                    End If
                                End If
                                rows.Add(rowCells)
                                lineIndex = lineIndex + 1
                                totals(1) += rowCells(4)
                                totals(2) += rowCells(5)
                                totals(3) += rowCells(6)
                                ' Only cells whose Len is above 0 are wrapped, and the others are
                                ' set to EmptyText, so blanked repeats carry no wrapping.
                                If GroupDetailCheck.Checked Then
                                    For i As Integer = 0 To rowCells.Length - 1
                                        If Len(rows(rows.Count - 1)(i)) > 0 Then
                                            rows(rows.Count - 1)(i) = StringTable.GetCachedString7952 & rows(rows.Count - 1)(i) & StringTable.GetCachedString7953
                                        Else
                                            rows(rows.Count - 1)(i) = StringTable.EmptyText
                                        End If
                                    Next
                                    ' The detail rows kept by the balance pass for this record.
                                    ' Order-detail mode keeps none, as its pass reads other rows.
                                    detailRows = detailMap(CStr(_auxiliaryReader(StringTable.RecordKeyColumn)))
                                    ' rows.AddRange copies the stored entries into rows after the
                                    ' record row.
                                    If detailRows IsNot Nothing Then rows.AddRange(detailRows)
                                End If

                                Try
                                    If OrderDetailCheck.Checked Then
                                        ' rowCells is the array already added to rows, so
                                        ' appending here changes the listed row. The totals were
                                        ' summed from its plain values first. With group detail
                                        ' on, the cells were already wrapped, so these lines fall
                                        ' after the closing GetCachedString7953. The query joins
                                        ' CachedStringAt18875, balance, CachedStringAt18876, the
                                        ' record key and CachedStringAt18877.
                                        Dim detailCommand As New OleDbCommand(StringTable.CachedStringAt18875 & balance & StringTable.CachedStringAt18876 & _auxiliaryReader(StringTable.RecordKeyColumn) & StringTable.CachedStringAt18877, DataHelpers.Db.connectionString)
                                        Dim detailReader As OleDbDataReader = detailCommand.ExecuteReader
                                        Try
                                            While detailReader.Read
                                                ' The order lines are appended to the document row
                                                ' itself, even when group detail rows follow it. An
                                                ' indent is added only when the name cell is empty,
                                                ' which happens on repeated lines in the
                                                ' name-grouped layout.
                                                rowCells(3) = rowCells(3) & IIf(rowCells(3) = StringTable.EmptyText, StringTable.IndentText, StringTable.EmptyText) & StringTable.CachedStringAt18878 & ToolModule.SetDateInShowFormat(detailReader(StringTable.StringAt7220).ToString) & StringTable.CachedStringAt18879
                                                rowCells(4) = rowCells(4) & StringTable.CachedStringAt18880 & detailReader(StringTable.GetString3955).ToString & StringTable.CachedStringAt18879
                                                rowCells(5) = rowCells(5) & StringTable.CachedStringAt18880 & detailReader(StringTable.PaidColumn) & StringTable.CachedStringAt18879
                                                rowCells(6) = rowCells(6) & StringTable.CachedStringAt18880 & detailReader(StringTable.BalanceColumn) & StringTable.CachedStringAt18879
                                            End While
                                        Finally
                                            ' Finally closes the detail reader even when a read
                                            ' fails. The outer Catch then shows the error, and the
                                            ' next record is read.
                                            DataHelpers.CloseReader(detailCommand, detailReader, Nothing)
                                        End Try
                                    End If
                                Catch
                                    MsgBox(Err.Description)
                                End Try
                            End If
                        End If
                    End While
                    DataHelpers.CloseReader(_dbCommand, _auxiliaryReader, Nothing)
                    ' Same closing as kind 9: one cloned table for layout 0, or a last flushed
                    ' section inside the split template for the grouped layouts.
                    If LayoutCombo.SelectedIndex = 0 Then
                        columnSet(0) = rows
                        header.Add(New Object() {StringTable.LookupString17190, columnSet.Clone})
                        ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(header, ReportHelpers.OutputBuffer)
                    Else
                        sectionText += IIf(sectionText.Trim = StringTable.EmptyText, StringTable.EmptyText, IIf(PageBreakCheck.Checked, ReportHelpers.DefaultSlot, StringTable.SectionBreakText)) & FlushReportSection(rows, header, columnSet, groupName, splitTemplate, pageMode, totals)
                        ReportHelpers.OutputBuffer = splitTemplate(2) & sectionText & splitTemplate(3)
                    End If

                    ' PrefixText joins the layout's template name part with CachedText1437 for
                    ' kind 8 or CachedText1210 for kind 7.
                    ReportHelpers.PrefixText = IIf(LayoutCombo.SelectedIndex = 0, StringTable.CachedStringAt18848, StringTable.CachedStringAt18849) & IIf(Kind8Radio.Checked, StringTable.CachedText1437, StringTable.CachedText1210)
                Case 6
                    ' Kind 6 lists item quantities with a unit price and a value. Group detail
                    ' gives one page per CachedText6226 value; otherwise there is one table.
                    ' priceMode is 2, 3, 4 or 5 by the first checked of PriceMode2Radio to
                    ' PriceMode5Radio in that order, and 1 when none is.
                    Dim priceMode As Integer = IIf(PriceMode2Radio.Checked = True, 2, IIf(PriceMode3Radio.Checked, 3, IIf(PriceMode4Radio.Checked, 4, IIf(PriceMode5Radio.Checked = True, 5, 1))))
                    ReportHelpers.OutputBuffer = FileHelper.FileSystem.ReadAllText(DataHelpers.TemplateFolder & StringTable.CachedStringAt18881)
                    Dim header As New ArrayList
                    Dim rows As New ArrayList
                    ' A row has eight cells. columnSet slots 1 to 8 hold the headings, and slot 0
                    ' later holds the row list.
                    Dim rowCells(7) As Object
                    Dim columnSet(rowCells.Length) As Object
                    columnSet(1) = StringTable.LookupString17196
                    columnSet(2) = StringTable.LookupString18576
                    columnSet(3) = StringTable.CachedStringAt18882
                    columnSet(4) = StringTable.LookupString18616
                    columnSet(5) = StringTable.LookupString18617
                    columnSet(6) = StringTable.CachedStringAt18883
                    columnSet(7) = StringTable.CachedStringAt18884
                    columnSet(8) = StringTable.CachedText1506
                    runningTotal = 0
                    MainForm.ReportHost.AddReportTitle(header, StringTable.CachedStringAt18885, False, StringTable.EmptyText)
                    If AllDatesCheck.Checked Then
                        header.Add(New Object() {StringTable.LookupString17206, StringTable.EmptyText})
                    Else
                        header.Add(New Object() {StringTable.LookupString17206, IIf(dateRange(1) <> StringTable.EmptyText, StringTable.GetCachedString8130 & CType(FromDateBox, MaskedTextBox).Text, StringTable.EmptyText) & IIf(dateRange(2) <> StringTable.EmptyText, StringTable.GetCachedString8131 & CType(ToDateBox, MaskedTextBox).Text, StringTable.EmptyText)})
                    End If
                    If detailMode Then
                        combinedOutput = StringTable.EmptyText
                        Dim currentGroup As Integer = -1
                        Dim groupCommand As New OleDbCommand(StringTable.CachedStringAt18886 & IIf(GoodsNameBox.Text.Trim <> StringTable.EmptyText, StringTable.GetString1046 & goodsIds(1), StringTable.EmptyText) & StringTable.CachedStringAt18887, DataHelpers.DataConnection.connectionString)
                        Dim groupReader As OleDbDataReader
                        ' The group query that runs is CachedStringAt18886, whereClause and
                        ' CachedStringAt18887. With text in AccountHelpBox, whereClause first gets
                        ' the BuildHelpIdList condition, joined by GetString1052 or GetString1053
                        ' depending on whether whereClause.Trim differs from EmptyText.
                        If CType(AccountHelpBox, TextBox).Text.Trim = StringTable.EmptyText Then
                            groupCommand = New OleDbCommand(StringTable.CachedStringAt18886 & whereClause & StringTable.CachedStringAt18887, DataHelpers.DataConnection.connectionString)
                        Else
                            If CType(AccountHelpBox, TextBox).Text.Trim <> StringTable.EmptyText Then
                                whereClause += IIf(whereClause.Trim <> StringTable.EmptyText, StringTable.GetString1052, StringTable.GetString1053) & BuildHelpIdList()
                            End If
                            groupCommand = New OleDbCommand(StringTable.CachedStringAt18886 & whereClause & StringTable.CachedStringAt18887, DataHelpers.DataConnection.connectionString)
                        End If
                        groupReader = groupCommand.ExecuteReader
                        While groupReader.Read
                            ' A new CachedText6226 value closes the previous page when it has
                            ' rows. The table is added as LookupString17190, followed by a one-row
                            ' table under CachedText1524 holding runningTotal. The page is
                            ' rendered against OutputBuffer, which still holds the unrendered
                            ' template until the end of this branch, so every page starts from the
                            ' same template.
                            If currentGroup <> groupReader(StringTable.CachedText6226) Then
                                If rows.Count > 0 Then
                                    columnSet(0) = rows
                                    header.Add(New Object() {StringTable.LookupString17190, columnSet.Clone})
                                    rows = New ArrayList
                                    rows.Add(New Object() {ReportHelpers.FormatNumberValue(runningTotal, StringTable.CachedString18257)})
                                    header.Add(New Object() {StringTable.CachedText1524, New Object() {rows, StringTable.CachedString18411}})
                                    combinedOutput += IIf(combinedOutput.Trim = StringTable.EmptyText, StringTable.EmptyText, ReportHelpers.DefaultSlot) & ReportHelpers.RenderTableList(header, ReportHelpers.OutputBuffer)
                                    rows = New ArrayList
                                    header = New ArrayList
                                    runningTotal = 0
                                End If
                                ' Group 0 uses the CachedStringAt18885 title, and any other value
                                ' uses the name looked up with CachedStringAt18839 plus
                                ' CachedStringAt18888. When header was not reset, the second field
                                ' of header entry 2 is overwritten with the new title text instead
                                ' of a second title being added. This covers the first group,
                                ' whose header already holds the title and date added above.
                                If groupReader(StringTable.CachedText6226) = 0 Then
                                    If header.Count = 0 Then
                                        MainForm.ReportHost.AddReportTitle(header, StringTable.CachedStringAt18885, False, StringTable.EmptyText)
                                        header.Add(New Object() {StringTable.LookupString17206, IIf(dateRange(1) <> StringTable.EmptyText, StringTable.GetCachedString8130 & CType(FromDateBox, MaskedTextBox).Text, StringTable.EmptyText) & IIf(dateRange(2) <> StringTable.EmptyText, StringTable.GetCachedString8131 & CType(ToDateBox, MaskedTextBox).Text, StringTable.EmptyText)})
                                    Else
                                        header(2)(1) = StringTable.CachedStringAt18885
                                    End If
                                Else
                                    If header.Count = 0 Then
                                        MainForm.ReportHost.AddReportTitle(header, DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedStringAt18839 & groupReader(StringTable.CachedText6226), True) & StringTable.CachedStringAt18888, False, StringTable.EmptyText)
                                        header.Add(New Object() {StringTable.LookupString17206, IIf(dateRange(1) <> StringTable.EmptyText, StringTable.GetCachedString8130 & CType(FromDateBox, MaskedTextBox).Text, StringTable.EmptyText) & IIf(dateRange(2) <> StringTable.EmptyText, StringTable.GetCachedString8131 & CType(ToDateBox, MaskedTextBox).Text, StringTable.EmptyText)})
                                    Else
                                        header(2)(1) = DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedStringAt18839 & groupReader(StringTable.CachedText6226), True) & StringTable.CachedStringAt18888
                                    End If
                                End If
                                currentGroup = groupReader(StringTable.CachedText6226)
                            End If
                            ' The group's items are read by its RecordKeyColumn value, and this
                            ' inner reader is closed before the next group row is read.
                            _dbCommand = New OleDbCommand(StringTable.CachedStringAt18889 & groupReader(StringTable.RecordKeyColumn), DataHelpers.Db.connectionString)
                            _auxiliaryReader = _dbCommand.ExecuteReader
                            While _auxiliaryReader.Read
                                Dim unitPrice As Double = 0
                                Dim itemTotals As Double()
                                ' For price modes 1 to 4, the unitPrice left by ComputeAggregate
                                ' is rounded to 2 places away from zero, so 2.125 becomes 2.13
                                ' where rounding to even would give 2.12. Mode 5 takes the
                                ' CachedStringAt18891 column as it is.
                                If priceMode < 5 Then
                                    ImportModule.ComputeAggregate(priceMode, _auxiliaryReader(StringTable.ItemKindColumn), unitPrice, _auxiliaryReader(StringTable.CachedStringAt18890), _auxiliaryReader(StringTable.CachedStringAt18891))
                                    unitPrice = Math.Round(unitPrice, 2, MidpointRounding.AwayFromZero)
                                Else
                                    unitPrice = _auxiliaryReader(StringTable.CachedStringAt18891)
                                End If
                                itemTotals = CalculateTotals(_auxiliaryReader, dateRange)
                                ' Items whose itemTotals(4) is 0 are left out. The value cell and
                                ' runningTotal both use itemTotals(4) times the rounded price, so
                                ' 40 at 2.13 adds 85.2.
                                If Not (itemTotals(4) = 0) Then
                                    ReDim rowCells(rowCells.Length - 1)
                                    rowCells(0) = _auxiliaryReader(StringTable.CachedText6064).ToString.Trim
                                    ' The label cell is CachedText1437 when the GetStringSlot2439
                                    ' lookup on the item's GetStringSlot2343 value returns 1, and
                                    ' AlternateLabelText otherwise. This costs one scalar query
                                    ' per listed item.
                                    rowCells(1) = IIf(DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.GetStringSlot2439 & _auxiliaryReader(StringTable.GetStringSlot2343), True) = 1, StringTable.CachedText1437, StringTable.AlternateLabelText)
                                    rowCells(2) = ReportHelpers.FormatNumberValue(itemTotals(1), StringTable.CachedStringAt18892)
                                    rowCells(3) = ReportHelpers.FormatNumberValue(itemTotals(2), StringTable.CachedStringAt18892)
                                    rowCells(4) = ReportHelpers.FormatNumberValue(itemTotals(3), StringTable.CachedStringAt18892)
                                    rowCells(5) = ReportHelpers.FormatNumberValue(itemTotals(4), StringTable.CachedStringAt18892)
                                    rowCells(6) = ReportHelpers.FormatNumberValue(unitPrice, StringTable.RateFormatText)
                                    rowCells(7) = ReportHelpers.FormatNumberValue(itemTotals(4) * unitPrice, StringTable.CachedText1523)
                                    rows.Add(rowCells)
                                    runningTotal += itemTotals(4) * unitPrice
                                End If
                            End While
                            DataHelpers.CloseReader(_dbCommand, _auxiliaryReader, Nothing)
                        End While
                        DataHelpers.CloseReader(groupCommand, groupReader, Nothing)
                        ' The last group is closed the same way after the loop. If no group
                        ' produced rows, combinedOutput keeps the value it was given at the start
                        ' of this branch, and that value becomes the buffer.
                        If rows.Count > 0 Then
                            columnSet(0) = rows
                            header.Add(New Object() {StringTable.LookupString17190, columnSet.Clone})
                            rows = New ArrayList
                            rows.Add(New Object() {ReportHelpers.FormatNumberValue(runningTotal, StringTable.CachedString18257)})
                            header.Add(New Object() {StringTable.CachedText1524, New Object() {rows, StringTable.CachedString18411}})
                            combinedOutput += IIf(combinedOutput.Trim = StringTable.EmptyText, StringTable.EmptyText, ReportHelpers.DefaultSlot) & ReportHelpers.RenderTableList(header, ReportHelpers.OutputBuffer)
                        End If
                        ReportHelpers.OutputBuffer = combinedOutput
                    Else
                        ' Without group detail, one query of LookupString18742, whereClause and
                        ' CachedString18413 fills a single table. The table and its total table
                        ' are added even when no item qualifies.
                        _dbCommand = New OleDbCommand(StringTable.LookupString18742 & whereClause & StringTable.CachedString18413, DataHelpers.Db.connectionString)
                        _auxiliaryReader = _dbCommand.ExecuteReader
                        While _auxiliaryReader.Read
                            Dim unitPrice As Double = 0
                            Dim itemTotals As Double()
                            If priceMode < 5 Then
                                ImportModule.ComputeAggregate(priceMode, _auxiliaryReader(StringTable.ItemKindColumn), unitPrice, _auxiliaryReader(StringTable.CachedStringAt18890), _auxiliaryReader(StringTable.CachedStringAt18891))
                                unitPrice = Math.Round(unitPrice, 2, MidpointRounding.AwayFromZero)
                            Else
                                unitPrice = _auxiliaryReader(StringTable.CachedStringAt18891)
                            End If
                            itemTotals = CalculateTotals(_auxiliaryReader, dateRange)
                            If Not (itemTotals(4) = 0) Then
                                ReDim rowCells(rowCells.Length - 1)
                                rowCells(0) = _auxiliaryReader(StringTable.CachedText6064).ToString.Trim
                                rowCells(1) = IIf(DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.GetStringSlot2439 & _auxiliaryReader(StringTable.GetStringSlot2343), True) = 1, StringTable.CachedText1437, StringTable.AlternateLabelText)
                                rowCells(2) = ReportHelpers.FormatNumberValue(itemTotals(1), StringTable.CachedStringAt18892)
                                rowCells(3) = ReportHelpers.FormatNumberValue(itemTotals(2), StringTable.CachedStringAt18892)
                                rowCells(4) = ReportHelpers.FormatNumberValue(itemTotals(3), StringTable.CachedStringAt18892)
                                rowCells(5) = ReportHelpers.FormatNumberValue(itemTotals(4), StringTable.CachedStringAt18892)
                                rowCells(6) = ReportHelpers.FormatNumberValue(unitPrice, StringTable.RateFormatText)
                                rowCells(7) = ReportHelpers.FormatNumberValue(itemTotals(4) * unitPrice, StringTable.CachedText1523)
                                rows.Add(rowCells)
                                runningTotal += itemTotals(4) * unitPrice
                            End If
                        End While
                        DataHelpers.CloseReader(_dbCommand, _auxiliaryReader, Nothing)
                        columnSet(0) = rows
                        header.Add(New Object() {StringTable.LookupString17190, columnSet.Clone})
                        rows = New ArrayList
                        rows.Add(New Object() {ReportHelpers.FormatNumberValue(runningTotal, StringTable.CachedString18257)})
                        header.Add(New Object() {StringTable.CachedText1524, New Object() {rows, StringTable.CachedString18411}})
                        ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(header, ReportHelpers.OutputBuffer)
                    End If
                Case 4
                    ' Kind 4 is produced by BuildReport from the form's window handle, both id
                    ' arrays, the dates and the kind. This method does not touch OutputBuffer for
                    ' it.
                    BuildReport(MyBase.Handle, goodsIds, filterIds, dateRange, reportKind)
                ' Kind 1 lists document lines with quantity, price and an amount in one of two
                ' columns. It filters by goods, marked filter ids, dates, direction and the
                ' checked document types. Without group detail it is one table with a final sums
                ' row; with it, there is one page per CachedText6226 value, each ending in its own
                ' sums row.
                Case 1
                    DataHelpers.RunSql(DataHelpers.Db.connectionString, StringTable.CachedStringAt18893, False, True, StringTable.EmptyText)
                    ReportHelpers.OutputBuffer = FileHelper.FileSystem.ReadAllText(DataHelpers.TemplateFolder & StringTable.CachedStringAt18894)
                    Dim header As New ArrayList
                    Dim rows As New ArrayList
                    Dim rowCells(9) As Object
                    Dim columnSet(rowCells.Length) As Object
                    Dim sums(2) As Double
                    ' sums(1) and sums(2) collect the two amount columns. FillArrayRange(sums, 0,
                    ' 0) is called here, and again after each group's sums row is built.
                    ReportHelpers.FillArrayRange(sums, 0, 0)
                    Dim entryDate, firstDetail, secondDetail, filterClause, typeList As String
                    Dim currentGroup, quantityDecimals, priceDecimals As Integer
                    Dim helpIdList As String

                    Try
                        columnSet(1) = StringTable.LookupString17194
                        columnSet(2) = StringTable.LookupString17204
                        columnSet(3) = StringTable.LookupString17196
                        columnSet(4) = StringTable.LookupString17195
                        columnSet(5) = StringTable.UnitHeaderText
                        columnSet(6) = StringTable.LookupString17193
                        columnSet(7) = StringTable.CachedStringAt18895
                        columnSet(8) = StringTable.CachedString18399
                        columnSet(9) = StringTable.GetString8918
                        columnSet(10) = StringTable.LookupString17197
                        MainForm.ReportHost.AddReportTitle(header, StringTable.CachedStringAt18896, False, StringTable.EmptyText)
                        header.Add(New Object() {StringTable.LookupString17206, IIf(dateRange(1) <> StringTable.EmptyText, StringTable.GetCachedString8130 & CType(FromDateBox, MaskedTextBox).Text, StringTable.EmptyText) & IIf(dateRange(2) <> StringTable.EmptyText, StringTable.GetCachedString8131 & CType(ToDateBox, MaskedTextBox).Text, StringTable.EmptyText)})

                        entryDate = StringTable.EmptyText
                        firstDetail = StringTable.EmptyText
                        secondDetail = StringTable.EmptyText
                        filterClause = StringTable.EmptyText
                        Try
                            ' The goods list uses the ids collected at the start, without scanning
                            ' the grid again, and opens with CachedStringAt18897.
                            If Not AllGoodsCheck.Checked Then
                                If goodsIds.Length > 1 Then
                                    filterClause = StringTable.CachedStringAt18897
                                    For i As Integer = 1 To goodsIds.Length - 1
                                        filterClause += IIf(i = 1, StringTable.EmptyText, StringTable.GetString1076) & goodsIds(i).ToString
                                    Next
                                    filterClause = filterClause & StringTable.ListEndText
                                End If
                            End If
                        Catch
                        End Try

                        If HelpIdFilterCheck.Checked Then
                            ' The help ids after index 0 of HelpIDArr are joined as a list opened
                            ' by CachedStringAt18898.
                            If AccountHelpBox.HelpIDArr.Length > 1 Then
                                whereClause += IIf(whereClause.Trim = StringTable.EmptyText, StringTable.GetString1053, StringTable.GetString1052) + StringTable.CachedStringAt18898
                                For i As Integer = 1 To AccountHelpBox.HelpIDArr.Length - 1
                                    whereClause += IIf(i = 1, StringTable.EmptyText, StringTable.GetString1076) + AccountHelpBox.HelpIDArr(i).ToString
                                Next
                                whereClause = whereClause & StringTable.ListEndText
                            End If
                        End If

                        ' Marked filter ids go into filterClause as a group opened by
                        ' FilterOpenText, with GetString8608 before each id and
                        ' GetCachedString2909 between ids. The group is joined by GetString1052
                        ' after an existing clause, or GetString1053 when filterClause equals
                        ' EmptyText.
                        If FilterTextBox.Text.Trim <> StringTable.EmptyText And FilterSelectedCheck.Checked Then
                            If filterClause <> StringTable.EmptyText Then
                                filterClause = filterClause & StringTable.GetString1052
                            Else
                                filterClause = filterClause & StringTable.GetString1053
                            End If
                            If FilterSelectedCheck.Checked Then
                                filterClause = filterClause & StringTable.FilterOpenText
                                For i As Integer = 1 To filterIds.Length - 1
                                    filterClause += IIf(i > 1, StringTable.GetCachedString2909, StringTable.EmptyText) & StringTable.GetString8608 & filterIds(i)
                                Next
                                filterClause = filterClause & StringTable.ListEndText
                            End If
                        End If

                        ' With both dates, the bounds are added as CachedStringAt18899 with the
                        ' from value and CachedStringAt18900 with the to value. With only one date
                        ' there is a single bound: CachedStringAt18899 for from, or
                        ' CachedStringAt18901 for to. Val turns each save-format date into a
                        ' number for the query text.
                        If Not DateHelper.IsBlankDateValue(dateRange(1)) And Not DateHelper.IsBlankDateValue(dateRange(2)) Then
                            If filterClause = StringTable.EmptyText Then
                                filterClause = StringTable.GetString1053
                            Else
                                filterClause = filterClause & StringTable.GetString1052
                            End If
                            filterClause = filterClause & StringTable.CachedStringAt18899 & Val(dateRange(1)) & StringTable.CachedStringAt18900 & Val(dateRange(2))
                        ElseIf Not DateHelper.IsBlankDateValue(dateRange(1)) Then
                            If filterClause = StringTable.EmptyText Then
                                filterClause = StringTable.GetString1053
                            Else
                                filterClause = filterClause & StringTable.GetString1052
                            End If
                            filterClause = filterClause & StringTable.CachedStringAt18899 & Val(dateRange(1))
                        ElseIf Not DateHelper.IsBlankDateValue(dateRange(2)) Then
                            If filterClause = StringTable.EmptyText Then
                                filterClause = StringTable.GetString1053
                            Else
                                filterClause = filterClause & StringTable.GetString1052
                            End If
                            filterClause = filterClause & StringTable.CachedStringAt18901 & Val(dateRange(2))
                        End If

                        ' DirectionARadio restricts rows to Choice09 and DirectionBRadio to
                        ' Choice10 through CachedStringAt18902. With neither checked, both
                        ' directions stay in.
                        If DirectionARadio.Checked Then
                            filterClause += IIf(filterClause.Trim = StringTable.EmptyText, StringTable.GetString1053, StringTable.GetString1052) & StringTable.CachedStringAt18902 & BalanceTools.Choice09
                        ElseIf DirectionBRadio.Checked Then
                            filterClause += IIf(filterClause.Trim = StringTable.EmptyText, StringTable.GetString1053, StringTable.GetString1052) & StringTable.CachedStringAt18902 & BalanceTools.Choice10
                        End If

                        ' Each checked document type adds one entry, with GetCachedString2909
                        ' between entries. Most are LookupString17172 with a BalanceTools value.
                        ' The two return options add a compound condition pairing Choice10 or
                        ' Choice09 with Choice88 and Choice89 in opposite order. The list is
                        ' added, wrapped in InClauseText and ListEndText, only when typeList.Trim
                        ' differs from EmptyText.
                        typeList = StringTable.EmptyText
                        If DocType80Check.Checked Then
                            typeList += StringTable.LookupString17172 & BalanceTools.Choice80
                        End If
                        If DocType81Check.Checked Then
                            typeList += IIf(typeList.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetCachedString2909) & StringTable.LookupString17172 & BalanceTools.Choice81
                        End If
                        If DocTypeReturnACheck.Checked Then
                            typeList += IIf(typeList.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetCachedString2909) & StringTable.CachedStringAt18903 & BalanceTools.Choice10 & StringTable.CachedStringAt18904 & BalanceTools.Choice88 & StringTable.ConditionJoinText & BalanceTools.Choice89 & StringTable.GetCachedString2843
                        End If
                        If DocTypeReturnBCheck.Checked Then
                            typeList += IIf(typeList.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetCachedString2909) & StringTable.CachedStringAt18903 & BalanceTools.Choice09 & StringTable.CachedStringAt18904 & BalanceTools.Choice89 & StringTable.ConditionJoinText & BalanceTools.Choice88 & StringTable.GetCachedString2843
                        End If
                        If DocType79Check.Checked Then
                            typeList += IIf(typeList.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetCachedString2909) & StringTable.LookupString17172 & BalanceTools.Choice79
                        End If
                        If DocType90Check.Checked Then
                            typeList += IIf(typeList.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetCachedString2909) & StringTable.LookupString17172 & BalanceTools.Choice90
                        End If
                        If DocType91Check.Checked Then
                            typeList += IIf(typeList.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetCachedString2909) & StringTable.LookupString17172 & BalanceTools.Choice91
                        End If
                        If DocType82Check.Checked Then
                            typeList += IIf(typeList.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetCachedString2909) & StringTable.LookupString17172 & BalanceTools.Choice82
                        End If
                        If DocType83Check.Checked Then
                            typeList += IIf(typeList.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetCachedString2909) & StringTable.LookupString17172 & BalanceTools.Choice83
                        End If
                        If DocType84Check.Checked Then
                            typeList += IIf(typeList.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetCachedString2909) & StringTable.LookupString17172 & BalanceTools.Choice84
                        End If
                        If DocType85Check.Checked Then
                            typeList += IIf(typeList.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetCachedString2909) & StringTable.LookupString17172 & BalanceTools.Choice85
                        End If
                        If DocType87Check.Checked Then
                            typeList += IIf(typeList.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetCachedString2909) & StringTable.LookupString17172 & BalanceTools.Choice87
                        End If
                        If typeList.Trim <> StringTable.EmptyText Then
                            filterClause += IIf(filterClause.Trim = StringTable.EmptyText, StringTable.GetString1053, StringTable.GetString1052) & StringTable.InClauseText & typeList & StringTable.ListEndText
                        End If

                        combinedOutput = StringTable.EmptyText
                        currentGroup = -1
                        ' The BuildHelpIdList condition is added to filterClause unless group
                        ' detail is on with no account chosen. Both paths then create the same
                        ' command text from CachedStringAt18905, filterClause and
                        ' CachedStringAt18906.
                        If detailMode And CType(AccountHelpBox, TextBox).Text.Trim = StringTable.EmptyText Then
                            DataHelpers.Db.Command = New OleDbCommand(StringTable.CachedStringAt18905 & filterClause & StringTable.CachedStringAt18906, DataHelpers.Db.connectionString)
                        Else
                            helpIdList = BuildHelpIdList()
                            If helpIdList.Trim <> StringTable.EmptyText Then
                                filterClause += IIf(filterClause.Trim = StringTable.EmptyText, StringTable.GetString1053, StringTable.GetString1052) & helpIdList
                            End If
                        End If
                        DataHelpers.Db.Command = New OleDbCommand(StringTable.CachedStringAt18905 & filterClause & StringTable.CachedStringAt18906, DataHelpers.Db.connectionString)
                        ' A failure to open the reader is shown and ends the query here. A later
                        ' failure inside the loop setup lands in the outer empty Catch, and the
                        ' already-built part of the report is still rendered below.
                        Try
                            DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.Critical)
                            Throw
                        End Try
                        While DataHelpers.Db.Reader.Read
                            Try
                                ' Rows that MatchesCriteria rejects are skipped. For accepted
                                ' rows, the entryDate, firstDetail and secondDetail passed to it
                                ' supply the date cell and cells 3 and 4.
                                If MatchesCriteria(entryDate, dateRange, filterIds, firstDetail, secondDetail) Then
                                    Try
                                        ' With specific goods, the item's StringAt17947 value must
                                        ' equal 1 when StatusFlagCheck is set and 0 otherwise, or
                                        ' Continue While skips the row. A failed lookup is ignored
                                        ' and the row is kept.
                                        If Not AllGoodsCheck.Checked Then
                                            If DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.StringAt17947 & DataHelpers.Db.Reader(StringTable.ItemIdColumn), True) <> IIf(StatusFlagCheck.Checked, 1, 0) Then
                                                Continue While
                                            End If
                                        End If
                                    Catch
                                    End Try
                                    If detailMode Then
                                        ' A new CachedText6226 value closes the previous page with
                                        ' a sums row: FillArrayRange with ReportHelpers.Indent(0)
                                        ' fills the cells, and cells 8 and 9 carry sums(1) and
                                        ' sums(2). The title then follows the same rules as kind
                                        ' 6, with CachedStringAt18896 and CachedStringAt18907.
                                        If currentGroup <> DataHelpers.Db.Reader(StringTable.CachedText6226) Then
                                            If rows.Count > 0 Then
                                                ReDim rowCells(rowCells.Length - 1)
                                                ReportHelpers.FillArrayRange(rowCells, ReportHelpers.Indent(0), 0)
                                                rowCells(8) = ReportHelpers.FormatNumberValue(sums(1), StringTable.CachedText1523)
                                                rowCells(9) = ReportHelpers.FormatNumberValue(sums(2), StringTable.CachedText1523)
                                                rows.Add(rowCells)
                                                ReportHelpers.FillArrayRange(sums, 0, 0)
                                                columnSet(0) = rows
                                                header.Add(New Object() {StringTable.LookupString17190, columnSet.Clone})
                                                combinedOutput += IIf(combinedOutput.Trim = StringTable.EmptyText, StringTable.EmptyText, ReportHelpers.DefaultSlot) & ReportHelpers.RenderTableList(header, ReportHelpers.OutputBuffer)
                                                rows = New ArrayList
                                                header = New ArrayList
                                            End If
                                            If DataHelpers.Db.Reader(StringTable.CachedText6226) = 0 Then
                                                If header.Count = 0 Then
                                                    MainForm.ReportHost.AddReportTitle(header, StringTable.CachedStringAt18896, False, StringTable.EmptyText)
                                                    header.Add(New Object() {StringTable.LookupString17206, IIf(dateRange(1) <> StringTable.EmptyText, StringTable.GetCachedString8130 & CType(FromDateBox, MaskedTextBox).Text, StringTable.EmptyText) & IIf(dateRange(2) <> StringTable.EmptyText, StringTable.GetCachedString8131 & CType(ToDateBox, MaskedTextBox).Text, StringTable.EmptyText)})
                                                Else
                                                    header(2)(1) = StringTable.CachedStringAt18896
                                                End If
                                            Else
                                                If header.Count = 0 Then
                                                    MainForm.ReportHost.AddReportTitle(header, DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedStringAt18839 & DataHelpers.Db.Reader(StringTable.CachedText6226), True) & StringTable.CachedStringAt18907, False, StringTable.EmptyText)
                                                    header.Add(New Object() {StringTable.LookupString17206, IIf(dateRange(1) <> StringTable.EmptyText, StringTable.GetCachedString8130 & CType(FromDateBox, MaskedTextBox).Text, StringTable.EmptyText) & IIf(dateRange(2) <> StringTable.EmptyText, StringTable.GetCachedString8131 & CType(ToDateBox, MaskedTextBox).Text, StringTable.EmptyText)})
                                                Else
                                                    header(2)(1) = DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedStringAt18839 & DataHelpers.Db.Reader(StringTable.CachedText6226), True) & StringTable.CachedStringAt18907
                                                End If
                                            End If
                                            currentGroup = DataHelpers.Db.Reader(StringTable.CachedText6226)
                                        End If
                                    End If
                                    ReDim rowCells(rowCells.Length - 1)
                                    rowCells(0) = ToolModule.SetDateInShowFormat(entryDate)
                                    ' The type label depends on direction first. For Choice09 the
                                    ' type column picks one of five labels, falling back to
                                    ' LookupString17177. For any other direction it picks one of
                                    ' five others, falling back to ResourceString14264. IIf
                                    ' evaluates every nested argument, so each row reads the type
                                    ' column once per comparison.
                                    rowCells(1) = IIf(DataHelpers.Db.Reader(StringTable.DirectionColumn) = BalanceTools.Choice09,
                                        IIf(DataHelpers.Db.Reader(StringTable.ResourceString14254) = BalanceTools.Choice87, StringTable.LookupString17176,
                                        IIf(DataHelpers.Db.Reader(StringTable.ResourceString14254) = BalanceTools.Choice88, StringTable.CachedStringAt18908,
                                        IIf(DataHelpers.Db.Reader(StringTable.ResourceString14254) = BalanceTools.Choice90, StringTable.CachedStringAt18909,
                                        IIf(DataHelpers.Db.Reader(StringTable.ResourceString14254) = BalanceTools.Choice82, StringTable.LookupString17178,
                                        IIf(DataHelpers.Db.Reader(StringTable.ResourceString14254) = BalanceTools.Choice84, StringTable.CachedStringAt18910, StringTable.LookupString17177))))),
                                        IIf(DataHelpers.Db.Reader(StringTable.ResourceString14254) = BalanceTools.Choice89, StringTable.ResourceString14269,
                                        IIf(DataHelpers.Db.Reader(StringTable.ResourceString14254) = BalanceTools.Choice91, StringTable.CachedStringAt18911,
                                        IIf(DataHelpers.Db.Reader(StringTable.ResourceString14254) = BalanceTools.Choice79, StringTable.CachedStringAt18912,
                                        IIf(DataHelpers.Db.Reader(StringTable.ResourceString14254) = BalanceTools.Choice83, StringTable.LookupString17179,
                                        IIf(DataHelpers.Db.Reader(StringTable.ResourceString14254) = BalanceTools.Choice85, StringTable.CachedStringAt18913, StringTable.ResourceString14264))))))
                                    ' For types Choice80 and Choice81, the partner id is looked up
                                    ' through CachedText1269 for Choice81 or CachedText1270 for
                                    ' Choice80, keyed by the row's CachedText1273 value, and
                                    ' vipLevel is then read for it. A level equal to Choice47
                                    ' prefixes the label with SpecialPrefixText and takes the
                                    ' price from LookupString17187. Any failure leaves the plain
                                    ' label and the CachedText6073 price.
                                    Dim vipLevel As Integer = 0
                                    Dim price As Double = DataHelpers.Db.Reader(StringTable.CachedText6073)
                                    Try
                                        If DataHelpers.Db.Reader(StringTable.ResourceString14254) = BalanceTools.Choice80 Or DataHelpers.Db.Reader(StringTable.ResourceString14254) = BalanceTools.Choice81 Then
                                            Dim partnerId As Integer = DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.LookupString17184 & IIf(DataHelpers.Db.Reader(StringTable.ResourceString14254) = BalanceTools.Choice81, StringTable.CachedText1269, StringTable.CachedText1270) & StringTable.GetString1046 & DataHelpers.Db.Reader(StringTable.CachedText1273), True)
                                            vipLevel = DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.LazyString1948 & partnerId, True)
                                            If vipLevel = BalanceTools.Choice47 Then
                                                rowCells(1) = StringTable.SpecialPrefixText & IIf(DataHelpers.Db.Reader(StringTable.ResourceString14254) = BalanceTools.Choice81, StringTable.LookupString17185, StringTable.LookupString17186)
                                                price = DataHelpers.Db.Reader(StringTable.LookupString17187)
                                            End If
                                        End If
                                    Catch
                                    End Try
                                    ' The name cell gets the FormatEdition text between
                                    ' NoteOpenText and GetStringSlot2359 when that text differs
                                    ' from EmptyText.
                                    rowCells(2) = DataHelpers.Db.Reader(StringTable.LookupString18744).ToString.Trim & IIf(DataHelpers.FormatEdition(DataHelpers.Db.Reader(StringTable.LookupString18747)) <> StringTable.EmptyText, StringTable.NoteOpenText & DataHelpers.FormatEdition(DataHelpers.Db.Reader(StringTable.LookupString18747)) & StringTable.GetStringSlot2359, StringTable.EmptyText)
                                    rowCells(3) = firstDetail
                                    rowCells(4) = secondDetail
                                    rowCells(5) = DataHelpers.Db.Reader(StringTable.CachedStringAt18914).ToString.Trim
                                    ' Both decimal counts come from lookups on the row's
                                    ' GetStringSlot2440 value. Each format is its prefix followed
                                    ' by CachedText1466 repeated that many times. With
                                    ' quantityDecimals at 3 the quantity format is
                                    ' QuantityFormatText plus three copies. A price count of 0 or
                                    ' less falls back to 2 copies.
                                    quantityDecimals = DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString8695 & DataHelpers.Db.Reader(StringTable.GetStringSlot2440), False)
                                    priceDecimals = DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString8696 & DataHelpers.Db.Reader(StringTable.GetStringSlot2440), False)
                                    ' Direction Choice10 puts quantity times price in cell 9 and
                                    ' adds it to sums(2). Any other direction fills cell 8 and
                                    ' sums(1). A quantity of 3 at 2.5 adds 7.5 to one of them and
                                    ' leaves the other cell as EmptyText.
                                    If DataHelpers.Db.Reader(StringTable.DirectionColumn) = BalanceTools.Choice10 Then
                                        rowCells(6) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.GetStringSlot2452), StringTable.QuantityFormatText & DataHelpers.RepeatText(StringTable.CachedText1466, quantityDecimals))
                                        rowCells(7) = ReportHelpers.FormatNumberValue(price, StringTable.PriceFormatText & DataHelpers.RepeatText(StringTable.CachedText1466, IIf(priceDecimals > 0, priceDecimals, 2)))
                                        rowCells(8) = StringTable.EmptyText
                                        rowCells(9) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.GetStringSlot2452) * price, StringTable.CachedText1523)
                                        sums(2) += DataHelpers.Db.Reader(StringTable.GetStringSlot2452) * price
                                    Else
                                        rowCells(6) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.GetStringSlot2452), StringTable.QuantityFormatText & DataHelpers.RepeatText(StringTable.CachedText1466, quantityDecimals))
                                        rowCells(7) = ReportHelpers.FormatNumberValue(price, StringTable.PriceFormatText & DataHelpers.RepeatText(StringTable.CachedText1466, IIf(priceDecimals > 0, priceDecimals, 2)))
                                        rowCells(8) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.GetStringSlot2452) * price, StringTable.CachedText1523)
                                        rowCells(9) = StringTable.EmptyText
                                        sums(1) += DataHelpers.Db.Reader(StringTable.GetStringSlot2452) * price
                                    End If
                                    rows.Add(rowCells)
                                End If
                            Catch
                                ' An error in one row is shown, and the loop carries on with the
                                ' next row.
                                MsgBox(Err.Description, MsgBoxStyle.Critical)
                            End Try
                        End While
                        DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
                        ' Without group detail, a row with only cells 8 and 9 filled closes the
                        ' table when there are rows. The table entry is added to header even when
                        ' it has none.
                        If Not detailMode Then
                            If rows.Count > 0 Then
                                ReDim rowCells(rowCells.Length - 1)
                                rowCells(0) = StringTable.EmptyText
                                rowCells(1) = StringTable.EmptyText
                                rowCells(2) = StringTable.EmptyText
                                rowCells(3) = StringTable.EmptyText
                                rowCells(4) = StringTable.EmptyText
                                rowCells(5) = StringTable.EmptyText
                                rowCells(6) = StringTable.EmptyText
                                rowCells(7) = StringTable.EmptyText
                                rowCells(8) = ReportHelpers.FormatNumberValue(sums(1), StringTable.CachedText1523)
                                rowCells(9) = ReportHelpers.FormatNumberValue(sums(2), StringTable.CachedText1523)
                                rows.Add(rowCells)
                            End If
                            columnSet(0) = rows
                            header.Add(New Object() {StringTable.LookupString17190, columnSet.Clone})
                            rows = New ArrayList
                        End If
                    Catch
                    End Try
                    ' This runs even after a failure above. In detail mode the last group is
                    ' closed with its sums row and rendered, and combinedOutput becomes the
                    ' buffer. Otherwise header is rendered into the template with whatever table
                    ' it holds.
                    If detailMode Then
                        If rows.Count > 0 Then
                            ReDim rowCells(rowCells.Length - 1)
                            ReportHelpers.FillArrayRange(rowCells, ReportHelpers.Indent(0), 0)
                            rowCells(8) = ReportHelpers.FormatNumberValue(sums(1), StringTable.CachedText1523)
                            rowCells(9) = ReportHelpers.FormatNumberValue(sums(2), StringTable.CachedText1523)
                            rows.Add(rowCells)
                            ReportHelpers.FillArrayRange(sums, 0, 0)
                            columnSet(0) = rows
                            header.Add(New Object() {StringTable.LookupString17190, columnSet.Clone})
                            combinedOutput += IIf(combinedOutput.Trim = StringTable.EmptyText, StringTable.EmptyText, ReportHelpers.DefaultSlot) & ReportHelpers.RenderTableList(header, ReportHelpers.OutputBuffer)
                        End If
                        ReportHelpers.OutputBuffer = combinedOutput
                    Else
                        ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(header, ReportHelpers.OutputBuffer)
                    End If
                Case Else
                    ' Kinds 2 and 3 list the balances CalculateTotals returns per item. Kind 2
                    ' shows one column from balances(4), and kind 3 shows four columns from
                    ' balances(1) to balances(4). For kind 2 the template name leaves out
                    ' CachedStringAt18916.
                    ReportHelpers.OutputBuffer = FileHelper.FileSystem.ReadAllText(DataHelpers.TemplateFolder & StringTable.CachedStringAt18915 & IIf(reportKind = 2, StringTable.EmptyText, StringTable.CachedStringAt18916) & StringTable.CachedStringAt18835)
                    Dim header As New ArrayList
                    Dim rows As New ArrayList
                    ' Kind 2 rows have two cells and kind 3 rows have five, and columnSet has one
                    ' slot more for the row list.
                    Dim rowCells(IIf(reportKind = 2, 1, 4)) As Object
                    Dim columnSet(rowCells.Length) As Object
                    columnSet(1) = StringTable.CachedStringAt18917
                    If reportKind = 2 Then
                        columnSet(2) = StringTable.CachedStringAt18918
                    Else
                        columnSet(2) = StringTable.CachedStringAt18919
                        columnSet(3) = StringTable.CachedStringAt18920
                        columnSet(4) = StringTable.CachedStringAt18921
                        columnSet(5) = StringTable.CachedStringAt18918
                    End If
                    MainForm.ReportHost.AddReportTitle(header, StringTable.CachedStringAt18922, False, StringTable.EmptyText)
                    If AllDatesCheck.Checked Then
                        header.Add(New Object() {StringTable.LookupString17206, StringTable.EmptyText})
                    Else
                        header.Add(New Object() {StringTable.LookupString17206, IIf(dateRange(1) <> StringTable.EmptyText, StringTable.GetCachedString8130 & CType(FromDateBox, MaskedTextBox).Text, StringTable.EmptyText) & IIf(dateRange(2) <> StringTable.EmptyText, StringTable.GetCachedString8131 & CType(ToDateBox, MaskedTextBox).Text, StringTable.EmptyText)})
                    End If
                    If detailMode Then
                        combinedOutput = StringTable.EmptyText
                        Dim currentGroup As Integer = -1
                        Dim groupCommand As New OleDbCommand(StringTable.CachedStringAt18886 & whereClause & StringTable.CachedStringAt18887, DataHelpers.DataConnection.connectionString)
                        Dim groupReader As OleDbDataReader
                        ' With an account chosen, the command text gets CachedStringAt18923 and
                        ' the last HelpValues entry. Unlike kind 6, whereClause itself is not
                        ' changed.
                        If CType(AccountHelpBox, TextBox).Text.Trim <> StringTable.EmptyText Then
                            groupCommand = New OleDbCommand(StringTable.CachedStringAt18886 & whereClause & IIf(whereClause.Trim <> StringTable.EmptyText, StringTable.GetString1052, StringTable.GetString1053) & StringTable.CachedStringAt18923 & AccountHelpBox.HelpValues(AccountHelpBox.HelpValues.Length - 1) & StringTable.CachedStringAt18887, DataHelpers.DataConnection.connectionString)
                        End If
                        groupReader = groupCommand.ExecuteReader
                        While groupReader.Read
                            ' Pages close on a change in CachedText6226 as in kind 6, but without
                            ' a total table. Each table is added under LookupString18766.
                            If currentGroup <> groupReader(StringTable.CachedText6226) Then
                                If rows.Count > 0 Then
                                    columnSet(0) = rows
                                    header.Add(New Object() {StringTable.LookupString18766, columnSet.Clone})
                                    combinedOutput += IIf(combinedOutput.Trim = StringTable.EmptyText, StringTable.EmptyText, ReportHelpers.DefaultSlot) & ReportHelpers.RenderTableList(header, ReportHelpers.OutputBuffer)
                                    rows = New ArrayList
                                    header = New ArrayList
                                End If
                                If groupReader(StringTable.CachedText6226) = 0 Then
                                    If header.Count = 0 Then
                                        MainForm.ReportHost.AddReportTitle(header, StringTable.CachedStringAt18922, False, StringTable.EmptyText)
                                        header.Add(New Object() {StringTable.LookupString17206, IIf(dateRange(1) <> StringTable.EmptyText, StringTable.GetCachedString8130 & CType(FromDateBox, MaskedTextBox).Text, StringTable.EmptyText) & IIf(dateRange(2) <> StringTable.EmptyText, StringTable.GetCachedString8131 & CType(ToDateBox, MaskedTextBox).Text, StringTable.EmptyText)})
                                    Else
                                        header(2)(1) = StringTable.CachedStringAt18922
                                    End If
                                Else
                                    If header.Count = 0 Then
                                        MainForm.ReportHost.AddReportTitle(header, DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedStringAt18839 & groupReader(StringTable.CachedText6226), True) & StringTable.CachedStringAt18924, False, StringTable.EmptyText)
                                        header.Add(New Object() {StringTable.LookupString17206, IIf(dateRange(1) <> StringTable.EmptyText, StringTable.GetCachedString8130 & CType(FromDateBox, MaskedTextBox).Text, StringTable.EmptyText) & IIf(dateRange(2) <> StringTable.EmptyText, StringTable.GetCachedString8131 & CType(ToDateBox, MaskedTextBox).Text, StringTable.EmptyText)})
                                    Else
                                        header(2)(1) = DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedStringAt18839 & groupReader(StringTable.CachedText6226), True) & StringTable.CachedStringAt18924
                                    End If
                                End If
                                currentGroup = groupReader(StringTable.CachedText6226)
                            End If
                            _dbCommand = New OleDbCommand(StringTable.CachedStringAt18889 & groupReader(StringTable.RecordKeyColumn), DataHelpers.Db.connectionString)
                            _auxiliaryReader = _dbCommand.ExecuteReader
                            While _auxiliaryReader.Read
                                If pageMode = 1 Then
                                    ReDim rowCells(rowCells.Length - 1)
                                    rowCells(0) = _auxiliaryReader(StringTable.LookupString18744).ToString.Trim
                                    Dim balances As Double() = CalculateTotals(_auxiliaryReader, dateRange)
                                    If reportKind = 2 Then
                                        ' A zero balance shows CachedText1435 passed through
                                        ' DataHelpers.PadText with 12 and a space, instead of a
                                        ' number formatted with CachedStringAt18892.
                                        rowCells(1) = IIf(Not (balances(4) = 0), ReportHelpers.FormatNumberValue(balances(4), StringTable.CachedStringAt18892), DataHelpers.PadText(StringTable.CachedText1435, 12, " "c))
                                    Else
                                        rowCells(1) = IIf(Not (balances(1) = 0), ReportHelpers.FormatNumberValue(balances(1), StringTable.CachedStringAt18892), DataHelpers.PadText(StringTable.CachedText1435, 12, " "c))
                                        rowCells(2) = IIf(Not (balances(2) = 0), ReportHelpers.FormatNumberValue(balances(2), StringTable.CachedStringAt18892), DataHelpers.PadText(StringTable.CachedText1435, 12, " "c))
                                        rowCells(3) = IIf(Not (balances(3) = 0), ReportHelpers.FormatNumberValue(balances(3), StringTable.CachedStringAt18892), DataHelpers.PadText(StringTable.CachedText1435, 12, " "c))
                                        rowCells(4) = IIf(Not (balances(4) = 0), ReportHelpers.FormatNumberValue(balances(4), StringTable.CachedStringAt18892), DataHelpers.PadText(StringTable.CachedText1435, 12, " "c))
                                    End If
                                    rows.Add(rowCells)
                                End If
                            End While
                            DataHelpers.CloseReader(_dbCommand, _auxiliaryReader, Nothing)
                        End While
                        DataHelpers.CloseReader(groupCommand, groupReader, Nothing)
                        If rows.Count > 0 Then
                            columnSet(0) = rows
                            header.Add(New Object() {StringTable.LookupString18766, columnSet.Clone})
                            combinedOutput += IIf(combinedOutput.Trim = StringTable.EmptyText, StringTable.EmptyText, ReportHelpers.DefaultSlot) & ReportHelpers.RenderTableList(header, ReportHelpers.OutputBuffer)
                        End If
                        ReportHelpers.OutputBuffer = combinedOutput
                    Else
                        ' Without group detail, one query of CachedStringAt18925, whereClause and
                        ' CachedString18413 gives a single table.
                        _dbCommand = New OleDbCommand(StringTable.CachedStringAt18925 & whereClause & StringTable.CachedString18413, DataHelpers.Db.connectionString)
                        _auxiliaryReader = _dbCommand.ExecuteReader
                        While _auxiliaryReader.Read
                            If pageMode = 1 Then
                                ReDim rowCells(rowCells.Length - 1)
                                rowCells(0) = _auxiliaryReader(StringTable.LookupString18744).ToString.Trim
                                Dim balances As Double() = CalculateTotals(_auxiliaryReader, dateRange)
                                If reportKind = 2 Then
                                    rowCells(1) = IIf(Not (balances(4) = 0), ReportHelpers.FormatNumberValue(balances(4), StringTable.CachedStringAt18892), DataHelpers.PadText(StringTable.CachedText1435, 12, " "c))
                                Else
                                    rowCells(1) = IIf(Not (balances(1) = 0), ReportHelpers.FormatNumberValue(balances(1), StringTable.CachedStringAt18892), DataHelpers.PadText(StringTable.CachedText1435, 12, " "c))
                                    rowCells(2) = IIf(Not (balances(2) = 0), ReportHelpers.FormatNumberValue(balances(2), StringTable.CachedStringAt18892), DataHelpers.PadText(StringTable.CachedText1435, 12, " "c))
                                    rowCells(3) = IIf(Not (balances(3) = 0), ReportHelpers.FormatNumberValue(balances(3), StringTable.CachedStringAt18892), DataHelpers.PadText(StringTable.CachedText1435, 12, " "c))
                                    rowCells(4) = IIf(Not (balances(4) = 0), ReportHelpers.FormatNumberValue(balances(4), StringTable.CachedStringAt18892), DataHelpers.PadText(StringTable.CachedText1435, 12, " "c))
                                End If
                                rows.Add(rowCells)
                            End If
                        End While
                        DataHelpers.CloseReader(_dbCommand, _auxiliaryReader, Nothing)
                        columnSet(0) = rows
                        ' columnSet goes in without Clone here, since nothing assigns its slots
                        ' after this entry is added.
                        header.Add(New Object() {StringTable.LookupString18766, columnSet})
                        ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(header, ReportHelpers.OutputBuffer)
                    End If
            End Select
            Return True
        End Function

    End Class
End Namespace
