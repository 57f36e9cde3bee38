' Builds text report lines and per-item totals from OleDb query results, with columns chosen by
' lookups into StringTable. PrintRow turns one indexable row into a formatted line in buffer.
' LoadRecords opens a reader on the connection held by the source object and hands each row to
' CollectRows, which adds an 11-slot array to rows and updates total and quantity. ProcessRecords
' frames a block with header and footer text and prints each reader row through PrintSummaryLine.
' CollectRows and PrintSummaryLine read the shared _dataReader field, so they only work while a
' reader opened by their caller is on a row.
Imports System.Data.OleDb
Imports Localization

Namespace App.Forms
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form

#Region "------------自定义类-------------"


#End Region

#Region "-------------商品详细清单明细---------------"
    ''' <summary>
    ''' Builds one line from row, taking each column index from a form field, and appends it to
    ''' buffer. Mode 1 gives the wide layout with eleven formatted values. Any other mode gives the
    ''' short layout with eight values and an extra six-space gap. It returns True in every case.
    ''' </summary>
    Function PrintRow(ByVal mode As Object, ByVal buffer As Object, ByVal row As Object) As Object

        Dim line As String = StringTable.LineStartText()

        If mode = 1 Then
            ' Both layouts start with the same 89-space indent and put a 10-space gap after the
            ' first value, so the first two columns sit at the same offset in either mode.
            line = line + Space(89)
            line = line + ReportHelpers.FormatNumberValue(row(_codeSeventeenD), StringTable.LookupString18610())
            line = line + Space(10)
            line = line + ReportHelpers.FormatNumberValue(row(_codeSixteenD), StringTable.CachedText1486())
            line = line + ReportHelpers.FormatNumberValue(row(_codeThreeC), StringTable.NumberFormatText())
            ' The two cells are added before formatting, so one printed value shows their combined
            ' amount. With late-bound Object operands that are both strings, + would join the text
            ' instead of adding.
            line = line + ReportHelpers.FormatNumberValue(row(_codeFourD) + row(_codeSixD), StringTable.CachedText1486())
            line = line + ReportHelpers.FormatNumberValue(row(_codeTenD), StringTable.NumberFormatText())
            line = line + ReportHelpers.FormatNumberValue(row(_codeElevenD), StringTable.NumberFormatText())
            line = line + ReportHelpers.FormatNumberValue(row(_codeTwelveD), StringTable.NumberFormatText())
            line = line + ReportHelpers.FormatNumberValue(row(_codeThirteenD), StringTable.NumberFormatText())
            line = line + ReportHelpers.FormatNumberValue(row(_batchColumn), StringTable.NumberFormatText())
            line = line + ReportHelpers.FormatNumberValue(row(_codeFifteenD), StringTable.StringAt17904())
            line = line + ReportHelpers.FormatNumberValue(row(_codeOneD), StringTable.CachedString18214())
        Else
            line = line + Space(89)
            line = line + ReportHelpers.FormatNumberValue(row(_codeSeventeenD), StringTable.LookupString18610())
            line = line + Space(10)
            line = line + ReportHelpers.FormatNumberValue(row(_codeSixteenD), StringTable.CachedText1486())
            line = line + Space(6)
            line = line + ReportHelpers.FormatNumberValue(row(_codeElevenD), StringTable.CachedText1486())
            line = line + ReportHelpers.FormatNumberValue(row(_codeThreeC), StringTable.NumberFormatText())
            line = line + ReportHelpers.FormatNumberValue(row(_codeTwelveD), StringTable.CachedText1486())
            line = line + ReportHelpers.FormatNumberValue(row(_codeFourD) + row(_codeSixD), StringTable.CachedText1486())
            line = line + ReportHelpers.FormatNumberValue(row(_codeTenD), StringTable.NumberFormatText())
            line = line + ReportHelpers.FormatNumberValue(row(_codeOneD), StringTable.CachedString18214())
        End If
        ' The line is appended only once it is complete, so each call adds exactly one entry to
        ' buffer.
        ReportHelpers.AppendToBuffer(buffer, line)

        Return True
    End Function
#End Region

#Region "----------汇总数据显示--------------"
    ''' <summary>
    ''' Resets rows to a new list and total to zero, but leaves quantity as it is, so the caller's
    ''' quantity keeps growing across calls. The mode is read from source through late-bound
    ''' CallByName, and only values 2 and 3 do any work. The method returns True in every case.
    ''' </summary>
    Function LoadRecords(ByRef rows As Object, ByRef total As Object, ByRef quantity As Object,
                         ByVal code As Object,
                         ByVal kind As Object,
                         ByVal source As Object) As Boolean
        rows = New ArrayList
        total = 0
        Dim tablePart As Object

        If CallByName(source, StringTable.StringAt32653(), CallType.Get, StringTable.LookupString15170()) = 2 Or CallByName(source, StringTable.StringAt32653(), CallType.Get, StringTable.LookupString15170()) = 3 Then
            If CallByName(source, StringTable.StringAt32653(), CallType.Get, StringTable.LookupString15170()) = 2 Then
                ' kind decides which of two query fragments goes between the fixed SQL text and
                ' the code filter: BalanceTools.Choice33 selects Choice80, and anything else
                ' selects Choice81.
                tablePart = IIf(kind = BalanceTools.Choice33, BalanceTools.Choice80, BalanceTools.Choice81)
                ' The connection comes from a late-bound property of source rather than from
                ' DataHelpers, so the query runs on whatever connection that object exposes.
                _dbCommand = New OleDb.OleDbCommand(StringTable.CachedString14901() & tablePart & StringTable.QueryJoinText() & code,
                                                    CType(CallByName(source, StringTable.LookupString17095(), CallType.Get), OleDb.OleDbConnection))
                _dataReader = _dbCommand.ExecuteReader
                Try

                Do While _dataReader.Read
                    ' CollectRows always receives kind Choice33 here, so it reads the single count
                    ' column rather than matching code. Only the entryMode argument depends on the
                    ' outer kind.
                    If kind = BalanceTools.Choice35 Then
                        CollectRows(rows, total, quantity, code, BalanceTools.Choice33, CallByName(source, StringTable.StringAt32653(), CallType.Get, StringTable.CachedString14873()).ToString)
                    Else
                        CollectRows(rows, total, quantity, code, BalanceTools.Choice33, StringTable.GetString1102())
                    End If
                Loop
                Finally
                ' Closes the command and reader in Finally, so they are released even if a
                ' CollectRows call throws partway through the rows. No connection is passed for
                ' closing.
                DataHelpers.CloseCommand(_dbCommand, _dataReader, CType(Nothing, OleDb.OleDbConnection))
                End Try
            End If
        ElseIf CallByName(source, StringTable.StringAt32653(), CallType.Get, StringTable.LookupString15170()) = 3 Then
            CollectRows(rows, total, quantity, code, BalanceTools.Choice35, StringTable.GetString1102())
        End If

        Return True
    End Function

    '汇总
    Function CollectRows(ByRef rows As ArrayList, ByRef total As Double, ByRef quantity As Double,
               ByVal code As Integer,
               ByVal kind As Integer,
               Optional ByVal entryMode As String = "N") As Object
        Dim count As Integer = 0

        If kind = BalanceTools.Choice35 Then
            ' Example: the first key is 7, the second is 4, and code is 4. The count comes from
            ' the second pair's column, and the third pair is never checked.
            If _dataReader(StringTable.StringAt32664()) = code Then
                count = _dataReader(StringTable.StringAt32665())
            ElseIf _dataReader(StringTable.StringAt32666()) = code Then
                count = _dataReader(StringTable.StringAt32667())
            ElseIf _dataReader(StringTable.StringAt32668()) = code Then
                count = _dataReader(StringTable.StringAt32669())
            End If
        Else
            count = _dataReader(StringTable.GetStringSlot2452())
        End If

        '合计不为0，则加入列表显示
        If count > 0 Then
            ' New Object(10) creates 11 slots, indices 0 to 10. Only slots 1 to 9 are filled here,
            ' so 0 and 10 stay Nothing.
            rows.Add(New Object(10) {})
            Dim index As Object
            index = rows.Count - 1

            rows(index)(1) = _dataReader(StringTable.FirstColumnKey())
            rows(index)(2) = _dataReader(StringTable.GetStringSlot2440())
            rows(index)(3) = count
            rows(index)(4) = _dataReader(StringTable.CachedText6073())
            rows(index)(5) = _dataReader(StringTable.TextColumnKey())
            rows(index)(6) = _dataReader(StringTable.GetString823())
            rows(index)(7) = _dataReader(StringTable.StringAt32670())
            ' Slots 8 and 9 each run their own scalar lookup on DataHelpers.DataConnection, keyed
            ' by the same reader column. Each kept row therefore costs two extra queries.
            rows(index)(8) = DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, StringTable.StringAt32671() & _dataReader(StringTable.GetStringSlot2440()), True)
            rows(index)(9) = DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, StringTable.StringAt32672() & _dataReader(StringTable.GetStringSlot2440()), True)

            ' When entryMode equals GetString1018, slot 4 is replaced by another reader column,
            ' and total adds a reader column directly instead of computing a product.
            If entryMode = StringTable.GetString1018() Then
                rows(index)(3) = count
                rows(index)(4) = _dataReader(StringTable.GetStringSlot2458())
                total += _dataReader(StringTable.GetStringSlot2460())
            Else
                ' Otherwise total grows by a quantity times the CachedText6073 column. The
                ' quantity is the GetString823 column when the CachedString29134 flag is 2, and
                ' count in any other case. Example: count 5, GetString823 = 3, CachedText6073 =
                ' 2.5. The total adds 7.5 when the flag is 2, and 12.5 otherwise.
                total += IIf(_dataReader(StringTable.CachedString29134()) = 2, _dataReader(StringTable.GetString823()), count) * _dataReader(StringTable.CachedText6073())
            End If
            ' quantity always grows by count, whichever entryMode branch ran.
            quantity += count

        End If

        Return True

    End Function

#End Region

#Region "----------------报表查询------------------"
    ''' <summary>
    ''' Writes a framed block to buffer for modes 2 and 3 of DataHelpers.Db.Settings, and writes
    ''' nothing for other modes. The frame is header text, a rule, a caption and a rule, then the
    ''' rows, then a closing rule and the trailer. Each rule is CachedText1480 repeated width times.
    ''' lineCount counts only the data rows. The method returns True in every case.
    ''' </summary>
    Function ProcessRecords(ByVal buffer As Object, ByRef lineCount As Object, ByVal code As Object, ByVal kind As Object, ByVal extra As Object) As Object
        Dim width As Integer = 66

        If DataHelpers.Db.Settings(StringTable.LookupString15170()) = 2 Or DataHelpers.Db.Settings(StringTable.LookupString15170()) = 3 Then
            ReportHelpers.AppendToBuffer(buffer, StringTable.GetString1155())
            ReportHelpers.AppendToBuffer(buffer, DataHelpers.RepeatText(StringTable.CachedText1480(), width))
            ReportHelpers.AppendToBuffer(buffer, StringTable.StringAt32673())
            ReportHelpers.AppendToBuffer(buffer, DataHelpers.RepeatText(StringTable.CachedText1480(), width))
        End If

        If DataHelpers.Db.Settings(StringTable.LookupString15170()) = 2 Then

            ' Mode 2 picks Choice80 or Choice81 by kind and prints rows in summary mode 1. The
            ' filter value is appended from the settings.
            _dbCommand = New OleDb.OleDbCommand(StringTable.StringAt32632() &
                                          IIf(kind = BalanceTools.Choice33, BalanceTools.Choice80, BalanceTools.Choice81) &
                                          StringTable.StringAt7263() & DataHelpers.Db.Settings(StringTable.FilterKey()),
                                          DataHelpers.Db.connectionString)
            _dataReader = _dbCommand.ExecuteReader

            Do While _dataReader.Read
                PrintSummaryLine(lineCount, buffer, code, 1)
            Loop
            DataHelpers.CloseCommand(_dbCommand, _dataReader, CType(Nothing, OleDb.OleDbConnection))

        ElseIf DataHelpers.Db.Settings(StringTable.LookupString15170()) = 3 Then

            ' Mode 3 uses Choice78 or Choice79 instead and prints in summary mode 2, which matches
            ' code against the three key columns.
            _dbCommand = New OleDb.OleDbCommand(StringTable.StringAt32632() &
                                          IIf(kind = BalanceTools.Choice33, BalanceTools.Choice78, BalanceTools.Choice79) &
                                          StringTable.StringAt7263() & DataHelpers.Db.Settings(StringTable.FilterKey()),
                                          DataHelpers.Db.connectionString)
            _dataReader = _dbCommand.ExecuteReader

            Do While _dataReader.Read
                PrintSummaryLine(lineCount, buffer, code, 2)
            Loop
            ' The reader is closed before the footer is written, so the footer does not depend on
            ' the query.
            DataHelpers.CloseCommand(_dbCommand, _dataReader, CType(Nothing, OleDb.OleDbConnection))
        End If

        If DataHelpers.Db.Settings(StringTable.LookupString15170()) = 2 Or DataHelpers.Db.Settings(StringTable.LookupString15170()) = 3 Then
            ReportHelpers.AppendToBuffer(buffer, DataHelpers.RepeatText(StringTable.CachedText1480(), width))
            ReportHelpers.AppendToBuffer(buffer, StringTable.GetString1155())
        End If


        Return True
    End Function

    ''' <summary>
    ''' Builds one line from the current _dataReader row, with two-space gaps between the parts. The
    ''' parts are the first column, a scalar lookup keyed by the GetStringSlot2440 column, a count,
    ''' the CachedText6073 value, raw text and the GetString823 value. The line is appended to
    ''' buffer.
    ''' </summary>
    Function PrintSummaryLine(ByRef lineCount As Object, ByVal buffer As Object, ByVal code As Object, ByVal mode As Object) As Object
        Dim line As String = StringTable.LineStartText()

        line += ReportHelpers.FormatNumberValue(_dataReader(StringTable.FirstColumnKey()), StringTable.CachedString29252())
        line += Space(2)
        line += DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, StringTable.StringAt32671() & _dataReader(StringTable.GetStringSlot2440()), True)
        line += Space(2)

        ' Mode 1 prints the single count column. Any other mode uses the same three-pair match as
        ' CollectRows, but still prints the line with a formatted 0 when no key equals code.
        If mode = 1 Then
            line += ReportHelpers.FormatNumberValue(_dataReader(StringTable.GetStringSlot2452()), StringTable.StringAt32674())
        Else
            If _dataReader(StringTable.StringAt32664()) = code Then
                line += ReportHelpers.FormatNumberValue(_dataReader(StringTable.StringAt32665()), StringTable.StringAt32674())
            ElseIf _dataReader(StringTable.StringAt32666()) = code Then
                line += ReportHelpers.FormatNumberValue(_dataReader(StringTable.StringAt32667()), StringTable.StringAt32674())
            ElseIf _dataReader(StringTable.StringAt32668()) = code Then
                line += ReportHelpers.FormatNumberValue(_dataReader(StringTable.StringAt32669()), StringTable.StringAt32674())
            Else
                line += ReportHelpers.FormatNumberValue(0, StringTable.StringAt32674())
            End If
        End If

        line += Space(2)
        line += ReportHelpers.FormatNumberValue(_dataReader(StringTable.CachedText6073()), StringTable.NumberFormatText())
        line += Space(2)
        ' This column is appended as it stands, without FormatNumberValue, so its length sets
        ' where the last value starts.
        line += _dataReader(StringTable.TextColumnKey())
        line += Space(2)
        line += ReportHelpers.FormatNumberValue(_dataReader(StringTable.GetString823()), StringTable.LookupString15360())

        ReportHelpers.AppendToBuffer(buffer, line)

        ' lineCount is ByRef, so the caller's counter grows by one for each printed data line.
        lineCount += 1

        Return True
    End Function

#End Region


End Class
End Namespace
