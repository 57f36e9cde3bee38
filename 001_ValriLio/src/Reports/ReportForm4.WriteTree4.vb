' Gathers summary figures from five database queries and writes them to a stream as a nested block
' of text, indented or not. Each query fills one six-slot record with a label, minimum, maximum,
' row count, matching-row count and numeric id, using only the rows that IsIncluded accepts. A
' record is kept in the shared _entries list only when it counted at least one row. The writer
' then walks _entries, opening a group whenever the label changes and emitting one item per
' record. It raises and lowers level in matched pairs, so the caller's nesting depth comes back
' unchanged.
Imports System.Data.OleDb
Imports System.IO
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' separator is written in front of this block's header and is returned, so the caller can
    ''' chain blocks. If nothing was collected, it comes back unchanged; otherwise it comes back as
    ''' GetString1076. level is ByRef and ends at its entry value, because each increment below has
    ''' a matching decrement.
    ''' </summary>
    Private Function WriteTree4(ByVal separator As String, ByRef writer As System.IO.StreamWriter, ByVal indented As Boolean, ByRef level As Integer, ByVal parentKey As String) As String

        Try
            Dim indent As String = StringTable.EmptyText
            Dim command As System.Data.OleDb.OleDbCommand
            Dim reader As System.Data.OleDb.OleDbDataReader
            ' _entries is a class field and is rebuilt on every call, so records from an earlier
            ' call never leak into this output.
            _entries = New ArrayList
            ' Slot layout: 0 label, 1 minimum value, 2 maximum value, 3 rows counted, 4 rows whose
            ' flag column equals GetString1018, 5 numeric id written into the group header.
            Dim entry(5) As Object

            Try
                ' Each of the five query blocks runs under its own Try, so a failing query only
                ' drops its own record and the remaining queries still run.
                entry(0) = StringTable.StringAt17775
                entry(5) = 1
                command = New System.Data.OleDb.OleDbCommand(StringTable.StringAt17776, DataHelpers.ConnectionHolder2.connectionString)
                reader = command.ExecuteReader
                Try
                Do While reader.Read
                    Try
                        If IsIncluded(reader(StringTable.StringAt7246)) Then
                            Try
                                ' Val turns the column into a Double, and non-numeric text becomes
                                ' 0. The first accepted row seeds the minimum so that Math.Min has
                                ' a real value to compare against.
                                If IsNothing(entry(1)) Then entry(1) = Val(reader(StringTable.GetStringSlot2395))
                                If IsNothing(entry(2)) Then entry(2) = Val(reader(StringTable.GetStringSlot2395))
                                entry(1) = Math.Min(Val(reader(StringTable.GetStringSlot2395)), entry(1))
                                entry(2) = Math.Max(Val(reader(StringTable.GetStringSlot2395)), entry(2))
                                ' Nothing plus 1 yields 1 under late binding, so the counters need
                                ' no explicit initial zero.
                                entry(3) += 1
                                ' The flag column is compared as text, so a row adds 1 only on an
                                ' exact string match with GetString1018.
                                entry(4) += IIf(reader(StringTable.GetStringSlot2655).ToString = StringTable.GetString1018, 1, 0)
                            Catch

                            End Try

                        End If

                    Catch

                    End Try

                Loop
                Finally
                ' Only this first query closes its reader inside Finally, so the close still
                ' happens if Read itself throws.
                reader.Close()
                command.Dispose()
                End Try
                ' A query whose rows were all rejected or failed leaves slot 3 empty, and no
                ' record is added for it.
                If entry(3) > 0 Then
                    _entries.Add(entry)
                End If

            Catch

            End Try

            Try
                ' A fresh array is needed because the previous record is already stored by
                ' reference in _entries; reusing it would overwrite that stored record.
                entry = New Object(5) {}
                entry(0) = StringTable.StringAt17777
                entry(5) = 2
                command = New System.Data.OleDb.OleDbCommand(StringTable.TextEntry17594, DataHelpers.ConnectionHolder2.connectionString)
                reader = command.ExecuteReader
                Do While reader.Read
                    Try
                        If IsIncluded(reader(StringTable.StringAt7246)) Then
                            Try
                                ' The second query also looks up a code for each row through a
                                ' separate connection. Only rows whose trimmed code equals one of
                                ' three given strings are counted.
                                Dim code As String = DataHelpers.QueryValue(DataHelpers.ConnectionHolder.connection, StringTable.GetString8613 & reader(StringTable.CachedString784), True).ToString.Trim
                                If code = StringTable.GetString4043 Or code = StringTable.AltCodeOne Or code = StringTable.AltCodeTwo Then
                                    If IsNothing(entry(1)) Then entry(1) = Val(reader(StringTable.GetStringSlot2395))
                                    entry(1) = Math.Min(Val(reader(StringTable.GetStringSlot2395)), entry(1))
                                    entry(2) = Math.Max(Val(reader(StringTable.GetStringSlot2395)), entry(2))
                                    entry(3) += 1
                                    entry(4) += IIf(reader(StringTable.GetStringSlot2655).ToString = StringTable.GetString1018, 1, 0)

                                End If

                            Catch

                            End Try
                        End If

                    Catch

                    End Try

                Loop
                reader.Close()
                command.Dispose()
                If entry(3) > 0 Then
                    _entries.Add(entry)
                End If
            Catch
            End Try

            Try
                entry = New Object(5) {}
                ' The third and fourth queries use the same statistics as the first, each with its
                ' own label, command text and id (4 and 5).
                entry(0) = StringTable.GetCachedString2916
                entry(5) = 4
                command = New System.Data.OleDb.OleDbCommand(StringTable.TextEntry17421, DataHelpers.ConnectionHolder2.connectionString)
                reader = command.ExecuteReader
                Do While reader.Read
                    Try
                        If IsIncluded(reader(StringTable.StringAt7246)) Then
                            Try
                                If IsNothing(entry(1)) Then entry(1) = Val(reader(StringTable.GetStringSlot2395))
                                entry(1) = Math.Min(Val(reader(StringTable.GetStringSlot2395)), entry(1))
                                entry(2) = Math.Max(Val(reader(StringTable.GetStringSlot2395)), entry(2))
                                entry(3) += 1
                                entry(4) += IIf(reader(StringTable.GetStringSlot2655).ToString = StringTable.GetString1018, 1, 0)
                            Catch

                            End Try

                        End If

                    Catch

                    End Try

                Loop
                reader.Close()
                command.Dispose()
                If entry(3) > 0 Then
                    _entries.Add(entry)
                End If

            Catch

            End Try

            Try
                entry = New Object(5) {}
                entry(0) = StringTable.GetCachedString2915
                entry(5) = 5
                command = New System.Data.OleDb.OleDbCommand(StringTable.TextEntry17427, DataHelpers.ConnectionHolder2.connectionString)
                reader = command.ExecuteReader
                Do While reader.Read
                    Try
                        If IsIncluded(reader(StringTable.StringAt7246)) Then
                            Try
                                If IsNothing(entry(1)) Then entry(1) = Val(reader(StringTable.GetStringSlot2395))
                                entry(1) = Math.Min(Val(reader(StringTable.GetStringSlot2395)), entry(1))
                                entry(2) = Math.Max(Val(reader(StringTable.GetStringSlot2395)), entry(2))
                                entry(3) += 1
                                entry(4) += IIf(reader(StringTable.GetStringSlot2655).ToString = StringTable.GetString1018, 1, 0)
                            Catch

                            End Try

                        End If

                    Catch

                    End Try

                Loop
                reader.Close()
                command.Dispose()
                If entry(3) > 0 Then
                    _entries.Add(entry)
                End If

            Catch

            End Try

            Try
                entry = New Object(5) {}
                entry(0) = StringTable.StringAt17778
                ' The fifth query reads a different inclusion column and value column, and it
                ' never fills slot 4.
                entry(5) = 9
                command = New System.Data.OleDb.OleDbCommand(StringTable.StringAt17779, DataHelpers.ConnectionHolder2.connectionString)
                reader = command.ExecuteReader
                Do While reader.Read
                    Try
                        If IsIncluded(reader(StringTable.CachedString723)) Then
                            Try
                                If IsNothing(entry(1)) Then entry(1) = Val(reader(StringTable.ValueColumnAlt))
                                entry(1) = Math.Min(Val(reader(StringTable.ValueColumnAlt)), entry(1))
                                entry(2) = Math.Max(Val(reader(StringTable.ValueColumnAlt)), entry(2))
                                entry(3) += 1
                            Catch

                            End Try
                        End If

                    Catch

                    End Try

                Loop
                reader.Close()
                command.Dispose()
                If entry(3) > 0 Then
                    _entries.Add(entry)
                End If
            Catch

            End Try
            ' Output is written only when at least one record survived, so an empty result writes
            ' nothing and leaves separator untouched.
            If _entries.Count > 0 Then
                indent = Space(level * 2)
                ' When indented is False, Trim strips the spaces to an empty string. The
                ' CachedText1528 suffix is also dropped, so the block is written flat.
                indent = IIf(indented, indent, indent.Trim)
                writer.Write(indent & separator & StringTable.CachedString18080 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                ' Worked depth for a call made at level L with one record: the header lines take
                ' it to L+2. The group opener goes to L+3 and item lines to L+4, with each item's
                ' fields at L+5. Closing goes back from L+4 to L+2, and the final closers return
                ' it to L.
                level += 1

                indent = Space(level * 2)
                indent = IIf(indented, indent, indent.Trim)
                writer.Write(indent & StringTable.CachedString18081 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                level += 1

                indent = Space(level * 2)
                indent = IIf(indented, indent, indent.Trim)
                Dim lastGroup As String = StringTable.EmptyText
                Dim groupCount As Integer = 0
                ' Grouping compares only consecutive labels. Records that share a label but are
                ' not adjacent would open two separate groups.
                For i As Integer = 0 To _entries.Count - 1
                    If lastGroup <> _entries(i)(0) Then
                        ' On a label change after the first group, the previous group's two
                        ' closing lines are written first, stepping level down twice to undo the
                        ' two increments made when that group opened.
                        If lastGroup <> StringTable.EmptyText Then
                            level -= 1
                            indent = Space(level * 2)
                            indent = IIf(indented, indent, indent.Trim)
                            writer.Write(indent & StringTable.GetStringSlot2359 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                            level -= 1
                            indent = Space(level * 2)
                            indent = IIf(indented, indent, indent.Trim)
                            writer.Write(indent & StringTable.GetStringSlot2483 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                        End If
                        level += 1
                        indent = Space(level * 2)
                        indent = IIf(indented, indent, indent.Trim)

                        ' groupCount still holds the previous group's item count here, so
                        ' GetString1076 is placed before every group opener except the first.
                        writer.Write(indent & IIf(groupCount = 0, StringTable.EmptyText, StringTable.GetString1076) & StringTable.GetStringSlot2379 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                        writer.Write(indent & StringTable.CachedString18082 & _entries(i)(5) & StringTable.GetString1076 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                        writer.Write(indent & StringTable.CachedString18083 & _entries(i)(0) & StringTable.GetStringSlot2383 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                        writer.Write(indent & StringTable.CachedString18084 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                        level += 1
                        indent = Space(level * 2)
                        indent = IIf(indented, indent, indent.Trim)
                        lastGroup = _entries(i)(0)
                        ' The count is reset after the opener is written, so the first item of the
                        ' new group gets no leading GetString1076.
                        groupCount = 0
                    End If

                    ' Items after the first in a group are prefixed with GetString1076.
                    writer.Write(indent & IIf(groupCount = 0, StringTable.EmptyText, StringTable.GetString1076) & StringTable.GetStringSlot2379 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                    level += 1
                    indent = Space(level * 2)
                    indent = IIf(indented, indent, indent.Trim)
                    ' The written index is 1-based: the first item in a group shows 1.
                    writer.Write(indent & StringTable.StringAt18028 & groupCount + 1 & StringTable.GetString1076 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))

                    writer.Write(indent & StringTable.CachedString18085 & _entries(i)(1) & StringTable.GetStringSlot2383 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                    writer.Write(indent & StringTable.CachedString18086 & _entries(i)(2) & StringTable.GetStringSlot2383 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))

                    writer.Write(indent & StringTable.CachedString18087 & _entries(i)(3) & StringTable.GetString1076 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                    writer.Write(indent & StringTable.CachedString18088 & _entries(i)(4) & StringTable.GetString1076 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                    ' The last field is the count of rows that did not match the flag. For
                    ' example, 10 rows with 3 matches writes 7.
                    writer.Write(indent & StringTable.CachedString18089 & (_entries(i)(3) - _entries(i)(4)) & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                    ' Each item closes at the depth where it opened, so the next item lines up
                    ' with it.
                    level -= 1
                    indent = Space(level * 2)
                    indent = IIf(indented, indent, indent.Trim)
                    writer.Write(indent & StringTable.GetStringSlot2483 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                    groupCount += 1
                Next
                ' Closes the last group opened in the loop. groupCount is always at least 1 here,
                ' because every record produces one item.
                If groupCount > 0 Then
                    level -= 1
                    indent = Space(level * 2)
                    indent = IIf(indented, indent, indent.Trim)
                    writer.Write(indent & StringTable.GetStringSlot2359 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                    level -= 1
                    indent = Space(level * 2)
                    indent = IIf(indented, indent, indent.Trim)
                    writer.Write(indent & StringTable.GetStringSlot2483 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                End If
                ' These two closers pair with the two header increments made before the loop.
                level -= 1
                indent = Space(level * 2)
                indent = IIf(indented, indent, indent.Trim)
                writer.Write(indent & StringTable.GetStringSlot2359 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                level -= 1
                indent = Space(level * 2)
                indent = IIf(indented, indent, indent.Trim)
                writer.Write(indent & StringTable.GetStringSlot2483 & IIf(indented, StringTable.CachedText1528, StringTable.EmptyText))
                ' The value returned to the caller becomes GetString1076, so any later block is
                ' preceded by it.
                separator = StringTable.GetString1076
            End If

        Catch ex As Exception
            ' Any failure that escapes the inner handlers, including a writer error, is shown in a
            ' message box. The current separator is still returned afterwards.
            MsgBox(StringTable.CachedString18090 & Err.Description)
        End Try

        Return separator

    End Function


End Class
End Namespace
