' Builds one grouped section of a report as a single string, made of a heading, a column header
' row, one row per entry in the caller's row list, and optional subtotal and grand total rows.
' Every cell is produced by ReportHelpers.BuildFormattedElement followed by
' ReportHelpers.BuildRowEnd, and the text and markers come from StringTable. The form's option
' buttons and check boxes decide how many description columns appear and what each one holds.
' After a section is emitted, the caller's row lists are replaced through ByRef and its totals
' array is passed on for resetting, so the next group starts fresh.
Imports System.Drawing.Printing
Imports System.Data.Odbc
Imports System.Net.Mail

Imports System.Security
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Schema
Imports App.Forms
Imports Localization


Namespace DataEntry
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Returns the blank string when rows is empty; otherwise it returns the finished section, or
    ''' whatever text had been built when an exception was caught. Each row is read late-bound by
    ''' position up to index 32, so every row needs at least 33 elements. totals must have at least
    ''' 12 elements, because indices 5, 6, 10 and 11 are read. The source, options and mode
    ''' parameters are not read here.
    ''' </summary>
    Private Function BuildReport4(ByRef rows As ArrayList, ByRef pendingRows As ArrayList, source As Object, ByRef title As String, options As Object, mode As Integer, ByRef totals As Double(), Optional grandTotals As Double() = Nothing) As String
        Dim result As String, i As Integer, lineWidth As Integer
        result = StringTable.GetBlankString()
        i = 0
        ' lineWidth stays 1 and is passed to every cell below.
        lineWidth = 1
        Try
            Dim cellText As String = StringTable.GetBlankString()
            ' Nothing is emitted and nothing is reset for an empty group, so the caller's lists
            ' and totals keep their state.
            If rows.Count > 0 Then
                result += StringTable.CachedString18208()
                ' The heading is skipped when either check box is ticked; the column header row
                ' that follows is always written.
                If Not chkNoTitle.Checked And Not chkNoHeading.Checked Then
                    ' The separator is searched in a lowercased copy, but the substrings are cut
                    ' from the original title, so case is kept. Example: if the separator is found
                    ' at index 10, the first heading is characters 0 to 9 and the second heading
                    ' starts at index 14.
                    If title.ToLower.IndexOf(StringTable.GetSeparatorString()) > -1 Then
                        ' The first part is passed GetString5838 while the second part gets the
                        ' blank string, so the two heading lines receive different formatting from
                        ' the same call.
                        result += StringTable.GetString19566() & ReportHelpers.BuildFormattedElement(100, 8, 0, StringTable.CachedText1209(), 2, StringTable.GetStyleString(), StringTable.GetString5838(), True, False, False, 0, 0) + title.Substring(0, title.ToLower.IndexOf(StringTable.GetSeparatorString())) & ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5844()
                        ' The remainder always starts 4 characters past the separator's index,
                        ' whatever the length of the separator string.
                        result += StringTable.GetString19566() & ReportHelpers.BuildFormattedElement(100, 8, 0, StringTable.CachedText1209(), 2, StringTable.GetStyleString(), StringTable.GetBlankString(), True, False, False, 0, 0) + title.Substring(title.ToLower.IndexOf(StringTable.GetSeparatorString()) + 4) & ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5844()
                    Else
                        ' The span is 8 in single-description mode and 9 otherwise, which matches
                        ' the cell count of the header row: 5,5,20,8,8,5,8,8 is 8 cells, and
                        ' 5,5,15,15,8,8,5,8,8 is 9. A title that is empty or all spaces is
                        ' replaced by ReportHelpers.Indent(0).
                        result += StringTable.GetString19566() & ReportHelpers.BuildFormattedElement(100, 8 + IIf(optSingleColumn.Checked Or optFirstColumn.Checked, 0, 1), 0, StringTable.CachedText1209(), 2, StringTable.GetStyleString(), StringTable.GetBlankString(), True, False, False, 0, 0) + IIf(title.Trim = StringTable.GetBlankString(), ReportHelpers.Indent(0), title) & ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5844()
                    End If
                End If
                ' GetString5837 opens each row and GetString5844 closes it. Header cells pass
                ' GetString5838 where data cells pass the blank string.
                result += StringTable.GetString5837() + ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString3874() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetStringSlot2563() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                ' Either option collapses the description into one 20-wide column. With neither
                ' option set, there are two 15-wide columns, and the same test is repeated in the
                ' data, subtotal and grand total rows so their cells stay aligned.
                If optSingleColumn.Checked Or optFirstColumn.Checked Then
                    ' Both branches of this IIf yield GetCombinedHeaderString, so the header text
                    ' is the same for either option.
                    result += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + IIf(optFirstColumn.Checked, StringTable.GetCombinedHeaderString(), StringTable.GetCombinedHeaderString()) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                Else
                    result += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString847() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString838() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                End If
                ' The numeric columns use GetString19569 as the fourth argument, while the text
                ' and count columns use GetString19567.
                result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetColumnHeaderString() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19671() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19672() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19673() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19674() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                result += StringTable.GetString5844()
                ' The loop writes exactly one data row per element of rows, in list order.
                For i = 0 To rows.Count - 1
                    result += StringTable.GetString5837()
                    ' The first two positions of each row are written as they are, with no
                    ' formatting.
                    result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), lineWidth, StringTable.GetStyleString(), StringTable.GetBlankString(), False, False, False, 0, 0) + rows(i)(0) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), lineWidth, StringTable.GetStyleString(), StringTable.GetBlankString(), False, False, False, 0, 0) + rows(i)(1) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    If optSingleColumn.Checked Or optFirstColumn.Checked Then
                        ' optFirstColumn takes the description from positions 4 to 6, and
                        ' optSingleColumn takes it from positions 7 to 9.
                        If optFirstColumn.Checked Then
                            cellText = rows(i)(4)
                            ' The separator is added only when the detail value is not blank after
                            ' trimming, but the value itself is appended either way. Example: with
                            ' both boxes ticked, 4="A", 5="B" and 6="  " give "A", the separator,
                            ' "B", then the two spaces.
                            cellText += IIf(chkDetailOne.Checked, IIf(Trim(rows(i)(5)) <> StringTable.GetBlankString(), StringTable.GetSeparatorString(), StringTable.GetBlankString()) & rows(i)(5), StringTable.GetBlankString())
                            cellText += IIf(chkDetailTwo.Checked, IIf(Trim(rows(i)(6)) <> StringTable.GetBlankString(), StringTable.GetSeparatorString(), StringTable.GetBlankString()) & rows(i)(6), StringTable.GetBlankString())
                        Else
                            cellText = rows(i)(7)
                            cellText += IIf(chkDetailOne.Checked, IIf(Trim(rows(i)(8)) <> StringTable.GetBlankString(), StringTable.GetSeparatorString(), StringTable.GetBlankString()) & rows(i)(8), StringTable.GetBlankString())
                            cellText += IIf(chkDetailTwo.Checked, IIf(Trim(rows(i)(9)) <> StringTable.GetBlankString(), StringTable.GetSeparatorString(), StringTable.GetBlankString()) & rows(i)(9), StringTable.GetBlankString())
                        End If
                        result += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567(), lineWidth, StringTable.GetStyleString(), StringTable.GetBlankString(), False, False, False, 0, 0) + cellText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    Else
                        ' With two description columns, the first always shows positions 4 to 6
                        ' and the second shows positions 7 to 9, each built by the same separator
                        ' rule.
                        cellText = rows(i)(4)
                        cellText += IIf(chkDetailOne.Checked, IIf(Trim(rows(i)(5)) <> StringTable.GetBlankString(), StringTable.GetSeparatorString(), StringTable.GetBlankString()) & rows(i)(5), StringTable.GetBlankString())
                        cellText += IIf(chkDetailTwo.Checked, IIf(Trim(rows(i)(6)) <> StringTable.GetBlankString(), StringTable.GetSeparatorString(), StringTable.GetBlankString()) & rows(i)(6), StringTable.GetBlankString())
                        result += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), lineWidth, StringTable.GetStyleString(), StringTable.GetBlankString(), False, False, False, 0, 0) + cellText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        cellText = rows(i)(7)
                        cellText += IIf(chkDetailOne.Checked, IIf(Trim(rows(i)(8)) <> StringTable.GetBlankString(), StringTable.GetSeparatorString(), StringTable.GetBlankString()) & rows(i)(8), StringTable.GetBlankString())
                        cellText += IIf(chkDetailTwo.Checked, IIf(Trim(rows(i)(9)) <> StringTable.GetBlankString(), StringTable.GetSeparatorString(), StringTable.GetBlankString()) & rows(i)(9), StringTable.GetBlankString())
                        result += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), lineWidth, StringTable.GetStyleString(), StringTable.GetBlankString(), False, False, False, 0, 0) + cellText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    End If
                    ' Positions 13 and 21 go through FormatNumberValue with the shared format
                    ' string and are then trimmed. Their subtotals come from totals(5) and
                    ' totals(6).
                    result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), lineWidth, StringTable.GetStyleString(), StringTable.GetBlankString(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(rows(i)(13), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), lineWidth, StringTable.GetStyleString(), StringTable.GetBlankString(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(rows(i)(21), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    ' Position 17 is written with ToString and not number formatting. Its column
                    ' stays empty in both total rows.
                    result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), lineWidth, StringTable.GetStyleString(), StringTable.GetBlankString(), False, False, False, 0, 0) + rows(i)(17).ToString() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    ' Position 31 goes into one of two adjacent columns, chosen by comparing
                    ' position 32 with CachedText1437: the first column if they are equal, the
                    ' second otherwise. The other column is left blank, so each row fills exactly
                    ' one of the pair.
                    If rows(i)(32) = StringTable.CachedText1437() Then
                        result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), lineWidth, StringTable.GetStyleString(), StringTable.GetBlankString(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(rows(i)(31), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), lineWidth, StringTable.GetStyleString(), StringTable.GetBlankString(), False, False, False, 0, 0) + StringTable.GetBlankString() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    Else
                        ' This is the mismatch case, mirrored from the branch above. The blank
                        ' comes first and the value second, keeping the column count at 8 or 9.
                        result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), lineWidth, StringTable.GetStyleString(), StringTable.GetBlankString(), False, False, False, 0, 0) + StringTable.GetBlankString() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), lineWidth, StringTable.GetStyleString(), StringTable.GetBlankString(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(rows(i)(31), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    End If
                    result += StringTable.GetString5844()
                Next
                ' A subtotal row appears only when the group has two or more rows, since a single
                ' row would just repeat its own values.
                If rows.Count > 1 Then
                    result += StringTable.GetString5837()
                    ' The two leading columns and the description columns are blank, so the totals
                    ' line up under the numeric columns of the data rows.
                    result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetBlankString() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetBlankString() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    If optSingleColumn.Checked Or optFirstColumn.Checked Then
                        result += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.CachedText1209(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetBlankString() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    Else
                        result += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.CachedText1209(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetBlankString() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.CachedText1209(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetBlankString() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    End If
                    ' totals(5), (6), (10) and (11) sit under positions 13, 21 and the two
                    ' position-31 columns respectively. They are read here, before the array is
                    ' handed on for resetting at the end.
                    result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(totals(5), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(totals(6), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetBlankString() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(totals(10), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(totals(11), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += StringTable.GetString5844()
                End If
                ' Grand totals are written only when the optional array is supplied, and this
                ' happens even for a single-row group. Its indices match those used for totals.
                If Not IsNothing(grandTotals) Then
                    result += StringTable.GetString5837()
                    result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetBlankString() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetBlankString() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    If optSingleColumn.Checked Or optFirstColumn.Checked Then
                        ' The label GetString19573 goes in the description column; in two-column
                        ' mode it goes in the first of the pair and the second is left blank.
                        result += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.CachedText1209(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19573() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    Else
                        result += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.CachedText1209(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19573() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.CachedText1209(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetBlankString() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    End If
                    result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(grandTotals(5), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(grandTotals(6), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetBlankString() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(grandTotals(10), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), lineWidth, StringTable.GetStyleString(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(grandTotals(11), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += StringTable.GetString5844()
                End If
                ' GetString5846 is appended once, after all rows, to close the section.
                result += StringTable.GetString5846()
                ' Both lists are ByRef, so the caller's variables now point to new empty lists,
                ' and the rows just written are no longer reachable through them.
                pendingRows = New ArrayList
                rows = New ArrayList
                ' totals is handed to FillArrayRange only after every total row has read it.
                ' Moving this earlier would print the reset values.
                ReportHelpers.FillArrayRange(totals, 0, 0)
            End If
        Catch ex As Exception
            ' A failure shows Err.Description in a message box and is not rethrown. If it happens
            ' partway, the lists and totals are left unreset, and the text built so far is still
            ' returned.
            MsgBox(Err.Description)
        End Try
        ' This returns the blank string for an empty group, the full section on success, or
        ' partial text after an error.
        Return result
    End Function
End Class
End Namespace
