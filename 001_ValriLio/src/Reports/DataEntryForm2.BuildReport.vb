' Builds report text into the shared ReportHelpers.OutputBuffer from an HTML-like template file
' read from DataHelpers.TemplateFolder. FirstCheckBox chooses between two layouts. In the grouped
' layout, the three group-level values and the detail-level value in ImportModule.RecordValues
' decide which placeholders are filled and which template sections are cut out. Rows from
' _itemList are then passed in runs to BuildReportText, and the result is wrapped between the kept
' template pieces. In the flat layout, every row plus a totals row goes into one table that
' ReportHelpers.RenderTableList merges into the template. LoadRows must run first because it
' receives the totals array before anything else reads it.
Imports App.Forms
Imports App.Forms2
Imports DataEntry
Imports Localization

Namespace Reports
Partial Public Class DataEntryForm2
    Inherits System.Windows.Forms.Form

    Public Function BuildReport() As Boolean
        ' Accumulates the text returned by each BuildReportText call in the grouped layout; it
        ' becomes the middle of the final buffer.
        Dim geky As String = StringTable.EmptyText
        ' Because the shared buffer is cleared before the Try, an exception partway through leaves
        ' it holding whatever had been built up to that point.
        ReportHelpers.OutputBuffer = StringTable.EmptyText
        Try

            ' qzmc and sldw track the current values of row columns 3 and 4, so a change in either
            ' one starts a new run of rows.
            Dim qzmc As String = StringTable.EmptyText
            Dim jzsjs As Integer = 0
            Dim sldw As String = StringTable.EmptyText
            ' Slots 1 and 2 are running totals of row columns 5 and 6; the array is passed to
            ' LoadRows and BuildReportText and read again for the flat totals row.
            Dim xtjg As Double() = New Double(2) {}
            Dim zLjymcjhlb As New ArrayList
            Dim jhlb(13) As Object
            Dim sndwjHzb As New ArrayList
            ' The upper bound is jhlb.Length, which is 14, giving slots 0 to 14: slot 0 later
            ' holds the row list and slots 1 to 14 hold the column labels set below.
            Dim SNDWJSJList(jhlb.Length) As Object
            Dim sjlist As Object = Nothing

            ' Runs before any label or template work, receiving the totals array, so anything it
            ' places in xtjg is already there when the rows are summed or the totals are
            ' formatted.
            Call LoadRows(xtjg)

            ' Default label order; some grouped branches below swap one label into slot 11, so a
            ' change here must be matched there.
            SNDWJSJList(1) = StringTable.LookupString17193
            SNDWJSJList(2) = StringTable.LookupString17194
            SNDWJSJList(3) = StringTable.LookupString17195
            SNDWJSJList(4) = StringTable.LookupString17196
            SNDWJSJList(5) = StringTable.LookupString17188
            SNDWJSJList(6) = StringTable.GetString8918
            SNDWJSJList(7) = StringTable.LookupString17197
            SNDWJSJList(8) = StringTable.LookupString17198
            SNDWJSJList(9) = StringTable.LookupString17199
            SNDWJSJList(10) = StringTable.LookupString17200
            SNDWJSJList(11) = StringTable.LookupString17201
            SNDWJSJList(12) = StringTable.LookupString17202
            SNDWJSJList(13) = StringTable.LookupString17203
            SNDWJSJList(14) = StringTable.LookupString17204

            ' Title rows go first in the table list, so both layouts render them ahead of the
            ' date-range row and, in the flat layout, ahead of the data table.
            MainForm.Instance.AddTitleRows(zLjymcjhlb, StringTable.LookupString17276, False, StringTable.EmptyText)
            ' Each half of the date text appears only if its saved-date slot is non-empty, so with
            ' both slots empty the row's value is an empty string.
            zLjymcjhlb.Add(New Object() {StringTable.LookupString17206, IIf(_saveDates(1) <> StringTable.EmptyText, StringTable.GetCachedString8130 & EndDate.Text, StringTable.EmptyText) & IIf(_saveDates(2) <> StringTable.EmptyText, StringTable.GetCachedString8131 & StartDate.Text, StringTable.EmptyText)})

            ' Grouped layout: fill placeholders, cut template sections by marker pairs, then emit
            ' rows group by group.
            If FirstCheckBox.Checked = True Then
                ReportHelpers.OutputBuffer = FileHelper.FileSystem.ReadAllText(DataHelpers.TemplateFolder & StringTable.LookupString17207)
                ' The title and date rows are merged in before any sections are cut, so their
                ' placeholders are filled whichever grouping branch runs.
                ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(zLjymcjhlb, ReportHelpers.OutputBuffer)
                ' First case is no group level set; the ElseIf chains below cover exactly one,
                ' exactly two, and the final Else covers all three, since VB's And binds tighter
                ' than Or.
                If ImportModule.RecordValues(ImportModule.GroupLevel1Index) = StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel2Index) = StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel3Index) = StringTable.EmptyText Then
                    If ImportModule.RecordValues(ImportModule.DetailLevelIndex) = StringTable.EmptyText Then
                        ' Rejoining pieces 2 and 3 drops piece 1 from the buffer; a chain of such
                        ' splits with different marker pairs removes several sections, and the
                        ' final split is kept so its piece 1 feeds BuildReportText while pieces 2
                        ' and 3 wrap the generated text.
                        sjlist = DataHelpers.SplitTemplate(StringTable.LookupString17208, StringTable.LookupString17209, ReportHelpers.OutputBuffer)
                        ReportHelpers.OutputBuffer = sjlist(2) & sjlist(3)
                        sjlist = DataHelpers.SplitTemplate(StringTable.LookupString17191, StringTable.LookupString17192, ReportHelpers.OutputBuffer)
                    Else
                        ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LookupString17277, ImportModule.RecordValues(ImportModule.DetailLevelIndex))
                        sjlist = DataHelpers.SplitTemplate(StringTable.LookupString17191, StringTable.LookupString17192, ReportHelpers.OutputBuffer)
                        ReportHelpers.OutputBuffer = sjlist(2) & sjlist(3)
                        sjlist = DataHelpers.SplitTemplate(StringTable.LookupString17278, StringTable.LookupString17209, ReportHelpers.OutputBuffer)
                        ReportHelpers.OutputBuffer = sjlist(2) & sjlist(3)
                        sjlist = DataHelpers.SplitTemplate(StringTable.LookupString17208, StringTable.LookupString17214, ReportHelpers.OutputBuffer)
                        ' Slot 8 starts with LookupString17198 and slot 11 with LookupString17201,
                        ' so these two assignments swap them when a detail level is present.
                        SNDWJSJList(8) = StringTable.LookupString17201
                        SNDWJSJList(11) = StringTable.LookupString17198
                    End If
                ElseIf ImportModule.RecordValues(ImportModule.GroupLevel1Index) <> StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel2Index) = StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel3Index) = StringTable.EmptyText Or ImportModule.RecordValues(ImportModule.GroupLevel1Index) = StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel2Index) <> StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel3Index) = StringTable.EmptyText Or ImportModule.RecordValues(ImportModule.GroupLevel1Index) = StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel2Index) = StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel3Index) <> StringTable.EmptyText Then
                    ' Fills the first placeholder with whichever single level is set; for example,
                    ' level 1 empty, level 2 "X" and level 3 empty give "X", and level 1 set alone
                    ' falls through to the final IIf arm.
                    ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LookupString17277, IIf(ImportModule.RecordValues(ImportModule.GroupLevel1Index) = StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel2Index) <> StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel3Index) = StringTable.EmptyText, ImportModule.RecordValues(ImportModule.GroupLevel2Index), IIf(ImportModule.RecordValues(ImportModule.GroupLevel1Index) = StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel2Index) = StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel3Index) <> StringTable.EmptyText, ImportModule.RecordValues(ImportModule.GroupLevel3Index), ImportModule.RecordValues(ImportModule.GroupLevel1Index))))
                    If ImportModule.RecordValues(ImportModule.DetailLevelIndex) = StringTable.EmptyText Then
                        sjlist = DataHelpers.SplitTemplate(StringTable.LookupString17191, StringTable.LookupString17192, ReportHelpers.OutputBuffer)
                        ReportHelpers.OutputBuffer = sjlist(2) & sjlist(3)
                        sjlist = DataHelpers.SplitTemplate(StringTable.LookupString17278, StringTable.LookupString17209, ReportHelpers.OutputBuffer)
                        ReportHelpers.OutputBuffer = sjlist(2) & sjlist(3)
                        sjlist = DataHelpers.SplitTemplate(StringTable.LookupString17208, StringTable.LookupString17214, ReportHelpers.OutputBuffer)
                    Else
                        ' With one group level and a detail value, the detail fills the second
                        ' placeholder, LookupString17212, because the group value already took the
                        ' first.
                        ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LookupString17212, ImportModule.RecordValues(ImportModule.DetailLevelIndex))
                        sjlist = DataHelpers.SplitTemplate(StringTable.LookupString17191, StringTable.LookupString17214, ReportHelpers.OutputBuffer)
                        ReportHelpers.OutputBuffer = sjlist(2) & sjlist(3)
                        sjlist = DataHelpers.SplitTemplate(StringTable.LookupString17279, StringTable.LookupString17209, ReportHelpers.OutputBuffer)
                        ReportHelpers.OutputBuffer = sjlist(2) & sjlist(3)
                        sjlist = DataHelpers.SplitTemplate(StringTable.LookupString17278, StringTable.LookupString17280, ReportHelpers.OutputBuffer)
                        ' Swaps slots 9 and 11, which start as LookupString17199 and
                        ' LookupString17201; each depth of grouping with a detail swaps a
                        ' different slot with 11.
                        SNDWJSJList(9) = StringTable.LookupString17201
                        SNDWJSJList(11) = StringTable.LookupString17199
                    End If
                ElseIf ImportModule.RecordValues(ImportModule.GroupLevel1Index) <> StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel2Index) <> StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel3Index) = StringTable.EmptyText Or ImportModule.RecordValues(ImportModule.GroupLevel1Index) <> StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel2Index) = StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel3Index) <> StringTable.EmptyText Or ImportModule.RecordValues(ImportModule.GroupLevel1Index) = StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel2Index) <> StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel3Index) <> StringTable.EmptyText Then
                    If ImportModule.RecordValues(ImportModule.DetailLevelIndex) = StringTable.EmptyText Then
                        ' Two levels set: the lower-numbered one fills the first placeholder and
                        ' the other the second, so level 1 "A" with level 3 "C" gives A then C.
                        If ImportModule.RecordValues(ImportModule.GroupLevel1Index) <> StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel2Index) <> StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel3Index) = StringTable.EmptyText Then
                            ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LookupString17277, ImportModule.RecordValues(ImportModule.GroupLevel1Index))
                            ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LookupString17212, ImportModule.RecordValues(ImportModule.GroupLevel2Index))
                        ElseIf ImportModule.RecordValues(ImportModule.GroupLevel1Index) <> StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel2Index) = StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel3Index) <> StringTable.EmptyText Then
                            ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LookupString17277, ImportModule.RecordValues(ImportModule.GroupLevel1Index))
                            ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LookupString17212, ImportModule.RecordValues(ImportModule.GroupLevel3Index))
                        ElseIf ImportModule.RecordValues(ImportModule.GroupLevel1Index) = StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel2Index) <> StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel3Index) <> StringTable.EmptyText Then
                            ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LookupString17277, ImportModule.RecordValues(ImportModule.GroupLevel2Index))
                            ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LookupString17212, ImportModule.RecordValues(ImportModule.GroupLevel3Index))
                        End If
                        sjlist = DataHelpers.SplitTemplate(StringTable.LookupString17191, StringTable.LookupString17214, ReportHelpers.OutputBuffer)
                        ReportHelpers.OutputBuffer = sjlist(2) & sjlist(3)
                        sjlist = DataHelpers.SplitTemplate(StringTable.LookupString17279, StringTable.LookupString17209, ReportHelpers.OutputBuffer)
                        ReportHelpers.OutputBuffer = sjlist(2) & sjlist(3)
                        sjlist = DataHelpers.SplitTemplate(StringTable.LookupString17278, StringTable.LookupString17280, ReportHelpers.OutputBuffer)
                    Else
                        If ImportModule.RecordValues(ImportModule.GroupLevel1Index) <> StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel2Index) <> StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel3Index) = StringTable.EmptyText Then
                            ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LookupString17277, ImportModule.RecordValues(ImportModule.GroupLevel1Index))
                            ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LookupString17212, ImportModule.RecordValues(ImportModule.GroupLevel2Index))
                        ElseIf ImportModule.RecordValues(ImportModule.GroupLevel1Index) <> StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel2Index) = StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel3Index) <> StringTable.EmptyText Then
                            ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LookupString17277, ImportModule.RecordValues(ImportModule.GroupLevel1Index))
                            ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LookupString17212, ImportModule.RecordValues(ImportModule.GroupLevel3Index))
                        ElseIf ImportModule.RecordValues(ImportModule.GroupLevel1Index) = StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel2Index) <> StringTable.EmptyText And ImportModule.RecordValues(ImportModule.GroupLevel3Index) <> StringTable.EmptyText Then
                            ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LookupString17277, ImportModule.RecordValues(ImportModule.GroupLevel2Index))
                            ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LookupString17212, ImportModule.RecordValues(ImportModule.GroupLevel3Index))
                        End If
                        ' With two group levels taken, the detail value goes to the third
                        ' placeholder, LookupString17281.
                        ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LookupString17281, ImportModule.RecordValues(ImportModule.DetailLevelIndex))
                        sjlist = DataHelpers.SplitTemplate(StringTable.LookupString17191, StringTable.LookupString17280, ReportHelpers.OutputBuffer)
                        ReportHelpers.OutputBuffer = sjlist(2) & sjlist(3)
                        sjlist = DataHelpers.SplitTemplate(StringTable.LookupString17282, StringTable.LookupString17209, ReportHelpers.OutputBuffer)
                        ReportHelpers.OutputBuffer = sjlist(2) & sjlist(3)
                        sjlist = DataHelpers.SplitTemplate(StringTable.LookupString17279, StringTable.LookupString17283, ReportHelpers.OutputBuffer)
                        ' Swaps slots 10 and 11, which start as LookupString17200 and
                        ' LookupString17201.
                        SNDWJSJList(10) = StringTable.LookupString17201
                        SNDWJSJList(11) = StringTable.LookupString17200
                    End If
                Else
                    ' All three levels are set, so each level fills its own placeholder in order;
                    ' this branch changes no labels.
                    ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LookupString17277, ImportModule.RecordValues(ImportModule.GroupLevel1Index))
                    ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LookupString17212, ImportModule.RecordValues(ImportModule.GroupLevel2Index))
                    ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LookupString17281, ImportModule.RecordValues(ImportModule.GroupLevel3Index))

                    If ImportModule.RecordValues(ImportModule.DetailLevelIndex) = StringTable.EmptyText Then
                        sjlist = DataHelpers.SplitTemplate(StringTable.LookupString17191, StringTable.LookupString17280, ReportHelpers.OutputBuffer)
                        ReportHelpers.OutputBuffer = sjlist(2) & sjlist(3)
                        sjlist = DataHelpers.SplitTemplate(StringTable.LookupString17282, StringTable.LookupString17209, ReportHelpers.OutputBuffer)
                        ReportHelpers.OutputBuffer = sjlist(2) & sjlist(3)
                        sjlist = DataHelpers.SplitTemplate(StringTable.LookupString17279, StringTable.LookupString17283, ReportHelpers.OutputBuffer)
                    Else
                        ' Here the detail value uses a fourth placeholder, LookupString17213,
                        ' since the three group levels fill the first three.
                        ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LookupString17213, ImportModule.RecordValues(ImportModule.DetailLevelIndex))
                        sjlist = DataHelpers.SplitTemplate(StringTable.LookupString17191, StringTable.LookupString17283, ReportHelpers.OutputBuffer)
                        ReportHelpers.OutputBuffer = sjlist(2) & sjlist(3)
                        sjlist = DataHelpers.SplitTemplate(StringTable.LookupString17282, StringTable.LookupString17209, ReportHelpers.OutputBuffer)
                    End If
                End If
                ' Rows are accumulated into sndwjHzb, and a run is flushed through BuildReportText
                ' whenever column 3 or 4 changes, unless ThirdChoice or FifthChoice is checked; in
                ' that case all rows go to the single call after the loop.
                For i As Integer = 0 To _itemList.Count - 1
                    If ThirdChoice.Checked = False And FifthChoice.Checked = False Then
                        ' Example with (column 3, column 4) rows (A,x), (A,y), (B,z): row 0
                        ' differs from the empty start and calls BuildReportText with the
                        ' still-empty list, row 1 flushes heading "A" plus separator plus "x", row
                        ' 2 flushes "A" plus separator plus "y", and the call after the loop
                        ' flushes "B" plus separator plus "z".
                        If qzmc <> _itemList(i)(3) Or sldw <> _itemList(i)(4) Then
                            geky &= BuildReportText(sndwjHzb, zLjymcjhlb, xtjg, sjlist(1), IIf(qzmc.Trim <> StringTable.EmptyText, qzmc & StringTable.CachedText1480, StringTable.EmptyText) & sldw, SNDWJSJList)
                            ' On a change of column 3, sldw is cleared so the column 4 check below
                            ' always takes the new row's value.
                            If qzmc <> _itemList(i)(3) Then
                                ' The separator block is added only between groups: geky is still
                                ' blank before the first non-empty output, so nothing precedes it.
                                If geky.Trim <> StringTable.EmptyText And SecondCheckBox.Checked = True Then geky += StringTable.CachedText1528 & ReportHelpers.DefaultSlot & StringTable.CachedText1528
                                qzmc = _itemList(i)(3)
                                sldw = StringTable.EmptyText
                            End If
                            If sldw <> _itemList(i)(4) Then
                                sldw = _itemList(i)(4)
                            End If
                        End If
                    End If
                    ' Every row is added and totalled, whether or not a flush happened just before
                    ' it; a flushed run restarts from whatever BuildReportText leaves in the list.
                    sndwjHzb.Add(_itemList(i))
                    ' Val reads the leading number and yields 0 for blank or non-numeric text, so
                    ' "12abc" adds 12 and "" adds 0.
                    xtjg(1) += Val(_itemList(i)(5))
                    xtjg(2) += Val(_itemList(i)(6))
                Next
                ' Flushes the last run, which the loop never does itself because it flushes only
                ' on a change.
                geky &= BuildReportText(sndwjHzb, zLjymcjhlb, xtjg, sjlist(1), IIf(qzmc.Trim <> StringTable.EmptyText, qzmc & StringTable.CachedText1480, StringTable.EmptyText) & sldw, SNDWJSJList)
                ' Pieces 2 and 3 here come from the last split in whichever branch ran, so the
                ' generated rows land where that split's piece 1 was.
                ReportHelpers.OutputBuffer = sjlist(2) & geky & sjlist(3)

            Else
                ' Flat layout: one table of all rows, rendered by RenderTableList instead of
                ' BuildReportText.
                ReportHelpers.OutputBuffer = FileHelper.FileSystem.ReadAllText(DataHelpers.TemplateFolder & StringTable.LookupString17210)
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.LookupString17211, ImportModule.RecordValues(ImportModule.TitleIndex))
                ' This assignment shares the same ArrayList as _itemList, so the totals row added
                ' below is appended to _itemList itself.
                sndwjHzb = _itemList
                If sndwjHzb.Count > 0 Then
                    ' ReDim without Preserve creates a new 14-slot array of Nothing; slots 7 to 12
                    ' stay Nothing while the others are set below.
                    ReDim jhlb(jhlb.Length - 1)
                    jhlb(0) = StringTable.EmptyText
                    jhlb(1) = StringTable.EmptyText
                    jhlb(2) = StringTable.EmptyText
                    jhlb(3) = StringTable.EmptyText
                    jhlb(4) = StringTable.EmptyText
                    ' Totals are not summed in this branch, so xtjg(1) and xtjg(2) hold only what
                    ' the earlier LoadRows call placed there, or zero.
                    jhlb(5) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(xtjg(1), StringTable.CachedText1523) & StringTable.GetCachedString7953
                    jhlb(6) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(xtjg(2), StringTable.CachedText1523) & StringTable.GetCachedString7953
                    jhlb(13) = StringTable.EmptyText
                    sndwjHzb.Add(jhlb)
                End If
                ' Slot 0 carries the row list and slots 1 to 14 the labels, giving RenderTableList
                ' one entry holding both data and headers.
                SNDWJSJList(0) = sndwjHzb
                ' Clone gives a shallow copy of the array, so the entry holds its own array object
                ' while sharing the same row list and label strings.
                zLjymcjhlb.Add(New Object() {StringTable.LookupString17190, SNDWJSJList.Clone})

                ' The title and date rows added earlier render together with this table in one
                ' pass.
                ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(zLjymcjhlb, ReportHelpers.OutputBuffer)

            End If
        Catch ex As Exception
            ' Errors are shown to the user and swallowed, so execution continues to the Return.
            MsgBox(Err.Description)
        End Try

        ' The result is True on every path, including after a caught exception.
        Return True
    End Function

End Class
End Namespace
