' Lays out a fixed-width text report: BuildPageArray builds the page header lines, and
' WriteDetailRow appends one row for the current _reader record to a buffer. AppendColumns
' supplies the repeated column groups for BuildPageArray. All three use the same geometry: a
' 25-character label field, then 12-character right-aligned fields, with two spaces between fields
' inside a group. Header and rows therefore line up only when both are built with the same
' printMode and columnMode. Page state lives in the caller's pageNumber and lineCount, and the
' header array is handed back to ReportHelpers.WriteNestedItems at each page break.
Namespace App.Forms
Partial Public Class ReportForm2
    Inherits Form

    ''' <summary>
    ''' Builds one row from the current _reader record, appends it to target, and counts it against
    ''' the page. It returns True on every path.
    ''' </summary>
    Public Function WriteDetailRow(ByVal target, ByVal printMode, ByVal columnMode, ByVal header, ByRef pageNumber, ByRef lineCount, ByVal reserved1, ByVal reserved2, ByVal reserved3)
        Dim rowText
        ' The first 25 characters are the record's label field, left-aligned and space-padded.
        ' When printMode is not 1, this field is the whole row.
        rowText = DataHelpers.AlignLeft(_reader.Item(Localization.StringTable.LookupString18744()), 25, " "c)

        If printMode = 1 Then
            rowText = rowText + Space(2)
            Dim total
            ' columnMode 2 gives a single 12-wide total, so the row is 25+2+12 = 39 characters.
            ' Any other columnMode gives four fields, 25+2+4*12+3*2 = 81 characters, matching the
            ' columnMode 3 header.
            If columnMode = 2 Then
                ' The total is eight reader fields summed, minus the ResourceString14269 field.
                total = _reader.Item(Localization.StringTable.ResourceString14267()) + _reader.Item(Localization.StringTable.GetString842()) + _reader.Item(Localization.StringTable.ResourceString14273()) + _reader.Item(Localization.StringTable.ResourceString14265()) + _reader.Item(Localization.StringTable.CachedStringAt18908()) + _reader.Item(Localization.StringTable.ResourceString14264()) + _reader.Item(Localization.StringTable.ResourceString14272()) + _reader.Item(Localization.StringTable.ResourceString14266()) - _reader.Item(Localization.StringTable.ResourceString14269())
                ' IIf evaluates both branches, so FormatNumberValue is called even when the total
                ' is zero. Only the result is chosen: zero prints CachedText1435 right-aligned in
                ' 12 characters instead of a number.
                rowText = rowText + IIf(total <> 0, ReportHelpers.FormatNumberValue(total, Localization.StringTable.CachedStringAt18892()), DataHelpers.AlignRight(Localization.StringTable.CachedText1435(), 12, " "c))
            Else
                ' First of four fields: the ResourceString14267 field alone, blanked to the
                ' placeholder when zero.
                rowText = rowText + IIf(_reader.Item(Localization.StringTable.ResourceString14267()) <> 0, ReportHelpers.FormatNumberValue(_reader.Item(Localization.StringTable.ResourceString14267()), Localization.StringTable.CachedStringAt18892()), DataHelpers.AlignRight(Localization.StringTable.CachedText1435(), 12, " "c))
                rowText = rowText + Space(2)
                ' Second field: three fields summed, less the ExtraColumnString field. The sum is
                ' computed twice, once for the zero test and once for formatting.
                rowText = rowText + IIf(_reader.Item(Localization.StringTable.GetString842()) + _reader.Item(Localization.StringTable.ResourceString14265()) + _reader.Item(Localization.StringTable.ResourceString14273()) - _reader.Item(Localization.StringTable.ExtraColumnString()) <> 0, ReportHelpers.FormatNumberValue(_reader.Item(Localization.StringTable.GetString842()) + _reader.Item(Localization.StringTable.ResourceString14265()) + _reader.Item(Localization.StringTable.ResourceString14273()) - _reader.Item(Localization.StringTable.ExtraColumnString()), Localization.StringTable.CachedStringAt18892()), DataHelpers.AlignRight(Localization.StringTable.CachedText1435(), 12, " "c))
                rowText = rowText + Space(2)
                ' Third field: three other fields summed, less the ResourceString14268 field.
                rowText = rowText + IIf(_reader.Item(Localization.StringTable.ResourceString14264()) + _reader.Item(Localization.StringTable.ResourceString14266()) + _reader.Item(Localization.StringTable.ResourceString14272()) - _reader.Item(Localization.StringTable.ResourceString14268()) <> 0, ReportHelpers.FormatNumberValue(_reader.Item(Localization.StringTable.ResourceString14264()) + _reader.Item(Localization.StringTable.ResourceString14266()) + _reader.Item(Localization.StringTable.ResourceString14272()) - _reader.Item(Localization.StringTable.ResourceString14268()), Localization.StringTable.CachedStringAt18892()), DataHelpers.AlignRight(Localization.StringTable.CachedText1435(), 12, " "c))
                rowText = rowText + Space(2)
                ' The fourth-field total uses the same eight fields as the columnMode 2 total, but
                ' subtracts the ExtraColumnString field rather than the ResourceString14269 field.
                total = _reader.Item(Localization.StringTable.ResourceString14267()) + _reader.Item(Localization.StringTable.GetString842()) + _reader.Item(Localization.StringTable.ResourceString14273()) + _reader.Item(Localization.StringTable.ResourceString14265()) + _reader.Item(Localization.StringTable.CachedStringAt18908()) + _reader.Item(Localization.StringTable.ResourceString14264()) + _reader.Item(Localization.StringTable.ResourceString14272()) + _reader.Item(Localization.StringTable.ResourceString14266()) - _reader.Item(Localization.StringTable.ExtraColumnString())
                rowText = rowText + IIf(total <> 0, ReportHelpers.FormatNumberValue(total, Localization.StringTable.CachedStringAt18892()), DataHelpers.AlignRight(Localization.StringTable.CachedText1435(), 12, " "c))
            End If
        End If

        ReportHelpers.AppendToBuffer(target, rowText)
        lineCount = lineCount + 1
        ' The page break comes after the 59th line. For example, if lineCount is 58 on entry, it
        ' becomes 59 and a form feed is written, pageNumber rises, and the header is handed to
        ' WriteNestedItems.
        If lineCount > 58 Then
            ReportHelpers.AppendToBuffer(target, ReportHelpers.FormFeedChar)
            pageNumber = pageNumber + 1
            ReportHelpers.WriteNestedItems(header, lineCount)
        End If
        Return True
    End Function
    ''' <summary>
    ''' Returns the header lines for one page. printMode 1 gives entries 1 to 7, and any other
    ''' printMode gives entries 1 to 8. Every line is centred or ruled to the width of the label
    ''' line, so that width must be settled before the array is filled.
    ''' </summary>
    Public Function BuildPageArray(ByVal columnMode, ByVal printMode, ByVal columnCount, ByVal reserved1)
        Dim result
        Dim indexLine
        ' indexLine keeps this default unless printMode is not 1, and it is only placed in the
        ' array in that case.
        indexLine = Localization.StringTable.DefaultString()
        Dim labelLine
        labelLine = DataHelpers.AlignLeft(Localization.StringTable.StringAt6579(), 25, " "c)

        Dim captionLine
        captionLine = Space(25)

        If printMode = 1 Then
            labelLine = labelLine + Space(2)
            captionLine = captionLine + Space(2)
            ' The header columns match WriteDetailRow: one total column for columnMode 2, and four
            ' for columnMode 3. Any other columnMode adds no header columns, leaving 27
            ' characters.
            If columnMode = 2 Then
                captionLine = captionLine + DataHelpers.AlignRight(Localization.StringTable.GetString13487(), 12, " "c)
                labelLine = labelLine + DataHelpers.AlignRight(Localization.StringTable.LabelString(), 12, " "c)
            ElseIf columnMode = 3 Then
                captionLine = captionLine + DataHelpers.AlignRight(Localization.StringTable.LookupString15297(), 12, " "c)
                labelLine = labelLine + DataHelpers.AlignRight(Localization.StringTable.LabelString(), 12, " "c)

                captionLine = captionLine + Space(2)
                labelLine = labelLine + Space(2)

                captionLine = captionLine + DataHelpers.AlignRight(Localization.StringTable.StringAt32758(), 12, " "c)
                labelLine = labelLine + DataHelpers.AlignRight(Localization.StringTable.GetString842(), 12, " "c)

                captionLine = captionLine + Space(2)
                labelLine = labelLine + Space(2)

                captionLine = captionLine + DataHelpers.AlignRight(Localization.StringTable.StringAt6369(), 12, " "c)
                labelLine = labelLine + DataHelpers.AlignRight(Localization.StringTable.ResourceString14264(), 12, " "c)

                captionLine = captionLine + Space(2)
                labelLine = labelLine + Space(2)
                captionLine = captionLine + DataHelpers.AlignRight(Localization.StringTable.GetString13487(), 12, " "c)
                labelLine = labelLine + DataHelpers.AlignRight(Localization.StringTable.LabelString(), 12, " "c)
            End If

        Else

            ' In column-group layout, the index line starts with 25 spaces so group titles sit
            ' above their groups.
            indexLine = Space(25)
            For i = 1 To columnCount
                ' Str gives positive numbers a leading space, such as " 1". AppendColumns trims
                ' the title before centring it.
                AppendColumns(indexLine, labelLine, captionLine, columnMode, Str(i))
            Next
            ' A Total group is added only when there is more than one group. So columnCount 3
            ' yields groups 1, 2, 3 and Total, and columnCount 0 yields none.
            If columnCount > 1 Then
                AppendColumns(indexLine, labelLine, captionLine, columnMode, Localization.StringTable.TotalString())
            End If

        End If

        Dim width

        If printMode = 1 Then

            ' Index 0 is never set. Lines occupy indices 1 to 7 here and 1 to 8 below.
            result = New Object(7) {}

            width = Len(labelLine)
            ' When WideStart differs from DefaultString, the first line is wrapped in WideStart
            ' and WideEnd and centred in half the line width, for example 40.5 for an 81-character
            ' line. Otherwise it is centred across the full width.
            If ReportHelpers.WideStart <> Localization.StringTable.DefaultString() Then
                result(1) = ReportHelpers.WideStart + DataHelpers.CenterText(DataHelpers.NormalizeText(DataHelpers.SettingsStore(DataHelpers.SettingsKey)), width / 2) + ReportHelpers.WideEnd
            Else
                result(1) = DataHelpers.CenterText(DataHelpers.NormalizeText(DataHelpers.SettingsStore(DataHelpers.SettingsKey)), width)
            End If

            result(2) = DataHelpers.CenterText(Localization.StringTable.StringAt32750(), width)
            ' The period line joins three formatted dates, NextPeriodStart, PeriodStart and
            ' PeriodEnd, with StringTable text between them, then centres the result.
            result(3) = DataHelpers.CenterText(Localization.StringTable.LazyStringAt32326() + DataHelpers.FormatDate(DataHelpers.NextPeriodStart, True) + Localization.StringTable.LazyStringAt32327() + DataHelpers.FormatDate(DataHelpers.PeriodStart, True) + Localization.StringTable.GetCachedString7956() + DataHelpers.FormatDate(DataHelpers.PeriodEnd, True), width)
            ' Rules above and below the column headings repeat CachedText1435 across the full
            ' width.
            result(4) = DataHelpers.RepeatText(Localization.StringTable.CachedText1435(), width)
            result(5) = captionLine
            result(6) = labelLine
            result(7) = DataHelpers.RepeatText(Localization.StringTable.CachedText1435(), width)

        Else

            result = New Object(8) {}

            ' width comes from labelLine, which AppendColumns keeps in step with captionLine and
            ' indexLine.
            width = Len(labelLine)
            result(1) = DataHelpers.CenterText(Localization.StringTable.StringAt32759(), width)
            result(2) = DataHelpers.CenterText(Localization.StringTable.StringAt32760(), width)
            result(3) = DataHelpers.CenterText(Localization.StringTable.LazyStringAt32326() + DataHelpers.FormatDate(DataHelpers.NextPeriodStart, True) + Localization.StringTable.LazyStringAt32327() + DataHelpers.FormatDate(DataHelpers.PeriodStart, True) + Localization.StringTable.GetCachedString7956() + DataHelpers.FormatDate(DataHelpers.PeriodEnd, True), width)

            result(4) = DataHelpers.RepeatText(Localization.StringTable.CachedText1435(), width)
            result(5) = indexLine
            result(6) = captionLine
            result(7) = labelLine
            result(8) = DataHelpers.RepeatText(Localization.StringTable.CachedText1435(), width)
        End If
        Return result
    End Function
    ''' <summary>
    ''' Appends one column group to all three header lines, which are passed by reference. Each line
    ''' first gets space, CachedText1474 and space, so the group prefixes stay equal in length. It
    ''' returns True on every path.
    ''' </summary>
    Public Function AppendColumns(ByRef indexLine, ByRef labelLine, ByRef captionLine, ByVal columnMode, ByVal columnTitle)
        indexLine += Space(1)
        indexLine += Localization.StringTable.CachedText1474()
        indexLine += Space(1)
        labelLine += Space(1)
        labelLine += Localization.StringTable.CachedText1474()
        labelLine += Space(1)
        captionLine += Space(1)
        captionLine += Localization.StringTable.CachedText1474()
        captionLine += Space(1)
        ' In columnMode 2, a group is one 12-wide field, so the title is centred in 12 characters.
        If columnMode = 2 Then
            indexLine += DataHelpers.CenterText(DataHelpers.TrimText(columnTitle), 12)
            captionLine += DataHelpers.AlignRight(Localization.StringTable.GetString13487(), 12, " "c)
            labelLine += DataHelpers.AlignRight(Localization.StringTable.LabelString(), 12, " "c)
        Else
            captionLine += DataHelpers.AlignRight(Localization.StringTable.LookupString15297(), 12, " "c)
            labelLine += DataHelpers.AlignRight(Localization.StringTable.LabelString(), 12, " "c)
            captionLine += Space(2)
            labelLine += Space(2)

            captionLine += DataHelpers.AlignRight(Localization.StringTable.StringAt32758(), 12, " "c)
            labelLine += DataHelpers.AlignRight(Localization.StringTable.GetString842(), 12, " "c)
            captionLine += Space(2)
            labelLine += Space(2)

            captionLine += DataHelpers.AlignRight(Localization.StringTable.StringAt6369(), 12, " "c)
            labelLine += DataHelpers.AlignRight(Localization.StringTable.ResourceString14264(), 12, " "c)
            captionLine += Space(2)
            labelLine += Space(2)

            captionLine += DataHelpers.AlignRight(Localization.StringTable.GetString13487(), 12, " "c)
            labelLine += DataHelpers.AlignRight(Localization.StringTable.LabelString(), 12, " "c)

            ' In any other columnMode, a group is four 12-wide fields with three 2-space gaps,
            ' 4*12+3*2 = 54 characters, so the title is centred across 54.
            indexLine += DataHelpers.CenterText(DataHelpers.TrimText(columnTitle), 54)
        End If
        Return True

    End Function


End Class
End Namespace
