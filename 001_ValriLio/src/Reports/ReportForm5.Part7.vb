' Builds report lines for one filter by running two queries on whereClause, one over sales entries
' and then one over sales returns, and appending line arrays to rows. Both passes share the same
' row variable, the same working amounts and the same totals array, so the returns pass reduces
' the figures the sales pass built up. In reportType 2 each entry also fetches its item lines
' through LoadRows and looks up display decimals per item through LookupScalar while the entry
' reader is still open. The length of every new line array comes from the caller's row object
' through the member named by SizeMemberName, so row must already have the needed length on entry.
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class ReportForm5
    Inherits Form

    ''' <summary>
    ''' Appends report lines to rows for one filter: first the sales entries, then the sales returns
    ''' with the same whereClause. Amounts for returns are shown negated and subtracted from totals.
    ''' reportType 1 writes columns 0 to 11 and uses totals(0) to totals(2). reportType 2 writes
    ''' columns 0 to 23, adds item lines and a subtotal, and uses totals(0) to totals(11). So row
    ''' and totals must be at least that long. Any other reportType adds no lines and changes no
    ''' totals.
    ''' </summary>
    Private Sub FillReportRows(whereClause As String, rows As ArrayList, reportType As Integer, totals As Double(), checkText As String, row As Object, column5Text As String, column6Text As String, column7Text As String)

        ' Nothing is added unless both checkText and whereClause are non-blank after trimming.
        If checkText.Trim <> StringTable.BlankText And whereClause.Trim <> StringTable.BlankText Then
            ' These working amounts are declared once for both passes. taxedAmount, otherAmount
            ' and the three tax values are reset for each record below.
            Dim taxedAmount, otherAmount, tax3, tax2, tax1, detailSumA, detailSumB As Double
            ' detailSumA and detailSumB are set to zero only here, before both passes. This method
            ' does not reset them between entries or between the sales and returns passes.
            ' Whatever LoadRows leaves in them after each call is what goes into totals(0),
            ' totals(1) and the subtotal line.
            detailSumA = 0 : detailSumB = 0
            ' Any error while reading sales is caught and ignored. Lines and totals already added
            ' stay, and the returns pass below still runs.
            Try

                ' The query text is the fixed text followed directly by whereClause, so
                ' whereClause must fit as a continuation of that text. The returns pass below
                ' appends the same whereClause to a different fixed text.
                Dim command As New OleDb.OleDbCommand(StringTable.GetStringSlot2356 + whereClause, DataHelpers.ConnectionHolder2.connectionString)
                ' If ExecuteReader throws, the inner Try below has not started yet, so its Finally
                ' does not run. Control goes straight to the outer Catch, and the sales pass ends
                ' with nothing added.
                Dim reader As OleDb.OleDbDataReader = command.ExecuteReader
                Try
                While reader.Read
                    ' ReDim without Preserve gives a new, empty array of the same length for every
                    ' record. Case 1 adds row itself to rows, not a copy, so this is what stops
                    ' the next record from overwriting the line already added.
                    ReDim row(CallByName(row, StringTable.SizeMemberName, CallType.Get) - 1)
                    ' The slab amount and the three tax values are reset per record. otherAmount
                    ' is set on the next line instead, so each record starts from its own values
                    ' and not from the previous record's.
                    taxedAmount = 0 : tax1 = 0 : tax2 = 0 : tax3 = 0
                    ' otherAmount starts from this field, not from zero. In reportType 1 the slab
                    ' loop is skipped, so it stays at this value and taxedAmount stays 0.
                    otherAmount = reader(StringTable.GetStringSlot2512)
                    ' The slab split runs only for reportType 2. Case 1 never reads the slab
                    ' fields and never uses taxedAmount or the tax values.
                    If reportType = 2 Then
                        ' Slabs 1 to 5 are read through field names built by appending the slab
                        ' number to fixed prefixes. All five slab field sets must therefore exist
                        ' in the query result, or the read throws and the pass ends.
                        For slabNo As Integer = 1 To 5
                            ' A slab counts as taxed only when its GetStringSlot2491 field is
                            ' above zero, its amount is not zero, and its GetStringSlot2484 field
                            ' is above zero. Every other slab amount goes to otherAmount. Example:
                            ' slab 1 amount 100 with both fields positive adds 100 to taxedAmount,
                            ' while slab 2 amount 50 with GetStringSlot2491 at 0 adds 50 to
                            ' otherAmount.
                            If reader(StringTable.GetStringSlot2491 & slabNo) > 0 And reader(StringTable.SlabAmountPrefix & slabNo) <> 0 Then
                                If reader(StringTable.GetStringSlot2484 & slabNo) > 0 Then
                                    ' Only taxed slabs add to the three tax values. The amounts of
                                    ' untaxed slabs reach otherAmount without any tax being taken.
                                    taxedAmount += reader(StringTable.SlabAmountPrefix & slabNo)
                                    tax3 += reader(StringTable.GetStringSlot2495 & slabNo)
                                    tax2 += reader(StringTable.GetStringSlot2494 & slabNo)
                                    tax1 += reader(StringTable.GetStringSlot2493 & slabNo)
                                Else
                                    otherAmount += reader(StringTable.SlabAmountPrefix & slabNo)
                                End If
                            Else
                                otherAmount += reader(StringTable.SlabAmountPrefix & slabNo)
                            End If

                        Next
                    End If

                    ' This choice decides the layout of the lines. Any value other than 1 or 2
                    ' still reads every record but adds nothing to rows or totals.
                    Select Case reportType
                        Case 1
                            ' Case 1 formats the date through Me.DateTool() with a second argument
                            ' of True. Case 2 uses a different date formatter with one argument,
                            ' so the two layouts can show the date differently.
                            row(0) = Me.DateTool().SetDateInShowFormat(reader(StringTable.DateField), True)
                            ' In Case 1 the result of PadText is kept as it is. Case 2 trims the
                            ' result of the same call.
                            row(1) = DataHelpers.PadText(reader(StringTable.GetCachedString7866), 12, " "c)
                            row(2) = reader(StringTable.EntryNoField).ToString
                            row(3) = reader(StringTable.StringAt7202).ToString
                            row(4) = reader(StringTable.CachedText6028).ToString
                            ' The three caller-supplied texts are copied into every header line of
                            ' this filter unchanged.
                            row(5) = column5Text
                            row(6) = column6Text
                            row(7) = column7Text
                            ' Columns 8 to 11 all use the CachedText1523 format. These are the
                            ' same columns that reportType 2 later uses for item fields.
                            row(8) = ReportHelpers.FormatNumberValue(reader(StringTable.CachedString732), StringTable.CachedText1523).Trim
                            row(9) = ReportHelpers.FormatNumberValue(reader(StringTable.GetStringSlot2501), StringTable.CachedText1523).Trim
                            row(10) = ReportHelpers.FormatNumberValue(reader(StringTable.LocalizedText7648), StringTable.CachedText1523).Trim
                            row(11) = ReportHelpers.FormatNumberValue(reader(StringTable.LocalizedText7649), StringTable.CachedText1523).Trim
                            rows.Add(row)
                            ' reportType 1 totals three columns only. The LocalizedText7648 value
                            ' in column 10 is shown but not totaled.
                            totals(0) += reader(StringTable.CachedString732) : totals(1) += reader(StringTable.GetStringSlot2501) : totals(2) += reader(StringTable.LocalizedText7649)
                        Case 2

                            ' Case 2 fills the entry header line. That line is not added by
                            ' itself; it becomes the first item line in the loop below.
                            row(0) = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(reader(StringTable.DateField))
                            row(1) = DataHelpers.PadText(reader(StringTable.GetCachedString7866), 12, " "c).Trim
                            row(2) = reader(StringTable.EntryNoField).ToString
                            row(3) = reader(StringTable.StringAt7202).ToString
                            row(4) = reader(StringTable.CachedText6028).ToString
                            row(5) = column5Text
                            row(6) = column6Text
                            row(7) = column7Text
                            ' Columns 8 to 11 are left blank here because each item line fills
                            ' them with item-level values.
                            row(8) = StringTable.BlankText
                            row(9) = StringTable.BlankText
                            row(10) = StringTable.BlankText
                            row(11) = StringTable.BlankText
                            ' Header amounts in columns 12 to 23 are formatted only for the first
                            ' item line. Later item lines overwrite columns 12 to 21 and blank 22
                            ' and 23.
                            row(12) = ReportHelpers.FormatNumberValue(reader(StringTable.StringAt6445), StringTable.CachedString18257).Trim
                            row(13) = ReportHelpers.FormatNumberValue(reader(StringTable.GetStringSlot2464), StringTable.CachedString18257).Trim
                            row(14) = ReportHelpers.FormatNumberValue(taxedAmount, StringTable.CachedString18257).Trim
                            ' Column 15 is the entry's GetStringSlot2501 field plus the taxed slab
                            ' total. Example: a field value of 40 with taxedAmount 100 gives 140.
                            row(15) = ReportHelpers.FormatNumberValue(reader(StringTable.GetStringSlot2501) + taxedAmount, StringTable.CachedString18257).Trim
                            row(16) = ReportHelpers.FormatNumberValue(reader(StringTable.AmountField16), StringTable.NumberFormat2).Trim
                            row(17) = ReportHelpers.FormatNumberValue(reader(StringTable.AmountField17), StringTable.NumberFormat2).Trim
                            row(18) = ReportHelpers.FormatNumberValue(reader(StringTable.AmountField18), StringTable.NumberFormat2).Trim
                            ' Column 19 shows the sum of two entry fields. Only the first of them
                            ' goes into totals(8).
                            row(19) = ReportHelpers.FormatNumberValue(reader(StringTable.GetStringSlot2476) + reader(StringTable.GetString8875), StringTable.NumberFormat2).Trim
                            ' otherAmount is the GetStringSlot2512 field plus every untaxed slab
                            ' amount. Example: 10 plus untaxed slabs of 50 and 20 gives 80.
                            row(20) = ReportHelpers.FormatNumberValue(otherAmount, StringTable.CachedText1523).Trim
                            row(21) = ReportHelpers.FormatNumberValue(reader(StringTable.AmountField21), StringTable.CachedString18257).Trim
                            row(22) = ReportHelpers.FormatNumberValue(reader(StringTable.LocalizedText7648), StringTable.CachedString18215).Trim
                            row(23) = ReportHelpers.FormatNumberValue(reader(StringTable.LocalizedText7649), StringTable.CachedString18257).Trim

                            ' A new item list is made for each entry, so item lines from one entry
                            ' never appear under another.
                            Dim details As New ArrayList
                            ' LoadRows is called with the entry's IdField and the form's
                            ' FilterMode. The sales reader stays open during this call and during
                            ' the LookupScalar calls below.
                            LoadRows(details, detailSumA, detailSumB, reader(StringTable.IdField), FilterMode, DataHelpers.ConnectionHolder2.connectionString)
                            Dim rowTaxed, rowTax1, rowTax2, rowTax3, rowOther As Double
                            ' These copies carry the entry-level slab and other amounts onto the
                            ' first item line only. The originals stay unchanged for the totals
                            ' and the subtotal line.
                            rowTaxed = taxedAmount : rowTax1 = tax1 : rowTax2 = tax2 : rowTax3 = tax3 : rowOther = otherAmount
                            Dim index, decimalsA, decimalsB As Integer
                            ' An entry with no item lines adds no report line at all in reportType
                            ' 2, but its amounts are still added to totals below.
                            For index = 0 To details.Count - 1
                                ' Because the same row array is copied for every item line,
                                ' clearing the header columns once at index 1 keeps them blank for
                                ' all later item lines of this entry.
                                If index = 1 Then
                                    row(0) = StringTable.BlankText
                                    row(1) = StringTable.BlankText
                                    row(2) = StringTable.BlankText
                                    row(3) = StringTable.BlankText
                                    row(4) = StringTable.BlankText
                                    row(5) = StringTable.BlankText
                                    row(6) = StringTable.BlankText
                                    row(7) = StringTable.BlankText
                                End If
                                ' Column 8 takes item field 9 and column 9 takes item field 8.
                                row(8) = details(index)(9)
                                row(9) = details(index)(8)
                                decimalsA = DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8695 & details(index)(2), False)
                                ' If decimalsA is zero or negative, 2 is used as the repeat count.
                                ' Example: a lookup of 3 repeats CachedText1466 three times after
                                ' the prefix, while a lookup of 0 repeats it twice.
                                row(10) = ReportHelpers.FormatNumberValue(details(index)(3), StringTable.DecimalFormatPrefix + DataHelpers.RepeatText(StringTable.CachedText1466, IIf(decimalsA > 0, decimalsA, 2))).Trim
                                decimalsB = DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8696 & details(index)(2), False)
                                ' decimalsB is used as the repeat count as it is, with no fallback
                                ' to 2 as column 10 has. The result is not trimmed, unlike the
                                ' neighbouring columns.
                                row(11) = ReportHelpers.FormatNumberValue(details(index)(4), StringTable.DecimalFormatPrefix + DataHelpers.RepeatText(StringTable.CachedText1466, decimalsB))
                                row(12) = ReportHelpers.FormatNumberValue(details(index)(5), StringTable.GetString5828).Trim
                                row(13) = ReportHelpers.FormatNumberValue(details(index)(6), StringTable.GetString5828).Trim
                                row(14) = ReportHelpers.FormatNumberValue(rowTaxed, StringTable.GetString5828).Trim
                                ' On the first item line, column 15 adds the entry's taxed slab
                                ' total to item field 7. On later lines it is item field 7 alone,
                                ' because rowTaxed has been zeroed by then.
                                row(15) = ReportHelpers.FormatNumberValue(details(index)(7) + rowTaxed, StringTable.GetString5828).Trim
                                ' Columns 16 to 18 add each item's tax fields 10 to 12 to the
                                ' entry's tax1 to tax3 on the first item line only. Example: item
                                ' field 10 of 4 with tax1 of 5 shows 9 on line one, and a later
                                ' line with field 10 of 4 shows 4.
                                row(16) = ReportHelpers.FormatNumberValue(details(index)(10) + rowTax1, StringTable.GetString5828).Trim
                                row(17) = ReportHelpers.FormatNumberValue(details(index)(11) + rowTax2, StringTable.GetString5828).Trim
                                row(18) = ReportHelpers.FormatNumberValue(details(index)(12) + rowTax3, StringTable.GetString5828).Trim
                                row(19) = ReportHelpers.FormatNumberValue(details(index)(13), StringTable.GetString5828).Trim
                                row(20) = ReportHelpers.FormatNumberValue(rowOther, StringTable.CachedText1523).Trim
                                ' On the first item line this adds all of the entry's taxed, other
                                ' and tax amounts to item field 14. On later lines it is item
                                ' field 14 alone. Example: field 14 of 200, taxed 100, other 10,
                                ' taxes 5, 5 and 0 gives 320.
                                row(21) = ReportHelpers.FormatNumberValue(details(index)(14) + rowTaxed + rowOther + rowTax1 + rowTax2 + rowTax3, StringTable.NumberFormat2).Trim
                                ' Columns 22 and 23 stay only on the first item line of an entry.
                                If index > 0 Then
                                    row(22) = StringTable.BlankText
                                    row(23) = StringTable.BlankText
                                End If
                                ' What rows receives is the result of calling the member named by
                                ' CopyMemberName on row, not row itself as Case 1 adds. The loop
                                ' keeps changing row for the next item line after this call.
                                rows.Add(CallByName(row, StringTable.CopyMemberName, CallType.Get))
                                ' Zeroing here keeps the entry-level slab and other amounts from
                                ' being counted again on the second and later item lines.
                                rowTaxed = 0 : rowTax1 = 0 : rowTax2 = 0 : rowTax3 = 0 : rowOther = 0
                            Next
                            ' totals(0) takes detailSumB and totals(1) takes detailSumA. The other
                            ' totals use entry-level fields, once per entry, not per item line.
                            ' totals(8) takes only the GetStringSlot2476 field, not the sum shown
                            ' in column 19.
                            totals(0) += detailSumB : totals(1) += detailSumA : totals(2) += reader(StringTable.GetStringSlot2464)
                            ' totals(4) matches header column 15: the entry field plus
                            ' taxedAmount. totals(3) takes taxedAmount alone, summed once per
                            ' entry.
                            totals(3) += taxedAmount : totals(4) += reader(StringTable.GetStringSlot2501) + taxedAmount : totals(5) += reader(StringTable.AmountField16)
                            totals(6) += reader(StringTable.AmountField17) : totals(7) += reader(StringTable.AmountField18) : totals(8) += reader(StringTable.GetStringSlot2476)
                            ' totals(9) takes the full otherAmount, including untaxed slabs.
                            ' totals(11) takes LocalizedText7649, while column 22's
                            ' LocalizedText7648 is not totaled.
                            totals(9) += otherAmount : totals(10) += reader(StringTable.AmountField21) : totals(11) += reader(StringTable.LocalizedText7649)
                            ' A subtotal line is added only when the entry has more than one item
                            ' line. rows.Count > 1 then also holds, because those item lines were
                            ' just added.
                            If rows.Count > 1 And details.Count > 1 Then
                                ' A new array is used so the copied item lines are not changed.
                                ' Columns 22 and 23 are not set here, so they stay at the array's
                                ' default.
                                ReDim row(CallByName(row, StringTable.SizeMemberName, CallType.Get) - 1)
                                ' Columns 0 to 11 are blanked so the subtotal line shows amounts
                                ' only under the amount columns.
                                row(0) = StringTable.BlankText
                                row(1) = StringTable.BlankText
                                row(2) = StringTable.BlankText
                                row(3) = StringTable.BlankText
                                row(4) = StringTable.BlankText
                                row(5) = StringTable.BlankText
                                row(6) = StringTable.BlankText
                                row(7) = StringTable.BlankText
                                row(8) = StringTable.BlankText
                                row(9) = StringTable.BlankText
                                row(10) = StringTable.BlankText
                                row(11) = StringTable.BlankText
                                ' The subtotal columns 12 to 15, 20 and 21 are wrapped in
                                ' TotalPrefix and GetCachedString8031. Columns 16 to 19 are
                                ' formatted without that wrapping.
                                row(12) = StringTable.TotalPrefix + ReportHelpers.FormatNumberValue(detailSumA, StringTable.CachedText1523).Trim + StringTable.GetCachedString8031
                                ' Column 13 stays blank when the entry's field is zero, instead of
                                ' showing a zero total.
                                If reader(StringTable.GetStringSlot2464) <> 0 Then
                                    ' Column 13 uses the NumberFormat2 format, while the other
                                    ' wrapped subtotal columns use CachedText1523 or
                                    ' CachedString18257.
                                    row(13) = StringTable.TotalPrefix + ReportHelpers.FormatNumberValue(reader(StringTable.GetStringSlot2464), StringTable.NumberFormat2).Trim + StringTable.GetCachedString8031
                                Else
                                    row(13) = StringTable.BlankText
                                End If

                                ' Columns 14 and 15 repeat the entry-level taxed amount and the
                                ' field-plus-taxed sum that the first item line already showed.
                                row(14) = StringTable.TotalPrefix + ReportHelpers.FormatNumberValue(taxedAmount, StringTable.CachedText1523).Trim + StringTable.GetCachedString8031
                                row(15) = StringTable.TotalPrefix + ReportHelpers.FormatNumberValue(reader(StringTable.GetStringSlot2501) + taxedAmount, StringTable.CachedText1523).Trim + StringTable.GetCachedString8031
                                ' Columns 16 to 19 use the CachedString18220 format without the
                                ' total wrapping, and they come from entry fields rather than
                                ' summed item values.
                                row(16) = ReportHelpers.FormatNumberValue(reader(StringTable.AmountField16), StringTable.CachedString18220).Trim
                                row(17) = ReportHelpers.FormatNumberValue(reader(StringTable.AmountField17), StringTable.CachedString18220).Trim
                                row(18) = ReportHelpers.FormatNumberValue(reader(StringTable.AmountField18), StringTable.CachedString18220).Trim
                                row(19) = ReportHelpers.FormatNumberValue(reader(StringTable.GetStringSlot2476) + reader(StringTable.GetString8875), StringTable.CachedString18220).Trim
                                row(20) = StringTable.TotalPrefix + ReportHelpers.FormatNumberValue(otherAmount, StringTable.CachedString18220).Trim + StringTable.GetCachedString8031
                                row(21) = StringTable.TotalPrefix + ReportHelpers.FormatNumberValue(reader(StringTable.AmountField21), StringTable.CachedString18257).Trim + StringTable.GetCachedString8031
                                ' The subtotal is added through the same copy call as item lines.
                                ' row is left holding this subtotal array when the next record's
                                ' ReDim replaces it.
                                rows.Add(CallByName(row, StringTable.CopyMemberName, CallType.Get))
                            End If

                    End Select

                End While
                Finally
                    ' No connection object is passed, so DisposeCommand receives only the command
                    ' and the reader from this pass.
                    Dim connection As OleDb.OleDbConnection = Nothing
                    ' This runs in Finally, so it is called whether the record loop ends normally
                    ' or throws. The exception still goes on to the outer Catch after this.
                    DataHelpers.DisposeCommand(command, reader, connection)
                End Try

            Catch

            End Try

            ' Same layout as the sales pass, with amounts negated and totals subtracted. Any error
            ' here is also caught and ignored.
            Try
                ' The returns query uses a different fixed text with the same whereClause. It runs
                ' even if the sales pass failed partway, so rows and totals may hold only part of
                ' the sales lines.
                Dim command As New OleDb.OleDbCommand(StringTable.StringEntry10797 + whereClause, DataHelpers.ConnectionHolder2.connectionString)
                Dim reader As OleDb.OleDbDataReader = command.ExecuteReader
                Try
                While reader.Read
                    ' Each return record also gets a new line array. Case 1 again adds row itself,
                    ' so this ReDim keeps earlier return lines from being overwritten.
                    ReDim row(CallByName(row, StringTable.SizeMemberName, CallType.Get) - 1)
                    taxedAmount = 0 : tax1 = 0 : tax2 = 0 : tax3 = 0
                    ' The split into otherAmount and taxedAmount follows the same slab rules as
                    ' the sales pass. The resulting values are negated only when they are shown
                    ' and when they are subtracted.
                    otherAmount = reader(StringTable.GetStringSlot2512)
                    If reportType = 2 Then
                        For slabNo As Integer = 1 To 5
                            ' Each slab is tested exactly as in the sales pass, so for the same
                            ' field values a return puts its amounts in the same columns as a
                            ' sale.
                            If reader(StringTable.GetStringSlot2491 & slabNo) > 0 And reader(StringTable.SlabAmountPrefix & slabNo) <> 0 Then
                                If reader(StringTable.GetStringSlot2484 & slabNo) > 0 Then
                                    taxedAmount += reader(StringTable.SlabAmountPrefix & slabNo)
                                    tax3 += reader(StringTable.GetStringSlot2495 & slabNo)
                                    tax2 += reader(StringTable.GetStringSlot2494 & slabNo)
                                    tax1 += reader(StringTable.GetStringSlot2493 & slabNo)
                                Else
                                    otherAmount += reader(StringTable.SlabAmountPrefix & slabNo)
                                End If
                            Else
                                otherAmount += reader(StringTable.SlabAmountPrefix & slabNo)
                            End If

                        Next
                    End If

                    Select Case reportType
                        Case 1
                            ' The returns header for Case 1 is filled the same way as for sales.
                            ' Only the amount columns differ in sign.
                            row(0) = Me.DateTool().SetDateInShowFormat(reader(StringTable.DateField), True)
                            row(1) = DataHelpers.PadText(reader(StringTable.GetCachedString7866), 12, " "c)
                            row(2) = reader(StringTable.EntryNoField).ToString
                            row(3) = reader(StringTable.StringAt7202).ToString
                            row(4) = reader(StringTable.CachedText6028).ToString
                            row(5) = column5Text
                            row(6) = column6Text
                            row(7) = column7Text
                            ' Returns are shown negated so that they read as reductions in the
                            ' same columns as sales.
                            row(8) = ReportHelpers.FormatNumberValue(-reader(StringTable.CachedString732), StringTable.CachedText1523).Trim
                            row(9) = ReportHelpers.FormatNumberValue(-reader(StringTable.GetStringSlot2501), StringTable.CachedText1523).Trim
                            ' Column 10 is shown with its stored sign in returns, unlike columns
                            ' 8, 9 and 11, and it is not totaled in either pass.
                            row(10) = ReportHelpers.FormatNumberValue(reader(StringTable.LocalizedText7648), StringTable.CachedText1523).Trim
                            row(11) = ReportHelpers.FormatNumberValue(-reader(StringTable.LocalizedText7649), StringTable.CachedText1523).Trim
                            rows.Add(row)
                            ' Returns are subtracted from the same totals that the sales pass
                            ' added to, so totals end up as net figures.
                            totals(0) -= reader(StringTable.CachedString732) : totals(1) -= reader(StringTable.GetStringSlot2501) : totals(2) -= reader(StringTable.LocalizedText7649)
                        Case 2

                            ' The Case 2 return header is built like the sales header. Its amount
                            ' columns are negated, apart from column 22.
                            row(0) = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(reader(StringTable.DateField))
                            row(1) = DataHelpers.PadText(reader(StringTable.GetCachedString7866), 12, " "c).Trim
                            row(2) = reader(StringTable.EntryNoField).ToString
                            row(3) = reader(StringTable.StringAt7202).ToString
                            row(4) = reader(StringTable.CachedText6028).ToString
                            row(5) = column5Text
                            row(6) = column6Text
                            row(7) = column7Text
                            row(8) = StringTable.BlankText
                            row(9) = StringTable.BlankText
                            row(10) = StringTable.BlankText
                            row(11) = StringTable.BlankText
                            row(12) = ReportHelpers.FormatNumberValue(-reader(StringTable.StringAt6445), StringTable.CachedString18257).Trim
                            row(13) = ReportHelpers.FormatNumberValue(-reader(StringTable.GetStringSlot2464), StringTable.CachedString18257).Trim
                            row(14) = ReportHelpers.FormatNumberValue(-taxedAmount, StringTable.CachedString18257).Trim
                            ' The whole sum is negated, not each part. Example: a field value of
                            ' 40 with taxedAmount 100 shows -140.
                            row(15) = ReportHelpers.FormatNumberValue(-(reader(StringTable.GetStringSlot2501) + taxedAmount), StringTable.CachedString18257).Trim
                            row(16) = ReportHelpers.FormatNumberValue(-reader(StringTable.AmountField16), StringTable.NumberFormat2).Trim
                            row(17) = ReportHelpers.FormatNumberValue(-reader(StringTable.AmountField17), StringTable.NumberFormat2).Trim
                            row(18) = ReportHelpers.FormatNumberValue(-reader(StringTable.AmountField18), StringTable.NumberFormat2).Trim
                            row(19) = ReportHelpers.FormatNumberValue(-(reader(StringTable.GetStringSlot2476) + reader(StringTable.GetString8875)), StringTable.NumberFormat2).Trim
                            row(20) = ReportHelpers.FormatNumberValue(-otherAmount, StringTable.CachedText1523).Trim
                            row(21) = ReportHelpers.FormatNumberValue(-reader(StringTable.AmountField21), StringTable.CachedString18257).Trim
                            ' Column 22 keeps its stored sign here, as column 10 does in Case 1.
                            row(22) = ReportHelpers.FormatNumberValue(reader(StringTable.LocalizedText7648), StringTable.CachedString18215).Trim
                            row(23) = ReportHelpers.FormatNumberValue(-reader(StringTable.LocalizedText7649), StringTable.CachedString18257).Trim

                            Dim details As New ArrayList
                            ' Return item lines come from the same LoadRows call and FilterMode as
                            ' sales, keyed by the return record's IdField.
                            LoadRows(details, detailSumA, detailSumB, reader(StringTable.IdField), FilterMode, DataHelpers.ConnectionHolder2.connectionString)
                            Dim rowTaxed, rowTax1, rowTax2, rowTax3, rowOther As Double
                            ' As in the sales pass, the entry-level amounts reach only the first
                            ' item line of the return.
                            rowTaxed = taxedAmount : rowTax1 = tax1 : rowTax2 = tax2 : rowTax3 = tax3 : rowOther = otherAmount
                            Dim index, decimalsA, decimalsB As Integer
                            For index = 0 To details.Count - 1
                                If index = 1 Then
                                    row(0) = StringTable.BlankText
                                    row(1) = StringTable.BlankText
                                    row(2) = StringTable.BlankText
                                    row(3) = StringTable.BlankText
                                    row(4) = StringTable.BlankText
                                    row(5) = StringTable.BlankText
                                    row(6) = StringTable.BlankText
                                    row(7) = StringTable.BlankText
                                End If
                                row(8) = details(index)(9)
                                row(9) = details(index)(8)
                                decimalsA = DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8695 & details(index)(2), False)
                                ' The decimal lookups and their fallback rule match the sales
                                ' pass, and the quantity-style columns 8 to 11 are not negated.
                                row(10) = ReportHelpers.FormatNumberValue(details(index)(3), StringTable.DecimalFormatPrefix + DataHelpers.RepeatText(StringTable.CachedText1466, IIf(decimalsA > 0, decimalsA, 2))).Trim
                                decimalsB = DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8696 & details(index)(2), False)
                                row(11) = ReportHelpers.FormatNumberValue(details(index)(4), StringTable.DecimalFormatPrefix + DataHelpers.RepeatText(StringTable.CachedText1466, decimalsB))
                                ' Item amount columns 12 to 21 are negated, so a return item line
                                ' reads as the reverse of the matching sale item line.
                                row(12) = ReportHelpers.FormatNumberValue(-details(index)(5), StringTable.GetString5828).Trim
                                row(13) = ReportHelpers.FormatNumberValue(-details(index)(6), StringTable.GetString5828).Trim
                                row(14) = ReportHelpers.FormatNumberValue(-rowTaxed, StringTable.GetString5828).Trim
                                row(15) = ReportHelpers.FormatNumberValue(-(details(index)(7) + rowTaxed), StringTable.GetString5828).Trim
                                row(16) = ReportHelpers.FormatNumberValue(-(details(index)(10) + rowTax1), StringTable.GetString5828).Trim
                                row(17) = ReportHelpers.FormatNumberValue(-(details(index)(11) + rowTax2), StringTable.GetString5828).Trim
                                row(18) = ReportHelpers.FormatNumberValue(-(details(index)(12) + rowTax3), StringTable.GetString5828).Trim
                                row(19) = ReportHelpers.FormatNumberValue(-details(index)(13), StringTable.GetString5828).Trim
                                row(20) = ReportHelpers.FormatNumberValue(-rowOther, StringTable.CachedText1523).Trim
                                ' Everything is added before the sign is flipped. Example: field
                                ' 14 of 200, taxed 100, other 10 and taxes 5, 5 and 0 give -320 on
                                ' the first item line, and -200 on a later line with the same
                                ' field 14.
                                row(21) = ReportHelpers.FormatNumberValue(-(details(index)(14) + rowTaxed + rowOther + rowTax1 + rowTax2 + rowTax3), StringTable.NumberFormat2).Trim
                                If index > 0 Then
                                    row(22) = StringTable.BlankText
                                    row(23) = StringTable.BlankText
                                End If
                                rows.Add(CallByName(row, StringTable.CopyMemberName, CallType.Get))
                                rowTaxed = 0 : rowTax1 = 0 : rowTax2 = 0 : rowTax3 = 0 : rowOther = 0
                            Next
                            ' Each total subtracts the same value that the sales pass added for
                            ' that slot. A return equal to a sale therefore brings that slot back
                            ' to its earlier value.
                            totals(0) -= detailSumB : totals(1) -= detailSumA : totals(2) -= reader(StringTable.GetStringSlot2464)
                            totals(3) -= taxedAmount : totals(4) -= reader(StringTable.GetStringSlot2501) + taxedAmount : totals(5) -= reader(StringTable.AmountField16)
                            totals(6) -= reader(StringTable.AmountField17) : totals(7) -= reader(StringTable.AmountField18) : totals(8) -= reader(StringTable.GetStringSlot2476)
                            totals(9) -= otherAmount : totals(10) -= reader(StringTable.AmountField21) : totals(11) -= reader(StringTable.LocalizedText7649)
                            ' The subtotal rule is the same as in the sales pass: it needs more
                            ' than one item line for this return.
                            If rows.Count > 1 And details.Count > 1 Then
                                ReDim row(CallByName(row, StringTable.SizeMemberName, CallType.Get) - 1)
                                row(0) = StringTable.BlankText
                                row(1) = StringTable.BlankText
                                row(2) = StringTable.BlankText
                                row(3) = StringTable.BlankText
                                row(4) = StringTable.BlankText
                                row(5) = StringTable.BlankText
                                row(6) = StringTable.BlankText
                                row(7) = StringTable.BlankText
                                row(8) = StringTable.BlankText
                                row(9) = StringTable.BlankText
                                row(10) = StringTable.BlankText
                                row(11) = StringTable.BlankText
                                ' The subtotal shows the negated detailSumA, matching what
                                ' totals(1) just had subtracted.
                                row(12) = StringTable.TotalPrefix + ReportHelpers.FormatNumberValue(-detailSumA, StringTable.CachedText1523).Trim + StringTable.GetCachedString8031
                                If reader(StringTable.GetStringSlot2464) <> 0 Then
                                    row(13) = StringTable.TotalPrefix + ReportHelpers.FormatNumberValue(-reader(StringTable.GetStringSlot2464), StringTable.NumberFormat2).Trim + StringTable.GetCachedString8031
                                Else
                                    row(13) = StringTable.BlankText
                                End If

                                row(14) = StringTable.TotalPrefix + ReportHelpers.FormatNumberValue(-taxedAmount, StringTable.CachedText1523).Trim + StringTable.GetCachedString8031
                                row(15) = StringTable.TotalPrefix + ReportHelpers.FormatNumberValue(-(reader(StringTable.GetStringSlot2501) + taxedAmount), StringTable.CachedText1523).Trim + StringTable.GetCachedString8031
                                row(16) = ReportHelpers.FormatNumberValue(-reader(StringTable.AmountField16), StringTable.CachedString18220).Trim
                                row(17) = ReportHelpers.FormatNumberValue(-reader(StringTable.AmountField17), StringTable.CachedString18220).Trim
                                row(18) = ReportHelpers.FormatNumberValue(-reader(StringTable.AmountField18), StringTable.CachedString18220).Trim
                                row(19) = ReportHelpers.FormatNumberValue(-(reader(StringTable.GetStringSlot2476) + reader(StringTable.GetString8875)), StringTable.CachedString18220).Trim
                                row(20) = StringTable.TotalPrefix + ReportHelpers.FormatNumberValue(-otherAmount, StringTable.CachedString18220).Trim + StringTable.GetCachedString8031
                                row(21) = StringTable.TotalPrefix + ReportHelpers.FormatNumberValue(-reader(StringTable.AmountField21), StringTable.CachedString18257).Trim + StringTable.GetCachedString8031
                                ' The return subtotal is added through the same copy call, after
                                ' this return's item lines.
                                rows.Add(CallByName(row, StringTable.CopyMemberName, CallType.Get))
                            End If

                    End Select

                End While
                Finally
                    Dim connection As OleDb.OleDbConnection = Nothing
                    ' As in the sales pass, this is called in Finally, so it runs before any error
                    ' reaches the outer Catch, which ends this method's work for the filter.
                    DataHelpers.DisposeCommand(command, reader, connection)
                End Try

            Catch

            End Try
        End If
    End Sub
End Class

End Namespace
