' Builds a two-sided balance report and returns the difference between its two side totals. Two
' database passes fill separate row lists: debitRows tagged with Choice13 and creditRows tagged
' with BackupPrefix. Each pass resets the shared _runningTotals and _rowCounter, then streams a
' reader through CollectRows. The lists then get an optional adjustment row, have a pinned row
' moved or removed, and receive a balancing row on the smaller side. They finally go to
' BuildReport or PopulateGrid. The progress dialog is sized before the passes and closed after
' both.
Imports System.Reflection
Imports Localization

Namespace App.Forms
Partial Class ReportForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When True, output goes only to PopulateGrid; when False, only BuildReport is called.
    ''' </summary>
    Private _showInGrid As Boolean
    ''' <summary>
    ''' These Column fields are used as indexes into row arrays cloned from blankRow.
    ''' </summary>
    Private ReadOnly ColumnNet As Object
    Private ReadOnly ColumnDate As Object
    Private ReadOnly ColumnVoucher As Object
    Private ReadOnly ColumnLinkId As Object
    Private ReadOnly ColumnDescription As Object
    Private ReadOnly ColumnSide As Object
    ''' <summary>
    ''' Passed unchanged to BuildReport as its third argument.
    ''' </summary>
    Private _reportHeader As Object
    ''' <summary>
    ''' Five-element accumulator, reset before the passes and handed to CollectRows; only index 4 is
    ''' read back here, after each pass.
    ''' </summary>
    Private _runningTotals As Object
    ''' <summary>
    ''' Reset to 0 before each pass; this method never reads it.
    ''' </summary>
    Private _rowCounter As Integer

    ''' <summary>
    ''' The return value is debitTotal minus creditTotal, taken before any balancing row is added.
    ''' Passing True for skipOutput computes the figure without printing or filling the grid.
    ''' </summary>
    Public Function ComputeSettlementAmount(ByVal reportMode As Object, Optional ByVal skipOutput As Object = False) As Double
        Dim result As Double = 0
        Dim maxId As Integer = 0
        Dim debitTotal, creditTotal, rowIndex, amount, lineNo, reportResult As Object
        Dim appendResult As Object
        Dim printRows As New ArrayList
        ' VB array bounds are inclusive, so blankRow has _columnCount + 1 slots. Every added row
        ' is a shallow Clone, so rows never share one array.
        Dim blankRow(_columnCount) As Object
        Dim extraRows As New ArrayList
        Dim debitRows As New ArrayList
        Dim creditRows As New ArrayList
        Dim command As OleDb.OleDbCommand
        Dim reader As OleDb.OleDbDataReader
        Dim accountName As String = StringTable.GetDefaultString()
        App.Forms2.MainForm.ProgressDialog.ProgressBar.Step = 1
        App.Forms2.MainForm.ProgressDialog.ProgressBar.Value = 0
        ' The maximum is the sum of two scalar counts whose queries embed a letter from Chr(64 +
        ' Choice22) and Chr(64 + Choice23); a Choice value of 1 gives "A". Val yields 0 for
        ' non-numeric text.
        App.Forms2.MainForm.ProgressDialog.ProgressBar.Maximum = Val(DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.StringAt32896() & Chr(64 + BalanceTools.Choice22) & StringTable.StringAt32897(), True))
        App.Forms2.MainForm.ProgressDialog.ProgressBar.Maximum += Val(DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.StringAt32896() & Chr(64 + BalanceTools.Choice23) & StringTable.StringAt32898(), True))
        App.Forms2.MainForm.ProgressDialog.ShowStatus(StringTable.GetDefaultString())
        ' Balances are recalculated up to the To date only when the box is checked and the date is
        ' not blank, so the passes below read the updated figures.
        If ChkUptoDate.Checked And Not DateHelper.IsBlankDateValue(CType(DtTo, MaskedTextBox).Text) Then
            RecalculateBalances(DtTo.SetDateInSaveFormat)
        End If
        _runningTotals = {Nothing, 0.0, 0.0, 0.0, 0.0}
        debitTotal = 0.0
        creditTotal = 0.0
        lineNo = 1
        _rowCounter = 0
        DataHelpers.DataConnection.ResultSet = New DataSet
        DataHelpers.DataConnection.Adapter = New OleDb.OleDbDataAdapter(StringTable.StringAt32899() & Chr(64 + BalanceTools.Choice22) & StringTable.LazyStringAt32127(), DataHelpers.DataConnection.Connection)
        DataHelpers.DataConnection.Adapter.Fill(DataHelpers.DataConnection.ResultSet)
        ' With no header row the pass is skipped entirely: debitRows stays empty and debitTotal
        ' stays 0.
        If DataHelpers.DataConnection.ResultSet.Tables(0).Rows.Count > 0 Then
            accountName = DataHelpers.DataConnection.ResultSet.Tables(0).Rows(0).Item(StringTable.LookupString17100())
            rowIndex = AddAccountHeader(debitRows, lineNo, accountName, BalanceTools.Choice13)
            ' The scalar maxId is concatenated into the reader's command text. CollectRows appends
            ' one or more rows per record and updates _runningTotals.
            maxId = DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.StringAt32900(), True)
            command = New OleDb.OleDbCommand(StringTable.StringAt32901() & maxId & StringTable.LazyString2124(), DataHelpers.DataConnection.Connection)
            reader = command.ExecuteReader()
            While reader.Read
                CollectRows(debitRows, _runningTotals, BalanceTools.Choice13, reader, accountName)
            End While
            DataHelpers.CloseReader(command, reader, Nothing)
            ' Only index 4 of the accumulator feeds the side total.
            debitTotal += _runningTotals(4)
        End If
        DataHelpers.DataConnection.Adapter.Dispose()
        DataHelpers.DataConnection.ResultSet.Dispose()

        ' The second pass repeats the pattern for Choice23, writing to creditRows with the
        ' BackupPrefix tag.
        _rowCounter = 0
        DataHelpers.DataConnection.ResultSet = New DataSet
        DataHelpers.DataConnection.Adapter = New OleDb.OleDbDataAdapter(StringTable.StringAt32899() & Chr(64 + BalanceTools.Choice23) & StringTable.LazyStringAt32127(), DataHelpers.DataConnection.Connection)
        DataHelpers.DataConnection.Adapter.Fill(DataHelpers.DataConnection.ResultSet)
        If DataHelpers.DataConnection.ResultSet.Tables(0).Rows.Count > 0 Then
            accountName = DataHelpers.DataConnection.ResultSet.Tables(0).Rows(0).Item(StringTable.LookupString17100())
            lineNo = 1
            rowIndex = AddAccountHeader(creditRows, lineNo, accountName, BalanceTools.BackupPrefix)
            maxId = DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.StringAt32902(), True)
            command = New OleDb.OleDbCommand(StringTable.StringAt32903() & maxId & StringTable.LazyString2124(), DataHelpers.DataConnection.Connection)
            reader = command.ExecuteReader()
            While reader.Read
                CollectRows(creditRows, _runningTotals, BalanceTools.BackupPrefix, reader, accountName)
            End While
            DataHelpers.CloseReader(command, reader, Nothing)
            ' A static Math method, named by a string table entry, is invoked by reflection on
            ' _runningTotals(4). Its late-bound result is added to creditTotal.
            creditTotal += GetType(Math).InvokeMember(StringTable.CachedText1280(), BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {_runningTotals(4)})
        End If
        DataHelpers.DataConnection.Adapter.Dispose()
        DataHelpers.DataConnection.ResultSet.Dispose()
        ' Closed only after both passes, since the bar's maximum covers both.
        App.Forms2.MainForm.ProgressDialog.Close()
        ' When the adjustment flag is set, a level-3 row is appended. Its credit holds the
        ' adjustment amount and its net holds the negated amount. The row is counted in
        ' creditTotal before result is taken, so it changes the return value.
        If DataHelpers.TargetObject(DataHelpers.AdjustmentFlagKey) Then
            creditRows.Add(blankRow.Clone)
            rowIndex = creditRows.Count - 1
            creditRows(rowIndex)(ColumnOpening) = 0.0
            creditRows(rowIndex)(ColumnDebit) = 0.0
            creditRows(rowIndex)(ColumnCredit) = DataHelpers.TargetObject(DataHelpers.AdjustmentAmountKey)
            creditRows(rowIndex)(ColumnNet) = -DataHelpers.TargetObject(DataHelpers.AdjustmentAmountKey)
            creditRows(rowIndex)(ColumnDate) = StringTable.GetDefaultString()
            creditRows(rowIndex)(ColumnVoucher) = StringTable.GetDefaultString()
            creditRows(rowIndex)(ColumnLevel) = 3
            creditRows(rowIndex)(ColumnLinkId) = 0.0
            creditRows(rowIndex)(ColumnDescription) = StringTable.StringAt32904()
            creditRows(rowIndex)(ColumnSide) = BalanceTools.BackupPrefix
            creditTotal += creditRows(rowIndex)(ColumnCredit)
        End If
        ' Example: debitTotal 150 and creditTotal 100 give a result of 50.
        result = debitTotal - creditTotal
        ' The first row whose description equals the pinned key is moved to the end of its list,
        ' unless it is already last. The move appends a value read by CallByName through a
        ' property named in the string table, then removes the original. If HideSpecialRow is set,
        ' the row is removed instead. Per-row errors are swallowed and the loop moves on to the
        ' next row.
        Try
            Dim rowMoved As Boolean = False
            If debitRows.Count > 0 Then
                For i = 0 To debitRows.Count - 1
                    Try
                        If debitRows(i)(ColumnDescription) = DataHelpers.TargetObject(DataHelpers.PinnedRowKey) Then
                            If Not App.Forms2.MainForm.OptionsDialog.HideSpecialRow Then
                                If debitRows.Count - 1 <> i Then
                                    debitRows.Add(CallByName(debitRows(i), StringTable.StringAt32905(), CallType.Get))
                                    debitRows.RemoveAt(i)
                                    rowMoved = True
                                    Exit For
                                End If
                            Else
                                debitRows.RemoveAt(i)
                                rowMoved = True
                                Exit For
                            End If
                        End If
                    Catch
                    End Try
                Next
            End If
            If creditRows.Count > 0 Then
                ' creditRows is searched only if nothing was moved or removed in debitRows; a
                ' pinned debit row that was already last leaves rowMoved False.
                If Not rowMoved Then
                    For i = 0 To creditRows.Count - 1
                        Try
                            If creditRows(i)(ColumnDescription) = DataHelpers.TargetObject(DataHelpers.PinnedRowKey) Then
                                If Not App.Forms2.MainForm.OptionsDialog.HideSpecialRow Then
                                    If creditRows.Count - 1 <> i Then
                                        creditRows.Add(CallByName(creditRows(i), StringTable.StringAt32905(), CallType.Get))
                                        creditRows.RemoveAt(i)
                                        Exit For
                                    End If
                                Else
                                    creditRows.RemoveAt(i)
                                    Exit For
                                End If
                            End If
                        Catch
                        End Try
                    Next
                End If
            End If
        Catch
            ' Any error outside the per-row handlers is shown to the user, and the method then
            ' continues.
            MsgBox(Err.Description)
        End Try
        ' A balancing row is added to the smaller side. Its amount comes from a string-named
        ' static Math method called with the difference and 2. With 150 against 100, the new
        ' credit row carries the method's result for 50, and creditTotal grows by it.
        If debitTotal > creditTotal Then
            amount = GetType(Math).InvokeMember(StringTable.StringAt7285(), BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {debitTotal - creditTotal, 2})
            creditRows.Add(blankRow.Clone)
            rowIndex = creditRows.Count - 1
            creditRows(rowIndex)(ColumnLevel) = 0.0
            creditRows(rowIndex)(ColumnLinkId) = 0.0
            creditRows(rowIndex)(ColumnDescription) = StringTable.StringAt32906()
            creditRows(rowIndex)(ColumnSide) = BalanceTools.BackupPrefix
            creditRows(rowIndex)(ColumnDebit) = 0.0
            creditRows(rowIndex)(ColumnCredit) = amount
            creditRows(rowIndex)(ColumnNet) = amount
            creditRows(rowIndex)(ColumnDate) = StringTable.GetDefaultString()
            creditTotal += creditRows(rowIndex)(ColumnCredit)
        ElseIf debitTotal < creditTotal Or DataHelpers.TargetObject(DataHelpers.AdjustmentFlagKey) Then
            amount = GetType(Math).InvokeMember(StringTable.StringAt7285(), BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {creditTotal - debitTotal, 2})
            debitRows.Add(blankRow.Clone)
            rowIndex = debitRows.Count - 1
            debitRows(rowIndex)(ColumnLevel) = 0.0
            debitRows(rowIndex)(ColumnLinkId) = 0.0
            debitRows(rowIndex)(ColumnDescription) = StringTable.StringAt32907()
            debitRows(rowIndex)(ColumnSide) = BalanceTools.Choice13
            debitRows(rowIndex)(ColumnDebit) = amount
            debitRows(rowIndex)(ColumnCredit) = 0.0
            debitRows(rowIndex)(ColumnNet) = amount
            debitRows(rowIndex)(ColumnDate) = StringTable.GetDefaultString()
            debitTotal += debitRows(rowIndex)(ColumnDebit)
        End If
        If Not skipOutput Then
            ' Mode 1 builds one flat printRows list of ten-element rows. Each section has a
            ' caption row, an 80-repeat separator, its rows via AppendChildRows and then total
            ' rows, with a blank spacer between the sections. reportResult keeps the preset 80
            ' unless BuildReport runs.
            If reportMode = 1 Then
                reportResult = 80
                printRows.Add({Nothing, StringTable.GetDefaultString(), StringTable.GetDefaultString(), StringTable.GetDefaultString(), StringTable.GetDefaultString(), StringTable.GetDefaultString(), StringTable.GetDefaultString(), 0.0, DataHelpers.TargetObject(DataHelpers.DebitCaptionKey), 0.0})
                printRows.Add({Nothing, StringTable.GetDefaultString(), StringTable.GetDefaultString(), StringTable.GetDefaultString(), StringTable.GetDefaultString(), StringTable.GetDefaultString(), StringTable.GetDefaultString(), 0.0, DataHelpers.RepeatText(StringTable.GetStringSlot2567(), 80), 0.0})
                ' The final argument is False for the debitRows section and True for the
                ' creditRows section; both calls receive the same lineNo.
                appendResult = AppendChildRows(printRows, debitRows, 3, lineNo, False)
                AddTotalRows(printRows, debitTotal)

                printRows.Add({Nothing, StringTable.GetDefaultString(), StringTable.GetDefaultString(), StringTable.GetDefaultString(), StringTable.GetDefaultString(), StringTable.GetDefaultString(), StringTable.GetDefaultString(), 0.0, StringTable.GetDefaultString(), 0.0})
                printRows.Add({Nothing, StringTable.GetDefaultString(), StringTable.GetDefaultString(), StringTable.GetDefaultString(), StringTable.GetDefaultString(), StringTable.GetDefaultString(), StringTable.GetDefaultString(), 0.0, DataHelpers.TargetObject(DataHelpers.CreditCaptionKey), 0.0})
                printRows.Add({Nothing, StringTable.GetDefaultString(), StringTable.GetDefaultString(), StringTable.GetDefaultString(), StringTable.GetDefaultString(), StringTable.GetDefaultString(), StringTable.GetDefaultString(), 0.0, DataHelpers.RepeatText(StringTable.GetStringSlot2567(), 80), 0.0})
                appendResult = AppendChildRows(printRows, creditRows, 3, lineNo, True)
                AddTotalRows(printRows, creditTotal)
                If Not _showInGrid Then
                    reportResult = BuildReport(Me.Handle, reportMode, _reportHeader, printRows, Nothing, 0, 0, 1)
                End If
            Else
                ' All other modes pass both lists and both totals to BuildReport directly.
                If Not _showInGrid Then
                    reportResult = BuildReport(Me.Handle, reportMode, _reportHeader, debitRows, creditRows, debitTotal, creditTotal, 1)
                End If
            End If
            ' The grid path always receives the two side lists, even in mode 1, so printRows is
            ' never used there.
            If _showInGrid Then
                PopulateGrid(debitRows, creditRows, debitTotal, creditTotal, reportMode)
            End If
        End If
        ' This is the pre-balancing difference from above, not affected by the balancing row.
        Return result
    End Function

End Class
End Namespace
