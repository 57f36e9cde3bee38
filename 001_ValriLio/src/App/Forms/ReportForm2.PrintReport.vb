' Builds a fixed-width text report from an OLE DB query into a buffer, with a page header, page
' breaks and debit and credit totals. PrintReport sets up the header lines and the query filter,
' then reads the rows. For each row it calls AppendRecordLine, which writes the header before the
' first row, formats and writes the row, adds to the totals and starts new pages. AppendTotals
' writes one totals line. The methods share the _command and _reader fields and the _debitIndex
' and _creditIndex slots, so AppendRecordLine works only while _reader is positioned on a row.
Imports Localization

Namespace App.Forms
    Partial Public Class ReportForm2
        Inherits System.Windows.Forms.Form


        Public Function PrintReport(buffer, firstSelection, secondSelection, optionA, optionB, dateRange) As Object
            Dim firstCount, secondCount, hasRows, pageTotals, grandTotals, headerLines
            Dim lineWidth As Integer = 0

            ' CallByName reads the named member of each selection at run time and one is
            ' subtracted, so the report is built only when both members return at least 2; a value
            ' of 1 gives 0 and the function returns 0 at once.
            firstCount = CallByName(firstSelection, StringTable.MemberNameText(), CallType.Get) - 1
            secondCount = CallByName(secondSelection, StringTable.MemberNameText(), CallType.Get) - 1

            If firstCount > 0 And secondCount > 0 Then
                hasRows = False
                ' Index 0 is unused; slots 1 to 7 hold the header in print order, with the column
                ' heading at 6 between the filler lines at 5 and 7.
                ReDim headerLines(7)
                headerLines(6) = StringTable.StringAt32761() + DataHelpers.FixedWidth(DataHelpers.TargetObject(DataHelpers.CodeKey), 8, " "c) + StringTable.GetString1155() + DataHelpers.RightFixedWidth(DataHelpers.CleanText(DataHelpers.TargetObject(DataHelpers.ShortNameKey)), 5, " "c) + StringTable.GetString1155() + DataHelpers.RightFixedWidth(DataHelpers.CleanText(DataHelpers.TargetObject(DataHelpers.PeriodKey)), 10, " "c) + StringTable.StringAt32762()
                ' The column heading sets the page width; every centred and filler line uses it,
                ' and it is the value returned.
                lineWidth = Len(headerLines(6))
                If ReportHelpers.TitleStart <> StringTable.EmptyText() Then
                    ' With title markers the title is centred in half the width: CInt rounds to
                    ' even, so a width of 41 gives 20.
                    headerLines(1) = ReportHelpers.TitleStart & DataHelpers.CenterText(DataHelpers.NormalizeText(DataHelpers.SettingsStore(DataHelpers.TitleKey)), CInt(lineWidth / 2)) & ReportHelpers.TitleEnd
                Else
                    headerLines(1) = DataHelpers.CenterText(DataHelpers.NormalizeText(DataHelpers.SettingsStore(DataHelpers.TitleKey)), lineWidth)
                End If
                headerLines(2) = DataHelpers.CenterText(StringTable.StringAt32746(), lineWidth)
                headerLines(3) = DataHelpers.CenterText(StringTable.LazyStringAt32326() + DataHelpers.ToDisplayText(DataHelpers.NextPeriodStart, True) + StringTable.LazyStringAt32327() + DtFrom.SetDateInShowFormat(dateRange(1), True) + StringTable.GetCachedString7956() + DtTo.SetDateInShowFormat(dateRange(2), True), lineWidth)
                headerLines(4) = StringTable.EmptyText()
                headerLines(5) = DataHelpers.FillToWidth(StringTable.CachedText1435(), lineWidth)
                headerLines(7) = DataHelpers.FillToWidth(StringTable.CachedText1435(), lineWidth)


                ' Both arrays have three slots addressed by _debitIndex and _creditIndex, and are
                ' zeroed so each run starts from nothing.
                ReDim pageTotals(2)
                ReDim grandTotals(2)

                ReportHelpers.FillArrayRange(pageTotals, 0, 0)
                ReportHelpers.FillArrayRange(grandTotals, 0, 0)

                ' The filter uses element 1 of each selection and the numeric value of both date
                ' bounds, where Val gives 0 for text with no leading number.
                Dim condition As String = StringTable.StringAt32747() & firstSelection(1) & StringTable.CachedText1235() & secondSelection(1) & StringTable.CachedString18230() & Val(dateRange(1)) & StringTable.CachedString18231() & Val(dateRange(2))

                ' Checking one radio button limits the rows to one entry type; if neither is
                ' checked, no type filter is added.
                If rdInReg.Checked Then
                    condition += IIf(condition.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.GetString1052()) & StringTable.CachedStringAt18902() & BalanceTools.Choice09

                ElseIf rdOutReg.Checked Then

                    condition += IIf(condition.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.GetString1052()) & StringTable.CachedStringAt18902() & BalanceTools.Choice10
                End If


                _command = New OleDb.OleDbCommand(StringTable.StringAt32748() & condition & StringTable.StringAt32763(), DataHelpers.Db.connectionString)
                ' _reader stays open for the whole loop because AppendRecordLine reads the current
                ' row through the field, not a parameter.
                _reader = _command.ExecuteReader

                While _reader.Read()
                    ' The flag, page number, line count and both totals go ByRef, so each row's
                    ' changes carry into the next call and the code after the loop.
                    AppendRecordLine(hasRows, buffer, headerLines, ReportHelpers.PageNumber, ReportHelpers.LineCount, pageTotals, grandTotals, lineWidth)
                End While
                DataHelpers.CloseReader(_command, _reader, Nothing)

                ' If the query returns no rows, nothing is written at all, not even the header.
                If hasRows Then
                    ReportHelpers.AppendToBuffer(buffer, DataHelpers.FillToWidth(StringTable.CachedText1435(), lineWidth))
                    AppendTotals(buffer, pageTotals)
                    ' On one page the grand totals would only repeat the page totals; after a
                    ' break, the last page's totals are added first because no break rolled them
                    ' over.
                    If ReportHelpers.PageNumber > 1 Then
                        For index As Integer = LBound(pageTotals) To UBound(pageTotals)
                            grandTotals(index) += pageTotals(index)
                        Next
                        ReportHelpers.AppendToBuffer(buffer, DataHelpers.FillToWidth(StringTable.StringAt32510(), lineWidth))
                        AppendTotals(buffer, grandTotals)
                    End If
                    ReportHelpers.AppendToBuffer(buffer, DataHelpers.FillToWidth(StringTable.StringAt32510(), lineWidth))
                End If
            End If



            Return lineWidth

        End Function


        ''' <summary>
        ''' Formats the current _reader row as one line, writes it and closes the page when it is
        ''' full.
        ''' </summary>
        Public Function AppendRecordLine(ByRef hasRows, buffer, headerLines, ByRef pageNumber, ByRef lineCount, ByRef pageTotals, ByRef grandTotals, lineWidth) As Object
            Dim line, index

            ' The header is written only before the first row, which is also the only place
            ' hasRows becomes True.
            If Not hasRows Then
                hasRows = True
                ReportHelpers.WriteNestedItems(headerLines, lineCount)
            End If

            ' Choice09 entries add the product of the two numeric fields to the debit slot; every
            ' other type adds it to the credit slot.
            If _reader.Item(StringTable.EntryTypeText()) = BalanceTools.Choice09 Then
                pageTotals(_debitIndex) += _reader.Item(StringTable.GetStringSlot2452()) * _reader.Item(StringTable.CachedText6073())
            Else
                pageTotals(_creditIndex) += _reader.Item(StringTable.GetStringSlot2452()) * _reader.Item(StringTable.CachedText6073())
            End If

            line = StringTable.EmptyText()

            line += DateHelper.FormatMonthDay(_reader.Item(StringTable.DateFieldText()))

            line += Space(1)
            line += IIf(_reader.Item(StringTable.EntryTypeText()) = BalanceTools.Choice09, IIf(_reader.Item(StringTable.ResourceString14254()) = BalanceTools.Choice87, StringTable.LookupString17176(), StringTable.LookupString17177()), StringTable.ResourceString14264())
            line += Space(1)

            ' The description column is 31 wide: a 23-wide field, then the second field between
            ' two markers when it is not blank.
            line += DataHelpers.FixedWidth(DataHelpers.FixedWidth(_reader.Item(StringTable.LookupString18744()), 23, " "c) + IIf(_reader.Item(StringTable.LookupString18747()).ToString.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.GetStringSlot2350() & _reader.Item(StringTable.LookupString18747()) & StringTable.GetStringSlot2359()), 31, " "c)

            line += Space(2)


            line += DataHelpers.FixedWidth(_reader.Item(StringTable.LazyStringAt32360()), 20, " "c)
            line += Space(1)
            line += DataHelpers.FixedWidth(_reader.Item(StringTable.CachedStringAt18914()), 12, " "c)
            line += Space(1)

            line += DataHelpers.FixedWidth(_reader.Item(StringTable.ShortFieldText()), 8, " "c)
            line += Space(1)

            line += ReportHelpers.FormatNumberValue(_reader.Item(StringTable.GetString823()), StringTable.LookupString15360())
            line += Space(1)

            ' For Choice09 rows the product goes in the first amount column.
            If _reader.Item(StringTable.EntryTypeText()) = BalanceTools.Choice09 Then
                line += ReportHelpers.FormatNumberValue(_reader.Item(StringTable.GetStringSlot2452()), StringTable.CachedString29274())
                line += Space(1)

                line += ReportHelpers.FormatNumberValue(_reader.Item(StringTable.CachedText6073()), StringTable.RateFormatText())
                line += Space(1)

                line += ReportHelpers.FormatNumberValue(_reader.Item(StringTable.GetStringSlot2452()) * _reader.Item(StringTable.CachedText6073()), StringTable.CachedText1523())
            Else

                ' Other rows show the first factor and the product negated, while the credit total
                ' adds the product unnegated; the 13 blanks leave the first amount column empty so
                ' the product falls in the second.
                line += ReportHelpers.FormatNumberValue(-_reader.Item(StringTable.GetStringSlot2452()), StringTable.CachedString29274())
                line += Space(1)

                line += ReportHelpers.FormatNumberValue(_reader.Item(StringTable.CachedText6073()), StringTable.RateFormatText())
                line += Space(1)
                line += Space(13)
                line += ReportHelpers.FormatNumberValue(-_reader.Item(StringTable.GetStringSlot2452()) * _reader.Item(StringTable.CachedText6073()), StringTable.CachedText1523())
            End If

            ReportHelpers.AppendToBuffer(buffer, line)

            lineCount += 1

            ' When lineCount goes from 58 to 59, the page ends with its totals between filler
            ' lines and a form feed, its totals move into grandTotals and are cleared, and the
            ' header is written again.
            If lineCount > 58 Then
                ReportHelpers.AppendToBuffer(buffer, DataHelpers.FillToWidth(StringTable.CachedText1435(), lineWidth))
                AppendTotals(buffer, pageTotals)
                ReportHelpers.AppendToBuffer(buffer, DataHelpers.FillToWidth(StringTable.CachedText1435(), lineWidth))
                ReportHelpers.AppendToBuffer(buffer, ReportHelpers.FormFeedChar)
                For index = LBound(pageTotals) To UBound(pageTotals)
                    grandTotals(index) += pageTotals(index)
                    pageTotals(index) = 0
                Next
                pageNumber += 1

                ReportHelpers.WriteNestedItems(headerLines, lineCount)
            End If

            Return True
        End Function

        ''' <summary>
        ''' Writes the debit and credit values of a totals array on one line, after 116 blanks.
        ''' </summary>
        Public Function AppendTotals(buffer, totals) As Object
            Dim line = StringTable.EmptyText()

            line += Space(116)
            line += ReportHelpers.FormatNumberValue(totals(_debitIndex), StringTable.CachedText1523())
            line += ReportHelpers.FormatNumberValue(totals(_creditIndex), StringTable.CachedText1523())

            ReportHelpers.AppendToBuffer(buffer, line)

            Return True

        End Function
    End Class
End Namespace
