' Builds a two-sided balance report by reading two account sections from the database into a debit
' list and a credit list. It then adds rows for two stored balances read through
' DataHelpers.TargetObject, moves a pinned account to the top of its list, and adds a balancing
' row when the two totals differ. Each section is read through the shared
' DataHelpers.DataConnection data set and adapter, which are replaced and disposed per section.
' CollectRows accumulates into the form's _sectionTotals array, whose slot 4 becomes the section
' total, so slots 1 to 4 and _rowCounter must be zeroed before each section. The finished lists go
' either to PopulateGrid or to the other BuildReport overload, depending on _showInGrid.
Imports mySWTOOL.yc
Imports mySWTOOL
Imports Localization
Imports mySWTOOL.RegKeyManager
Namespace App.Forms
Partial Public Class ReportForm3
    Inherits Form

    ''' <summary>
    ''' reportMode 1 merges both lists into one list with titles and totals, while any other value
    ''' hands the two lists over separately. The result is returned as Object and is True once the
    ''' end is reached.
    ''' </summary>
    Public Function BuildReport(ByVal reportMode As Integer)
        ' These are untyped, so they hold Object and their arithmetic is late-bound. rowNumber is
        ' passed on to the header and append helpers.
        Dim rowNumber, debitTotal, creditTotal
        ' Each name gets its own new ArrayList. Every entry added to these lists is an Object
        ' array indexed by the Column* constants.
        Dim reportRows, debitRows, creditRows As New ArrayList
        Dim difference, rowIndex
        Dim printResult As Double = 0
        ' This is the template row: each computed row is a Clone of this array, which has
        ' _columnCount + 1 elements, and its columns are filled in afterwards.
        Dim emptyRow(_columnCount) As Object
        Dim sectionTitle As String = StringTable.BlankString
        Dim command As OleDb.OleDbCommand
        Dim reader As OleDb.OleDbDataReader
        Dim headerId As Integer = 0
        ProgressForm.ProgressBar.Step = 1
        ProgressForm.ProgressBar.Value = 0
        ' The bar maximum is the sum of two scalar results, one per section. Chr(64 + n) turns a
        ' section number into a capital letter (1 gives A) that is spliced into the query text,
        ' and Val yields 0 for a non-numeric result.
        ProgressForm.ProgressBar.Maximum = Val(DataHelpers.GetScalar(DataHelpers.DataConnection.connectionString, StringTable.StringAt32896 & Chr(64 + BalanceTools.Choice20) & StringTable.StringAt32897, True))
        ProgressForm.ProgressBar.Maximum += Val(DataHelpers.GetScalar(DataHelpers.DataConnection.connectionString, StringTable.StringAt32896 & Chr(64 + BalanceTools.Choice21) & StringTable.StringAt32898, True))
        ProgressForm.StartProgress(StringTable.BlankString)
        ' Balances are recalculated up to the chosen date before any rows are read, so both
        ' sections see the recalculated figures. A blank date skips this step.
        If ChkUptoDate.Checked And DateHelper.IsBlankDateValue(DtTo.Text) = False Then RecalculateBalances(DtTo.SetDateInSaveFormat)
        ' CollectRows accumulates into _sectionTotals, so slots 1 to 4 start at zero for the first
        ' section. Slot 4 is read afterwards as that section's total.
        _sectionTotals(1) = 0.0
        _sectionTotals(2) = 0.0
        _sectionTotals(3) = 0.0
        _sectionTotals(4) = 0.0
        debitTotal = 0.0
        creditTotal = 0.0
        _rowCounter = 0
        rowNumber = 1
        ' A fresh data set and adapter are placed on the shared DataHelpers.DataConnection. The
        ' first row of table 0 only supplies the section title, and an empty result skips the
        ' whole section.
        DataHelpers.DataConnection.dataSet = New DataSet()
        DataHelpers.DataConnection.dataAdapter = New OleDb.OleDbDataAdapter(StringTable.StringAt32899 & Chr(64 + BalanceTools.Choice20) & StringTable.LazyStringAt32127, DataHelpers.DataConnection.connectionString)
        DataHelpers.DataConnection.dataAdapter.Fill(DataHelpers.DataConnection.dataSet)
        If DataHelpers.DataConnection.dataSet.Tables(0).Rows.Count > 0 Then
            sectionTitle = DataHelpers.DataConnection.dataSet.Tables(0).Rows.Item(0).Item(StringTable.LookupString17100)
            AddHeaderRows(debitRows, rowNumber, sectionTitle, BalanceTools.Choice13)
            ' The header id from this scalar is spliced into the row query. Each reader row is
            ' then handed to CollectRows together with the section's type marker Choice13.
            headerId = DataHelpers.GetScalar(DataHelpers.DataConnection.connectionString, StringTable.StringAt32917, True)
            command = New OleDb.OleDbCommand(StringTable.StringAt32918 & headerId & StringTable.LazyString2124, DataHelpers.DataConnection.connectionString)
            reader = command.ExecuteReader
            Do While reader.Read
                CollectRows(debitRows, _sectionTotals, BalanceTools.Choice13, reader, sectionTitle)
            Loop
            DataHelpers.CloseReader(command, reader, Nothing)
            ' Only slot 4 feeds the debit total. The other slots are cleared again below before
            ' the second section reuses the array.
            debitTotal += _sectionTotals(4)
        End If
        ' These are disposed whether or not the section had rows, then replaced for the second
        ' section.
        DataHelpers.DataConnection.dataAdapter.Dispose()
        DataHelpers.DataConnection.dataSet.Dispose()
        ' This repeats the reset done for the first section. Without it the credit section would
        ' start from the debit section's totals and row count.
        _sectionTotals(1) = 0.0
        _sectionTotals(2) = 0.0
        _sectionTotals(3) = 0.0
        _sectionTotals(4) = 0.0
        _rowCounter = 0
        DataHelpers.DataConnection.dataSet = New DataSet()
        ' The second section follows the same pattern with Choice21, the BackupPrefix marker and
        ' its own header and row queries. rowNumber restarts at 1 when this section has rows.
        DataHelpers.DataConnection.dataAdapter = New OleDb.OleDbDataAdapter(StringTable.StringAt32899 & Chr(64 + BalanceTools.Choice21) & StringTable.LazyStringAt32127, DataHelpers.DataConnection.connectionString)
        DataHelpers.DataConnection.dataAdapter.Fill(DataHelpers.DataConnection.dataSet)
        If DataHelpers.DataConnection.dataSet.Tables(0).Rows.Count > 0 Then
            sectionTitle = DataHelpers.DataConnection.dataSet.Tables(0).Rows.Item(0).Item(StringTable.LookupString17100)
            rowNumber = 1
            AddHeaderRows(creditRows, rowNumber, sectionTitle, BalanceTools.BackupPrefix)
            headerId = DataHelpers.GetScalar(DataHelpers.DataConnection.connectionString, StringTable.StringAt32919, True)
            command = New OleDb.OleDbCommand(StringTable.StringAt32903 & headerId & StringTable.LazyString2124, DataHelpers.DataConnection.connectionString)
            reader = command.ExecuteReader
            Do While reader.Read
                CollectRows(creditRows, _sectionTotals, BalanceTools.BackupPrefix, reader, sectionTitle)
            Loop
            DataHelpers.CloseReader(command, reader, Nothing)
            creditTotal += _sectionTotals(4)
        End If
        DataHelpers.DataConnection.dataAdapter.Dispose()
        DataHelpers.DataConnection.dataSet.Dispose()
        ' Both sections have been read at this point, and every row added after this is computed
        ' rather than read.
        ProgressForm.Close()
        ' When the include flag is set, each of the two stored balances adds at most one row,
        ' placed by its sign, and a zero value adds nothing. Rows placed in the credit list get
        ' negative nets, which is why later comparisons use the absolute value of creditTotal.
        If DataHelpers.TargetObject(DataHelpers.IncludeBalancesKey) Then
            ' A positive prior balance, say 250, becomes a debit-list row with credit and net 250.
            ' A negative one, say -250, becomes a credit-list row with net -250.
            If DataHelpers.TargetObject(DataHelpers.PriorBalanceKey) > 0.0 Then
                debitRows.Add(emptyRow.Clone)
                rowIndex = debitRows.Count - 1
                debitRows(rowIndex)(ColumnId) = 0.0
                debitRows(rowIndex)(ColumnDebit) = 0.0
                debitRows(rowIndex)(ColumnCredit) = DataHelpers.TargetObject(DataHelpers.PriorBalanceKey)
                debitRows(rowIndex)(ColumnNet) = DataHelpers.TargetObject(DataHelpers.PriorBalanceKey)
                debitRows(rowIndex)(ColumnDescription) = StringTable.BlankString
                debitRows(rowIndex)(ColumnNote) = StringTable.BlankString
                debitRows(rowIndex)(ColumnEntryId) = 0.0
                debitRows(rowIndex)(ColumnRefId) = 0.0
                debitRows(rowIndex)(ColumnAccount) = StringTable.StringAt32920
                debitRows(rowIndex)(ColumnType) = BalanceTools.Choice13
                debitTotal += debitRows(rowIndex)(ColumnNet)
            ElseIf DataHelpers.TargetObject(DataHelpers.PriorBalanceKey) < 0.0 Then
                creditRows.Add(emptyRow.Clone)
                rowIndex = creditRows.Count - 1
                creditRows(rowIndex)(ColumnId) = 0.0
                creditRows(rowIndex)(ColumnDebit) = 0.0
                creditRows(rowIndex)(ColumnCredit) = DataHelpers.TargetObject(DataHelpers.PriorBalanceKey)
                creditRows(rowIndex)(ColumnNet) = DataHelpers.TargetObject(DataHelpers.PriorBalanceKey)
                creditRows(rowIndex)(ColumnDescription) = StringTable.BlankString
                creditRows(rowIndex)(ColumnNote) = StringTable.BlankString
                creditRows(rowIndex)(ColumnEntryId) = 0.0
                creditRows(rowIndex)(ColumnRefId) = 0.0
                creditRows(rowIndex)(ColumnAccount) = StringTable.StringAt32920
                creditRows(rowIndex)(ColumnType) = BalanceTools.BackupPrefix
                creditTotal += creditRows(rowIndex)(ColumnNet)
            End If
            ' This second value follows the opposite sign rule: -80 gives a debit-list row with
            ' net 80 through Math.Abs, and 80 gives a credit-list row with net -80.
            If DataHelpers.TargetObject(DataHelpers.FallbackText) < 0.0 Then
                debitRows.Add(emptyRow.Clone)
                rowIndex = debitRows.Count - 1
                debitRows(rowIndex)(ColumnId) = 0.0
                debitRows(rowIndex)(ColumnDebit) = 0.0
                debitRows(rowIndex)(ColumnCredit) = Math.Abs(DataHelpers.TargetObject(DataHelpers.FallbackText))
                debitRows(rowIndex)(ColumnNet) = Math.Abs(DataHelpers.TargetObject(DataHelpers.FallbackText))
                debitRows(rowIndex)(ColumnDescription) = StringTable.BlankString
                debitRows(rowIndex)(ColumnNote) = StringTable.BlankString
                debitRows(rowIndex)(ColumnEntryId) = 0.0
                debitRows(rowIndex)(ColumnRefId) = 0.0
                debitRows(rowIndex)(ColumnAccount) = StringTable.StringAt32915
                debitRows(rowIndex)(ColumnType) = BalanceTools.Choice13
                debitTotal += debitRows(rowIndex)(ColumnNet)
            ElseIf DataHelpers.TargetObject(DataHelpers.FallbackText) > 0.0 Then
                creditRows.Add(emptyRow.Clone)
                rowIndex = creditRows.Count - 1
                creditRows(rowIndex)(ColumnId) = 0.0
                creditRows(rowIndex)(ColumnDebit) = 0.0
                creditRows(rowIndex)(ColumnCredit) = -DataHelpers.TargetObject(DataHelpers.FallbackText)
                creditRows(rowIndex)(ColumnNet) = -DataHelpers.TargetObject(DataHelpers.FallbackText)
                creditRows(rowIndex)(ColumnDescription) = StringTable.BlankString
                creditRows(rowIndex)(ColumnNote) = StringTable.BlankString
                creditRows(rowIndex)(ColumnEntryId) = 0.0
                creditRows(rowIndex)(ColumnRefId) = 0.0
                creditRows(rowIndex)(ColumnAccount) = StringTable.StringAt32916
                creditRows(rowIndex)(ColumnType) = BalanceTools.BackupPrefix
                creditTotal += creditRows(rowIndex)(ColumnNet)
            End If
        End If
        ' Moves the row whose account column equals the pinned account to the front of its list.
        ' The debit list is searched first, and the credit list only if nothing was moved there.
        ' Per-row errors are caught inside the loop, so one bad row does not end the search.
        Try
            Dim moved As Boolean = False
            If debitRows.Count > 0 Then
                For index As Integer = 0 To debitRows.Count - 1
                    Try
                        If debitRows(index)(ColumnAccount) = DataHelpers.TargetObject(DataHelpers.PinnedAccountKey) Then
                            ' A match already at index 0 needs no move. Otherwise, when the stored
                            ' scalar for the pinned account is nonzero, a command on
                            ' DataHelpers.Db runs first, and a failure of that command does not
                            ' block the move.
                            If index <> 0 Then
                                Dim storedValue As Double = DataHelpers.GetScalar(DataHelpers.Db.connectionString, StringTable.StringAt32921 & DataHelpers.TargetObject(DataHelpers.PinnedAccountKey), False)
                                Try
                                    If storedValue <> 0 Then
                                        DataHelpers.RunCommand(DataHelpers.Db.connectionString, StringTable.StringAt32922 & DataHelpers.TargetObject(DataHelpers.PinnedAccountKey), False, True, StringTable.BlankString)
                                    End If
                                Catch ex As Exception

                                End Try
                                ' Inserting the clone at 0 shifts the original from index to index
                                ' + 1, so that position is the one removed. For example, a match
                                ' at 4 ends up at 0, and rows 0 to 3 become 1 to 4.
                                debitRows.Insert(0, debitRows(index).clone)
                                debitRows.RemoveAt(index + 1)
                                moved = True
                                Exit For
                            End If
                        End If
                    Catch ex As Exception

                    End Try
                Next
            End If
            ' The credit search mirrors the debit one and only runs when no debit row was moved.
            If Not moved Then
                If creditRows.Count > 0 Then
                    For index As Integer = 0 To creditRows.Count - 1
                        Try
                            If creditRows(index)(ColumnAccount) = DataHelpers.TargetObject(DataHelpers.PinnedAccountKey) Then
                                If index <> 0 Then
                                    Dim storedValue As Double = DataHelpers.GetScalar(DataHelpers.Db.connectionString, StringTable.StringAt32921 & DataHelpers.TargetObject(DataHelpers.PinnedAccountKey), False)
                                    Try
                                        If storedValue <> 0 Then
                                            DataHelpers.RunCommand(DataHelpers.Db.connectionString, StringTable.StringAt32922 & DataHelpers.TargetObject(DataHelpers.PinnedAccountKey), False, True, StringTable.BlankString)
                                        End If
                                    Catch ex As Exception

                                    End Try
                                    creditRows.Insert(0, creditRows(index).clone)
                                    creditRows.RemoveAt(index + 1)
                                    Exit For
                                End If
                            End If
                        Catch ex As Exception

                        End Try
                    Next
                End If
            End If
        Catch ex As Exception
            ' Shows the error from the search as a whole. The lists are kept as they are and the
            ' report continues.
            MsgBox(Err.Description)
        End Try
        ' Totals are compared as magnitudes rounded to cents, so a gap under half a cent adds no
        ' row. With debit 1500 and credit -1200, the difference of 300 goes to the credit list as
        ' net -300, bringing creditTotal to -1500. With debit 1000 and credit -1250, 250 goes to
        ' the debit list, bringing debitTotal to 1250.
        If Math.Round(Math.Abs(debitTotal) - Math.Abs(creditTotal), 2) <> 0.0 Then
            If debitTotal > Math.Abs(creditTotal) Then
                difference = Math.Round(debitTotal - Math.Abs(creditTotal), 2)
                creditRows.Add(emptyRow.Clone)
                rowIndex = creditRows.Count - 1
                creditRows(rowIndex)(ColumnEntryId) = 0.0
                creditRows(rowIndex)(ColumnRefId) = 0.0
                creditRows(rowIndex)(ColumnAccount) = StringTable.StringAt32923
                creditRows(rowIndex)(ColumnType) = BalanceTools.BackupPrefix
                creditRows(rowIndex)(ColumnDebit) = 0.0
                creditRows(rowIndex)(ColumnCredit) = -difference
                creditRows(rowIndex)(ColumnNet) = -difference
                creditRows(rowIndex)(ColumnDescription) = StringTable.BlankString
                creditTotal += creditRows(rowIndex)(ColumnNet)
                ' The total is updated before the description is overwritten with the
                ' BuildReportRows output for the credit marker.
                creditRows(rowIndex)(ColumnDescription) = BuildReportRows(BalanceTools.BackupPrefix)
            ElseIf debitTotal < Math.Abs(creditTotal) Then
                difference = Math.Round(Math.Abs(creditTotal) - debitTotal, 2)
                debitRows.Add(emptyRow.Clone)
                rowIndex = debitRows.Count - 1
                debitRows(rowIndex)(ColumnEntryId) = 0.0
                debitRows(rowIndex)(ColumnRefId) = 0.0
                debitRows(rowIndex)(ColumnAccount) = StringTable.StringAt32924
                debitRows(rowIndex)(ColumnType) = BalanceTools.Choice13
                debitRows(rowIndex)(ColumnDebit) = difference
                debitRows(rowIndex)(ColumnCredit) = 0.0
                debitRows(rowIndex)(ColumnNet) = difference
                debitRows(rowIndex)(ColumnDescription) = StringTable.BlankString
                debitTotal += debitRows(rowIndex)(ColumnNet)
                ' Same order as the credit case: debitTotal already includes the difference when
                ' the description is replaced using the Choice13 marker.
                debitRows(rowIndex)(ColumnDescription) = BuildReportRows(BalanceTools.Choice13)
            End If
        End If
        ' Mode 1 builds a single list in which each title, separator or spacer row is a
        ' ten-element array holding its text at index 8. Separators are CachedText1480 repeated 80
        ' times. The credit block comes first with its magnitude as total, followed by the debit
        ' block.
        If reportMode = 1 Then
            reportRows.Add(New Object() {Nothing, StringTable.BlankString, StringTable.BlankString, StringTable.BlankString, StringTable.BlankString, StringTable.BlankString, StringTable.BlankString, 0.0, DataHelpers.TargetObject(DataHelpers.FirstTitleKey), 0.0})
            reportRows.Add(New Object() {Nothing, StringTable.BlankString, StringTable.BlankString, StringTable.BlankString, StringTable.BlankString, StringTable.BlankString, StringTable.BlankString, 0.0, DataHelpers.RepeatString(StringTable.CachedText1480, 80), 0.0})
            ' The credit block is appended with the last flag True and the debit block with False.
            ' Both calls pass 3 and the current rowNumber.
            AppendChildRows(reportRows, creditRows, 3, rowNumber, True)
            AddTotalRows(reportRows, Math.Abs(creditTotal))
            reportRows.Add(New Object() {Nothing, StringTable.BlankString, StringTable.BlankString, StringTable.BlankString, StringTable.BlankString, StringTable.BlankString, StringTable.BlankString, 0.0, StringTable.BlankString, 0.0})
            reportRows.Add(New Object() {Nothing, StringTable.BlankString, StringTable.BlankString, StringTable.BlankString, StringTable.BlankString, StringTable.BlankString, StringTable.BlankString, 0.0, DataHelpers.TargetObject(DataHelpers.SecondTitleKey), 0.0})
            reportRows.Add(New Object() {Nothing, StringTable.BlankString, StringTable.BlankString, StringTable.BlankString, StringTable.BlankString, StringTable.BlankString, StringTable.BlankString, 0.0, DataHelpers.RepeatString(StringTable.CachedText1480, 80), 0.0})
            AppendChildRows(reportRows, debitRows, 3, rowNumber, False)
            AddTotalRows(reportRows, debitTotal)
            If _showInGrid = False Then
                printResult = BuildReport(Me.Handle, reportMode, _reportHeader, reportRows, Nothing, 0, 0, 3)
            End If
        Else
            If _showInGrid = False Then
                ' Other modes pass both lists and their totals unchanged, so creditTotal reaches
                ' the overload with its own sign, unlike the Abs used in mode 1.
                printResult = BuildReport(Me.Handle, reportMode, _reportHeader, creditRows, debitRows, creditTotal, debitTotal, 3)
            End If
        End If
        ' Grid display takes both lists, both totals and reportMode. In this case the overload is
        ' not called and printResult stays 0.
        If _showInGrid Then
            PopulateGrid(creditRows, debitRows, creditTotal, debitTotal, reportMode)
        End If
        Return True
    End Function
End Class
End Namespace
