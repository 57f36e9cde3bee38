' Builds a two-sided balance report by gathering account rows into a left list and a right list,
' each with a running total. It then moves marked rows, adds a difference row so the two sides
' balance, and passes the result to a report builder or a grid. ComputeBalance runs the whole flow
' and returns left total minus right total as they stood before the difference row; when
' calculateOnly is set, it stops at that number. Each section reuses the shared
' DataHelpers.DataConnection adapter and data set, which are filled, disposed and replaced in
' turn. The form fields _groupTotals and _rowCounter are reset for CollectRows to accumulate into,
' and InvokeMath runs System.Math methods picked by name at run time.
Imports System.Data.OleDb
Imports System.Reflection
Imports App.Forms2
Imports Localization

Namespace App.Forms
    Partial Public Class ReportForm3
        Inherits Form

        ''' <summary>
        ''' reportMode and calculateOnly are typed Object and are compared late-bound, so any value
        ''' that converts works: reportMode = 1 selects the flat line layout, and a calculateOnly
        ''' that evaluates True skips all output. The returned value is taken before the difference
        ''' row is added. For example, a left total of 1500 against a right total of 1200 returns
        ''' 300.
        ''' </summary>
        Public Function ComputeBalance(reportMode As Object, Optional calculateOnly As Object = False) As Double
            Dim result As Double = 0
            Dim accountId As Integer = 0
            ' These locals are late-bound Objects, so the totals can carry whatever numeric type
            ' the Math calls and the data readers return, and newRow is used as an ArrayList
            ' index.
            Dim rowIndex, leftTotal, rightTotal, roundedDifference, newRow As Object
            Dim lines As New ArrayList
            Dim leftRows As New ArrayList
            Dim rightRows As New ArrayList
            ' Template row with _columnCount + 1 slots, because VB array bounds are inclusive.
            ' Each new row is an Array.Clone of it, so rows never share one array.
            Dim emptyRow(_columnCount) As Object
            leftTotal = 0.0
            rightTotal = 0.0
            ' Slot 4 of _groupTotals is read after each section and added to a side total. It is
            ' cleared here and again before the right side is built.
            _groupTotals = New Object() {Nothing, 0.0, 0.0, 0.0, 0.0}
            ' With the up-to-date box checked and a non-blank end date, balances are recalculated
            ' up to that date before any of them are read.
            If chkUptoDate.Checked And Not DateHelper.IsBlankDateValue(DirectCast(dtTo, MaskedTextBox).Text) Then RecalculateBalances(dtTo.SetDateInSaveFormat())
            Dim sectionName As String
            Dim command As OleDbCommand
            Dim reader As OleDbDataReader

            ' Only the non-combined mode seeds the lists here; in combined mode the sections below
            ' supply all rows.
            If Not MainForm.CurrentSettings.IsCombined Then
                ' When the net-result flag is off, LoadAccountBalances fills both lists and
                ' totals. When it is on, a single net-result row is placed on one side instead,
                ' and a net result of exactly 0 adds no row at all.
                If DataHelpers.TargetObject(DataHelpers.ShowNetResultKey) = False Then
                    LoadAccountBalances(leftRows, rightRows, leftTotal, rightTotal)
                Else
                    If DataHelpers.TargetObject(DataHelpers.NetResultKey) < 0.0 Then
                        leftRows.Add(emptyRow.Clone())
                        newRow = leftRows.Count - 1
                        leftRows(newRow)(ColumnLevel) = 0.0
                        leftRows(newRow)(ColumnAccountId) = 0.0
                        leftRows(newRow)(ColumnDescription) = StringTable.StringAt32908()
                        leftRows(newRow)(ColumnGroup) = BalanceTools.Choice13
                        leftRows(newRow)(ColumnOpening) = 0.0
                        ' The negative net result is passed through a Math method named by a table
                        ' string. The same transformed value is used for debit, balance and the
                        ' left total, so they stay consistent.
                        leftRows(newRow)(ColumnDebit) = InvokeMath(StringTable.CachedText1280(), DataHelpers.TargetObject(DataHelpers.NetResultKey))
                        leftRows(newRow)(ColumnCredit) = 0.0
                        leftRows(newRow)(ColumnBalance) = InvokeMath(StringTable.CachedText1280(), DataHelpers.TargetObject(DataHelpers.NetResultKey))
                        leftRows(newRow)(ColumnRemark) = StringTable.DefaultText()
                        leftRows(newRow)(ColumnReference) = StringTable.DefaultText()
                        leftTotal = leftTotal + InvokeMath(StringTable.CachedText1280(), DataHelpers.TargetObject(DataHelpers.NetResultKey))
                    ElseIf DataHelpers.TargetObject(DataHelpers.NetResultKey) > 0.0 Then
                        rightRows.Add(emptyRow.Clone())
                        newRow = rightRows.Count - 1
                        rightRows(newRow)(ColumnLevel) = 0.0
                        rightRows(newRow)(ColumnAccountId) = 0.0
                        rightRows(newRow)(ColumnDescription) = StringTable.StringAt32909()
                        rightRows(newRow)(ColumnGroup) = BalanceTools.BackupPrefix
                        rightRows(newRow)(ColumnOpening) = 0.0
                        rightRows(newRow)(ColumnDebit) = 0.0
                        rightRows(newRow)(ColumnCredit) = DataHelpers.TargetObject(DataHelpers.NetResultKey)
                        rightRows(newRow)(ColumnBalance) = -DataHelpers.TargetObject(DataHelpers.NetResultKey)
                        rightRows(newRow)(ColumnRemark) = StringTable.DefaultText()
                        rightRows(newRow)(ColumnReference) = StringTable.DefaultText()
                        rightTotal = rightTotal + DataHelpers.TargetObject(DataHelpers.NetResultKey)
                    End If
                End If
            End If

            sectionName = StringTable.DefaultText()
            ' The bar's maximum is the sum of two count queries, so it covers rows from both sides
            ' before any section is read.
            MainForm.ProgressWindow.ProgressBar.Value = 0
            MainForm.ProgressWindow.ProgressBar.Step = 1
            ' Chr(64 + n) turns a small constant into a capital letter (1 gives "A"), which is
            ' spliced into the query text. In combined mode a second letter is appended through
            ' the IIf branch.
            MainForm.ProgressWindow.ProgressBar.Maximum = CInt(Val(DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.StringAt32910() & Chr(64 + BalanceTools.Choice24) & StringTable.GetString3820() & IIf(MainForm.CurrentSettings.IsCombined, StringTable.StringAt32911() & Chr(64 + BalanceTools.Choice22) & StringTable.GetString3820(), StringTable.DefaultText()) & StringTable.QuerySuffix(), True)))
            MainForm.ProgressWindow.ProgressBar.Maximum += Val(DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.StringAt32912() & Chr(64 + BalanceTools.Choice25) & StringTable.GetString3820() & IIf(MainForm.CurrentSettings.IsCombined, StringTable.StringAt32911() & Chr(64 + BalanceTools.Choice23) & StringTable.GetString3820(), StringTable.DefaultText()) & StringTable.QuerySuffix(), True))
            MainForm.ProgressWindow.ShowMessage(StringTable.DefaultText())
            ' rowIndex starts at 1 for the left side and is reset to 1 before each right section.
            ' AddSectionHeader receives it, and AppendChildRows receives it later.
            _rowCounter = 0
            rowIndex = 1
            DataHelpers.DataConnection.Records = New DataSet

            ' Combined mode adds an extra left section ahead of the section that is always read
            ' below.
            If MainForm.CurrentSettings.IsCombined Then
                DataHelpers.DataConnection.Adapter = New OleDbDataAdapter(StringTable.StringAt32899() & Chr(64 + BalanceTools.Choice22) & StringTable.LazyStringAt32127(), DataHelpers.DataConnection.Connection)
                DataHelpers.DataConnection.Adapter.Fill(DataHelpers.DataConnection.Records)
                ' An empty result skips the header and row collection, but the adapter and data
                ' set are still disposed afterwards.
                If DataHelpers.DataConnection.Records.Tables(0).Rows.Count > 0 Then
                    ' The section title is taken from the first row of the filled table, read from
                    ' the column named by a table string.
                    sectionName = DataHelpers.DataConnection.Records.Tables(0).Rows(0)(StringTable.LookupString17100())
                    AddSectionHeader(leftRows, rowIndex, sectionName, BalanceTools.Choice13)
                    ' The account id comes from a scalar query and is concatenated into the
                    ' reader's command text.
                    accountId = DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.StringAt32900(), True)
                    command = New OleDbCommand(StringTable.StringAt32901() & accountId & StringTable.LazyString2124(), DataHelpers.DataConnection.Connection)
                    reader = command.ExecuteReader()
                    While reader.Read()
                        ' CollectRows adds one list entry per reader row, and it also adds into
                        ' the shared _groupTotals array that is read just below.
                        CollectRows(leftRows, _groupTotals, BalanceTools.Choice13, reader, sectionName)
                    End While
                    ' The command and reader are closed before the next section opens a new
                    ' command on the same connection.
                    DataHelpers.CloseCommand(command, reader, Nothing)
                    leftTotal = leftTotal + _groupTotals(4)
                End If
                ' The adapter and data set are disposed and a fresh data set is created, so the
                ' next Fill starts from empty tables. Tables(0) then refers to the new query only.
                DataHelpers.DataConnection.Adapter.Dispose()
                DataHelpers.DataConnection.Records.Dispose()
                DataHelpers.DataConnection.Records = New DataSet
            End If

            ' This left section runs in both modes and uses its own scalar query for the account
            ' id.
            _rowCounter = 0
            DataHelpers.DataConnection.Adapter = New OleDbDataAdapter(StringTable.StringAt32899() & Chr(64 + BalanceTools.Choice24) & StringTable.LazyStringAt32127(), DataHelpers.DataConnection.Connection)
            DataHelpers.DataConnection.Adapter.Fill(DataHelpers.DataConnection.Records)
            If DataHelpers.DataConnection.Records.Tables(0).Rows.Count > 0 Then
                sectionName = DataHelpers.DataConnection.Records.Tables(0).Rows(0)(StringTable.LookupString17100())
                AddSectionHeader(leftRows, rowIndex, sectionName, BalanceTools.Choice13)
                accountId = DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.StringAt32913(), True)
                command = New OleDbCommand(StringTable.StringAt32901() & accountId & StringTable.LazyString2124(), DataHelpers.DataConnection.Connection)
                reader = command.ExecuteReader()
                While reader.Read()
                    CollectRows(leftRows, _groupTotals, BalanceTools.Choice13, reader, sectionName)
                End While
                DataHelpers.CloseCommand(command, reader, Nothing)
                leftTotal = leftTotal + _groupTotals(4)
            End If
            DataHelpers.DataConnection.Adapter.Dispose()
            DataHelpers.DataConnection.Records.Dispose()

            ' The totals are cleared before the right side, so the right total gets only
            ' right-side sums from _groupTotals(4).
            _groupTotals = New Object() {Nothing, 0.0, 0.0, 0.0, 0.0}
            _rowCounter = 0
            DataHelpers.DataConnection.Records = New DataSet

            ' In combined mode the right side gets an extra section and, optionally, a stock value
            ' row.
            If MainForm.CurrentSettings.IsCombined Then
                DataHelpers.DataConnection.Adapter = New OleDbDataAdapter(StringTable.StringAt32899() & Chr(64 + BalanceTools.Choice23) & StringTable.LazyStringAt32127(), DataHelpers.DataConnection.Connection)
                DataHelpers.DataConnection.Adapter.Fill(DataHelpers.DataConnection.Records)
                If DataHelpers.DataConnection.Records.Tables(0).Rows.Count > 0 Then
                    sectionName = DataHelpers.DataConnection.Records.Tables(0).Rows(0)(StringTable.LookupString17100())
                    rowIndex = 1
                    AddSectionHeader(rightRows, rowIndex, sectionName, BalanceTools.BackupPrefix)
                    accountId = DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.StringAt32902(), True)
                    command = New OleDbCommand(StringTable.StringAt32903() & accountId & StringTable.LazyString2124(), DataHelpers.DataConnection.Connection)
                    reader = command.ExecuteReader()
                    While reader.Read()
                        CollectRows(rightRows, _groupTotals, BalanceTools.BackupPrefix, reader, sectionName)
                    End While
                    DataHelpers.CloseCommand(command, reader, Nothing)
                    ' Right-side section sums pass through the same Math method as the negative
                    ' net result before they are added to the right total.
                    rightTotal = rightTotal + InvokeMath(StringTable.CachedText1280(), _groupTotals(4))
                End If
                DataHelpers.DataConnection.Adapter.Dispose()
                DataHelpers.DataConnection.Records.Dispose()
                DataHelpers.DataConnection.Records = New DataSet
                ' When the net-result flag is on, a level-3 row is appended with the stock value
                ' as a credit and its negation as the balance. Its credit is added to the right
                ' total.
                If DataHelpers.TargetObject(DataHelpers.ShowNetResultKey) Then
                    rightRows.Add(emptyRow.Clone())
                    newRow = rightRows.Count - 1
                    rightRows(newRow)(ColumnOpening) = 0.0
                    rightRows(newRow)(ColumnDebit) = 0.0
                    rightRows(newRow)(ColumnCredit) = DataHelpers.TargetObject(DataHelpers.StockValueKey)
                    rightRows(newRow)(ColumnBalance) = -DataHelpers.TargetObject(DataHelpers.StockValueKey)
                    rightRows(newRow)(ColumnRemark) = StringTable.DefaultText()
                    rightRows(newRow)(ColumnReference) = StringTable.DefaultText()
                    rightRows(newRow)(ColumnLevel) = 3
                    rightRows(newRow)(ColumnAccountId) = 0.0
                    rightRows(newRow)(ColumnDescription) = StringTable.StringAt32904()
                    rightRows(newRow)(ColumnGroup) = BalanceTools.BackupPrefix
                    rightTotal = rightTotal + rightRows(newRow)(ColumnCredit)
                End If
            End If

            ' This right section runs in both modes, and its header also restarts rowIndex at 1.
            _rowCounter = 0
            DataHelpers.DataConnection.Adapter = New OleDbDataAdapter(StringTable.StringAt32899() & Chr(64 + BalanceTools.Choice25) & StringTable.LazyStringAt32127(), DataHelpers.DataConnection.Connection)
            DataHelpers.DataConnection.Adapter.Fill(DataHelpers.DataConnection.Records)
            If DataHelpers.DataConnection.Records.Tables(0).Rows.Count > 0 Then
                sectionName = DataHelpers.DataConnection.Records.Tables(0).Rows(0)(StringTable.LookupString17100())
                rowIndex = 1
                AddSectionHeader(rightRows, rowIndex, sectionName, BalanceTools.BackupPrefix)
                accountId = DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.StringAt32914(), True)
                command = New OleDbCommand(StringTable.StringAt32903() & accountId & StringTable.LazyString2124(), DataHelpers.DataConnection.Connection)
                reader = command.ExecuteReader()
                While reader.Read()
                    CollectRows(rightRows, _groupTotals, BalanceTools.BackupPrefix, reader, sectionName)
                End While
                DataHelpers.CloseCommand(command, reader, Nothing)
                rightTotal = rightTotal + InvokeMath(StringTable.CachedText1280(), _groupTotals(4))
            End If
            DataHelpers.DataConnection.Adapter.Dispose()
            DataHelpers.DataConnection.Records.Dispose()
            ' The progress window closes only after every section has been read, because each
            ' section reads from the database.
            MainForm.ProgressWindow.Close()

            ' The return value is fixed here, so the row moves and the difference row below do not
            ' change it.
            result = leftTotal - rightTotal

            Try
                Dim targetIndex As Integer = -1
                ' Rows whose description matches one of three target values are moved or removed.
                ' Each row is handled inside its own Try with an empty Catch, so a failure on one
                ' row leaves the loop running with the next index.
                If leftRows.Count > 0 Then
                    For i As Integer = 0 To leftRows.Count - 1
                        Try
                            ' A first-item row is moved to the top in non-combined mode and
                            ' removed in combined mode.
                            If leftRows(i)(ColumnDescription) = DataHelpers.TargetObject(DataHelpers.FirstItemKey) Then
                                If Not MainForm.CurrentSettings.IsCombined Then
                                    targetIndex = 0
                                    If Not targetIndex = i Then
                                        ' The row inserted at index 0 is the value of a member
                                        ' named by a table string, read through CallByName. After
                                        ' the insertion the original row sits one place lower, so
                                        ' it is removed at i + 1.
                                        leftRows.Insert(targetIndex, CallByName(leftRows(i), StringTable.StringAt32905(), CallType.Get))
                                        leftRows.RemoveAt(i + 1)
                                    End If
                                Else
                                    ' Decrementing i makes the next pass look again at the index
                                    ' that the following row has shifted into.
                                    leftRows.RemoveAt(i)
                                    i -= 1
                                End If
                            ElseIf leftRows(i)(ColumnDescription) = DataHelpers.TargetObject(DataHelpers.HiddenItemKey) Then
                                ' Hidden-item rows are dropped only in combined mode and are left
                                ' as they are otherwise.
                                If MainForm.CurrentSettings.IsCombined Then leftRows.RemoveAt(i) : i -= 1
                            ElseIf leftRows(i)(ColumnDescription) = DataHelpers.TargetObject(DataHelpers.LastItemKey) Then
                                ' A last-item row is appended at the end unless it is already
                                ' last. Inserting at Count does not shift earlier rows, so the
                                ' original is removed at i.
                                targetIndex = leftRows.Count
                                If Not targetIndex = i + 1 Then
                                    leftRows.Insert(targetIndex, CallByName(leftRows(i), StringTable.StringAt32905(), CallType.Get))
                                    leftRows.RemoveAt(i)
                                End If
                            Else
                                targetIndex = -1
                            End If
                        Catch
                        End Try
                    Next
                End If
                ' The right list follows the same first, hidden and last rules as the left list.
                If rightRows.Count > 0 Then
                    For i As Integer = 0 To rightRows.Count - 1
                        Try
                            If rightRows(i)(ColumnDescription) = DataHelpers.TargetObject(DataHelpers.FirstItemKey) Then
                                If Not MainForm.CurrentSettings.IsCombined Then
                                    targetIndex = 0
                                    If Not targetIndex = i Then
                                        rightRows.Insert(targetIndex, CallByName(rightRows(i), StringTable.StringAt32905(), CallType.Get))
                                        rightRows.RemoveAt(i + 1)
                                    End If
                                Else
                                    rightRows.RemoveAt(i)
                                    i -= 1
                                End If
                            ElseIf rightRows(i)(ColumnDescription) = DataHelpers.TargetObject(DataHelpers.HiddenItemKey) Then
                                If MainForm.CurrentSettings.IsCombined Then rightRows.RemoveAt(i) : i -= 1
                            ElseIf rightRows(i)(ColumnDescription) = DataHelpers.TargetObject(DataHelpers.LastItemKey) Then
                                targetIndex = rightRows.Count
                                If Not targetIndex = i + 1 Then
                                    rightRows.Insert(targetIndex, CallByName(rightRows(i), StringTable.StringAt32905(), CallType.Get))
                                    rightRows.RemoveAt(i)
                                End If
                            End If
                        Catch
                        End Try
                    Next
                End If
            Catch ex As Exception
                ' Errors that escape the per-row handlers are reported through the legacy Err
                ' object rather than through ex.
                MsgBox(Err.Description, MsgBoxStyle.OkOnly)
            End Try

            ' The difference row goes on the smaller side so the totals match. For example, left
            ' 1500 and right 1200 add a right credit of 300, and the right total becomes 1500. The
            ' difference is passed with 2 to a Math method named by a table string.
            If leftTotal > rightTotal Then
                roundedDifference = InvokeMath(StringTable.StringAt7285(), leftTotal - rightTotal, 2)
                rightRows.Add(emptyRow.Clone())
                newRow = rightRows.Count - 1
                rightRows(newRow)(ColumnLevel) = 0.0
                rightRows(newRow)(ColumnAccountId) = 0.0
                rightRows(newRow)(ColumnDescription) = StringTable.StringAt32915()
                rightRows(newRow)(ColumnGroup) = BalanceTools.BackupPrefix
                rightRows(newRow)(ColumnDebit) = 0.0
                rightRows(newRow)(ColumnCredit) = roundedDifference
                rightRows(newRow)(ColumnBalance) = roundedDifference
                rightRows(newRow)(ColumnRemark) = StringTable.DefaultText()
                rightTotal = rightTotal + rightRows(newRow)(ColumnCredit)
            ElseIf leftTotal < rightTotal Or DataHelpers.TargetObject(DataHelpers.ShowNetResultKey) Then
                roundedDifference = InvokeMath(StringTable.StringAt7285(), rightTotal - leftTotal, 2)
                leftRows.Add(emptyRow.Clone())
                newRow = leftRows.Count - 1
                leftRows(newRow)(ColumnLevel) = 0.0
                leftRows(newRow)(ColumnAccountId) = 0.0
                leftRows(newRow)(ColumnDescription) = StringTable.StringAt32916()
                leftRows(newRow)(ColumnGroup) = BalanceTools.Choice13
                leftRows(newRow)(ColumnDebit) = roundedDifference
                leftRows(newRow)(ColumnCredit) = 0.0
                leftRows(newRow)(ColumnBalance) = roundedDifference
                leftRows(newRow)(ColumnRemark) = StringTable.DefaultText()
                leftTotal = leftTotal + leftRows(newRow)(ColumnDebit)
            End If

            ' The totals and difference rows above are built even when calculateOnly is set; only
            ' output is skipped.
            If Not calculateOnly Then
                ' Mode 1 flattens both sides into one list. Each 10-slot line carries its text in
                ' slot 8: a title, a separator, the side's rows at level 3, then the total rows,
                ' and a blank line separates the two sides.
                If reportMode = 1 Then
                    lines.Add(New Object() {Nothing, StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), 0.0, DataHelpers.TargetObject(DataHelpers.LeftTitleKey), 0.0})
                    ' The separator is a table string repeated 80 times.
                    lines.Add(New Object() {Nothing, StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), 0.0, DataHelpers.RepeatText(StringTable.GetStringSlot2567(), 80), 0.0})
                    AppendChildRows(lines, leftRows, 3, rowIndex, False)
                    AddTotalRows(lines, leftTotal)
                    lines.Add(New Object() {Nothing, StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), 0.0, StringTable.DefaultText(), 0.0})
                    lines.Add(New Object() {Nothing, StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), 0.0, DataHelpers.TargetObject(DataHelpers.RightTitleKey), 0.0})
                    lines.Add(New Object() {Nothing, StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), 0.0, DataHelpers.RepeatText(StringTable.GetStringSlot2567(), 80), 0.0})
                    AppendChildRows(lines, rightRows, 3, rowIndex, True)
                    AddTotalRows(lines, rightTotal)
                    ' In flat mode only the combined list is passed, with no second list and zero
                    ' totals, because the totals are already included as lines.
                    If Not _showInGrid Then BuildReport(Me.Handle, reportMode, _reportSource, lines, Nothing, 0, 0, 2)
                Else
                    ' Other modes pass both lists and both totals so the builder can lay out the
                    ' sides itself.
                    If Not _showInGrid Then BuildReport(Me.Handle, reportMode, _reportSource, leftRows, rightRows, leftTotal, rightTotal, 2)
                End If
                ' When grid display is on, PopulateGrid receives the lists instead of BuildReport.
                If _showInGrid Then
                    PopulateGrid(leftRows, rightRows, leftTotal, rightTotal, reportMode)
                End If
            End If
            Return result
        End Function

        ''' <summary>
        ''' Calls the public static System.Math method named by methodName with the given arguments,
        ''' using reflection. The default binder picks the overload from the runtime types of the
        ''' boxed arguments, and the result comes back boxed as Object. A name or argument set with
        ''' no matching overload makes InvokeMember throw.
        ''' </summary>
        Private Shared Function InvokeMath(methodName As String, ParamArray arguments() As Object) As Object
            Return GetType(Math).InvokeMember(methodName, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, arguments)
        End Function

    End Class
End Namespace
