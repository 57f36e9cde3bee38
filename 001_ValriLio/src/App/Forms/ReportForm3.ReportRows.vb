' Builds row lists for a text-style report, where each row is an object array indexed by the
' Column fields. BuildReportRows and LoadAccountBalances read from the database through the shared
' DataHelpers.Db command and reader, producing rows that carry opening, debit, credit and balance
' amounts. AppendChildRows turns such rows into fixed-width text lines, descending into the
' children of level 1 rows, and AddTotalRows closes a section with a framed total. Each query
' replaces the shared command and reader, so one read must be closed before the next starts, and
' the error handlers close whichever reader is still open.
Imports myGTOOL
Imports MessagingToolkit.Barcode
Imports System.Runtime.InteropServices.Marshal
Imports Excel = Microsoft.Office.Interop.Excel
Imports Microsoft.VisualBasic.CompilerServices
Imports Localization

Namespace App.Forms
Partial Public Class ReportForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Column indexes into each row array; rows are dimensioned with _columnCount, so every index
    ''' must stay within 0 to _columnCount.
    ''' </summary>
    Private ReadOnly ColumnBalance As Object
    Private ReadOnly ColumnChildren As Object
    Private ReadOnly ColumnDetail As Object
    Private ReadOnly ColumnText As Object
    Private ReadOnly ColumnName As Object
    Private ReadOnly ColumnId As Object

    ''' <summary>
    ''' Returns Nothing when the include box on the main form is unchecked. Otherwise it returns one
    ''' level 2 row per record of the query, plus an optional total row. If a read fails after the
    ''' list is made, the rows gathered so far are returned.
    ''' </summary>
    Private Function BuildReportRows(ByVal groupId As Integer) As ArrayList
        Dim rows As ArrayList
        Dim emptyText As String
        rows = Nothing
        emptyText = StringTable.DefaultText
        Try
            If App.Forms2.MainForm.GetInstance().GetChkInclude().Checked = True Then
                rows = New ArrayList
                DataHelpers.Db.Command = New OleDb.OleDbCommand(StringTable.StringAt32928, DataHelpers.Db.connectionString)
                DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
                Do While DataHelpers.Db.Reader.Read
                    ' Dim with _columnCount gives _columnCount + 1 slots, so the highest column
                    ' index may equal _columnCount.
                    Dim row(_columnCount) As Object
                    row(ColumnId) = DataHelpers.Db.Reader(StringTable.IdColumnText)
                    row(ColumnLevel) = 2
                    ' The text column repeats CachedText1210 one more time than the normalized
                    ' length of DefaultText.
                    row(ColumnText) = DataHelpers.RepeatText(StringTable.CachedText1210, Len(DataHelpers.NormalizeText(emptyText)) + 1)
                    row(ColumnName) = DataHelpers.Db.Reader(StringTable.NameColumnText)
                    row(ColumnGroup) = groupId
                    ' Children and detail hold DefaultText rather than a list; these are level 2
                    ' rows, and AppendChildRows only descends into level 1 rows.
                    row(ColumnChildren) = StringTable.DefaultText
                    row(ColumnDetail) = StringTable.DefaultText
                    row(ColumnOpening) = DataHelpers.Db.Reader(StringTable.ResourceString14267)
                    ' A positive opening is folded into the debit. With debit 100 and opening 50
                    ' the row shows 150, while an opening of -20 leaves it at 100.
                    row(ColumnDebit) = DataHelpers.Db.Reader(StringTable.StringAt32929) + IIf(DataHelpers.Db.Reader(StringTable.ResourceString14267) > 0.0, DataHelpers.Db.Reader(StringTable.ResourceString14267), 0.0)
                    ' The size of a negative opening amount is added to the credit. Positive
                    ' openings leave the credit unchanged.
                    row(ColumnCredit) = DataHelpers.Db.Reader(StringTable.StringAt32930) - IIf(DataHelpers.Db.Reader(StringTable.ResourceString14267) < 0.0, DataHelpers.Db.Reader(StringTable.ResourceString14267), 0.0)
                    row(ColumnBalance) = DataHelpers.Db.Reader(StringTable.StringAt32931)
                    rows.Add(row)
                Loop
                ' Closes the shared reader once every record is read; the catch below closes it
                ' only if this step was not reached.
                DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
                Dim total As Double
                total = DataHelpers.GetScalar(DataHelpers.Db.connectionString, StringTable.StringAt32932, True)
                ' A zero total adds no row, so the list may end with the account rows alone. The
                ' total row uses level 0, puts the total in both opening and balance, and puts
                ' zero in debit and credit.
                If total <> 0 Then
                    Dim totalRow(_columnCount) As Object
                    totalRow(ColumnId) = 0
                    totalRow(ColumnLevel) = 0
                    totalRow(ColumnText) = StringTable.DefaultText
                    totalRow(ColumnName) = StringTable.StringAt32933
                    totalRow(ColumnGroup) = groupId
                    totalRow(ColumnChildren) = StringTable.DefaultText
                    totalRow(ColumnDetail) = StringTable.DefaultText
                    totalRow(ColumnOpening) = total
                    totalRow(ColumnDebit) = 0
                    totalRow(ColumnCredit) = 0
                    totalRow(ColumnBalance) = total
                    rows.Add(totalRow)
                End If
            End If
        Catch ex As Exception
            If DataHelpers.Db.Reader IsNot Nothing AndAlso Not DataHelpers.Db.Reader.IsClosed Then DataHelpers.Db.Reader.Close()
            ' Shows the error and falls through to return whatever rows were built.
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.StringAt32934)
        End Try
        BuildReportRows = rows
    End Function
    ''' <summary>
    ''' Writes one formatted text row into target for each source row with a nonzero debit, credit
    ''' or balance; rows whose three amounts are all zero are skipped along with their children.
    ''' Returns True unless an exception escapes; indentWidth is read but never changed here.
    ''' </summary>
    Public Function AppendChildRows(ByRef target As ArrayList, source As ArrayList, amountKind As Integer, ByRef indentWidth As Integer,
                      negateBalance As Boolean)
        Dim index, newIndex, accountName, codeLength, lineText
        ' Template row; each added row is a Clone, so every row gets its own array and shares no
        ' slots with the others.
        Dim emptyRow(_columnCount) As Object
        For index = 0 To source.Count - 1
            If source(index)(ColumnDebit) <> 0 Or source(index)(ColumnCredit) <> 0 Or source(index)(ColumnBalance) <> 0 Then
                target.Add(emptyRow.Clone)
                newIndex = target.Count - 1
                ' Levels above zero get a display name looked up by a query ending in the row's
                ' name, with one query for level 1 and another for deeper levels. Level zero and
                ' negative levels show ColumnName as stored.
                If source(index)(ColumnLevel) > 0 Then
                    If source(index)(ColumnLevel) = 1 Then
                        accountName = DataHelpers.GetScalar(DataHelpers.DataConnection.connectionString, StringTable.ResourceString14174 & source(index)(ColumnName), True)
                    Else
                        accountName = DataHelpers.GetScalar(DataHelpers.DataConnection.connectionString, StringTable.GroupQueryText & source(index)(ColumnName), True)
                    End If
                    codeLength = Len(DataHelpers.NormalizeText(source(index)(ColumnText)))
                    ' Longer codes are indented by codeLength*(codeLength-2) minus indentWidth
                    ' spaces, and the tail is shortened by codeLength*(codeLength-2) from 17. For
                    ' example, codeLength 4 with indentWidth 2 gives 6 leading spaces and 9
                    ' trailing ones.
                    If codeLength > indentWidth + 1 Then
                        lineText = DataHelpers.PadText(Space((codeLength * (codeLength - 2)) - indentWidth) + accountName, 35, " "c)
                        lineText = lineText + Space((17 - (codeLength * (codeLength - 2))))
                    Else
                        ' Short codes get no indent and a fixed tail of 27 spaces, the same as
                        ' level 0 rows.
                        lineText = DataHelpers.PadText(accountName, 35, " "c)
                        lineText = lineText + Space(27)
                    End If
                Else
                    lineText = DataHelpers.PadText(source(index)(ColumnName), 35, " "c)
                    lineText = lineText + Space(27)
                End If
                lineText = lineText + Space(2)
                ' amountKind picks the figure: 1 gives debit, 2 gives credit and 3 gives balance,
                ' negated when negateBalance is set. Any other value leaves the line without an
                ' amount.
                Select Case amountKind
                    Case 1
                        lineText = lineText + ReportHelpers.FormatNumberValue(source(index)(ColumnDebit), StringTable.CachedText1523)
                    Case 2
                        lineText = lineText + ReportHelpers.FormatNumberValue(source(index)(ColumnCredit), StringTable.CachedText1523)
                    Case 3
                        If negateBalance = True Then
                            lineText = lineText + ReportHelpers.FormatNumberValue(-source(index)(ColumnBalance), StringTable.CachedText1523)
                        Else
                            lineText = lineText + ReportHelpers.FormatNumberValue(source(index)(ColumnBalance), StringTable.CachedText1523)
                        End If
                End Select
                ' Only text, level, id and name are copied; the amount columns of the new row stay
                ' Nothing.
                target(newIndex)(ColumnText) = lineText
                target(newIndex)(ColumnLevel) = source(index)(ColumnLevel)
                target(newIndex)(ColumnId) = source(index)(ColumnId)
                target(newIndex)(ColumnName) = source(index)(ColumnName)
                ' Level 1 rows must hold an ArrayList of child rows in ColumnChildren. Children
                ' are appended right after their parent, with the same settings.
                If source(index)(ColumnLevel) = 1 Then
                    Me.AppendChildRows(target, source(index)(ColumnChildren), amountKind, indentWidth, negateBalance)
                End If
            End If
        Next
        AppendChildRows = True
    End Function
    ''' <summary>
    ''' Appends three level 3 rows to target: a rule of 80 repeats of CachedText1480, then the total
    ''' formatted after 63 spaces, then the rule again. Id and name are set to 0.0 and the other
    ''' columns stay Nothing. Always returns True.
    ''' </summary>
    Public Function AddTotalRows(ByRef target As ArrayList, total As Double)
        Dim newIndex
        Dim emptyRow(_columnCount) As Object
        target.Add(emptyRow.Clone)
        newIndex = target.Count - 1
        target(newIndex)(ColumnId) = 0.0
        target(newIndex)(ColumnLevel) = 3
        target(newIndex)(ColumnName) = 0.0
        target(newIndex)(ColumnText) = DataHelpers.RepeatText(StringTable.CachedText1480, 80)
        target.Add(emptyRow.Clone)
        newIndex = target.Count - 1
        target(newIndex)(ColumnId) = 0.0
        target(newIndex)(ColumnLevel) = 3
        target(newIndex)(ColumnName) = 0.0
        target(newIndex)(ColumnText) = Space(63) + ReportHelpers.FormatNumberValue(total, StringTable.CachedString18257)
        target.Add(emptyRow.Clone)
        newIndex = target.Count - 1
        target(newIndex)(ColumnId) = 0.0
        target(newIndex)(ColumnLevel) = 3
        target(newIndex)(ColumnName) = 0.0
        target(newIndex)(ColumnText) = DataHelpers.RepeatText(StringTable.CachedText1480, 80)
        AddTotalRows = True
    End Function
    ''' <summary>
    ''' Appends one row per qualifying record to debitRows or creditRows, chosen by the sign of its
    ''' amount, and adds each amount to the matching total. The totals are added to, not reset, so
    ''' callers pass the starting sums.
    ''' </summary>
    Public Function LoadAccountBalances(ByRef debitRows As ArrayList, ByRef creditRows As ArrayList, ByRef debitTotal As Double, ByRef creditTotal As Double)
        Dim periodKey, offset, newIndex
        Dim emptyRow(_columnCount) As Object
        periodKey = BalanceTools.Choice92
        offset = 0
        Try
            ' The query text is assembled from table entries, with periodKey and an offset of zero
            ' spliced between them.
            DataHelpers.Db.Command = New OleDb.OleDbCommand(StringTable.StringAt32935 & periodKey & StringTable.StringAt20631 & offset & StringTable.GetStringSlot2341, DataHelpers.Db.connectionString)
            DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
            Do While DataHelpers.Db.Reader.Read
                ' Each record has its own handler, so a record that fails to read or convert is
                ' skipped and the loop goes on.
                Try
                    ' Only records whose key column equals periodKey and whose other tested column
                    ' is 0 are used.
                    If DataHelpers.Db.Reader(StringTable.StringAt32936) = periodKey And DataHelpers.Db.Reader(StringTable.ResourceString14245) = 0 Then
                        ' Negative amounts go to the debit list. The stored debit and the added
                        ' total come from a Math member named by CachedText1280, called late bound
                        ' on the amount. Zero amounts match neither branch and add no row.
                        If DataHelpers.Db.Reader(StringTable.AmountColumnText) < 0.0 Then
                            debitRows.Add(emptyRow.Clone)
                            newIndex = debitRows.Count - 1
                            debitRows(newIndex)(ColumnId) = 0.0
                            debitRows(newIndex)(ColumnLevel) = 0.0
                            debitRows(newIndex)(ColumnName) = StringTable.StringAt32908
                            debitRows(newIndex)(ColumnGroup) = BalanceTools.Choice13
                            debitRows(newIndex)(ColumnOpening) = 0.0
                            debitRows(newIndex)(ColumnDebit) = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280, New Object() {DataHelpers.Db.Reader(StringTable.AmountColumnText)}, Nothing, Nothing, Nothing)
                            debitRows(newIndex)(ColumnCredit) = 0.0
                            debitRows(newIndex)(ColumnBalance) = 0.0
                            debitRows(newIndex)(ColumnChildren) = StringTable.DefaultText
                            debitRows(newIndex)(ColumnDetail) = StringTable.DefaultText
                            debitTotal += NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280, New Object() {DataHelpers.Db.Reader(StringTable.AmountColumnText)}, Nothing, Nothing, Nothing)
                        ElseIf DataHelpers.Db.Reader(StringTable.AmountColumnText) > 0.0 Then
                            creditRows.Add(emptyRow.Clone)
                            newIndex = creditRows.Count - 1
                            creditRows(newIndex)(ColumnId) = 0.0
                            creditRows(newIndex)(ColumnLevel) = 0.0
                            creditRows(newIndex)(ColumnName) = StringTable.StringAt32909
                            creditRows(newIndex)(ColumnGroup) = BalanceTools.BackupPrefix
                            creditRows(newIndex)(ColumnOpening) = 0.0
                            creditRows(newIndex)(ColumnDebit) = 0.0
                            creditRows(newIndex)(ColumnCredit) = DataHelpers.Db.Reader(StringTable.AmountColumnText)
                            creditRows(newIndex)(ColumnBalance) = 0.0
                            creditRows(newIndex)(ColumnChildren) = StringTable.DefaultText
                            creditRows(newIndex)(ColumnDetail) = StringTable.DefaultText
                            creditTotal += DataHelpers.Db.Reader(StringTable.AmountColumnText)
                        End If
                    End If
                Catch ex As Exception
                End Try
            Loop
            ' Closed only after every record. A failure in the loop's own Read lands in the outer
            ' handler, which closes the reader instead.
            DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
        Catch ex As Exception
            If DataHelpers.Db.Reader IsNot Nothing AndAlso Not DataHelpers.Db.Reader.IsClosed Then DataHelpers.Db.Reader.Close()
            MsgBox(ex.Message, MsgBoxStyle.Information, StringTable.StringAt32934)
            ' A failed query returns False; rows and amounts added before the failure stay in the
            ' lists and totals.
            Return False
        End Try
        ' Returns True once the balances have loaded.
        LoadAccountBalances = True
    End Function
End Class
End Namespace
