' Builds the markup text of a report from a list of row arrays, in one of two layouts picked by an
' integer, with some columns switched on or off by the form's check boxes. The caller passes in
' the rows, a heading text strDVT and an array of totals that it has already computed. Every cell
' comes from ReportHelpers.BuildFormattedElement followed by BuildRowEnd, numbers are formatted by
' ReportHelpers.FormatNumberValue, and all literal text comes from StringTable. Layout 2 can split
' each row into sub-rows taken from a nested collection, and it sums those sub-rows itself. After
' a successful build, the caller's row lists are replaced with empty ones, so the next report
' needs freshly loaded rows.
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class ReportForm
    Inherits Form

    ''' <summary>
    ''' Returns the text it has built up. ARows holds one positionally indexed row per entry.
    ''' dbltoamn holds grand totals at indices 0, 1, 2, 4, 5 and 6, which line up with the numeric
    ''' columns. dbltoandieuchinh, when passed, is a second array read at the same indices. ARows,
    ''' ARows1 and dbltoamn are ByRef because they are reset at the end. intLoaitemp chooses the
    ''' layout. Any value other than 1 or 2 adds nothing to the text but still triggers that reset.
    ''' </summary>
    Private Function BuildReportText2(ByRef ARows As System.Collections.ArrayList, ByRef ARows1 As System.Collections.ArrayList,
                       handler As Object, ByRef strDVT As String, strDVGOCKETOAN As Object,
                       intLoaitemp As Integer, ByRef dbltoamn() As Double, Optional dbltoandieuchinh() As Double = Nothing) As String
        ' Output starts as StringTable.DefaultText and every later step appends to it. If ARows is
        ' empty, nothing else is appended and this is the whole result.
        Dim strHTML As String = StringTable.DefaultText
        ' i is the loop counter for both layouts' row loops. indexCount stays 1 and is passed
        ' unchanged to every cell call.
        Dim i As Integer = 0
        Dim indexCount As Integer = 1

        Try
            ' strgr is rebuilt for each row just before it is written into the wide name cell.
            Dim strgr As String = StringTable.DefaultText
            ' The reset of the lists and totals at the end sits inside this test, so an empty
            ' ARows leaves the caller's data untouched.
            If ARows.Count > 0 Then
                Select Case intLoaitemp
                    Case 1
                        ' Layout 1 opens with CachedString18208 and is closed by GetString5846
                        ' after its summary rows. The two must stay paired.
                        strHTML &= StringTable.CachedString18208
                        Dim intColSpan As Integer
                        ' Uses And, so both check states are read. The heading row above the table
                        ' is written only when neither txt_tk_no nor txt_tk_co is checked.
                        If Me.txt_tk_no.Checked = False And txt_tk_co.Checked = False Then
                            ' The span starts at 10, the number of header cells layout 1 writes
                            ' when every optional column is on. It loses one for each hidden
                            ' optional column. For example, chk_dvt off, chk_so_luong on and
                            ' chk_tien_ngoai_te off gives 10 - 2 = 8, so the heading spans exactly
                            ' the visible columns.
                            intColSpan = 10
                            If Me.chk_dvt.Checked = False Then
                                intColSpan -= 1
                            End If
                            If Me.chk_so_luong.Checked = False Then
                                intColSpan -= 1
                            End If
                            If Me.chk_tien_ngoai_te.Checked = False Then
                                intColSpan -= 1
                            End If
                            ' Only the searched copy is lowered, so SeparatorText is matched
                            ' without regard to case while the original casing is kept in the
                            ' output. When it matches, the heading becomes two rows: the text
                            ' before the match, and the text starting four characters after the
                            ' match begins. For example, a match at index 3 in a ten-character
                            ' strDVT puts characters 0-2 on the first row and 7-9 on the second.
                            If strDVT.ToLower.IndexOf(StringTable.SeparatorText) > -1 Then
                                ' The first of the two heading rows passes GetString5838 as its
                                ' seventh argument, while the second passes DefaultText. The rows
                                ' differ only in that argument and in which part of strDVT they
                                ' show.
                                strHTML &= StringTable.GetString19566 & ReportHelpers.BuildFormattedElement(100, intColSpan, 0, StringTable.CachedText1209, 2, StringTable.AlignText, StringTable.GetString5838, True, False, False, 0, 0) + strDVT.Substring(0, strDVT.ToLower.IndexOf(StringTable.SeparatorText)) & ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5844
                                strHTML &= StringTable.GetString19566 & ReportHelpers.BuildFormattedElement(100, intColSpan, 0, StringTable.CachedText1209, 2, StringTable.AlignText, StringTable.DefaultText, True, False, False, 0, 0) + strDVT.Substring(strDVT.ToLower.IndexOf(StringTable.SeparatorText) + 4) & ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5844

                            Else
                                ' IIf evaluates both branches. A strDVT whose trimmed value equals
                                ' StringTable.DefaultText is replaced by ReportHelpers.Indent(0),
                                ' so the heading row still gets content.
                                strHTML &= StringTable.GetString19566 & ReportHelpers.BuildFormattedElement(100, intColSpan, 0, StringTable.CachedText1209, 2, StringTable.AlignText, StringTable.DefaultText, True, False, False, 0, 0) + IIf(strDVT.Trim = StringTable.DefaultText, ReportHelpers.Indent(0), strDVT) & ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5844

                            End If
                        End If
                        ' The header row starts here and ends at the GetString5844 written after
                        ' the last header cell. Its cells must keep the same order and the same
                        ' check-box conditions as the data cells in the loop below, or values
                        ' shift under the wrong headers. Widths 5, 5 and 20 match the first three
                        ' data cells.
                        strHTML &= StringTable.GetString5837 + ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.HeaderText1 + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.GetString19577 + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        strHTML &= ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + IIf(Me.chk_ten_tk.Checked, StringTable.HeaderText2, StringTable.HeaderText2) + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                        ' Three optional columns follow, each written only when its check box is
                        ' ticked. The same three tests guard the matching data cells, the totals
                        ' cells and the second summary cells.
                        If Me.chk_dvt.Checked = True Then
                            strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.GetString4679 + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        End If
                        If Me.chk_so_luong.Checked = True Then
                            strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.CachedString5449 + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        End If
                        If Me.chk_tien_ngoai_te.Checked = True Then
                            strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.StringAt6528 + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        End If

                        ' The last four header cells are always written. With every option on,
                        ' this gives the ten columns the heading span starts from.
                        strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.GetString3877 + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.Text19180 + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.Text19267 + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.GetString19587 + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                        strHTML &= StringTable.GetString5844
                        ' Writes one table row per element of ARows. Cell order is column 0,
                        ' column 1, the composed name, then columns 14, 10 and 11 (each optional),
                        ' then 12, 20, 25 and 18. Numbers go through FormatNumberValue with
                        ' CachedString18214 and are trimmed.
                        For i = 0 To ARows.Count - 1
                            strHTML &= StringTable.GetString5837
                            strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + ARows(i)(0) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + ARows(i)(1) + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                            ' When chk_ten_tk is ticked, the name cell takes column 2 with extras
                            ' from columns 3 and 4. Otherwise it takes column 5 with extras from
                            ' columns 6 and 7.
                            If chk_ten_tk.Checked = True Then
                                strgr = ARows(i)(2)
                                ' Each extra is added only when its check box (chk_vnd, then
                                ' chk_vtc) is on. SeparatorText goes in front only if the trimmed
                                ' extra differs from DefaultText, but the extra itself is appended
                                ' either way. For example, column 2 "A", column 3 "B", chk_vnd on
                                ' and chk_vtc off gives "A" & SeparatorText & "B".
                                strgr += IIf(Me.chk_vnd.Checked, IIf(Trim(ARows(i)(3)) <> StringTable.DefaultText, StringTable.SeparatorText, StringTable.DefaultText) & ARows(i)(3), StringTable.DefaultText)
                                strgr += IIf(Me.chk_vtc.Checked, IIf(Trim(ARows(i)(4)) <> StringTable.DefaultText, StringTable.SeparatorText, StringTable.DefaultText) & ARows(i)(4), StringTable.DefaultText)
                            Else
                                strgr = ARows(i)(5)
                                strgr += IIf(Me.chk_vnd.Checked, IIf(Trim(ARows(i)(6)) <> StringTable.DefaultText, StringTable.SeparatorText, StringTable.DefaultText) & ARows(i)(6), StringTable.DefaultText)
                                strgr += IIf(Me.chk_vtc.Checked, IIf(Trim(ARows(i)(7)) <> StringTable.DefaultText, StringTable.SeparatorText, StringTable.DefaultText) & ARows(i)(7), StringTable.DefaultText)
                            End If
                            strHTML &= ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + strgr + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If Me.chk_dvt.Checked = True Then
                                ' Column 14 sits under the GetString4679 header. The totals row
                                ' puts dbltoamn(4) in the same position.
                                strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ARows(i)(14), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If
                            If Me.chk_so_luong.Checked = True Then
                                strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ARows(i)(10), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If
                            If Me.chk_tien_ngoai_te.Checked = True Then
                                strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ARows(i)(11), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If

                            ' Columns 12 and 20 are always shown. Their totals come from
                            ' dbltoamn(2) and dbltoamn(6).
                            strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ARows(i)(12), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ARows(i)(20), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            ' Column 25 is written as stored, with no number formatting. The
                            ' summary rows leave this position blank.
                            strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + ARows(i)(25) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ARows(i)(18), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= StringTable.GetString5844
                        Next

                        ' A totals row is written only when there are two or more rows. Its values
                        ' are read from the caller's dbltoamn, not summed here: index 4, 0 and 1
                        ' (each optional), then 2, 6, a blank cell and 5. These line up with
                        ' columns 14, 10, 11, 12, 20, 25 and 18.
                        If ARows.Count > 1 Then

                            strHTML &= StringTable.GetString5837
                            ' The three leading cells are blank but keep their widths, so the
                            ' figures after them fall under the right headers.
                            strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                            If Me.chk_dvt.Checked = True Then
                                strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(dbltoamn(4), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If
                            If Me.chk_so_luong.Checked = True Then
                                strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(dbltoamn(0), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If
                            If Me.chk_tien_ngoai_te.Checked = True Then
                                strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(dbltoamn(1), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If

                            strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(dbltoamn(2), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(dbltoamn(6), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(dbltoamn(5), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                            strHTML &= StringTable.GetString5844

                        End If

                        ' A second summary row is written whenever dbltoandieuchinh is passed,
                        ' even for a single data row. It uses the same index layout as dbltoamn
                        ' and puts GetString19573 in the name cell. The array must reach index 6,
                        ' or the exception ends in the Catch with this row half written.
                        If Not Information.IsNothing(dbltoandieuchinh) Then

                            strHTML &= StringTable.GetString5837
                            strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.GetString19573 + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                            If Me.chk_dvt.Checked = True Then
                                strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(dbltoandieuchinh(4), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If
                            If Me.chk_so_luong.Checked = True Then
                                strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(dbltoandieuchinh(0), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If
                            If Me.chk_tien_ngoai_te.Checked = True Then
                                strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(dbltoandieuchinh(1), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If

                            strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(dbltoandieuchinh(2), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(dbltoandieuchinh(6), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(dbltoandieuchinh(5), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= StringTable.GetString5844
                        End If
                        ' Closes the layout-1 table opened with CachedString18208.
                        strHTML &= StringTable.GetString5846

                    ' Layout 2 has eleven fixed columns and no optional ones. It can expand each
                    ' row into sub-rows taken from the nested collection in column 16.
                    Case 2
                        strHTML &= StringTable.CachedString18208
                        If Me.txt_tk_no.Checked = False And txt_tk_co.Checked = False Then
                            ' Uses the same heading condition as layout 1, but the span is fixed
                            ' at 11 to match the eleven header cells, and strDVT is never split.
                            strHTML &= StringTable.GetString19566 & ReportHelpers.BuildFormattedElement(100, 11, 0, StringTable.CachedText1209, 2, StringTable.AlignText, StringTable.DefaultText, True, False, False, 0, 0) + IIf(strDVT.Trim = StringTable.DefaultText, ReportHelpers.Indent(0), strDVT) & ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5844
                        End If
                        ' This header order is the template for every data row and sub-row. It
                        ' runs: columns 0 and 1, the name (label chosen by chk_ten_tk), two text
                        ' cells, four numeric cells, a narrow GetString19588 cell, and a final
                        ' numeric cell.
                        strHTML &= StringTable.GetString5837 + ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.HeaderText1 + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.GetString19577 + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        strHTML &= ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + IIf(Me.chk_ten_tk.Checked, StringTable.GetString847, StringTable.GetString838) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.GetString3874 + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.GetString19581 + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.GetString4679 + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.CachedString5449 + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.StringAt6528 + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.GetString3877 + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.GetString19588 + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.GetString19587 + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                        strHTML &= StringTable.GetString5844
                        ' Each ARows element starts one table row with its first three cells. The
                        ' rest of that row depends on the item count read from column 16.
                        For i = 0 To ARows.Count - 1
                            strHTML &= StringTable.GetString5837
                            strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + ARows(i)(0) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + ARows(i)(1) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            ' The name cell is composed exactly as in layout 1, from columns 2-4
                            ' or 5-7.
                            If chk_ten_tk.Checked = True Then
                                strgr = ARows(i)(2)
                                strgr += IIf(Me.chk_vnd.Checked, IIf(Trim(ARows(i)(3)) <> StringTable.DefaultText, StringTable.SeparatorText, StringTable.DefaultText) & ARows(i)(3), StringTable.DefaultText)
                                strgr += IIf(Me.chk_vtc.Checked, IIf(Trim(ARows(i)(4)) <> StringTable.DefaultText, StringTable.SeparatorText, StringTable.DefaultText) & ARows(i)(4), StringTable.DefaultText)
                            Else
                                strgr = ARows(i)(5)

                                strgr += IIf(Me.chk_vnd.Checked, IIf(Trim(ARows(i)(6)) <> StringTable.DefaultText, StringTable.SeparatorText, StringTable.DefaultText) & ARows(i)(6), StringTable.DefaultText)
                                strgr += IIf(Me.chk_vtc.Checked, IIf(Trim(ARows(i)(7)) <> StringTable.DefaultText, StringTable.SeparatorText, StringTable.DefaultText) & ARows(i)(7), StringTable.DefaultText)

                            End If
                            strHTML &= ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + strgr + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                            ' CallByName reads, by late binding, the member of column 16 that is
                            ' named by StringTable.GetString823. The loop below uses that value as
                            ' the number of sub-items. Zero means the row is finished from the
                            ' parent's own columns.
                            If CallByName(ARows(i)(16), StringTable.GetString823, CallType.Get) = 0 Then

                                ' With no sub-items, the two text cells and the narrow cell are
                                ' blank. The numeric cells come from columns 14, 10, 11, 12 and
                                ' 18, the same sources layout 1 uses.
                                strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ARows(i)(14), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ARows(i)(10), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ARows(i)(11), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ARows(i)(12), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ARows(i)(18), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                                strHTML &= StringTable.GetString5844
                            Else
                                ' arrd is declared inside the Else, so it starts at zero for each
                                ' parent row. Its five slots collect the sub-items' fields 3, 4,
                                ' 6, 7 and 10.
                                Dim arrd(4) As Double
                                ' The upper bound is read once, when the loop starts. j indexes
                                ' the nested collection directly, so the member named by
                                ' GetString823 must not exceed its indexable size.
                                For j As Integer = 0 To CallByName(ARows(i)(16), StringTable.GetString823, CallType.Get) - 1

                                    ' The first sub-item completes the row the parent started.
                                    ' Each later sub-item opens a new row with three blank leading
                                    ' cells, so its values line up under the same headers.
                                    If j > 0 Then
                                        strHTML &= StringTable.GetString5837
                                        strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                        strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                        strHTML &= ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    End If

                                    ' Sub-item fields 1 and 2 fill the two text columns. Fields 3,
                                    ' 4, 6 and 7 fill the four numeric columns. Field 9 fills the
                                    ' narrow column, formatted with GetString5799 rather than
                                    ' CachedString18214, and field 10 fills the last column.
                                    strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + ARows(i)(16)(j)(1) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) & ARows(i)(16)(j)(2) + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                                    strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ARows(i)(16)(j)(3), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ARows(i)(16)(j)(4), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ARows(i)(16)(j)(6), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ARows(i)(16)(j)(7), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) & ReportHelpers.FormatNumberValue(ARows(i)(16)(j)(9), StringTable.GetString5799).Trim() & ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.DefaultText, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ARows(i)(16)(j)(10), StringTable.CachedString18214).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    ' Ends the current sub-item's row. For the first sub-item,
                                    ' this also ends the row the parent opened.
                                    strHTML &= StringTable.GetString5844

                                    ' Val reads the leading numeric part of each field's text, so
                                    ' a field with no leading number adds 0. For example, two
                                    ' sub-items whose field 3 holds 2 and 5 leave arrd(0) = 7.
                                    arrd(0) += Val(ARows(i)(16)(j)(3))
                                    arrd(1) += Val(ARows(i)(16)(j)(4))
                                    arrd(2) += Val(ARows(i)(16)(j)(6))
                                    arrd(3) += Val(ARows(i)(16)(j)(7))
                                    arrd(4) += Val(ARows(i)(16)(j)(10))
                                Next
                                ' A subtotal row follows only when a parent has two or more
                                ' sub-items. Its text cells and narrow cell are blank, and the
                                ' sums are formatted with CachedText1486.
                                If CallByName(ARows(i)(16), StringTable.GetString823, CallType.Get) > 1 Then

                                    strHTML &= StringTable.GetString5837
                                    strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    strHTML &= ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(arrd(0), StringTable.CachedText1486).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(arrd(1), StringTable.CachedText1486).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(arrd(2), StringTable.CachedText1486).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(arrd(3), StringTable.CachedText1486).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(arrd(4), StringTable.CachedText1486).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    strHTML &= StringTable.GetString5844

                                End If
                            End If

                        Next


                        ' Grand totals for layout 2 again come from dbltoamn, not from arrd, and
                        ' appear only for two or more parent rows. The order is index 4, 0, 1, 2,
                        ' a blank cell, then 5. Unlike layout 1, index 6 is not read and no
                        ' dbltoandieuchinh row is written.
                        If ARows.Count > 1 Then

                            strHTML &= StringTable.GetString5837
                            strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                            strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                            ' These sums use CachedText1486, the same format as the subtotal rows,
                            ' not the CachedString18214 used on data rows.
                            strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(dbltoamn(4), StringTable.CachedText1486).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(dbltoamn(0), StringTable.CachedText1486).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(dbltoamn(1), StringTable.CachedText1486).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(dbltoamn(2), StringTable.CachedText1486).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + StringTable.DefaultText + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569, indexCount, StringTable.AlignText, StringTable.GetString5838, False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(dbltoamn(5), StringTable.CachedText1486).Trim() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            strHTML &= StringTable.GetString5844
                        End If

                        ' Closes the layout-2 table opened with CachedString18208.
                        strHTML &= StringTable.GetString5846

                End Select


                ' Reached only when the Select finishes without an exception. Because both
                ' parameters are ByRef, the caller's variables now point at new empty lists. A
                ' second call with the same variables therefore returns only DefaultText.
                ARows1 = New Collections.ArrayList
                ARows = New Collections.ArrayList

                ' Runs after every total has already been written into the text. Whatever
                ' FillArrayRange does to dbltoamn reaches the caller through ByRef, not this
                ' output.
                ReportHelpers.FillArrayRange(dbltoamn, 0, 0)
            End If

        Catch ex As Exception
            ' Any exception, such as an index past the end of a row or of dbltoamn, shows
            ' Err.Description in a message box. Control then falls through to the return, so the
            ' text built up to that point is returned and the reset of the lists and totals is
            ' skipped.
            MsgBox(Err.Description)
        End Try
        ' Returns the accumulated text, which is partial if the Catch ran.
        Return strHTML
    End Function

End Class
End Namespace
