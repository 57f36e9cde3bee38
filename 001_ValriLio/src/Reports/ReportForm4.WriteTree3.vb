' Writes one section of a tree-shaped text report from a query over a fixed table, one entry per
' row that IncludesRecord accepts. Rows are grouped by one column: a group header is written when
' that column's value changes from the previous row. For each included row, matching detail rows
' are merged into rate rows, passed to AccumulateRecords with the current row, and then written as
' children of the row's entry. The ByRef level counter sets the indentation of every line and is
' shared with the caller, so every opening and closing step must stay balanced. A progress form is
' sized from a field lookup, stepped once per row, and closed at the end.
Imports System.IO
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports App.Forms
Imports App.Forms2
Imports Localization

Namespace Reports
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns caption unchanged when no row was written; otherwise it returns a fixed table
    ''' string, which the caller can test. indented adds two spaces per level and a trailing suffix
    ''' to each line; without it, each line has no padding and no suffix.
    ''' </summary>
    Private Function WriteTree3(ByVal caption As String, ByRef writer As StreamWriter, ByVal indented As Boolean, ByRef level As Integer, ByVal numberFormat As String) As String
        ' Any failure outside the per-row handler is reported in a message box, and caption is
        ' still returned.
        Try
            Dim groupCount As Integer = 0
            Dim headerCount As Integer = 0
            Dim pad As String = StringTable.EmptyString
            Dim tableName As String = StringTable.EmptyString
            Dim accountName As String = StringTable.EmptyString
            Dim command As OleDbCommand = Nothing
            Dim reader As OleDbDataReader = Nothing
            Dim detailCommand As OleDbCommand = Nothing
            Dim detailReader As OleDbDataReader = Nothing
            ' Each element is a three-slot Object array: slot 0 is the key read from the detail
            ' rows, and slots 1 and 2 are running sums for that key.
            Dim rateRows As ArrayList = New ArrayList()
            Dim index As Integer = 0
            Dim groupTitle As String = StringTable.EmptyString
            Dim secondName As String = StringTable.EmptyString
            ' Holds the trimmed group value of the previous included row; it starts empty, so the
            ' first included row always opens a new group.
            Dim currentGroup As String = StringTable.EmptyString
            tableName = StringTable.TextEntry17558
            ' Val turns the looked-up field into the progress maximum; a non-numeric value yields
            ' 0.
            MainForm.ProgressForm.ProgressBar.Maximum = Val(DataHelpers.GetFieldValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt17739 + tableName, True))
            MainForm.ProgressForm.SetCaption(StringTable.StringAt17760)
            command = New OleDbCommand(StringTable.StringAt17740 + tableName + StringTable.QuerySuffix, DataHelpers.ConnectionHolder2.connectionString)
            reader = command.ExecuteReader
            While reader.Read
                ' The per-row handler keeps one bad row from stopping the report; on failure it
                ' closes the detail reader and command in the Catch, and it skips StepProgress for
                ' that row.
                Try
                    If IncludesRecord(reader(StringTable.StringAt7246)) Then
                        ' The name comes from the row itself only when the first column is
                        ' positive and the second is not blank; otherwise it is looked up by key
                        ' through the other connection.
                        If reader(StringTable.StringAt6533) > 0 And reader(StringTable.StringAt6439).ToString.Trim <> StringTable.EmptyString Then
                            accountName = reader(StringTable.LocalizedText7613)
                        Else
                            accountName = DataHelpers.GetFieldValue(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText1527 & reader(StringTable.CachedString784), True)
                        End If
                        ' A second name is looked up only for a positive key; otherwise it is
                        ' reset so the previous row's value is not carried over.
                        If reader(StringTable.LocalizedText7595) > 0 Then
                            secondName = DataHelpers.GetFieldValue(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText1527 & reader(StringTable.LocalizedText7595), True)
                        Else
                            secondName = StringTable.EmptyString
                        End If
                        ' Resets the list so each row's rate rows hold only its own detail rows.
                        rateRows = New ArrayList()
                        detailCommand = New OleDbCommand(StringTable.StringAt7187 & BalanceTools.Choice81 & StringTable.StringAt7263 & reader(StringTable.GetStringSlot2343) & StringTable.GetStringSlot2341, DataHelpers.ConnectionHolder2.connectionString)
                        detailReader = detailCommand.ExecuteReader
                        ' Merges detail rows by key. For example, detail rows (10, 100, 5), (10,
                        ' 50, 2) and (20, 30, 1) give two rate rows: [10, 150, 7] and [20, 30, 1].
                        While detailReader.Read
                            Dim rateRow(2) As Object
                            Dim lastIndex As Integer = rateRows.Count - 1
                            index = 0
                            ' Linear search for an existing entry with the same key; when found,
                            ' index stops at that position.
                            While index <= lastIndex
                                If detailReader(StringTable.GetStringSlot2502) = rateRows(index)(0) Then
                                    rateRow = rateRows(index)
                                    Exit While
                                End If
                                index += 1
                            End While
                            ' When no entry matched, index has run to Count, so a new entry is
                            ' started with this key and index is set to it.
                            If index = rateRows.Count Then
                                rateRow(0) = detailReader(StringTable.GetStringSlot2502)
                                rateRows.Add(rateRow)
                                index = rateRows.Count - 1
                            End If
                            rateRows(index)(1) += detailReader(StringTable.GetStringSlot2460)
                            rateRows(index)(2) += detailReader(StringTable.GetStringSlot2476)
                        End While
                        detailReader.Close()
                        detailCommand.Dispose()
                        ' AccumulateRecords receives the merged rate rows and the current master
                        ' row before any output for this row is written.
                        AccumulateRecords(rateRows, reader, Nothing)
                        ' Errors while writing the row's own lines are swallowed, so the rate rows
                        ' and closing lines are still written.
                        Try
                            pad = Space(level * 2)
                            ' Space gives only blanks, so Trim turns the padding into an empty
                            ' string when not indented.
                            pad = IIf(indented, pad, pad.Trim)
                            ' The caption line is written once, before the first included row; if
                            ' no row passes IncludesRecord, it never appears.
                            If headerCount = 0 Then
                                writer.Write(pad + caption + StringTable.StringAt18053 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                                headerCount = headerCount + 1
                            End If
                            If currentGroup <> reader(StringTable.GetStringSlot2368).ToString.Trim Then
                                ' Closes the previous group before opening a new one: two closing
                                ' lines, with level stepped back three times in total.
                                If currentGroup <> StringTable.EmptyString Then
                                    level = level - 1
                                    pad = Space(level * 2)
                                    pad = IIf(indented, pad, pad.Trim)
                                    writer.Write(pad + StringTable.GetStringSlot2359 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                                    level = level - 1
                                    pad = Space(level * 2)
                                    pad = IIf(indented, pad, pad.Trim)
                                    writer.Write(pad + StringTable.GetStringSlot2391 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                                    level = level - 1
                                    pad = Space(level * 2)
                                    pad = IIf(indented, pad, pad.Trim)
                                End If
                                currentGroup = reader(StringTable.GetStringSlot2368)
                                level = level + 1
                                pad = Space(level * 2)
                                pad = IIf(indented, pad, pad.Trim)
                                writer.Write(pad + StringTable.GetStringSlot2379 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))

                                ' The choice depends on the numeric value of the title set for the
                                ' previous group; the initial empty title gives Val 0, so the
                                ' first group uses its own group value as the title.
                                Select Case Val(groupTitle)
                                    Case 8
                                        groupTitle = IIf(currentGroup = StringTable.SpecialGroupKey, StringTable.GetCachedString2705, StringTable.GetStringSlot2373)
                                    Case Else
                                        groupTitle = currentGroup
                                End Select

                                level = level + 1
                                pad = Space(level * 2)
                                pad = IIf(indented, pad, pad.Trim)
                                writer.Write(pad + StringTable.StringAt18054 + groupTitle + StringTable.GetStringSlot2383 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                                writer.Write(pad + StringTable.StringAt18024 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                                ' Counts the rows in the current group; the count is reset at each
                                ' group change.
                                groupCount = 0
                            End If
                            ' Opens the row's entry two levels deeper; the lines for its own
                            ' fields share the inner padding.
                            level = level + 1
                            pad = Space(level * 2)
                            pad = IIf(indented, pad, pad.Trim)
                            writer.Write(pad + StringTable.GetStringSlot2379 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                            level = level + 1
                            pad = Space(level * 2)
                            pad = IIf(indented, pad, pad.Trim)
                            writer.Write(pad + StringTable.GetString5013 + reader(StringTable.GetStringSlot2395).ToString.Trim + StringTable.GetStringSlot2383 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                            ' The date is reformatted for display, and then one substring is
                            ' replaced with another.
                            writer.Write(pad + StringTable.GetString5014 + ToolModule.SetDateInShowFormat(reader(StringTable.CachedString723).ToString()).ToString().Replace(StringTable.GetString1125, StringTable.CachedText1480) + StringTable.GetStringSlot2383 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                            writer.Write(pad + StringTable.GetString5020 + ReportHelpers.FormatNumberValue(reader(StringTable.CachedString732).ToString, numberFormat).Trim + StringTable.GetString1076 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                            ' These three optional fields are written only when their trimmed
                            ' value is not blank.
                            If reader(StringTable.GetStringSlot2520).ToString.Trim <> StringTable.EmptyString Then writer.Write(pad + StringTable.StringAt18055 + reader(StringTable.GetStringSlot2520).ToString.Trim + StringTable.GetStringSlot2383 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                            If reader(StringTable.GetStringSlot2516).ToString.Trim <> StringTable.EmptyString Then writer.Write(pad + StringTable.StringAt18056 + reader(StringTable.GetStringSlot2516).ToString.Trim + StringTable.GetStringSlot2383 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                            If reader(StringTable.GetStringSlot2518).ToString.Trim <> StringTable.EmptyString Then writer.Write(pad + StringTable.StringAt18057 + ToolModule.SetDateInShowFormat(reader(StringTable.GetStringSlot2518).ToString()).ToString().Replace(StringTable.GetString1125, StringTable.CachedText1480) + StringTable.GetStringSlot2383 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                            writer.Write(pad + StringTable.StringAt18027 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                        Catch
                        End Try
                        Dim lastRow As Integer = rateRows.Count - 1
                        index = 0
                        ' Writes one nested block per rate row with the sum from slot 1, the key
                        ' from slot 0, their product over 100, and the sum from slot 2. For
                        ' example, [10, 150, 7] gives 150 * 10 / 100 = 15.
                        While index <= lastRow
                            Try
                                level = level + 1
                                pad = Space(level * 2)
                                pad = IIf(indented, pad, pad.Trim)
                                writer.Write(pad + StringTable.GetStringSlot2379 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                                level = level + 1
                                pad = Space(level * 2)
                                pad = IIf(indented, pad, pad.Trim)
                                writer.Write(pad + StringTable.GetString5021 + ReportHelpers.FormatNumberValue(rateRows(index)(1), numberFormat).Trim + StringTable.GetString1076 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                                writer.Write(pad + StringTable.StringAt18030 + ReportHelpers.FormatNumberValue(rateRows(index)(0), StringTable.GetString5799) + StringTable.GetString1076 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                                writer.Write(pad + StringTable.GetString5022 + ReportHelpers.FormatNumberValue(rateRows(index)(1) * rateRows(index)(0) / 100, numberFormat).Trim + StringTable.GetString1076 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                                writer.Write(pad + StringTable.StringAt18031 + ReportHelpers.FormatNumberValue(rateRows(index)(2), numberFormat).Trim & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                                level = level - 1
                                pad = Space(level * 2)
                                pad = IIf(indented, pad, pad.Trim)
                                ' Between rate rows, a closing line is written and level steps
                                ' back again; the last row's closing is left to the check after
                                ' the loop.
                                If index < rateRows.Count - 1 Then
                                    writer.Write(pad + StringTable.GetStringSlot2391 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                                    level = level - 1
                                    pad = Space(level * 2)
                                    pad = IIf(indented, pad, pad.Trim)
                                End If
                            Catch
                            End Try
                            index = index + 1
                        End While
                        ' With no rate rows, this closing line and its step back are skipped,
                        ' matching the block that was never opened.
                        If rateRows.Count > 0 Then
                            writer.Write(pad + StringTable.GetStringSlot2483 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                            level = level - 1
                        End If
                        ' Closes the row's entry and counts the row in the current group.
                        pad = Space(level * 2)
                        pad = IIf(indented, pad, pad.Trim)
                        writer.Write(pad + StringTable.GetStringSlot2359 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                        level = level - 1
                        pad = Space(level * 2)
                        pad = IIf(indented, pad, pad.Trim)
                        groupCount = groupCount + 1
                        writer.Write(pad + StringTable.GetStringSlot2483 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                    End If
                    MainForm.ProgressForm.StepProgress()
                Catch
                    ' Cleans up the detail query if the failure happened while it was open, so the
                    ' next row can start its own.
                    If detailReader IsNot Nothing AndAlso Not detailReader.IsClosed Then detailReader.Close()
                    If detailCommand IsNot Nothing Then detailCommand.Dispose()
                End Try
            End While
            ' Closes the master query only after all rows have been read.
            reader.Close()
            command.Dispose()
            ' When any row was written, the last open group is closed, and the return value
            ' changes from caption to a fixed string.
            If groupCount > 0 Then
                level = level - 1
                pad = Space(level * 2)
                pad = IIf(indented, pad, pad.Trim)
                writer.Write(pad + StringTable.GetStringSlot2359 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                level = level - 1
                pad = Space(level * 2)
                pad = IIf(indented, pad, pad.Trim)
                writer.Write(pad + StringTable.GetStringSlot2483 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                writer.Write(pad + StringTable.GetStringSlot2359 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyString))
                caption = StringTable.GetString1076
            End If
            MainForm.ProgressForm.Close()
        Catch
            MsgBox(StringTable.StringAt18058 + Err.Description)
        End Try
        Return caption
    End Function
End Class
End Namespace
