' Builds the debit and credit report in one of two forms, chosen by the export check box on
' PrintOptionsForm: a table rendered into a template for export, or fixed-width text lines for
' printing. Both paths walk the debit and credit lists side by side by position. At each position
' they first delete entries whose amount is zero, or, in balance mode, whose amount and balance
' are both zero, so the caller's lists come back shortened. Each entry is indexed as element 1 for
' an account id or group label, element 2 as a value that must be non-empty for grouped amounts,
' element 3 for the amount and element 4 for the balance. The print path shares page state with
' other report code through ReportHelpers.LineCount and PageNumber.
Imports Localization

Namespace App.Forms
    Partial Public Class ReportForm7
        Inherits Form

        ''' <summary>
        ''' The totals and balances arrive ready-made from the caller, and only the entries are
        ''' walked here. byPeriod picks between a from–to date title line and a single-date title
        ''' line when printing.
        ''' </summary>
        Public Function BuildReport(ByVal debits As ArrayList, ByVal credits As ArrayList, ByVal debitTotal As Double, ByVal creditTotal As Double, ByVal title As String, ByVal byPeriod As Boolean, ByVal debitBalance As Double, ByVal creditBalance As Double) As Object
            Dim header, footer
            ' Holds indexes 0 to 8; only 1 to 8 are filled, so index 0 stays Nothing.
            Dim titleLines(8)
            Dim count, rowState, line, index
            ' The export path returns this 0 unchanged; the print path overwrites it with the text
            ' header width.
            Dim result As Object = 0
            line = StringTable.EmptyText()
            ' The template read here chooses the layout, one for balance mode and one without, and
            ' it becomes the starting OutputBuffer that RenderTableList fills.
            If My.Forms.PrintOptionsForm.ExportCheckBox.Checked Then
                If IncludeBalance Then
                    ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.AppFolder & StringTable.StringAt32846())
                Else
                    ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.AppFolder & StringTable.StringAt32847())
                End If
                Dim tables = New ArrayList
                Dim rows = New ArrayList
                Dim row(5)
                ' Sized row.Length (6), so indexes 0 to 6: slot 0 later holds the row list and
                ' slots 1 to 6 the column headings. Without balance, slots 5 and 6 stay Nothing.
                Dim columns(row.Length)
                columns(1) = StringTable.StringAt32848()
                columns(2) = StringTable.StringAt32849()
                columns(3) = StringTable.StringAt32850()
                columns(4) = StringTable.StringAt32851()
                If IncludeBalance Then
                    columns(5) = StringTable.StringAt32852()
                    columns(6) = StringTable.StringAt32853()
                End If

                ' Header rows go into tables ahead of the data table, so they are rendered first.
                My.Forms.ReportHeaderForm.AddHeaderRows(tables, StringTable.GetText29983(), False, StringTable.EmptyText(), False, False)
                ' The count is taken before any zero rows are removed, so the loop runs over the
                ' longer original list. Once rows are removed, the higher indexes find nothing and
                ' no row is added for them.
                count = Math.Max(debits.Count, credits.Count)
                If count > 0 Then
                    For index = 0 To count - 1
                        ' ReDim without Preserve gives a new six-slot array on each pass. Without
                        ' it, every entry in rows would point to the same array and show the last
                        ' row's values.
                        ReDim row(row.Length - 1)
                        row(0) = StringTable.EmptyText()
                        row(1) = StringTable.EmptyText()
                        row(2) = StringTable.EmptyText()
                        row(3) = StringTable.EmptyText()
                        If IncludeBalance Then
                            row(4) = StringTable.EmptyText()
                            row(5) = StringTable.EmptyText()
                            ' The outer test is entered when either the amount or the balance is
                            ' zero. The loop removes an entry only when both are zero, so an entry
                            ' that has a balance and no amount stays and fills the row.
                            If debits.Count - 1 >= index Then
                                If debits(index)(3) = 0 Or debits(index)(4) = 0 Then
                                    Do While debits.Count - 1 >= index
                                        If debits(index)(3) = 0 And debits(index)(4) = 0 Then
                                            debits.RemoveAt(index)
                                        Else
                                            Exit Do
                                        End If
                                    Loop
                                End If
                            End If
                        Else
                            ' Zero-amount entries at this position are removed until a non-zero
                            ' entry slides into place or the list runs out. For amounts [5, 0, 0,
                            ' 7] at index 1, both zeros go and 7 moves to index 1.
                            If debits.Count - 1 >= index Then
                                If debits(index)(3) = 0 Then
                                    Do While debits.Count - 1 >= index
                                        If debits(index)(3) = 0 Then
                                            debits.RemoveAt(index)
                                        Else
                                            Exit Do
                                        End If
                                    Loop
                                End If
                            End If
                        End If
                        If debits.Count - 1 >= index Then
                            ' With grouping, a numeric element 1 is an account id whose name is
                            ' looked up and indented by Indent(5). Any other value is a group
                            ' label, wrapped between the GetCachedString7952 and
                            ' GetCachedString7953 texts. An amount is written only when element 3
                            ' is numeric and element 2 is non-empty.
                            If GroupCheckBox.Checked Then
                                If IsNumeric(debits(index)(1)) Then
                                    ' The looked-up name is fitted to 35 characters, padded with
                                    ' spaces.
                                    row(0) = ReportHelpers.Indent(5) & DataHelpers.FitText(DataHelpers.GetScalarValue(DataHelpers.DataConnection.Connection, StringTable.LookupText() & debits(index)(1), True), 35, " "c)
                                    If IsNumeric(debits(index)(3)) And debits(index)(2).ToString <> StringTable.EmptyText() Then row(1) = ReportHelpers.FormatNumberValue(debits(index)(3), StringTable.CachedText1523())
                                Else
                                    row(0) = StringTable.GetCachedString7952() & debits(index)(1).ToString.Replace(StringTable.GetString1155(), ReportHelpers.Indent(0)) & StringTable.GetCachedString7953()
                                    If IsNumeric(debits(index)(3)) And debits(index)(2).ToString <> StringTable.EmptyText() Then row(1) = StringTable.GetCachedString7952() & ReportHelpers.FormatNumberValue(debits(index)(3), StringTable.CachedText1523()) & StringTable.GetCachedString7953()
                                End If
                            Else
                                ' Without grouping, debit amounts show only when above zero. In
                                ' balance mode the account name is always shown beside its balance.
                                ' Credits at the same position are shown without this check.
                                If debits(index)(3) > 0 Or IncludeBalance Then
                                    row(0) = DataHelpers.FitText(DataHelpers.GetScalarValue(DataHelpers.DataConnection.Connection, StringTable.LookupText() & debits(index)(1), True), 35, " "c)
                                    If debits(index)(3) > 0 Then row(1) = ReportHelpers.FormatNumberValue(debits(index)(3), StringTable.CachedText1523())
                                End If
                            End If
                            ' The debit balance goes in column 4 under the same grouping rules as
                            ' the amount. Without grouping it is written for every remaining
                            ' debit.
                            If IncludeBalance Then
                                If GroupCheckBox.Checked Then
                                    If IsNumeric(debits(index)(1)) Then
                                        If IsNumeric(debits(index)(4)) And debits(index)(2).ToString <> StringTable.EmptyText() Then row(4) = ReportHelpers.FormatNumberValue(debits(index)(4), StringTable.CachedText1523())
                                    Else
                                        If IsNumeric(debits(index)(4)) And debits(index)(2).ToString <> StringTable.EmptyText() Then row(4) = StringTable.GetCachedString7952() & ReportHelpers.FormatNumberValue(debits(index)(4), StringTable.CachedText1523()) & StringTable.GetCachedString7953()
                                    End If
                                Else
                                    row(4) = ReportHelpers.FormatNumberValue(debits(index)(4), StringTable.CachedText1523())
                                End If
                            End If
                        End If
                        If credits.Count - 1 >= index Then
                            ' Credits use the same removal rule as debits, but there is no outer
                            ' test, so the loop is entered whenever an entry exists at this
                            ' position.
                            Do While credits.Count - 1 >= index
                                If IncludeBalance Then
                                    If credits(index)(3) = 0 And credits(index)(4) = 0 Then
                                        credits.RemoveAt(index)
                                    Else
                                        Exit Do
                                    End If
                                Else
                                    If credits(index)(3) = 0 Then
                                        credits.RemoveAt(index)
                                    Else
                                        Exit Do
                                    End If
                                End If
                            Loop
                        End If
                        If credits.Count - 1 >= index Then
                            If GroupCheckBox.Checked Then
                                If IsNumeric(credits(index)(1)) Then
                                    row(2) = ReportHelpers.Indent(5) & DataHelpers.FitText(DataHelpers.GetScalarValue(DataHelpers.DataConnection.Connection, StringTable.LookupText() & credits(index)(1), True), 35, " "c)
                                    If IsNumeric(credits(index)(3)) And credits(index)(2).ToString <> StringTable.EmptyText() Then row(3) = ReportHelpers.FormatNumberValue(credits(index)(3), StringTable.CachedText1523())
                                Else
                                    row(2) = StringTable.GetCachedString7952() & credits(index)(1).ToString.Replace(StringTable.GetString1155(), ReportHelpers.Indent(0)) & StringTable.GetCachedString7953()
                                    If IsNumeric(credits(index)(3)) And credits(index)(2).ToString <> StringTable.EmptyText() Then row(3) = StringTable.GetCachedString7952() & ReportHelpers.FormatNumberValue(credits(index)(3), StringTable.CachedText1523()) & StringTable.GetCachedString7953()
                                End If
                            Else
                                ' Without grouping, the name and amount are written for every
                                ' remaining credit, whatever its sign.
                                row(2) = DataHelpers.FitText(DataHelpers.GetScalarValue(DataHelpers.DataConnection.Connection, StringTable.LookupText() & credits(index)(1), True), 35, " "c)
                                row(3) = ReportHelpers.FormatNumberValue(credits(index)(3), StringTable.CachedText1523())
                            End If
                            If IncludeBalance Then
                                If GroupCheckBox.Checked Then
                                    If IsNumeric(credits(index)(1)) Then
                                        If IsNumeric(credits(index)(4)) And credits(index)(2).ToString <> StringTable.EmptyText() Then row(5) = ReportHelpers.FormatNumberValue(credits(index)(4), StringTable.CachedText1523())
                                    Else
                                        If IsNumeric(credits(index)(4)) And credits(index)(2).ToString <> StringTable.EmptyText() Then row(5) = StringTable.GetCachedString7952() & ReportHelpers.FormatNumberValue(credits(index)(4), StringTable.CachedText1523()) & StringTable.GetCachedString7953()
                                    End If
                                Else
                                    row(5) = ReportHelpers.FormatNumberValue(credits(index)(4), StringTable.CachedText1523())
                                End If
                            End If
                        End If
                        ' A row is kept only if one side still has an entry at this index after
                        ' the removals. This is what drops the surplus iterations once the lists
                        ' have shrunk.
                        If debits.Count - 1 >= index Or credits.Count - 1 >= index Then rows.Add(row)
                    Next
                    ' Closes the shared DataHelpers.Db command and reader once all rows are built.
                    DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
                    ' The totals row uses a new array so that it does not overwrite the last data
                    ' row already held in rows. SummaryText labels both name columns.
                    ReDim row(row.Length - 1)
                    row(0) = StringTable.SummaryText()
                    row(1) = ReportHelpers.FormatNumberValue(debitTotal, StringTable.CachedText1523())
                    row(2) = StringTable.SummaryText()
                    row(3) = ReportHelpers.FormatNumberValue(creditTotal, StringTable.CachedText1523())
                    If IncludeBalance Then
                        row(4) = ReportHelpers.FormatNumberValue(debitBalance, StringTable.CachedText1523())
                        row(5) = ReportHelpers.FormatNumberValue(creditBalance, StringTable.CachedText1523())
                    End If
                    rows.Add(row)
                    ' The clone keeps this row list in slot 0. Pointing rows at a new list
                    ' afterwards leaves the stored table untouched.
                    columns(0) = rows
                    tables.Add(New Object() {StringTable.StringAt32854(), columns.Clone()})
                    rows = New ArrayList
                    ' Renders all collected tables into the template text and stores the result
                    ' back in OutputBuffer.
                    ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(tables, ReportHelpers.OutputBuffer)
                End If
            Else
                ' Builds one half as 35 CachedText1435 characters, a StringAt32855 separator and
                ' 13 more characters. It then joins two halves with another separator, giving the
                ' name-and-amount pairs for debits and credits.
                header = DataHelpers.RepeatText(StringTable.CachedText1435(), 35)
                header = header + StringTable.StringAt32855()
                header = header + DataHelpers.RepeatText(StringTable.CachedText1435(), 13)
                header = header + StringTable.StringAt32855() + header
                ' The footer has the same widths as the header but uses StringAt32856 as its
                ' separator, so the two rules line up column for column.
                footer = DataHelpers.RepeatText(StringTable.CachedText1435(), 35)
                footer = footer + StringTable.StringAt32856()
                footer = footer + DataHelpers.RepeatText(StringTable.CachedText1435(), 13)
                footer = footer + StringTable.StringAt32856() + footer
                ' The header width becomes the return value and the centring width for the title
                ' lines.
                result = Len(header)
                If ReportHelpers.TitlePrefix <> StringTable.EmptyText() Then
                    ' With a TitlePrefix set, the first title line is centred in half the width
                    ' (result / 2) and enclosed by the prefix and TitleSuffix.
                    titleLines(1) = ReportHelpers.TitlePrefix & DataHelpers.CenterText(DataHelpers.FormatTitle(DataHelpers.CleanText(DataHelpers.SettingsStore(DataHelpers.HeaderKey1))), result / 2) & ReportHelpers.TitleSuffix
                Else
                    titleLines(1) = DataHelpers.CenterText(DataHelpers.FormatTitle(DataHelpers.CleanText(DataHelpers.SettingsStore(DataHelpers.HeaderKey1))), result)
                End If
                ' The next title lines come from SettingsStore values, each cleaned, joined with
                ' fixed text where two keys share a line, and centred to the header width.
                titleLines(2) = DataHelpers.CenterText(DataHelpers.CleanText(DataHelpers.SettingsStore(DataHelpers.HeaderKey2)), result)
                titleLines(3) = DataHelpers.CenterText(DataHelpers.CleanText(DataHelpers.SettingsStore(DataHelpers.HeaderKey3)) & StringTable.GetString5772() & DataHelpers.CleanText(DataHelpers.SettingsStore(DataHelpers.HeaderKey4)), result)
                titleLines(4) = DataHelpers.CenterText(DataHelpers.CleanText(DataHelpers.SettingsStore(DataHelpers.HeaderKey5)) & StringTable.GetString8683() & DataHelpers.CleanText(DataHelpers.SettingsStore(DataHelpers.HeaderKey6)), result)
                titleLines(5) = DataHelpers.CenterText(StringTable.GetString1155(), result)
                titleLines(6) = DataHelpers.CenterText(StringTable.GetText29983(), Len(header))
                If byPeriod Then
                    ' The period line shows PeriodStart and PeriodEnd in display format. Otherwise
                    ' the single-date line reads the text of DateTo as a MaskedTextBox.
                    titleLines(7) = DataHelpers.CenterText(DateTo.SetDateInShowFormat(DataHelpers.PeriodStart, True) & StringTable.GetCachedString7956() & DateTo.SetDateInShowFormat(DataHelpers.PeriodEnd, True), Len(header))
                Else
                    titleLines(7) = DataHelpers.CenterText(StringTable.StringAt32857() & DirectCast(DateTo, MaskedTextBox).Text, Len(header))
                End If
                ' The padding between the two fixed texts is the header width less 11 spaces.
                titleLines(8) = StringTable.TextEntry17521() & Space(Len(header) - 11) & StringTable.TextEntry17522()
                ' Recomputed from the current lists and used as the loop bound. In-place removals
                ' then work as in the export path.
                count = Math.Max(debits.Count, credits.Count)
                If count > 0 Then
                    ' Titles and header are written only when there is at least one entry, so
                    ' empty lists produce no output at all.
                    ReportHelpers.WriteNestedItems(titleLines, ReportHelpers.LineCount)
                    ReportHelpers.AppendToBuffer(Me.Handle, header)
                    ReportHelpers.LineCount = ReportHelpers.LineCount + 1
                    For index = 0 To count - 1
                        ' rowState tracks empty halves: 0 means the debit side is filled, 1 means
                        ' the debit side is blank, and 2 means both sides are blank.
                        rowState = 0
                        line = StringTable.EmptyText()
                        If debits.Count - 1 >= index Then
                            If debits(index)(3) = 0 Then
                                Do While debits.Count - 1 >= index
                                    If debits(index)(3) = 0 Then
                                        debits.RemoveAt(index)
                                    Else
                                        Exit Do
                                    End If
                                Loop
                            End If
                        End If
                        If debits.Count - 1 >= index Then
                            ' A debit whose amount is not above zero after the removals gets a
                            ' blank debit half of spaces, and rowState becomes 1.
                            If debits(index)(3) > 0 Then
                                line = DataHelpers.FitText(DataHelpers.GetScalarValue(DataHelpers.DataConnection.Connection, StringTable.LookupText() & debits(index)(1), True), 35, " "c)
                                line = line + StringTable.StringAt32687()
                                line = line + ReportHelpers.FormatNumberValue(debits(index)(3), StringTable.CachedText1523())
                            Else
                                rowState = 1
                                line = Space(35)
                                line = line + StringTable.StringAt32687()
                                line = line + Space(13)
                            End If
                        Else
                            rowState = 1
                            line = Space(35)
                            line = line + StringTable.StringAt32687()
                            line = line + Space(13)
                        End If
                        ' This separator divides the debit half from the credit half and is
                        ' written on every line.
                        line = line + StringTable.StringAt32687()
                        If credits.Count - 1 >= index Then
                            Do While credits.Count - 1 >= index
                                If credits(index)(3) = 0 Then
                                    credits.RemoveAt(index)
                                Else
                                    Exit Do
                                End If
                            Loop
                        End If
                        ' Credits are printed with their name and amount whatever their sign. Only
                        ' zero amounts were removed above.
                        If credits.Count - 1 >= index Then
                            line = line + DataHelpers.FitText(DataHelpers.GetScalarValue(DataHelpers.DataConnection.Connection, StringTable.LookupText() & credits(index)(1), True), 35, " "c)
                            line = line + StringTable.StringAt32687()
                            line = line + ReportHelpers.FormatNumberValue(credits(index)(3), StringTable.CachedText1523())
                        Else
                            ' Example: no debit (rowState 1) and no credit gives 2, so the line is
                            ' skipped. A printed debit (0) with no credit stays 0, and the line is
                            ' written with a blank credit half.
                            rowState = IIf(rowState = 1, 2, 0)
                            line = line + Space(35)
                            line = line + StringTable.StringAt32687()
                            line = line + Space(13)
                        End If

                        If rowState <> 2 Then
                            ReportHelpers.AppendToBuffer(Me.Handle, line)
                            ReportHelpers.LineCount = ReportHelpers.LineCount + 1
                        End If
                        ' Page break once more than 58 lines are used: footer, page number, form
                        ' feed, then LineCount restarts at 1 and the titles and header are written
                        ' again before the next entry.
                        If ReportHelpers.LineCount > 58 Then
                            ReportHelpers.AppendToBuffer(Me.Handle, footer)
                            ReportHelpers.AppendToBuffer(Me.Handle, StringTable.CachedText1465() & ReportHelpers.FormatNumberValue(ReportHelpers.PageNumber, StringTable.GetStringSlot2489()))
                            ReportHelpers.AppendToBuffer(Me.Handle, ReportHelpers.FormFeedChar)
                            ReportHelpers.LineCount = 1 : ReportHelpers.PageNumber = ReportHelpers.PageNumber + 1
                            ReportHelpers.WriteNestedItems(titleLines, ReportHelpers.LineCount)
                            ReportHelpers.AppendToBuffer(Me.Handle, header)
                            ReportHelpers.LineCount = ReportHelpers.LineCount + 1
                        End If
                    Next
                    ' After the last entry, the footer closes the table and the totals line
                    ' follows, offset by 37 spaces on each side. The totals line uses the
                    ' CachedString18257 format rather than the row format.
                    ReportHelpers.AppendToBuffer(Me.Handle, footer)
                    ReportHelpers.LineCount = ReportHelpers.LineCount + 1
                    line = Space(37)
                    line = line + ReportHelpers.FormatNumberValue(debitTotal, StringTable.CachedString18257())
                    line = line + StringTable.GetString8740()
                    line = line + Space(37)
                    line = line + ReportHelpers.FormatNumberValue(creditTotal, StringTable.CachedString18257())
                    ReportHelpers.AppendToBuffer(Me.Handle, line)
                    ReportHelpers.LineCount = ReportHelpers.LineCount + 1
                    ' A rule as wide as the footer closes the totals.
                    ReportHelpers.AppendToBuffer(Me.Handle, DataHelpers.RepeatText(StringTable.CachedText1435(), Len(footer)))
                    ReportHelpers.LineCount = ReportHelpers.LineCount + 1
                    ' The last page is numbered only when the report ran past one page. Earlier
                    ' pages get their numbers in the page-break block.
                    If ReportHelpers.PageNumber > 1 Then
                        ReportHelpers.AppendToBuffer(Me.Handle, StringTable.CachedText1465() & ReportHelpers.FormatNumberValue(ReportHelpers.PageNumber, StringTable.GetStringSlot2489()))
                    End If
                    ' The final form feed ends the printed report.
                    ReportHelpers.AppendToBuffer(Me.Handle, ReportHelpers.FormFeedChar)
                End If
            End If
            ' Returns 0 on the export path, or the header width when printing.
            Return result
        End Function
    End Class
End Namespace
