Imports App.Forms
Imports Localization
Imports DataEntry

Namespace Reports
Partial Public Class DbEntryForm
    Inherits System.Windows.Forms.Form

    Private Sub ForwardKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        DataHelpers.HandleKeyNavigation(sender, e.KeyCode)
    End Sub

    Function CalculateTotals(ByVal reader As OleDb.OleDbDataReader, ByVal criteria() As Object) As Double()
        Dim totals(4) As Double
        Try
            If StoredTotalsCheck.Checked Then
                totals(1) = reader(StringTable.ResourceString14267())
                totals(2) = reader(StringTable.GetString842()) + reader(StringTable.CachedStringAt18908()) + reader(StringTable.ResourceString14373()) + reader(StringTable.ResourceString14376()) + reader(StringTable.ResourceString14281()) + _auxiliaryReader(StringTable.ResourceString14379())
                totals(3) = reader(StringTable.ResourceString14264()) + reader(StringTable.ResourceString14269()) + reader(StringTable.ResourceString14375()) + reader(StringTable.ResourceString14377()) + reader(StringTable.ResourceString14378()) + _auxiliaryReader(StringTable.ResourceString14380())
            Else
                Dim dateValue As String = StringTable.EmptyText()
                DataHelpers.Db.command = New OleDb.OleDbCommand(StringTable.QueryHeadText() & reader(StringTable.IdColumnKey()) & StringTable.CachedStringAt18951(), DataHelpers.Db.connectionString)
                DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader
                Try
                While DataHelpers.Db.reader.Read
                    dateValue = Val(DataHelpers.Db.reader(StringTable.CachedString723()).ToString)
                    If (Val(criteria(1)) = 0 And DataHelpers.Db.reader(StringTable.GetString4947()) = BalanceTools.Choice87 Or (Val(criteria(1)) > 0 And dateValue < Val(criteria(1)))) Then
                        If DataHelpers.Db.reader(StringTable.DirectionColumnKey()) = BalanceTools.Choice09 Then
                            totals(1) += DataHelpers.Db.reader(StringTable.GetString3955())
                        Else
                            totals(1) -= DataHelpers.Db.reader(StringTable.GetString3955())
                        End If
                    ElseIf Val(criteria(2)) = 0 Or dateValue <= Val(criteria(2)) Then
                        totals(IIf(DataHelpers.Db.reader(StringTable.GetString4947()) = BalanceTools.Choice87, 1, IIf(DataHelpers.Db.reader(StringTable.DirectionColumnKey()) = BalanceTools.Choice09, 2, 3))) += DataHelpers.Db.reader(StringTable.GetString3955())
                    Else
                        Exit While
                    End If
                End While
                Finally
                    DataHelpers.ReleaseResources(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
                End Try
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        totals(4) = totals(1) + totals(2) - totals(3)
        Return totals
    End Function

    Private Function FlushReportSection(ByRef rows As ArrayList, ByRef sections As ArrayList, ByVal grid As Object, ByRef title As String, ByVal options As Object, ByVal sectionIndex As Integer, ByRef totals() As Double) As String
        Dim html As String = StringTable.EmptyText()
        If rows.Count > 0 Then


            Dim header(1) As Object
            header(1) = StringTable.CachedString18338()

            Dim titleList As New ArrayList
            titleList.Add(title)
            header(0) = titleList
            sections.Add(New Object() {StringTable.LookupString18493(), header})

            grid(0) = rows

            sections.Add(New Object() {StringTable.LookupString17190(), CallByName(grid, StringTable.ListMemberName(), CallType.Get)})
            html += My.Forms.ReportPreviewForm.BuildReportHtml(sections, options(1), StringTable.LookupString18493(), StringTable.LookupString17190(), False, options(2))

            Try
                html = html.Replace(StringTable.CachedStringAt18952(), totals(1))
                html = html.Replace(StringTable.CachedStringAt18953(), totals(2))
                html = html.Replace(StringTable.CachedStringAt18954(), totals(3))
            Catch
            End Try
            sections = New ArrayList
            rows = New ArrayList
            ReportHelpers.FillArrayRange(totals, 0, 0)
        End If
        Return html
    End Function

    Public Function QueryAllocationsDetailed(ByVal itemId As Integer, ByVal criteria() As Object, ByVal quantity As Double, Optional ByVal filter As String = "", Optional ByRef details As ArrayList = Nothing) As Double()
        Dim totals(4) As Double
        Try
            details = New ArrayList
            Dim dateValue As String = StringTable.EmptyText()
            Dim taken As Double = 0
            Dim batchCommand As New OleDb.OleDbCommand(StringTable.QueryHeadText() & itemId & IIf(filter.Trim <> StringTable.EmptyText(), StringTable.GetString1052() & filter, StringTable.EmptyText()) & StringTable.QueryTailText(), DataHelpers.Db.connectionString)
            Dim batchReader As OleDb.OleDbDataReader = batchCommand.ExecuteReader
            Try
            While batchReader.Read
                If quantity < 0 Then Exit While
                dateValue = Val(batchReader(StringTable.CachedString723()).ToString)
                If (Val(criteria(1)) = 0 And batchReader(StringTable.GetString4947()) = BalanceTools.Choice87 Or (Val(criteria(1)) > 0 And dateValue < Val(criteria(1))) Or Val(criteria(2)) = 0 Or dateValue <= Val(criteria(2))) Then
                    If quantity - batchReader(StringTable.RemainingColumnKey()) > 0 Then
                        taken = batchReader(StringTable.RemainingColumnKey())
                    Else
                        taken = quantity
                    End If
                    totals(IIf(batchReader(StringTable.GetString4947()) = BalanceTools.Choice87, 1, IIf(batchReader(StringTable.DirectionColumnKey()) = BalanceTools.Choice09, 2, 3))) += taken
                    quantity -= taken
                    DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.UpdateHeadText() & batchReader(StringTable.RemainingColumnKey()) - taken & StringTable.GetString1121() & batchReader(StringTable.IdColumnKey()), False, True, StringTable.EmptyText())
                    If taken > 0 Then
                        Dim row(6) As Object
                        row(0) = mySWTOOL.melraRel.SetDateInShowFormat(batchReader(StringTable.CachedString723()).ToString)
                        row(1) = batchReader(StringTable.StringAt7103()).ToString
                        row(2) = StringTable.EmptyText()
                        row(3) = StringTable.CachedStringAt18955() & batchReader(StringTable.GetString8814()) & StringTable.CachedStringAt18956() & batchReader(StringTable.RemainingColumnKey())
                        row(4) = StringTable.EmptyText()
                        row(5) = taken
                        row(6) = batchReader(StringTable.RemainingColumnKey()) - taken
                        details.Add(row)
                    End If
                Else
                    Exit While
                End If
            End While
            Finally
                DataHelpers.ReleaseResources(batchCommand, batchReader, Nothing)
            End Try
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        totals(4) = totals(1) + totals(2) - totals(3)
        Return totals
    End Function

    '用法参见QueryAllocationsDetailed()函数
    Public Function QueryAllocationsSimple(ByVal itemId As Integer, ByVal criteria() As Object, ByVal quantity As Double, Optional ByVal filter As String = "", Optional ByRef details As ArrayList = Nothing) As Double()
        Dim totals(4) As Double
        Try
            details = New ArrayList
            Dim dateValue As String = StringTable.EmptyText()
            Dim taken As Double = 0
            Dim batchCommand As New OleDb.OleDbCommand(StringTable.CachedStringAt18957() & itemId & IIf(filter.Trim <> StringTable.EmptyText(), StringTable.GetString1052() & filter, StringTable.EmptyText()) & StringTable.CachedStringAt18958(), DataHelpers.Db.connectionString)
            Dim batchReader As OleDb.OleDbDataReader = batchCommand.ExecuteReader
            While batchReader.Read
                If quantity < 0 Then Exit While
                dateValue = Val(batchReader(StringTable.CachedString723()).ToString)
                If (Val(criteria(1)) = 0 And batchReader(StringTable.GetString4947()) = BalanceTools.Choice87 Or (Val(criteria(1)) > 0 And dateValue < Val(criteria(1))) Or Val(criteria(2)) = 0 Or dateValue <= Val(criteria(2))) Then
                    If quantity - batchReader(StringTable.RemainingColumnKey()) > 0 Then
                        taken = batchReader(StringTable.RemainingColumnKey())
                    Else
                        taken = quantity
                    End If
                    totals(IIf(batchReader(StringTable.GetString4947()) = BalanceTools.Choice87, 1, IIf(batchReader(StringTable.DirectionColumnKey()) = BalanceTools.Choice09, 2, 3))) += taken
                    quantity -= taken
                    DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.UpdateHeadText() & batchReader(StringTable.RemainingColumnKey()) - taken & StringTable.GetString1121() & batchReader(StringTable.IdColumnKey()), False, True, StringTable.EmptyText())
                    If taken > 0 Then
                        Dim row(6) As Object
                        row(0) = mySWTOOL.melraRel.SetDateInShowFormat(batchReader(StringTable.CachedString723()).ToString)
                        row(1) = batchReader(StringTable.StringAt7103()).ToString
                        row(2) = StringTable.EmptyText()
                        row(3) = StringTable.EmptyText()
                        row(4) = batchReader(StringTable.RemainingColumnKey())
                        row(5) = taken
                        row(6) = batchReader(StringTable.RemainingColumnKey()) - taken
                        details.Add(row)
                    End If
                Else
                    Exit While
                End If
            End While
            DataHelpers.ReleaseResources(batchCommand, batchReader, Nothing)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        totals(4) = totals(1) + totals(2) - totals(3)
        Return totals
    End Function

    Private Sub UpdateVisibilityOnSelection(ByVal sender As Object, ByVal e As EventArgs)

        RangeDetailPanel.Visible = IIf(RangeCombo.SelectedIndex > 0, True, False)
    End Sub

    Private Sub ShowSelectionPanel(ByVal sender As Object, ByVal e As EventArgs)
        _filterActive = True
        CType(GoodsPanel, Control).Visible = True : CType(GoodsPanel, Control).BringToFront()
        CType(Me.ContentPanel, Control).Enabled = False
        If GoodsGrid.RowCount > 0 Then GoodsGrid.Item(NameColumn.Name, 0).Selected = True
        GoodsGrid.Focus()
    End Sub

    Private Sub CommitPanelSelection(ByVal sender As Object, ByVal e As EventArgs)
        Dim checkedCount As Integer = 0
        Dim lastName As String = StringTable.EmptyText()
        For i As Integer = 0 To GoodsGrid.RowCount - 1
            If GoodsGrid.Item(MarkColumn.Name, i).Value Then
                lastName = GoodsGrid.Item(NameColumn.Name, i).Value
                checkedCount += 1
            End If
        Next
        If checkedCount > 1 Then
            GoodsNameBox.Text = StringTable.LookupString17330() & checkedCount
        ElseIf checkedCount = 1 Then
            GoodsNameBox.Text = lastName
        Else
            GoodsNameBox.Text = StringTable.EmptyText()
        End If
        CType(GoodsPanel, Control).Visible = False
        CType(Me.ContentPanel, Control).Enabled = True
        GoodsNameBox.Focus()
    End Sub

    Private Sub ApplyColumnVisibility()
        Try
            Dim condition As String = StringTable.EmptyText()
            If DefaultCredit.Checked Then
                condition = StringTable.LookupString18783()
            ElseIf BottonCredit.Checked Then
                condition = StringTable.LookupString18784()
            End If
            If CType(CategoryHelpBox, TextBox).Text.Trim <> StringTable.EmptyText() Then condition += StringTable.LookupString18785() & CategoryHelpBox.HelpValues(CategoryHelpBox.HelpValues.Length - 1)
            DataHelpers.FillGrid(DataHelpers.DataConnection.connectionString, StringTable.StringAt7166() & DataHelpers.RunCounter & StringTable.GridQueryJoinText() & DataHelpers.RunCounter & StringTable.GetStringSlot2592() & condition & StringTable.LazyString2124(), GoodsGrid)
            If ImportModule.RecordValues(CInt(ImportModule.LayoutModeIndex)) = StringTable.GetString1018() Then
                For col As Integer = 1 To GoodsGrid.ColumnCount - 1
                    If GoodsGrid.Columns(col).Visible Then
                        GoodsGrid.Columns(col).Visible = False
                        For k As Integer = 0 To ImportModule.PrimaryRows.Count - 1
                            If ImportModule.PrimaryRows(k)(2) = True Then
                                If ImportModule.PrimaryRows(k)(0) = UCase(GoodsGrid.Columns(col).DataPropertyName) Then
                                    GoodsGrid.Columns(col).DisplayIndex = ImportModule.PrimaryRows(k)(1)
                                    GoodsGrid.Columns(col).Visible = True
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub FilterRowsByText(ByVal sender As Object, ByVal e As EventArgs)
        If Not IsNothing(GoodsGrid.CurrentCell) Then
            If SearchBox.Text.Trim <> StringTable.EmptyText() Then
                For i As Integer = 0 To GoodsGrid.RowCount - 1
                    Try
                        GoodsGrid.Rows(i).Visible = IIf(GoodsGrid.Rows(i).Cells(GoodsGrid.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(SearchBox.Text.ToUpper) > -1, True, False)
                    Catch

                    End Try
                Next
            Else
                MsgBox(StringTable.LazyString1993())
            End If
        End If
    End Sub

    Private Sub ShowAllRows(ByVal sender As Object, ByVal e As EventArgs)
        For i As Integer = 0 To GoodsGrid.RowCount - 1
            Try
                GoodsGrid.Rows(i).Visible = True
            Catch

            End Try
        Next
    End Sub

    Private Sub SetAllRowsChecked2(ByVal sender As Object, ByVal e As EventArgs)
        For i As Integer = 0 To GoodsGrid.RowCount - 1
            GoodsGrid.Item(MarkColumn.Name, i).Value = AllCheck.Checked
        Next
    End Sub

    Private Sub HandleSearchKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Space Then
            ShowSelectionPanel(sender, e)
        ElseIf e.KeyCode = Keys.Enter Then
            My.Computer.Keyboard.SendKeys(StringTable.CachedText1446())
        End If
    End Sub

    Private Sub TogglePanelOnEmptyText(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If GoodsNameBox.Text.Trim = StringTable.EmptyText() Then
                If Not _filterActive Then
                    _filterActive = True
                    ShowSelectionPanel(sender, e)
                Else
                    _filterActive = False
                End If
            End If
        Catch

        End Try
    End Sub

    Private Sub CommitCurrentRow(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                GoodsNameBox.Text = GoodsGrid.CurrentRow.Cells(NameColumn.Name).Value
                CommitPanelSelection(sender, e)
            End If
        Catch

        End Try
    End Sub

    Private Sub UpdateControlVisibility(ByVal sender As Object, ByVal e As EventArgs)
        OrderDetailCheck.Visible = ByItemOption.Checked Or ByOrderOption.Checked
        RangeCombo.Visible = ByItemOption.Checked Or ByOrderOption.Checked Or ByCategoryOption.Checked
        CategoryLabel.Visible = ByCategoryOption.Checked
        CType(CategoryHelpBox, Control).Visible = ByCategoryOption.Checked
        CategoryHint.Visible = ByCategoryOption.Checked
        ItemFilterLabel.Visible = IIf(ByCategoryOption.Checked, False, True)
        ItemFilterBox.Visible = IIf(ByCategoryOption.Checked, False, True)
        If ByItemOption.Checked Or ByOrderOption.Checked Or ByCategoryOption.Checked Then
            If ByCategoryOption.Checked Then
                If RangeCombo.Items.Count = 3 Then
                    RangeCombo.Items.RemoveAt(2)
                End If
            Else
                If RangeCombo.Items.IndexOf(StringTable.CachedString18189()) = -1 Then
                    RangeCombo.Items.Add(StringTable.CachedString18189())
                End If
            End If
            TopCredit.Visible = False
            BottonCredit.Visible = False
            If BottonCredit.Checked Then
                DefaultCredit.Checked = True
            End If
        Else
            BottonCredit.Visible = True
            TopCredit.Visible = True
        End If
    End Sub

End Class
End Namespace
