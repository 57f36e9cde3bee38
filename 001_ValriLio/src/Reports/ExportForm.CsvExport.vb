' Exports one section of a report from OLE DB queries, either into an Excel worksheet or as lines
' appended to a CSV file, while adding to a caller-owned totals array. ExportRecords reads header
' records and filters them by a per-record status lookup and a month check. For each record it
' groups the detail rows by a key column, summing five numeric columns per group, and writes one
' output row per group. The fields _allRows and _selectedRows are reset on every call and track
' which owners and record keys have already been counted. CsvField quotes text values for the CSV
' path.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class ExportForm
    Inherits Form

    ''' <summary>
    ''' Returns the next free row. Each written group advances it by one, so a start of 7 with one
    ''' record of three groups writes rows 7, 8 and 9 and returns 10. The code indexes totals 0
    ''' through 8, so the caller's array needs at least nine slots, and its values keep accumulating
    ''' across calls. The mode string picks between two table names, and isDetail picks the status
    ''' filter and the column layout.
    ''' </summary>
    Private Function ExportRecords(ByVal sheet As Excel.Worksheet, ByVal mode As String, ByVal csvPath As String, Optional ByVal isDetail As Boolean = True, Optional ByVal row As Integer = 7, Optional ByVal logPath As String = "", Optional ByVal totals() As Double = Nothing) As Integer
        Dim ownerName As String : Dim codeText As String : Dim typeText As String
        Dim gradeText As String : Dim dateText As String
        Try
            Dim include As Boolean = True
            Dim line As String = StringTable.BaseText
            Dim kindCode As Integer = 0 : Dim index As Integer = 0 : Dim noteText As String = StringTable.BaseText : Dim status As String = StringTable.BaseText : Dim amount As Double = 0 : Dim flagCode As Integer = 0
            gradeText = StringTable.BaseText

            ' The progress maximum comes from a query over the same table that mode selects. Val
            ' then CInt turn the returned text into a number, and non-numeric text gives 0.
            MainForm.ProgressForm.ProgressBar.Maximum = CInt(Val(DataHelpers.QueryValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8634 & IIf(mode = StringTable.LazyString2010, StringTable.CachedText1269, StringTable.CachedText1270) & StringTable.TextEntry17519, True)))
            MainForm.ProgressForm.ShowMessage(StringTable.TextEntry17520 & IIf(mode = StringTable.LazyString2010, StringTable.TextEntry17521, StringTable.TextEntry17522) & StringTable.TextEntry17523)
            ' grades is local, while _allRows and _selectedRows are recreated here. All three
            ' distinct counts therefore start fresh on each call.
            Dim grades As New Collections.ArrayList
            _allRows = New Collections.ArrayList
            _selectedRows = New Collections.ArrayList
            Dim command As New OleDbCommand(StringTable.GetCachedString2947 & IIf(mode = StringTable.LazyString2010, StringTable.CachedText1269, StringTable.CachedText1270) & StringTable.TextEntry17524, DataHelpers.ConnectionHolder2.connectionString)
            Dim reader As OleDbDataReader = Nothing
            Try
            reader = command.ExecuteReader
            While reader.Read
                Try
                    ' Status is fetched with its own query for every header record, keyed by the
                    ' record's CachedString784 column, before any filtering.
                    status = DataHelpers.QueryValue(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8613 & reader.Item(StringTable.CachedString784), True)
                    kindCode = 0 : noteText = StringTable.BaseText : amount = 0 : flagCode = 0
                    Try
                        ' These are declared outside the loop and reset for each record. If one
                        ' read fails, it and the ones after it keep their default values.
                        kindCode = (reader.Item(StringTable.GetStringSlot2365).ToString)
                        noteText = reader.Item(StringTable.GetStringSlot2367).ToString
                        amount = (reader.Item(StringTable.LocalizedText7594).ToString)
                        flagCode = (reader.Item(StringTable.TextEntry17525).ToString)
                    Catch
                    End Try
                    ' The two branches are exact complements over the same three status values. A
                    ' detail call keeps every record the summary call would drop, and the reverse.
                    If isDetail = True Then
                        include = (status <> StringTable.MatchText1) And (status <> StringTable.MatchText2) And (status <> StringTable.GetString4043)
                    Else
                        include = (status = StringTable.MatchText1) Or (status = StringTable.MatchText2) Or (status = StringTable.GetString4043)
                    End If
                    If include = True Then
                        ' A non-numeric month value makes CInt throw. The per-record Catch then
                        ' skips the rest of this record, including its progress step.
                        If IsMonthInRange(CInt(reader.Item(StringTable.StringAt7246).ToString)) Then
                            Dim groups As New Collections.ArrayList
                            ownerName = DataHelpers.QueryValue(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText1527 & reader.Item(StringTable.CachedString784), True)
                            codeText = ConvertCodeText(reader.Item(StringTable.GetStringSlot2417))
                            ' typeText depends only on whether the CachedString1315 column equals
                            ' 2.
                            typeText = IIf(reader.Item(StringTable.CachedText1315) = 2, StringTable.TextEntry17526, StringTable.TextEntry17527)
                            Try
                                ' In detail mode a record whose owner lookup comes back blank is
                                ' appended to the log file instead of being skipped. The record is
                                ' still exported, and a failed log write is ignored.
                                If ownerName.Trim = StringTable.BaseText And isDetail = True Then
                                    My.Computer.FileSystem.WriteAllText(logPath, sheet.Name & StringTable.TextEntry17528 & reader.Item(StringTable.GetStringSlot2395).ToString & StringTable.TextEntry17529 & reader.Item(StringTable.CachedString732) & StringTable.SeparatorText & StringTable.CachedText1528, True)
                                End If
                            Catch
                            End Try
                            ' Both are cleared first, so on failure the one that failed and any
                            ' after it stay empty.
                            gradeText = StringTable.BaseText : dateText = StringTable.BaseText
                            Try
                                gradeText = reader.Item(StringTable.StringAt6513).ToString
                                dateText = FormatDateText(reader.Item(StringTable.GetString4673).ToString)
                            Catch
                            End Try
                            ' The detail query is built by splicing the record's GetStringSlot2343
                            ' value into the SQL text. mode chooses between BalanceTools.Choice10
                            ' and Choice09.
                            Dim detailCommand As New OleDbCommand(StringTable.StringAt7187 & BalanceTools.Choice89 & StringTable.TextEntry17530 & IIf(mode = StringTable.LazyString2010, BalanceTools.Choice10, BalanceTools.Choice09) & StringTable.StringAt7263 & reader.Item(StringTable.GetStringSlot2343) & StringTable.GetStringSlot2341, DataHelpers.ConnectionHolder2.connectionString)
                            Dim detailReader As OleDbDataReader = Nothing
                            Try
                            detailReader = detailCommand.ExecuteReader
                            While detailReader.Read
                                ' Every detail row starts with a fresh six-slot array: slot 0
                                ' holds the group key and slots 1 to 5 the sums. Late-bound
                                ' addition treats the initial Nothing slots as zero.
                                Dim entry(5) As Object
                                ' This is a linear search for an existing group with the same key.
                                ' If nothing matches, the For loop leaves index equal to
                                ' groups.Count. For example, with two groups and no match index
                                ' ends at 2, and with no groups the loop body never runs and index
                                ' is 0.
                                For index = 0 To groups.Count - 1
                                    If detailReader.Item(StringTable.GetStringSlot2502) = groups(index)(0) Then
                                        entry = groups(index)
                                        Exit For
                                    End If
                                Next
                                If index = groups.Count Then
                                    entry(0) = detailReader.Item(StringTable.GetStringSlot2502)
                                    groups.Add(entry)
                                    index = groups.Count - 1
                                End If
                                ' Matching rows accumulate into the shared array. Two rows with
                                ' key K and values 5 and 3 in this column leave 8 in slot 1 of K's
                                ' entry.
                                groups.Item(index)(1) += detailReader.Item(StringTable.GetStringSlot2460)
                                groups.Item(index)(2) += detailReader.Item(StringTable.FieldText1)
                                groups.Item(index)(3) += detailReader.Item(StringTable.FieldText2)
                                groups.Item(index)(4) += detailReader.Item(StringTable.FieldText3)
                                groups.Item(index)(5) += detailReader.Item(StringTable.GetStringSlot2476)
                            End While
                            Finally
                                ' The detail reader is closed before the outer loop moves to the
                                ' next header record, including when reading fails.
                                If detailReader IsNot Nothing Then detailReader.Close()
                                detailCommand.Dispose()
                            End Try
                            Try
                                Dim extras(4) As Double
                                AccumulateMonthlyTotals(groups, reader, Nothing)
                                ' The owner is counted into totals(7) only the first time it
                                ' appears in this call. ArrayList.IndexOf compares with Equals, so
                                ' owners A, B, A add 2.
                                If _allRows.IndexOf(ownerName) = -1 Then
                                    totals(7) += 1
                                    _allRows.Add(ownerName)
                                End If
                                ' totals(0) and totals(6) are added once per distinct
                                ' GetStringSlot2395 value. A repeated key does not add its
                                ' CachedString732 count again.
                                If _selectedRows.IndexOf(reader.Item(StringTable.GetStringSlot2395).ToString) = -1 Then
                                    totals(0) += 1                 '合同数量'
                                    totals(6) += reader.Item(StringTable.CachedString732)  '钢筋总根数'
                                    _selectedRows.Add(reader.Item(StringTable.GetStringSlot2395).ToString)
                                End If
                                ' totals(8) counts distinct grade strings within this call. An
                                ' empty grade counts as one distinct value.
                                If grades.IndexOf(gradeText) = -1 Then
                                    totals(8) += 1               '钢种数量'
                                    grades.Add(gradeText)
                                End If
                                ' These four totals are added once per header record that passes
                                ' the filters, not once per group, and with no distinct check.
                                totals(1) += reader.Item(StringTable.FieldText1) + extras(3)                 '一端多加长度(圆盘)'
                                totals(2) += reader.Item(StringTable.FieldText2) + extras(1)  '一端多加长度(平头)'
                                totals(3) += reader.Item(StringTable.FieldText3) + extras(2)                    '一端多加长度(矮锥)'
                                totals(4) += reader.Item(StringTable.GetStringSlot2476) + extras(4)   '超短数量'
                                Try
                                    ' This column is optional. If reading it throws, the inner
                                    ' Catch swallows the error and the remaining steps still run,
                                    ' so totals(4) then holds only the earlier addition.
                                    totals(4) += reader.Item(StringTable.GetString8875)   '闪光对焊数量'
                                Catch
                                End Try
                                ' The first sum of every group is added. With no detail rows,
                                ' nothing is added.
                                For Each groupEntry As Object() In groups
                                    totals(5) += groupEntry(1)
                                Next
                            Catch
                            End Try

                            ' One output row is written per group. A record with no detail rows
                            ' writes nothing and leaves row unchanged, even though its totals
                            ' above were already added.
                            For index = 0 To groups.Count - 1
                                ' Output goes to the worksheet when ExcelRadio is checked and to
                                ' the CSV file otherwise. Each cell is set through CallByName,
                                ' using the property name held in StringTable.LazyString2007.
                                If ExcelRadio.Checked Then
                                    If isDetail = True Then
                                        ' The detail layout runs from column 2 to column 16, with
                                        ' the owner first and a flagCode label in column 9. The
                                        ' summary layout below drops the owner, shifts the columns
                                        ' left by one and shows a kindCode label instead.
                                        CallByName(sheet.Cells(row, 2), StringTable.LazyString2007, CallType.Let, ownerName)
                                        CallByName(sheet.Cells(row, 3), StringTable.LazyString2007, CallType.Let, reader.Item(StringTable.GetStringSlot2395))
                                        CallByName(sheet.Cells(row, 4), StringTable.LazyString2007, CallType.Let, FormatDateText(reader.Item(StringTable.CachedString723).ToString))
                                        CallByName(sheet.Cells(row, 5), StringTable.LazyString2007, CallType.Let, gradeText)
                                        CallByName(sheet.Cells(row, 6), StringTable.LazyString2007, CallType.Let, dateText)
                                        ' The label here compares mode with
                                        ' StringTable.CachedString700. This is a different
                                        ' constant from the LazyString2010 used to choose the
                                        ' table.
                                        CallByName(sheet.Cells(row, 7), StringTable.LazyString2007, CallType.Let, IIf(mode = StringTable.CachedString700, StringTable.TextEntry17531, StringTable.GetCachedString2916))
                                        CallByName(sheet.Cells(row, 8), StringTable.LazyString2007, CallType.Let, typeText)
                                        CallByName(sheet.Cells(row, 9), StringTable.LazyString2007, CallType.Let, IIf(flagCode = 2, StringTable.GetString869, StringTable.LabelText))
                                        CallByName(sheet.Cells(row, 10), StringTable.LazyString2007, CallType.Let, reader.Item(StringTable.CachedString732))
                                        CallByName(sheet.Cells(row, 11), StringTable.LazyString2007, CallType.Let, ReportHelpers.FormatNumberValue(groups.Item(index)(0), StringTable.GetString5799).Trim)
                                        CallByName(sheet.Cells(row, 12), StringTable.LazyString2007, CallType.Let, ReportHelpers.FormatNumberValue(groups.Item(index)(1), StringTable.CachedText1523).Trim)
                                        ' If one of these three cells fails, the cells after it in
                                        ' this block stay unset. The last sum column below is
                                        ' still written.
                                        Try
                                            CallByName(sheet.Cells(row, 13), StringTable.LazyString2007, CallType.Let, ReportHelpers.FormatNumberValue(groups.Item(index)(2), StringTable.CachedText1523).Trim)
                                            CallByName(sheet.Cells(row, 14), StringTable.LazyString2007, CallType.Let, ReportHelpers.FormatNumberValue(groups.Item(index)(3), StringTable.CachedText1523).Trim)
                                            CallByName(sheet.Cells(row, 15), StringTable.LazyString2007, CallType.Let, ReportHelpers.FormatNumberValue(groups.Item(index)(4), StringTable.CachedText1523).Trim)
                                        Catch
                                        End Try
                                        CallByName(sheet.Cells(row, 16), StringTable.LazyString2007, CallType.Let, ReportHelpers.FormatNumberValue(groups.Item(index)(5), StringTable.CachedText1523).Trim)
                                    Else
                                        CallByName(sheet.Cells(row, 2), StringTable.LazyString2007, CallType.Let, reader.Item(StringTable.GetStringSlot2395))
                                        CallByName(sheet.Cells(row, 3), StringTable.LazyString2007, CallType.Let, FormatDateText(reader.Item(StringTable.CachedString723).ToString))
                                        CallByName(sheet.Cells(row, 4), StringTable.LazyString2007, CallType.Let, gradeText)
                                        CallByName(sheet.Cells(row, 5), StringTable.LazyString2007, CallType.Let, dateText)
                                        CallByName(sheet.Cells(row, 6), StringTable.LazyString2007, CallType.Let, IIf(mode = StringTable.CachedString700, StringTable.TextEntry17531, StringTable.GetCachedString2916))
                                        CallByName(sheet.Cells(row, 7), StringTable.LazyString2007, CallType.Let, typeText)
                                        CallByName(sheet.Cells(row, 8), StringTable.LazyString2007, CallType.Let, IIf(kindCode = 3, StringTable.CachedString603, StringTable.DecodedText3103))
                                        CallByName(sheet.Cells(row, 9), StringTable.LazyString2007, CallType.Let, reader.Item(StringTable.CachedString732))
                                        CallByName(sheet.Cells(row, 10), StringTable.LazyString2007, CallType.Let, ReportHelpers.FormatNumberValue(groups.Item(index)(0), StringTable.GetString5799).Trim)
                                        CallByName(sheet.Cells(row, 11), StringTable.LazyString2007, CallType.Let, ReportHelpers.FormatNumberValue(groups.Item(index)(1), StringTable.CachedText1523).Trim)
                                        Try
                                            CallByName(sheet.Cells(row, 12), StringTable.LazyString2007, CallType.Let, ReportHelpers.FormatNumberValue(groups.Item(index)(2), StringTable.CachedText1523).Trim)
                                            CallByName(sheet.Cells(row, 13), StringTable.LazyString2007, CallType.Let, ReportHelpers.FormatNumberValue(groups.Item(index)(3), StringTable.CachedText1523).Trim)
                                            CallByName(sheet.Cells(row, 14), StringTable.LazyString2007, CallType.Let, ReportHelpers.FormatNumberValue(groups.Item(index)(4), StringTable.CachedText1523).Trim)
                                        Catch
                                        End Try
                                        CallByName(sheet.Cells(row, 15), StringTable.LazyString2007, CallType.Let, ReportHelpers.FormatNumberValue(groups.Item(index)(5), StringTable.CachedText1523).Trim)
                                    End If
                                Else
                                    ' Every CSV line starts with a separator, so its first field
                                    ' is empty. This lines the CSV columns up with the worksheet,
                                    ' whose column 1 is left blank.
                                    line = StringTable.GetString1076
                                    If isDetail = True Then
                                        line = line & CsvField(ownerName) & StringTable.GetString1076
                                    End If
                                    line += CsvField(reader.Item(StringTable.GetStringSlot2395)) & StringTable.GetString1076
                                    line = line & CsvField(FormatDateText(reader.Item(StringTable.CachedString723).ToString)) & StringTable.GetString1076
                                    line = line & CsvField(gradeText) & StringTable.GetString1076
                                    line = line & CsvField(dateText) & StringTable.GetString1076
                                    ' The mode and flag labels are appended without CsvField, as
                                    ' are the numeric fields below. Only the text values pass
                                    ' through quoting.
                                    line += IIf(mode = StringTable.CachedString700, StringTable.TextEntry17531, StringTable.GetCachedString2916) & StringTable.GetString1076
                                    line = line & CsvField(typeText) & StringTable.GetString1076
                                    If isDetail = True Then
                                        line += IIf(flagCode = 2, StringTable.GetString869, StringTable.LabelText) & StringTable.GetString1076
                                    Else
                                        line += IIf(kindCode = 3, StringTable.CachedString603, StringTable.DecodedText3103) & StringTable.GetString1076
                                    End If
                                    ' The CSV gets this count passed through FormatNumberValue,
                                    ' while the worksheet cell receives the raw column value.
                                    line = line & ReportHelpers.FormatNumberValue(reader.Item(StringTable.CachedString732), StringTable.CachedText1523).Trim & StringTable.GetString1076
                                    line = line & ReportHelpers.FormatNumberValue(groups.Item(index)(0), StringTable.GetString5799).Trim & StringTable.GetString1076

                                    line = line & ReportHelpers.FormatNumberValue(groups.Item(index)(1), StringTable.CachedText1523).Trim & StringTable.GetString1076


                                    line = line & ReportHelpers.FormatNumberValue(groups.Item(index)(2), StringTable.CachedText1523).Trim & StringTable.GetString1076

                                    line = line & ReportHelpers.FormatNumberValue(groups.Item(index)(3), StringTable.CachedText1523).Trim & StringTable.GetString1076

                                    line = line & ReportHelpers.FormatNumberValue(groups.Item(index)(4), StringTable.CachedText1523).Trim & StringTable.GetString1076


                                    line = line & ReportHelpers.FormatNumberValue(groups.Item(index)(5), StringTable.CachedText1523).Trim
                                    ' Each line is appended with the CachedText1528 terminator.
                                    ' WriteAllText opens and closes the file for every line.
                                    My.Computer.FileSystem.WriteAllText(csvPath, line & StringTable.CachedText1528, True)
                                End If
                                ' Row advances in CSV mode as well, so the returned value counts
                                ' the CSV lines written.
                                row += 1
                            Next
                        End If
                    End If
                    ' The progress bar steps once per header record, including filtered-out
                    ' records, in line with the count query that set its maximum.
                    MainForm.ProgressForm.StepProgress()
                Catch
                End Try
            End While
            Finally
                ' The header reader is closed and the command disposed even if the loop exits with
                ' an exception.
                If reader IsNot Nothing Then reader.Close()
                command.Dispose()
            End Try
            ' The progress window is closed here on normal completion. An exception before this
            ' point closes it in the catch below and goes to the message box.
            MainForm.ProgressForm.Close()
            Try
                ' Row still at 7 means no group produced output when the call started at the
                ' default row. In CSV mode the file is then deleted, and a failed delete is
                ' ignored.
                If row = 7 And CsvRadio.Checked = True Then My.Computer.FileSystem.DeleteFile(csvPath)
            Catch
            End Try
        Catch
            ' Any failure outside the per-record handlers closes the progress window, shows the
            ' error text and still returns the row reached so far.
            MainForm.ProgressForm.Close()
            MsgBox(Err.Description)
        End Try
        Return row
    End Function

    ''' <summary>
    ''' A value is wrapped in quotes only if it contains the separator, a quote, CR or LF, and inner
    ''' quotes are doubled. For example, a"b becomes "a""b". Convert.ToString turns Nothing and
    ''' DBNull into an empty string, which is returned unquoted.
    ''' </summary>
    Private Function CsvField(ByVal value As Object) As String
        Dim text As String = Convert.ToString(value)
        If text.IndexOf(StringTable.GetString1076) >= 0 OrElse text.IndexOf(""""c) >= 0 OrElse text.IndexOf(ControlChars.Cr) >= 0 OrElse text.IndexOf(ControlChars.Lf) >= 0 Then
            Return """" & text.Replace("""", """""") & """"
        End If
        Return text
    End Function
End Class
End Namespace
