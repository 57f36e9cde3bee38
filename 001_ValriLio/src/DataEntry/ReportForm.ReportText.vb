' Builds the marked-up text of a report from a list of item rows, in one of two layouts chosen by
' reportType, and returns it as one string. Each row is made of cells from
' ReportHelpers.BuildFormattedElement and ReportHelpers.BuildRowEnd, and all marker text comes
' from StringTable. Check boxes on the form (d1–d4, blotThree, blost4Three) decide whether a title
' row appears, which name fields are shown and in how many columns. After a successful render the
' method replaces the caller's item lists with new empty ones and passes totals to
' ReportHelpers.FillArrayRange, so callers must read any data they still need before calling it.
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class ReportForm
    Inherits Form

    ''' <summary>
    ''' items, pendingItems, title and totals are ByRef, so the caller's variables change: items and
    ''' pendingItems are replaced by new lists. Each element of items is read late-bound by position
    ''' (0–7, 10, 11, 13, 14, 16, 20), so every element must support those indexes. totals and
    ''' grandTotals are read at positions 0, 1, 3 and 6. source and options are not read here.
    ''' </summary>
    Private Function BuildReportText(ByRef items As ArrayList, ByRef pendingItems As ArrayList, source As Object, ByRef title As String, options As Object, reportType As Integer, ByRef totals() As Double, Optional grandTotals() As Double = Nothing) As String
        ' This starting value is what comes back unchanged when items is empty, and also when
        ' reportType is neither 1 nor 2. In the second case the caller's lists are still replaced
        ' at the end.
        Dim result As String = StringTable.tmpPrint()
        ' bc is declared outside the loops because both Case branches use it as the row index.
        Dim bc As Integer = 0
        ' weight never changes, so every header, data and totals cell gets 1 as its fifth
        ' argument. The title rows pass 2 directly instead.
        Dim weight As Integer = 1
        ' Any exception raised while building shows Err.Description in a message box and sets the
        ' result back to StringTable.tmpPrint(), which throws away the partial text. If the
        ' failure happens before the reset at the end, the caller's items, pendingItems and totals
        ' are left untouched.
        Try
            ' nameText is overwritten at the start of each name cell, so nothing carries over from
            ' one row to the next.
            Dim nameText As String = StringTable.tmpPrint()
            ' With no items, no markup is produced and none of the ByRef arguments are reset.
            If items.Count > 0 Then
                Select Case reportType
                    ' Layout 1 is a flat table: one header row, one row per item, an optional
                    ' totals row and an optional grand-totals row.
                    Case 1
                        ' This prefix opens the whole output and is matched by GetString5846,
                        ' which is appended just before Exit Select.
                        result += StringTable.CachedString18208()
                        ' In this layout the title rows are written only when neither d1 nor d2 is
                        ' checked.
                        If Not Me.d1.Checked And Not Me.d2.Checked Then
                            ' The lowercased title is searched for StringTable.vblf(). If it is
                            ' found, the title is split over two title rows; otherwise one row is
                            ' written.
                            If title.ToLower.IndexOf(StringTable.vblf()) > -1 Then
                                ' The first title row holds the text before the separator. It
                                ' passes GetString5838 as the seventh argument, while the second
                                ' row passes tmpPrint().
                                result += StringTable.GetString19566() & (ReportHelpers.BuildFormattedElement(100, 9, 0, StringTable.CachedText1209(), 2, StringTable.StyleName(), StringTable.GetString5838(), True, False, False, 0, 0) + title.Substring(0, title.ToLower.IndexOf(StringTable.vblf()))) & (ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5844())
                                ' The second row takes the text starting four characters after the
                                ' match. For example, a match at index 7 puts characters 0–6 in
                                ' the first row and the text from index 11 onward in the second.
                                result += StringTable.GetString19566() & (ReportHelpers.BuildFormattedElement(100, 9, 0, StringTable.CachedText1209(), 2, StringTable.StyleName(), StringTable.tmpPrint(), True, False, False, 0, 0) + title.Substring(title.ToLower.IndexOf(StringTable.vblf()) + 4)) & (ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5844())
                            Else
                                ' If the trimmed title equals StringTable.tmpPrint(), the cell
                                ' gets ReportHelpers.Indent(0) in place of the title text.
                                result += StringTable.GetString19566() & (ReportHelpers.BuildFormattedElement(100, 9, 0, StringTable.CachedText1209(), 2, StringTable.StyleName(), StringTable.tmpPrint(), True, False, False, 0, 0) + IIf(title.Trim = StringTable.tmpPrint(), ReportHelpers.Indent(0), title)) & (ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5844())
                            End If
                        End If

                        ' Each row starts with GetString5837 and ends with GetString5844. Header
                        ' and totals cells pass GetString5838 as the seventh argument, where data
                        ' cells pass tmpPrint().
                        result += StringTable.GetString5837() + ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.HeaderCaption() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19577() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        ' When d4 or d3 is checked there is one name column, otherwise two, so
                        ' every row in this layout has eight cells or nine. The data and totals
                        ' rows below branch on the same condition to keep that count.
                        If Me.d4.Checked Or Me.d3.Checked Then
                            result += ReportHelpers.BuildFormattedElement(25, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + IIf(Me.d3.Checked, StringTable.NameCaption(), StringTable.NameCaption()) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        Else
                            ' In two-column mode the GetString847 column holds fields 2–4 and the
                            ' GetString838 column holds fields 5–7.
                            result += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString847() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString838() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        End If
                        ' Numeric columns use GetString19569 as the fourth argument; most text
                        ' columns use GetString19567.
                        result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Text19180() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.StringAt6528() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19578() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19579() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19580() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += StringTable.GetString5844()
                        ' Each item gives exactly one data row, with its cells in the same order
                        ' as the header row.
                        For bc = 0 To items.Count - 1
                            result += StringTable.GetString5837()
                            ' Fields 0 and 1 are joined as they stand. The array elements are
                            ' Object, so these cells are built late-bound.
                            result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + items(bc)(0) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + items(bc)(1) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            ' In one-column mode, d3 selects fields 2–4 and any other case (d4)
                            ' selects fields 5–7.
                            If Me.d4.Checked Or Me.d3.Checked Then
                                If Me.d3.Checked Then
                                    nameText = items(bc)(2)
                                    ' IIf is an ordinary function, so both of its branches are
                                    ' always evaluated: field 3 is read and trimmed even when
                                    ' blotThree is unchecked. The vblf separator goes in only when
                                    ' the trimmed part differs from tmpPrint(). For example, with
                                    ' parts P, Q, R and both boxes checked, where only R trims to
                                    ' tmpPrint(), the result is P, vblf, Q, tmpPrint(), R.
                                    nameText += IIf(Me.blotThree.Checked, IIf(Trim(items(bc)(3)) <> StringTable.tmpPrint(), StringTable.vblf(), StringTable.tmpPrint()) & items(bc)(3), StringTable.tmpPrint())
                                    ' blost4Three controls the third name part in the same way
                                    ' that blotThree controls the second.
                                    nameText += IIf(Me.blost4Three.Checked, IIf(Trim(items(bc)(4)) <> StringTable.tmpPrint(), StringTable.vblf(), StringTable.tmpPrint()) & items(bc)(4), StringTable.tmpPrint())
                                Else
                                    nameText = items(bc)(5)
                                    nameText += IIf(Me.blotThree.Checked, IIf(Trim(items(bc)(6)) <> StringTable.tmpPrint(), StringTable.vblf(), StringTable.tmpPrint()) & items(bc)(6), StringTable.tmpPrint())
                                    nameText += IIf(Me.blost4Three.Checked, IIf(Trim(items(bc)(7)) <> StringTable.tmpPrint(), StringTable.vblf(), StringTable.tmpPrint()) & items(bc)(7), StringTable.tmpPrint())
                                End If
                                result += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + nameText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            Else
                                ' Two-column mode builds both name groups in turn, reusing
                                ' nameText: fields 2–4 first, then fields 5–7.
                                nameText = items(bc)(2)
                                nameText += IIf(Me.blotThree.Checked, IIf(Trim(items(bc)(3)) <> StringTable.tmpPrint(), StringTable.vblf(), StringTable.tmpPrint()) & items(bc)(3), StringTable.tmpPrint())
                                nameText += IIf(Me.blost4Three.Checked, IIf(Trim(items(bc)(4)) <> StringTable.tmpPrint(), StringTable.vblf(), StringTable.tmpPrint()) & items(bc)(4), StringTable.tmpPrint())
                                result += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + nameText + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                                nameText = items(bc)(5)
                                nameText += IIf(Me.blotThree.Checked, IIf(Trim(items(bc)(6)) <> StringTable.tmpPrint(), StringTable.vblf(), StringTable.tmpPrint()) & items(bc)(6), StringTable.tmpPrint())
                                nameText += IIf(Me.blost4Three.Checked, IIf(Trim(items(bc)(7)) <> StringTable.tmpPrint(), StringTable.vblf(), StringTable.tmpPrint()) & items(bc)(7), StringTable.tmpPrint())
                                result += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + nameText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If
                            ' The numeric data cells come from fields 20, 11, 10 and 13, in that
                            ' order, all formatted with CachedString18214 and trimmed.
                            result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(items(bc)(20), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(items(bc)(11), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(items(bc)(10), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(items(bc)(13), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            ' The last cell reads a property of field 16 by late binding. The
                            ' property name comes from StringTable.GetString823(), and the value
                            ' is printed with ToString. Layout 2 uses the same value as its
                            ' sub-row count.
                            result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + CallByName(items(bc)(16), StringTable.GetString823(), CallType.Get).ToString() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += StringTable.GetString5844()
                        Next
                        ' A totals row is written only when there are at least two items, so a
                        ' single item never gets one.
                        If items.Count > 1 Then
                            result += StringTable.GetString5837()
                            result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.tmpPrint() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.tmpPrint() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If Me.d4.Checked Or Me.d3.Checked Then
                                ' The total caption sits in the name column. In two-column mode it
                                ' takes the first name column and the second is filled with
                                ' tmpPrint().
                                result += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.TotalCaption() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            Else
                                result += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.TotalCaption() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                result += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.tmpPrint() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If
                            ' The totals columns line up with the data columns: totals(6) sits
                            ' under field 20, totals(1) under 11, totals(0) under 10 and totals(3)
                            ' under 13. Other positions in the array are not shown.
                            result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(totals(6), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(totals(1), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(totals(0), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(totals(3), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.tmpPrint() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += StringTable.GetString5844()
                        End If
                        ' The grand-totals row is written whenever grandTotals is supplied, even
                        ' for a single item. It uses the same 6, 1, 0, 3 index order as totals.
                        If Not IsNothing(grandTotals) Then
                            result += StringTable.GetString5837()
                            result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.tmpPrint() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.tmpPrint() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If Me.d4.Checked Or Me.d3.Checked Then
                                ' In one-column mode this caption passes GetString19567 as the
                                ' fourth argument, while the two-column branch passes
                                ' GetString19569.
                                result += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19573() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            Else
                                result += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19573() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                result += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.tmpPrint() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If
                            result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(grandTotals(6), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(grandTotals(1), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(grandTotals(0), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(grandTotals(3), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.tmpPrint() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += StringTable.GetString5844()
                        End If
                        ' This suffix closes the output opened by CachedString18208.
                        result += StringTable.GetString5846()
                        Exit Select
                    ' Layout 2 has ten cells in every row. Each item row is followed by one
                    ' sub-row per entry of field 16, and grandTotals is never read here.
                    Case 2
                        result += StringTable.CachedString18208()
                        ' Here only d1 suppresses the title, and the title is never split.
                        If Not Me.d1.Checked Then
                            ' Unlike layout 1, the second argument here is 10 rather than 9.
                            result += StringTable.GetString19566() & (ReportHelpers.BuildFormattedElement(100, 10, 0, StringTable.CachedText1209(), 2, StringTable.StyleName(), StringTable.tmpPrint(), True, False, False, 0, 0) + IIf(title.Trim = StringTable.tmpPrint(), ReportHelpers.Indent(0), title)) & (ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5844())
                        End If
                        result += StringTable.GetString5837() + ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.HeaderCaption() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19577() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        ' The single name column's caption follows d3, the same check that picks
                        ' fields 2–4 or 5–7 in the data rows.
                        result += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + IIf(Me.d3.Checked, StringTable.GetString847(), StringTable.GetString838()) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Text19180() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString3874() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19581() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetStringSlot2646() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.StringAt6528() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19578() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.StringAt6392() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        result += StringTable.GetString5844()
                        ' Cell order in an item row is fields 0, 1, name, 20, two filler cells,
                        ' 14, 11, 10 and a final filler cell, matching the ten header cells.
                        For bc = 0 To items.Count - 1
                            result += StringTable.GetString5837()
                            result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + items(bc)(0) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + items(bc)(1) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            ' Without d3, fields 5–7 are used regardless of d4.
                            If Me.d3.Checked Then
                                nameText = items(bc)(2)
                                nameText += IIf(Me.blotThree.Checked, IIf(Trim(items(bc)(3)) <> StringTable.tmpPrint(), StringTable.vblf(), StringTable.tmpPrint()) & items(bc)(3), StringTable.tmpPrint())
                                nameText += IIf(Me.blost4Three.Checked, IIf(Trim(items(bc)(4)) <> StringTable.tmpPrint(), StringTable.vblf(), StringTable.tmpPrint()) & items(bc)(4), StringTable.tmpPrint())
                            Else
                                nameText = items(bc)(5)
                                nameText += IIf(Me.blotThree.Checked, IIf(Trim(items(bc)(6)) <> StringTable.tmpPrint(), StringTable.vblf(), StringTable.tmpPrint()) & items(bc)(6), StringTable.tmpPrint())
                                nameText += IIf(Me.blost4Three.Checked, IIf(Trim(items(bc)(7)) <> StringTable.tmpPrint(), StringTable.vblf(), StringTable.tmpPrint()) & items(bc)(7), StringTable.tmpPrint())
                            End If
                            result += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + nameText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            ' Field 20 is the only numeric value placed before the two filler
                            ' cells.
                            result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(items(bc)(20), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + StringTable.tmpPrint() + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                            result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + StringTable.tmpPrint() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            ' Fields 14, 11 and 10 fill columns seven to nine. The tenth cell gets
                            ' tmpPrint() because its value appears only in the sub-rows.
                            result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(items(bc)(14), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(items(bc)(11), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(items(bc)(10), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + StringTable.tmpPrint() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += StringTable.GetString5844()

                            Dim kl As Double() = New Double(3) {}
                            ' The loop bound is the same late-bound property of field 16 shown in
                            ' layout 1, converted to an integer. If it is zero, the item has no
                            ' sub-rows. Each sub-row is read as items(bc)(16)(gd).
                            For gd As Integer = 0 To CallByName(items(bc)(16), StringTable.GetString823(), CallType.Get) - 1
                                result += StringTable.GetString5837()
                                ' The first four cells of a sub-row are tmpPrint(), so sub-row
                                ' values start under the fifth header column.
                                result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + StringTable.tmpPrint() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + StringTable.tmpPrint() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                result += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + StringTable.tmpPrint() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + StringTable.tmpPrint() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                ' Sub-row fields 1 and 2 fill columns five and six, and fields 3,
                                ' 6, 5 and 8 fill columns seven to ten.
                                result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + items(bc)(16)(gd)(1) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                ' This cell is joined with & instead of +, so field 2 is always
                                ' concatenated as text whatever its runtime type.
                                result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) & items(bc)(16)(gd)(2) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(items(bc)(16)(gd)(3), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(items(bc)(16)(gd)(6), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(items(bc)(16)(gd)(5), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.tmpPrint(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(items(bc)(16)(gd)(8), StringTable.CachedString18214()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                result += StringTable.GetString5844()
                            Next
                        Next
                        ' As in layout 1, totals appear only for two or more items. Only
                        ' totals(6), totals(1) and totals(0) are shown, under fields 20, 11 and
                        ' 10; the field 14 column stays empty.
                        If items.Count > 1 Then
                            result += StringTable.GetString5837()
                            result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.tmpPrint() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.tmpPrint() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.tmpPrint() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            ' Totals in this layout are formatted with CachedText1486, whereas the
                            ' item and sub-row values use CachedString18214.
                            result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(totals(6), StringTable.CachedText1486()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.tmpPrint() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.tmpPrint() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.tmpPrint() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(totals(1), StringTable.CachedText1486()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(totals(0), StringTable.CachedText1486()).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), weight, StringTable.StyleName(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.tmpPrint() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            result += StringTable.GetString5844()
                        End If
                        result += StringTable.GetString5846()
                        Exit Select
                End Select
                ' These resets happen only when items was not empty and nothing threw an
                ' exception. Because the parameters are ByRef, the caller's variables now point to
                ' new, empty lists.
                pendingItems = New ArrayList
                items = New ArrayList
                ' totals is passed to FillArrayRange only after both layouts have read it for
                ' their totals rows. Moving this call earlier would change the printed totals.
                ReportHelpers.FillArrayRange(totals, 0, 0)
            End If
        Catch : MsgBox(Err.Description) : result = StringTable.tmpPrint() : End Try
        ' The returned string is either the full markup, or the StringTable.tmpPrint() value for
        ' empty input, an unknown reportType or an exception.
        Return result
    End Function
End Class
End Namespace
