' Builds one report table as a single string from a list of late-bound records, reading each
' record's cells by fixed field index and taking layout choices from the form's checkboxes.
' BuildReport3 appends, in order, an opening text, optional title rows, a header row, one or more
' rows per record, an optional totals row, an optional extra-totals row and a closing text. Every
' cell comes from ReportHelpers.BuildFormattedElement and ReportHelpers.BuildRowEnd, with its
' fixed texts taken from StringTable. Each record's field 20 holds sub-entries that either finish
' the record's row or spill into continuation rows padded with blank cells, so every row keeps the
' header's cell count. After a successful build the caller's record lists are replaced with empty
' ones and totals is handed to ReportHelpers.FillArrayRange.
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class ReportForm
    Inherits Form

    ''' <summary>
    ''' Returns the accumulated text. With an empty items list it returns just the
    ''' StringTable.GetEmptyText() value it started with, and it leaves the ByRef arguments
    ''' untouched. Records are read by late binding, as items(row)(field). Fields 2 through 9, 13,
    ''' 14, 20 and 23 must exist on every record. totals must reach index 9 whenever there are two
    ''' or more records, and extraTotals must reach index 9 whenever it is supplied. Any exception
    ''' is caught inside, so the caller gets whatever text had been built before the failure.
    ''' </summary>
    Private Function BuildReport3(ByRef items As ArrayList,
                                  ByRef extraItems As ArrayList,
                                  ByVal source As Object,
                                  ByRef title As String,
                                  ByVal options As Object,
                                  ByVal mode As Integer,
                                  ByRef totals() As Double,
                                  Optional extraTotals() As Double = Nothing) As String
        Dim html As String
        ' Every later step appends to this value, so the opening text, the rows and the closing
        ' text appear in the same order as the code below.
        html = StringTable.GetEmptyText()


        Dim rowIndex As Integer = 0
        ' Passed as the fifth argument of every header, body and totals cell, so changing it
        ' changes all of them at once. The title rows pass a literal 2 in that position.
        Dim cellBorder As Integer = 1
        Try
            ' Holds the text of the name cell or cells. It is rebuilt from scratch for each cell
            ' before it is written.
            Dim cellText As String = StringTable.GetEmptyText()
            ' When there are no records, nothing is written at all: no opening or closing text, no
            ' header, and no reset of items, extraItems or totals.
            If items.Count > 0 Then
                ' The opening text. It is matched by the closing text appended just before the
                ' reset.
                html &= StringTable.CachedString18208()

                ' Title rows appear only when both checkboxes are unchecked. Either one being
                ' checked suppresses the whole title.
                If Me.chkNoTitle.Checked = False And Me.chkNoHeader.Checked = False Then
                    ' The search runs on a lowered copy of the title, but the two substrings are
                    ' cut from the original title at the index that search found.
                    If title.ToLower.IndexOf(StringTable.GetSeparator()) > -1 Then
                        ' Puts the part before the separator in its own full-width row. Only this
                        ' first title row passes GetString5838() as the seventh argument; the
                        ' second row passes the empty text.
                        html += StringTable.GetString19566() & ReportHelpers.BuildFormattedElement(100, 11, 0, StringTable.CachedText1209(), 2, StringTable.GetBorderText(), StringTable.GetString5838(), True, False, False, 0, 0) + title.Substring(0, title.ToLower.IndexOf(StringTable.GetSeparator())) & ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5844()
                        ' The second line starts four characters past the separator's start index,
                        ' so the separator is taken to be four characters long. Example: a
                        ' separator found at index 2 in a 12-character title gives a first line of
                        ' characters 0 to 1 and a second line from index 6 to the end.
                        html += StringTable.GetString19566() & ReportHelpers.BuildFormattedElement(100, 11, 0, StringTable.CachedText1209(), 2, StringTable.GetBorderText(), StringTable.GetEmptyText(), True, False, False, 0, 0) + title.Substring(title.ToLower.IndexOf(StringTable.GetSeparator()) + 4) & ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5844()
                    Else
                        ' A title that is blank after Trim is replaced by ReportHelpers.Indent(0),
                        ' so the title row is still written.
                        html += StringTable.GetString19566() & ReportHelpers.BuildFormattedElement(100, 11, 0, StringTable.CachedText1209(), 2, StringTable.GetBorderText(), StringTable.GetEmptyText(), True, False, False, 0, 0) + IIf(title.Trim = StringTable.GetEmptyText(), ReportHelpers.Indent(0), title) & ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5844()
                    End If
                End If
                ' Throughout the method, GetString5837() is appended before a row's cells and
                ' GetString5844() after them. Each cell is a BuildFormattedElement call followed
                ' by its content and a BuildRowEnd call.
                html = html & StringTable.GetString5837()
                ' The header cells use GetString5838() as the seventh argument, as the totals rows
                ' do; body cells use the empty text there. Each column's third argument,
                ' GetString19567() or GetString19569(), is the same in the header, body and totals
                ' rows.
                html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetStringSlot2563() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString3874() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                ' Either checkbox merges the two name columns into one 20-wide cell. The header
                ' then has 10 cells instead of 11, and every later row tests the same condition so
                ' that its cell count still matches the header.
                If Me.chkSingleNameColumn.Checked Or Me.chkFirstNameOnly.Checked Then
                    html += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + IIf(Me.chkFirstNameOnly.Checked, StringTable.GetMergedHeader(), StringTable.GetMergedHeader()) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                Else
                    ' This is the two-column name layout. Its two 15-wide cells are filled from
                    ' fields 7–9 and 4–6, in that order, in the body rows.
                    html += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString847() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    html += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString838() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                End If
                ' From this point the header has seven cells. The first three sit over fields 13,
                ' 14 and 23. The last four sit over the sub-entry fields 1, 7, 9 and 10.
                html += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetStringSlot2646() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19582() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19549() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19666() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                html += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19667() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedText5999() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString13695() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                ' Closes the header row, so the first record's row starts on its own.
                html = html & StringTable.GetString5844()
                ' Each record opens exactly one row. That row is closed either by the sub-entry
                ' code below or by the blank-cell branch.
                For rowIndex = 0 To items.Count - 1
                    html = html & StringTable.GetString5837()
                    ' Field 3 fills the first column and field 2 the second, which is the reverse
                    ' of their index order.
                    html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) + items(rowIndex)(3) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) + items(rowIndex)(2) + ReportHelpers.BuildRowEnd(True, True, False, False, True)


                    If Me.chkSingleNameColumn.Checked Or Me.chkFirstNameOnly.Checked Then
                        ' First-name-only mode builds the merged cell from fields 4–6. The plain
                        ' single-column mode uses fields 7–9 instead.
                        If Me.chkFirstNameOnly.Checked Then
                            cellText = items(rowIndex)(4)
                            ' A detail field is appended only when its checkbox is on. The
                            ' separator is added only if that field is non-blank after Trim, but
                            ' the field itself is appended untrimmed. Example: field 4 "A" and
                            ' field 5 "B" give "A", the separator, then "B"; a field 5 of two
                            ' spaces gives "A" followed by the two spaces. Because IIf evaluates
                            ' all of its arguments, field 5 is read even when the checkbox is off.
                            cellText += IIf(Me.chkShowDetail1.Checked, IIf(Trim(items(rowIndex)(5)) <> StringTable.GetEmptyText(), StringTable.GetSeparator(), StringTable.GetEmptyText()) & items(rowIndex)(5), StringTable.GetEmptyText())
                            cellText += IIf(Me.chkShowDetail2.Checked, IIf(Trim(items(rowIndex)(6)) <> StringTable.GetEmptyText(), StringTable.GetSeparator(), StringTable.GetEmptyText()) & items(rowIndex)(6), StringTable.GetEmptyText())
                        Else
                            ' Same construction as the branch above, but it uses fields 7, 8 and 9
                            ' with the same two checkboxes.
                            cellText = items(rowIndex)(7)
                            cellText += IIf(Me.chkShowDetail1.Checked, IIf(Trim(items(rowIndex)(8)) <> StringTable.GetEmptyText(), StringTable.GetSeparator(), StringTable.GetEmptyText()) & items(rowIndex)(8), StringTable.GetEmptyText())
                            cellText += IIf(Me.chkShowDetail2.Checked, IIf(Trim(items(rowIndex)(9)) <> StringTable.GetEmptyText(), StringTable.GetSeparator(), StringTable.GetEmptyText()) & items(rowIndex)(9), StringTable.GetEmptyText())
                        End If
                        html += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) + cellText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    Else
                        ' In the two-column layout the first cell is built from fields 7–9 and
                        ' written before the second cell, which is built from fields 4–6. This
                        ' mirrors the header order.
                        cellText = items(rowIndex)(7)

                        cellText += IIf(Me.chkShowDetail1.Checked, IIf(Trim(items(rowIndex)(8)) <> StringTable.GetEmptyText(), StringTable.GetSeparator(), StringTable.GetEmptyText()) & items(rowIndex)(8), StringTable.GetEmptyText())
                        cellText += IIf(Me.chkShowDetail2.Checked, IIf(Trim(items(rowIndex)(9)) <> StringTable.GetEmptyText(), StringTable.GetSeparator(), StringTable.GetEmptyText()) & items(rowIndex)(9), StringTable.GetEmptyText())

                        html += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) + cellText + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                        ' cellText is reassigned here rather than appended to, so the first cell's
                        ' text does not leak into the second cell.
                        cellText = items(rowIndex)(4)

                        cellText += IIf(Me.chkShowDetail1.Checked, IIf(Trim(items(rowIndex)(5)) <> StringTable.GetEmptyText(), StringTable.GetSeparator(), StringTable.GetEmptyText()) & items(rowIndex)(5), StringTable.GetEmptyText())
                        cellText += IIf(Me.chkShowDetail2.Checked, IIf(Trim(items(rowIndex)(6)) <> StringTable.GetEmptyText(), StringTable.GetSeparator(), StringTable.GetEmptyText()) & items(rowIndex)(6), StringTable.GetEmptyText())

                        html += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) + cellText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    End If


                    ' Field 13 is passed through ReportHelpers.FormatNumberValue with
                    ' CachedString18214(), then trimmed. Every numeric cell in this method uses
                    ' that same format text.
                    html += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(items(rowIndex)(13), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    ' & always concatenates as text, so fields 14 and 23 are written as they are,
                    ' whatever their runtime type.
                    html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) & items(rowIndex)(14) & ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) & items(rowIndex)(23) & ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    ' The entry count is read by late binding through the property named by
                    ' StringTable.GetString823(), so field 20 can be any object that exposes it.
                    ' With exactly one entry, its four cells finish the record's own row. With
                    ' more, each entry gets a row of its own. When the count is 0 the four entry
                    ' cells are written blank and the record's row is closed.
                    If CallByName(items(rowIndex)(20), StringTable.GetString823(), CallType.Get) = 1 Then
                        ' The test compares the sub-entry's field 1, upper-cased, with
                        ' StringAt6464(). When they are equal, its four cells pass
                        ' GetString19668() and True as the seventh and eighth arguments; otherwise
                        ' they pass the empty text and False. The cell contents are the same in
                        ' both branches.
                        If items(rowIndex)(20)(0)(1).ToString.ToUpper = StringTable.StringAt6464() Then
                            html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetString19668(), True, False, False, 0, 0) + items(rowIndex)(20)(0)(1) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            ' Sub-entry fields 7 and 10 go through FormatNumberValue. Field 9 is
                            ' concatenated raw with &.
                            html += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString19668(), True, False, False, 0, 0) + ReportHelpers.FormatNumberValue(items(rowIndex)(20)(0)(7), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            html += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString19668(), True, False, False, 0, 0) & items(rowIndex)(20)(0)(9) & ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            html += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString19668(), True, False, False, 0, 0) + ReportHelpers.FormatNumberValue(items(rowIndex)(20)(0)(10), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                        Else
                            html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) + items(rowIndex)(20)(0)(1) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            html += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(items(rowIndex)(20)(0)(7), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            html += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) & items(rowIndex)(20)(0)(9) & ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            html += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(items(rowIndex)(20)(0)(10), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        End If
                        ' With one sub-entry, this closes the row that the record opened, so
                        ' record and entry share a single row.
                        html = html & StringTable.GetString5844()
                    ElseIf CallByName(items(rowIndex)(20), StringTable.GetString823(), CallType.Get) > 1 Then
                        ' VB evaluates the For bound once, so the entry count is read at the start
                        ' of the loop. Example: three entries give the record's own row plus two
                        ' continuation rows, and three row closings in all.
                        For configIndex As Integer = 0 To CallByName(items(rowIndex)(20), StringTable.GetString823(), CallType.Get) - 1
                            ' Every entry after the first opens a new row and pads it with blank
                            ' cells for the record's columns. That is 6 cells with a merged name
                            ' column and 7 otherwise, which keeps the entry's four cells under
                            ' their headers.
                            If configIndex > 0 Then
                                html = html & StringTable.GetString5837()
                                html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) + StringTable.GetEmptyText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) + StringTable.GetEmptyText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If Me.chkSingleNameColumn.Checked Or Me.chkFirstNameOnly.Checked Then
                                    html += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) + StringTable.GetEmptyText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                Else
                                    html += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) + StringTable.GetEmptyText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    html += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) + StringTable.GetEmptyText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                End If
                                html += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) + StringTable.GetEmptyText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) & StringTable.GetEmptyText() & ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) & StringTable.GetEmptyText() & ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If
                            ' This is the same field-1 test as in the single-entry case, applied
                            ' to each entry in turn.
                            If items(rowIndex)(20)(configIndex)(1).ToString.ToUpper = StringTable.StringAt6464() Then
                                html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetString19668(), True, False, False, 0, 0) + items(rowIndex)(20)(configIndex)(1) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                html += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString19668(), True, False, False, 0, 0) + ReportHelpers.FormatNumberValue(items(rowIndex)(20)(configIndex)(7), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                html += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString19668(), True, False, False, 0, 0) & items(rowIndex)(20)(configIndex)(9) & ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                html += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString19668(), True, False, False, 0, 0) + ReportHelpers.FormatNumberValue(items(rowIndex)(20)(configIndex)(10), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                            Else
                                html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) + items(rowIndex)(20)(configIndex)(1) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                html += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(items(rowIndex)(20)(configIndex)(7), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                html += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) & items(rowIndex)(20)(configIndex)(9) & ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                html += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(items(rowIndex)(20)(configIndex)(10), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If
                            ' Each entry closes its own row. The first entry's closing also ends
                            ' the row opened for the record.
                            html = html & StringTable.GetString5844()
                        Next
                    Else
                        ' This branch covers any count that is neither 1 nor above 1. It writes
                        ' four blank cells, so the record's row still has the header's cell count
                        ' before it is closed.
                        html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) + StringTable.GetEmptyText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        html += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) + StringTable.GetEmptyText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        html += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) + StringTable.GetEmptyText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        html += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0) + StringTable.GetEmptyText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        html = html & StringTable.GetString5844()
                    End If

                Next
                ' The totals row is written only for two or more records. A single record gets no
                ' totals row, yet totals is still passed to the reset below.
                If items.Count > 1 Then
                    html += StringTable.GetString5837()
                    html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetEmptyText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetEmptyText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    If Me.chkSingleNameColumn.Checked Or Me.chkFirstNameOnly.Checked Then
                        ' The total label goes in the name column. In the two-column layout it
                        ' fills the first cell and the second cell is left empty.
                        html += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetTotalText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    Else
                        html += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetTotalText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        html += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetEmptyText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    End If
                    ' totals(5) sits under the field-13 column. The next two cells sit under
                    ' fields 14 and 23, and the cell after them under the sub-entry field 1.
                    html += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(totals(5), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetEmptyText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetEmptyText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetEmptyText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    ' This cell sits under sub-entry field 7 and shows the sum of totals(6) and
                    ' totals(7). For example, 3 and 2 give a single cell showing 5 in the shared
                    ' number format.
                    html += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(totals(6) + totals(7), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetEmptyText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    ' totals(9) sits under sub-entry field 10. Together with the cell before it,
                    ' this gives the row 10 or 11 cells, the same as the header.
                    html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(totals(9), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    html = html & StringTable.GetString5844()

                    ' A breakdown row is added only when both values are above zero. It is a
                    ' single cell built with 100 and 11, as the title rows are, and it shows
                    ' totals(6) and totals(7) unformatted, each after its own label and separated
                    ' by ReportHelpers.Indent(10). For example, 3 and 2 give the first label, 3,
                    ' the indent, the second label, then 2.
                    If totals(6) > 0 And totals(7) > 0 Then
                        html = html & StringTable.GetString5837()
                        html += ReportHelpers.BuildFormattedElement(100, 11, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0)
                        html += StringTable.GetString19669() & totals(6) & ReportHelpers.Indent(10) & StringTable.GetString19670() & totals(7)
                        ' Unlike the other cells, this one passes False as the last BuildRowEnd
                        ' argument.
                        html += ReportHelpers.BuildRowEnd(True, True, False, False, False)
                        html += StringTable.GetString5844()
                    End If

                End If

                ' The extra-totals rows do not depend on the record count. A single record with
                ' extraTotals supplied still gets them, even though it has no ordinary totals row.
                If IsNothing(extraTotals) = False Then
                    html = html & StringTable.GetString5837()
                    html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetEmptyText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetEmptyText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    If Me.chkSingleNameColumn.Checked Or Me.chkFirstNameOnly.Checked Then
                        ' The layout is identical to the totals row, but the label is
                        ' GetString19573() and the values come from extraTotals at the same
                        ' indexes 5, 6, 7 and 9.
                        html += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19573() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    Else
                        html += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19573() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        html += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetEmptyText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    End If
                    html += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(extraTotals(5), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetEmptyText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetEmptyText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetEmptyText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    ' As in the totals row, this cell shows extraTotals(6) and extraTotals(7)
                    ' added together.
                    html += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(extraTotals(6) + extraTotals(7), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetEmptyText() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    html += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19569(), cellBorder, StringTable.GetBorderText(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(extraTotals(9), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    html = html & StringTable.GetString5844()

                    ' The breakdown row for extra totals follows the same both-above-zero rule and
                    ' the same cell layout as the one for totals.
                    If extraTotals(6) > 0 And extraTotals(7) > 0 Then
                        html = html & StringTable.GetString5837()
                        html += ReportHelpers.BuildFormattedElement(100, 11, 0, StringTable.GetString19567(), cellBorder, StringTable.GetBorderText(), StringTable.GetEmptyText(), False, False, False, 0, 0)
                        html += StringTable.GetString19669() & extraTotals(6) & ReportHelpers.Indent(10) & StringTable.GetString19670() & extraTotals(7)
                        html += ReportHelpers.BuildRowEnd(True, True, False, False, False)
                        html = html & StringTable.GetString5844()
                    End If
                End If

                ' The closing text is appended once, after the last row, and matches the opening
                ' text written before the title.
                html = html & StringTable.GetString5846()
                '---打印后操作变量归零
                extraItems = New ArrayList
                items = New ArrayList
                ' Only totals goes through ReportHelpers.FillArrayRange here. extraTotals is
                ' passed ByVal and is not handed to that call.
                ReportHelpers.FillArrayRange(totals, 0, 0)
            End If

        Catch ex As Exception
            ' Reached from any failure inside the Try, such as a missing field or a failed
            ' late-bound call. The ByRef lists are then not replaced, and the partial text is
            ' still returned.
            MsgBox(Err.Description)
        End Try


        ' On success this is the full table. On failure it is the text built before the exception,
        ' and for an empty list it is the starting value.
        Return html

    End Function

End Class
End Namespace
