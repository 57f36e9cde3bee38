' Reads rows for the active company's year code and keeps the ones IsIncluded accepts. It groups
' them by a normalized code plus one row column, and sums two amount columns per group. Each group
' is then written through the given StreamWriter as a nested, indented block. The ByRef tabs
' counter carries indentation in and out. The main form's progress window is sized from a count
' query, stepped once per row and closed at the end.
Imports System.IO
Namespace Reports
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns command unchanged when no group is written or the read fails, otherwise the
    ''' separator text. After at least one group, tabs ends two levels above its starting value.
    ''' </summary>
    Private Function WriteReportTree(ByVal command As String, _
                       ByRef writer As StreamWriter, _
                       ByVal format As Boolean, _
                       ByRef tabs As Integer, ByVal prisig As String) As String
        Try


            ' Counts header writes, so command and the opening text go out only once, before the
            ' first group.
            Dim temp As Integer = 0
            Dim cr As String = Localization.StringTable.EmptyText()
            Dim command1 As OleDb.OleDbCommand = Nothing
            Dim reader As OleDb.OleDbDataReader = Nothing

            ' Each element is a six-slot Object array: slot 0 the grouping column value, 1 and 2
            ' running sums, 3 the normalized code, 4 the optional formatted figure, 5 the flag
            ' that picks the output branch.
            Dim arr As New ArrayList
            Dim ii As Integer = 0

            ' The maximum comes from a scalar query on the same year code, converted with Val then
            ' CInt. StepProgress below runs once per row read, included or not.
            App.Forms2.MainForm.ProgressWindow().ProgressBar().Maximum = CInt(Val(DataHelpers.ReadScalar(DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.TextEntry17434() & App.Forms2.MainForm.ActiveCompany().YearCode, True)))
            App.Forms2.MainForm.ProgressWindow().SetStatus(Localization.StringTable.TextEntry17574())

            arr = New ArrayList
            command1 = New OleDb.OleDbCommand(Localization.StringTable.TextEntry17436() & App.Forms2.MainForm.ActiveCompany().YearCode & Localization.StringTable.TextEntry17437(), DataHelpers.ConnectionHolder2.connectionString)
            reader = command1.ExecuteReader
            While reader.Read
                ' A row that throws ends the read, and the error is passed on to be shown to
                ' the user.
                Try
                    If Me.IsIncluded(reader(Localization.StringTable.ColumnKeyText())) = True Then
                        Dim oo(5)
                        ' The code is fetched through a second connection for every included row
                        ' and then normalized, so each such row costs an extra query.
                        oo(3) = Me.NormalizeCode(DataHelpers.ReadScalar(DataHelpers.ConnectionHolder.connectionString, Localization.StringTable.QueryPrefixText() & reader(Localization.StringTable.LazyString2009()), True))
                        ' Only a positive value is formatted and kept. Zero or a negative value
                        ' leaves empty text, which Val later reads as 0, so the figure line is
                        ' skipped.
                        oo(4) = IIf(reader(Localization.StringTable.LocalizedText7669()) > 0, ReportHelpers.FormatNumberValue(reader(Localization.StringTable.LocalizedText7669()), Localization.StringTable.GetString5799()), Localization.StringTable.EmptyText())
                        oo(5) = reader(Localization.StringTable.CachedText1315())

                        ' A group matches on both the normalized code and the slot 0 column, so
                        ' equal codes with different values there form separate groups. Slots 4
                        ' and 5 keep the values of the group's first row.
                        For ii = 0 To arr.Count - 1
                            If oo(3) = arr(ii)(3) And reader(Localization.StringTable.GetStringSlot2502()) = arr(ii)(0) Then
                                oo = arr(ii)
                                Exit For
                            End If
                        Next

                        ' A For loop that ends without Exit For leaves ii equal to arr.Count (0
                        ' for an empty list), which marks a new group. The new array is appended
                        ' and ii pointed at it.
                        If ii = arr.Count Then
                            oo(0) = reader(Localization.StringTable.GetStringSlot2502())
                            arr.Add(oo)
                            ii = arr.Count - 1
                        End If

                        ' Both sums are added by late binding on Object slots, so a new group
                        ' starts from its first row's amounts.
                        arr(ii)(1) += reader(Localization.StringTable.CachedString732())
                        arr(ii)(2) += reader(Localization.StringTable.GetString4681())
                    End If
                    App.Forms2.MainForm.ProgressWindow().StepProgress()
                Catch
                    reader.Close()
                    command1.Dispose()
                    Throw
                End Try
            End While

            ' Reached only when every row succeeded; on failure the inner handler has already
            ' closed both.
            reader.Close()
            command1.Dispose()

            For ii = 0 To arr.Count - 1
                ' Each iteration moves tabs by +1, +1, +1, +1, -1, -1, a net +2, and this -2 puts
                ' every later group at the first one's depth. Example: starting at 3, group 0
                ' writes at 4, 5, 6 and 7 and leaves 5; group 1 drops back to 3.
                If ii > 0 Then tabs = tabs - 2
                cr = Space(tabs * 2)
                ' With format off, Trim empties the indentation and every line-end text is dropped
                ' too, giving compact output.
                cr = IIf(format = True, cr, cr.Trim)
                If temp = 0 Then
                    writer.Write(cr & command & Localization.StringTable.StringAt18059() & IIf(format = True, Localization.StringTable.CachedText1528(), Localization.StringTable.EmptyText()))
                    temp = temp + 1
                End If

                tabs = tabs + 1
                cr = Space(tabs * 2)
                cr = IIf(format = True, cr, cr.Trim)
                ' Every group after the first is preceded by the separator text.
                writer.Write(cr & IIf(ii = 0, Localization.StringTable.EmptyText(), Localization.StringTable.GetString1076()) + Localization.StringTable.GetStringSlot2379() & IIf(format = True, Localization.StringTable.CachedText1528(), Localization.StringTable.EmptyText()))

                tabs = tabs + 1
                cr = Space(tabs * 2)
                cr = IIf(format = True, cr, cr.Trim)
                ' The stored figure is divided by 100 and rounded to two places, so a value read
                ' back as 1550 prints as 15.5.
                If Val(arr(ii)(4)) <> 0 Then writer.Write(cr & Localization.StringTable.StringAt18026() & Math.Round((arr(ii)(4) / 100), 2) & Localization.StringTable.GetString1076() & IIf(format = True, Localization.StringTable.CachedText1528(), Localization.StringTable.EmptyText()))
                ' Only the first two characters of the normalized code are written.
                writer.Write(cr & Localization.StringTable.GetString5018() & Mid(arr(ii)(3), 1, 2) & Localization.StringTable.GetStringSlot2383() & IIf(format = True, Localization.StringTable.CachedText1528(), Localization.StringTable.EmptyText()))
                writer.Write(cr & Localization.StringTable.StringAt18042() & IIf(arr(ii)(5) = 2, Localization.StringTable.StringAt18038(), Localization.StringTable.StringAt18039()) & Localization.StringTable.GetStringSlot2383() & IIf(format = True, Localization.StringTable.CachedText1528(), Localization.StringTable.EmptyText()))
                writer.Write(cr & Localization.StringTable.StringAt18027() & IIf(format = True, Localization.StringTable.CachedText1528(), Localization.StringTable.EmptyText()))

                tabs = tabs + 1
                cr = Space(tabs * 2)
                cr = IIf(format = True, cr, cr.Trim)
                writer.Write(cr & Localization.StringTable.GetStringSlot2379() & IIf(format = True, Localization.StringTable.CachedText1528(), Localization.StringTable.EmptyText()))

                tabs = tabs + 1
                cr = Space(tabs * 2)
                cr = IIf(format = True, cr, cr.Trim)
                writer.Write(cr & Localization.StringTable.StringAt18030() & ReportHelpers.FormatNumberValue(arr(ii)(0), Localization.StringTable.GetString5799()) & Localization.StringTable.GetString1076() & IIf(format = True, Localization.StringTable.CachedText1528(), Localization.StringTable.EmptyText()))
                writer.Write(cr & Localization.StringTable.StringAt18060() & ReportHelpers.FormatNumberValue(arr(ii)(1), prisig).Trim & Localization.StringTable.GetString1076() & IIf(format = True, Localization.StringTable.CachedText1528(), Localization.StringTable.EmptyText()))

                ' Flag 2 writes one amount, sum × slot 0 / 100; any other flag writes two equal
                ' halves at / 200. Example: a sum of 1000 and slot 0 of 10 give 100 for flag 2, or
                ' 50 and 50 otherwise. The same flag chose the text written earlier in the block.
                If arr(ii)(5) = 2 Then
                    writer.Write(cr & Localization.StringTable.GetString5022() & ReportHelpers.FormatNumberValue(arr(ii)(1) * arr(ii)(0) / 100, prisig).Trim & Localization.StringTable.GetString1076() & IIf(format = True, Localization.StringTable.CachedText1528(), Localization.StringTable.EmptyText()))
                Else
                    writer.Write(cr & Localization.StringTable.GetString5023() & ReportHelpers.FormatNumberValue(arr(ii)(1) * arr(ii)(0) / 200, prisig).Trim & Localization.StringTable.GetString1076() & IIf(format = True, Localization.StringTable.CachedText1528(), Localization.StringTable.EmptyText()))
                    writer.Write(cr & Localization.StringTable.GetString5024() & ReportHelpers.FormatNumberValue(arr(ii)(1) * arr(ii)(0) / 200, prisig).Trim & Localization.StringTable.GetString1076() & IIf(format = True, Localization.StringTable.CachedText1528(), Localization.StringTable.EmptyText()))
                End If
                writer.Write(cr & Localization.StringTable.StringAt18031() & ReportHelpers.FormatNumberValue(arr(ii)(2), prisig).Trim & IIf(format = True, Localization.StringTable.CachedText1528(), Localization.StringTable.EmptyText()))

                ' These two steps back leave tabs two above the group's starting level, which the
                ' next iteration's -2 undoes.
                tabs = tabs - 1
                cr = Space(tabs * 2)
                cr = IIf(format = True, cr, cr.Trim)
                writer.Write(cr & Localization.StringTable.GetStringSlot2483() & IIf(format = True, Localization.StringTable.CachedText1528(), Localization.StringTable.EmptyText()))
                tabs = tabs - 1
                cr = Space(tabs * 2)
                cr = IIf(format = True, cr, cr.Trim)
            Next

            ' After the loop ii equals arr.Count, so the closing text is written only when some
            ' group was, at the last group's closing indentation.
            If ii > 0 Then
                writer.Write(cr & Localization.StringTable.GetStringSlot2359() & IIf(format = True, Localization.StringTable.CachedText1528(), Localization.StringTable.EmptyText()))
                ' The caller receives the separator instead of the text it passed in.
                command = Localization.StringTable.GetString1076()
            End If

            App.Forms2.MainForm.ProgressWindow().Close()
        Catch ex As Exception
            ' Every failure, including the rethrown row error, ends here. The progress window is
            ' then left open, and any partly written output remains in writer.
            MsgBox(Localization.StringTable.StringAt18061() & Err.Description)
        End Try
        Return command
    End Function

End Class
End Namespace
