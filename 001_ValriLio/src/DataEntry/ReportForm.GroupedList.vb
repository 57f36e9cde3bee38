' Builds one report string from a list of record arrays, either as a summary grouped by a pair of
' fields or as one row per record. Every fragment comes from Localization.StringTable or from the
' cell and row builders in App.Forms.ReportHelpers, and is appended in a fixed order: table
' opener, optional title row, column header row, data rows, optional totals row, table closer.
' Mode 1 groups records by fields 17 and 18 and sums field 27 for each group. Any other mode lists
' each record, and the form's checkboxes decide which columns and text parts appear. Afterwards
' the caller's list variables are replaced by new empty lists.
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop.Excel
Namespace DataEntry
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form

#Region "Function"
    ''' <summary>
    ''' records and extraRecords are ByRef only so they can be reassigned at the end. title is shown
    ''' in a title row, and mode picks the grouped or the listing layout. totals is read only by the
    ''' listing layout, and only when it has two or more records, at indexes 5 and 8. When that
    ''' happens and totals is Nothing, the indexing throws, the Catch reports it, and the text built
    ''' so far is returned.
    ''' </summary>
    Private Function BuildReport(ByRef records As System.Collections.ArrayList, ByRef extraRecords As System.Collections.ArrayList, ByVal owner As Object, ByRef title As String, ByVal mode As Integer, Optional ByRef totals As Double() = Nothing) As String
        Dim index As Integer
        Dim weight As Integer
        Dim total As Decimal
        index = 0
        ' weight stays 1 for the whole call and is passed unchanged to every cell builder.
        weight = 1
        ' Starts from the StringTable blank value and grows by concatenation. If no records are
        ' passed, this value is returned unchanged, with no table markup added.
        Dim result As String = Localization.StringTable.GetBlank()
        Try
            ' total is used only by the grouped layout. The listing layout takes its totals from
            ' the totals argument instead.
            total = 0
            ' Any mode value other than 1, including 0 and negatives, falls through to the listing
            ' layout.
            If mode = 1 Then
                ' groups and keys are parallel lists: keys(i) is the lookup key for groups(i).
                ' They must be added to together so that an index found in keys can be used
                ' directly in groups.
                Dim groups As New System.Collections.ArrayList
                Dim keys As New System.Collections.ArrayList
                Dim position As Integer = 0
                For index = 0 To records.Count - 1
                    ' The key joins field 17 and field 18 with a null character so that different
                    ' pairs cannot produce the same text. For example ("A1","B") gives "A1" &
                    ' Chr(0) & "B" and ("A","1B") gives "A" & Chr(0) & "1B", which stay distinct.
                    ' IndexOf scans the whole keys list, so the cost grows with the number of
                    ' distinct groups.
                    position = keys.IndexOf(records(index)(17) & vbNullChar & records(index)(18))
                    If position = -1 Then
                        ' A new group holds field 17, field 18, the running quantity from field
                        ' 27, and fields 4 and 7 of the first record seen with this key. Later
                        ' records in the group add to the quantity only. Groups keep the order in
                        ' which their keys first appear.
                        groups.Add(New Object() {records(index)(17), records(index)(18), records(index)(27), records(index)(4), records(index)(7)})
                        position = groups.Count - 1
                        keys.Add(records(index)(17) & vbNullChar & records(index)(18))
                    Else
                        ' This adds by late binding on whatever type field 27 holds, and the sum
                        ' replaces slot 2. Trace: records (X,1,qty 2), (Y,1,qty 5), (X,1,qty 3)
                        ' give group X,1 with quantity 5 and group Y,1 with quantity 5.
                        groups(position)(2) += records(index)(27)
                    End If
                Next
                ' groups is non-empty exactly when records is non-empty, so an empty input
                ' produces no table at all.
                If groups.Count > 0 Then
                    result &= Localization.StringTable.GetString19651()
                    ' Title row. When the trimmed title equals the StringTable blank value,
                    ' Indent(0) is used in its place. The second argument, 5, matches the five
                    ' columns emitted below.
                    result += Localization.StringTable.GetString19566() & Global.App.Forms.ReportHelpers.BuildFormattedElement(100, 5, 0, Localization.StringTable.CachedText1209(), 2, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetBlank(), True, False, False, 0, 0) + IIf(title.Trim = Localization.StringTable.GetBlank(), Global.App.Forms.ReportHelpers.Indent(0), title) & Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True) + Localization.StringTable.GetString5844()
                    ' Every row in this method opens with GetString5837 and closes with
                    ' GetString5844. A missing closer would leave the rows that follow unbalanced.
                    result += Localization.StringTable.GetString5837()
                    ' Column header row. Header and totals cells pass GetString5838 as the seventh
                    ' argument, while data cells pass the blank value. The first argument of each
                    ' cell (20, 10, 10, 30, 30) is the same in the header row and in the data
                    ' rows, so the columns line up.
                    result += Global.App.Forms.ReportHelpers.BuildFormattedElement(20, 0, 0, Localization.StringTable.CachedText1209(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.Text19267() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += Global.App.Forms.ReportHelpers.BuildFormattedElement(10, 0, 0, Localization.StringTable.CachedText1209(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.GetString19571() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += Global.App.Forms.ReportHelpers.BuildFormattedElement(10, 0, 0, Localization.StringTable.CachedText1438(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.GetString19663() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += Global.App.Forms.ReportHelpers.BuildFormattedElement(30, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.GetString847() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += Global.App.Forms.ReportHelpers.BuildFormattedElement(30, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.GetString838() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += Localization.StringTable.GetString5844()
                    ' One data row per group, in first-seen order. The columns are field 17, field
                    ' 18, the summed field 27, field 4 and field 7.
                    For index = 0 To groups.Count - 1
                        result += Localization.StringTable.GetString5837()
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(20, 0, 0, Localization.StringTable.CachedText1209(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetBlank(), True, False, False, 0, 0) + groups(index)(0).ToString + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(10, 0, 0, Localization.StringTable.CachedText1209(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetBlank(), False, False, False, 0, 0) + groups(index)(1).ToString + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        ' The summed quantity uses the same fourth argument, CachedText1438, as
                        ' the quantity cell in the totals row.
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(10, 0, 0, Localization.StringTable.CachedText1438(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetBlank(), False, False, False, 0, 0) + groups(index)(2).ToString + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(30, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetBlank(), False, False, False, 0, 0) + groups(index)(3).ToString + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(30, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetBlank(), False, False, False, 0, 0) + groups(index)(4).ToString + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += Localization.StringTable.GetString5844()
                        ' total is a Decimal, so each group quantity is converted to Decimal as
                        ' it is added and its fractional part is kept. A total beyond the
                        ' Decimal range throws and goes to the Catch.
                        total += groups(index)(2)
                    Next
                    ' The totals row is added only for two or more groups. A single group's row
                    ' already shows the whole quantity.
                    If groups.Count > 1 Then
                        result += Localization.StringTable.GetString5837()
                        ' The first totals cell passes 2 as its second argument, where every data
                        ' cell passes 0. The totals row then has four cells against the table's
                        ' five columns.
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(30, 2, 0, Localization.StringTable.CachedText1209(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.GetString19664() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        ' With the trace above, total is 5 + 5 = 10 and is written with
                        ' Decimal.ToString in the current culture.
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(10, 0, 0, Localization.StringTable.CachedText1438(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + total.ToString + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(30, 0, 0, Localization.StringTable.CachedText1438(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.GetBlank() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(30, 0, 0, Localization.StringTable.CachedText1438(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.GetBlank() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += Localization.StringTable.GetString5844()
                    End If
                    ' GetString5846 closes the table that GetString19651 opened. It is added only
                    ' inside the non-empty branch, so the two always come in pairs.
                    result += Localization.StringTable.GetString5846()
                End If
            Else
                ' sum is reused for the two composite text columns of each record and is rebuilt
                ' from scratch before each use.
                Dim sum As String = Localization.StringTable.GetBlank()
                ' An empty record list gives no opener, header or closer, and the method still
                ' clears the caller's lists below.
                If records.Count > 0 Then
                    ' The listing layout opens its table with CachedString18208, where the grouped
                    ' layout uses GetString19651.
                    result += Localization.StringTable.CachedString18208()
                    ' The title row appears only in compact view. Its second argument, 9, matches
                    ' the nine columns that compact view emits.
                    If Me.chkCompactView.Checked Then result += Localization.StringTable.GetString19566() & Global.App.Forms.ReportHelpers.BuildFormattedElement(100, 9, 0, Localization.StringTable.CachedText1209(), 2, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetBlank(), True, False, False, 0, 0) + IIf(title.Trim = Localization.StringTable.GetBlank(), Global.App.Forms.ReportHelpers.Indent(0), title) & Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True) + Localization.StringTable.GetString5844()
                    result += Localization.StringTable.GetString5837()
                    ' Header row. Compact view drops only the column for field 25. The same check
                    ' is repeated in the data and totals rows so that every row has 10 cells
                    ' normally, or 9 in compact view.
                    result += Global.App.Forms.ReportHelpers.BuildFormattedElement(3, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.GetString19568() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += Global.App.Forms.ReportHelpers.BuildFormattedElement(5, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.Text19267() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += Global.App.Forms.ReportHelpers.BuildFormattedElement(3, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.GetString19571() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    If Not Me.chkCompactView.Checked Then result += Global.App.Forms.ReportHelpers.BuildFormattedElement(15, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.GetString5968() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += Global.App.Forms.ReportHelpers.BuildFormattedElement(15, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.GetString847() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += Global.App.Forms.ReportHelpers.BuildFormattedElement(5, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.GetString3874() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += Global.App.Forms.ReportHelpers.BuildFormattedElement(5, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.GetStringSlot2563() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += Global.App.Forms.ReportHelpers.BuildFormattedElement(8, 0, 0, Localization.StringTable.GetString19569(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.GetStringSlot2646() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += Global.App.Forms.ReportHelpers.BuildFormattedElement(15, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.GetString838() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += Global.App.Forms.ReportHelpers.BuildFormattedElement(8, 0, 0, Localization.StringTable.GetString19569(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.GetString19665() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                    result += Localization.StringTable.GetString5844()
                    ' One row per record, in list order. Each record is indexed by position, so
                    ' every record must have at least 28 elements, up to index 27.
                    For index = 0 To records.Count - 1
                        result += Localization.StringTable.GetString5837()
                        ' Fields 1, 17 and 18 are joined to the markup with +. When a field is
                        ' Nothing or DBNull rather than a string, the late-bound + may throw, and
                        ' the Catch ends the report early.
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(3, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetBlank(), False, False, False, 0, 0) + records(index)(1) + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(5, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetBlank(), False, False, False, 0, 0) + records(index)(17) + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(3, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetBlank(), False, False, False, 0, 0) + records(index)(18) + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        ' This cell is skipped under the same condition as its header cell, which
                        ' keeps the columns aligned.
                        If Not Me.chkCompactView.Checked Then result += Global.App.Forms.ReportHelpers.BuildFormattedElement(15, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetBlank(), False, False, False, 0, 0) + records(index)(25).ToString + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        ' First composite column: field 4, then field 5 when chkShowDetail is
                        ' checked, then field 6 when chkShowExtra is checked.
                        sum = records(index)(4)
                        ' The separator is added only when the trimmed field is non-blank, but the
                        ' field itself is always appended while the box is checked. For example,
                        ' "A" with field 5 "B" gives "A", the separator, then "B". With field 5 "
                        ' ", it gives "A" followed by the two spaces.
                        sum += IIf(Me.chkShowDetail.Checked, IIf(Not Trim(records(index)(5)) = Localization.StringTable.GetBlank(), Localization.StringTable.GetSeparator(), Localization.StringTable.GetBlank()) & records(index)(5), Localization.StringTable.GetBlank())
                        sum += IIf(Me.chkShowExtra.Checked, IIf(Not Trim(records(index)(6)) = Localization.StringTable.GetBlank(), Localization.StringTable.GetSeparator(), Localization.StringTable.GetBlank()) & records(index)(6), Localization.StringTable.GetBlank())
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(15, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetBlank(), False, False, False, 0, 0) + sum + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(5, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetBlank(), False, False, False, 0, 0) + records(index)(2) + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(5, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetBlank(), False, False, False, 0, 0) + records(index)(3) + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        ' Field 13 is passed through FormatNumberValue with the CachedString18214
                        ' format and then trimmed. The totals row formats totals(5) the same way
                        ' in the same column.
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(8, 0, 0, Localization.StringTable.GetString19569(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetBlank(), False, False, False, 0, 0) + Global.App.Forms.ReportHelpers.FormatNumberValue(records(index)(13), Localization.StringTable.CachedString18214()).Trim + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        ' Second composite column, built like the first from fields 7, 8 and 9
                        ' under the same two checkboxes.
                        sum = records(index)(7)
                        sum += IIf(Me.chkShowDetail.Checked, IIf(Not Trim(records(index)(8)) = Localization.StringTable.GetBlank(), Localization.StringTable.GetSeparator(), Localization.StringTable.GetBlank()) & records(index)(8), Localization.StringTable.GetBlank())
                        sum += IIf(Me.chkShowExtra.Checked, IIf(Not Trim(records(index)(9)) = Localization.StringTable.GetBlank(), Localization.StringTable.GetSeparator(), Localization.StringTable.GetBlank()) & records(index)(9), Localization.StringTable.GetBlank())
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(15, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetBlank(), False, False, False, 0, 0) + sum + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        ' Field 27 is written with ToString. totals(8) appears under it in the
                        ' totals row.
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(8, 0, 0, Localization.StringTable.GetString19569(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetBlank(), False, False, False, 0, 0) + records(index)(27).ToString + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += Localization.StringTable.GetString5844()
                    Next
                    ' The totals row appears only for two or more records. The totals are taken
                    ' from the caller and not computed from records, so they need not match the
                    ' rows shown.
                    If records.Count > 1 Then
                        result += Localization.StringTable.GetString5837()
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(3, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.GetBlank() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(5, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.GetBlank() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(3, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.GetBlank() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        ' Compact view omits this cell too, so the totals row keeps the same cell
                        ' count as the header.
                        If Not Me.chkCompactView.Checked Then result += Global.App.Forms.ReportHelpers.BuildFormattedElement(15, 0, 0, Localization.StringTable.CachedText1209(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.GetBlank() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(15, 0, 0, Localization.StringTable.CachedText1209(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.GetBlank() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(5, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.GetBlank() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(5, 0, 0, Localization.StringTable.GetString19567(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.GetBlank() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        ' totals(5) sits in the eighth of ten columns (seventh in compact view),
                        ' under the column that shows field 13 in each row.
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(8, 0, 0, Localization.StringTable.GetString19569(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Global.App.Forms.ReportHelpers.FormatNumberValue(totals(5), Localization.StringTable.CachedString18214()).Trim + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(15, 0, 0, Localization.StringTable.CachedText1209(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + Localization.StringTable.GetBlank() + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        ' totals(8) fills the last column, under field 27, and is converted to
                        ' text with ToString and trimmed rather than formatted.
                        result += Global.App.Forms.ReportHelpers.BuildFormattedElement(8, 0, 0, Localization.StringTable.CachedText1438(), weight, Localization.StringTable.GetCellStyle(), Localization.StringTable.GetString5838(), False, False, False, 0, 0) + totals(8).ToString.Trim + Global.App.Forms.ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += Localization.StringTable.GetString5844()
                    End If
                    ' GetString5846 closes the table opened with CachedString18208.
                    result += Localization.StringTable.GetString5846()
                End If
            End If
        Catch ex As Exception
            ' Err.Description reflects the caught exception. The message box shows it, and
            ' execution continues below, so the caller receives whatever part of result was built
            ' before the failure rather than an exception.
            MsgBox(Err.Description, , Localization.StringTable.GetCaption())
        End Try
        ' Runs on success and after a caught failure alike. Only the caller's variables get new
        ' empty ArrayLists, and the old lists are not cleared. A second call made through the same
        ' variables therefore sees no records and adds no table.
        extraRecords = New System.Collections.ArrayList
        records = New System.Collections.ArrayList
        Return result
    End Function
#End Region

End Class
End Namespace
