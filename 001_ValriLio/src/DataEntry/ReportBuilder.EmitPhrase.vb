' Appends report rows to the shared ReportHelpers.OutputBuffer, with a numeric layout mode
' choosing which rows and in what form. Most rows are built from an opening string from
' StringTable, then one or more cells, and then a closing string. Each cell is BuildTagOption
' output, the cell text and BuildFlagSuffix output. Nothing is returned, and the buffer is the
' only state written, so rows appear in the buffer in the order callers invoke EmitPhrase. Modes
' 6, 13 and 17 append no closing string, and mode 13 calls EmitPhrase itself before writing its
' own row.
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Module ReportBuilder
    ''' <summary>
    ''' Parameters are typed Object and are turned into text with ToString, CStr or CInt depending
    ''' on the mode. caption, amount and note have defaults, so callers of simple layouts can omit
    ''' them. A Nothing passed explicitly throws NullReferenceException in any mode that calls
    ''' ToString on it.
    ''' </summary>
    Private Sub EmitPhrase(ByVal content As Object, ByVal amount As Object, Optional ByVal mode As Integer = 1, Optional ByVal caption As Object = "", Optional ByVal note As Object = "")
        ' Only modes 0 through 20 are handled, and there is no Case Else, so any other value
        ' appends nothing and raises no error.
        Select Case mode
            Case 0
                ' Mode 0 writes one cell whose text is ReportHelpers.Indent(0), so none of
                ' content, amount, caption or note reaches the output.
                ReportHelpers.OutputBuffer += StringTable.GetString5837() + BuildTagOption(100, 4, 0, StringTable.StyleText(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + ReportHelpers.Indent(0) + BuildFlagSuffix(True, True, False, False, False) + StringTable.GetString5844()
            Case 1
                ' Mode 1 sets the four-cell order also used by modes 2, 3, 8, 16, 18 and 20:
                ' caption, content, then two trailing cells. Here amount fills the third cell,
                ' which alone among those modes passes StringTable.GetString19569 as the fourth
                ' BuildTagOption argument, and the fourth cell is empty.
                ReportHelpers.OutputBuffer += StringTable.GetString5837() + BuildTagOption(3, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + caption.ToString + BuildFlagSuffix(True, True, False, False, True) + BuildTagOption(67, 0, 0, StringTable.StyleText(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + content + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(15, 0, 0, StringTable.GetString19569(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + amount.ToString + BuildFlagSuffix(True, True, False, False, True) + BuildTagOption(15, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + StringTable.EmptyText() + BuildFlagSuffix(True, True, False, False, False) + StringTable.GetString5844()
            Case 2
                ' Mode 2 reverses mode 1's trailing cells: the third cell is empty and passes 3 as
                ' the eleventh BuildTagOption argument, and amount moves to the fourth cell.
                ReportHelpers.OutputBuffer += StringTable.GetString5837() + BuildTagOption(3, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + caption.ToString + BuildFlagSuffix(True, True, False, False, True) + BuildTagOption(67, 0, 0, StringTable.StyleText(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + content + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(15, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 3, 0) + StringTable.EmptyText() + BuildFlagSuffix(True, True, False, False, True) + BuildTagOption(15, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + amount.ToString + BuildFlagSuffix(True, True, False, False, True) + StringTable.GetString5844()
            Case 3
                ' Mode 3 also puts amount last, but moves the 3 onto the amount cell and ends that
                ' cell with False, not True, as the last BuildFlagSuffix flag.
                ReportHelpers.OutputBuffer += StringTable.GetString5837() + BuildTagOption(3, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + caption.ToString + BuildFlagSuffix(True, True, False, False, True) + BuildTagOption(67, 0, 0, StringTable.StyleText(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + content + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(15, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + StringTable.EmptyText() + BuildFlagSuffix(True, True, False, False, True) + BuildTagOption(15, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 3, 0) + amount.ToString + BuildFlagSuffix(True, True, False, False, False) + StringTable.GetString5844()
            Case 4
                ' Mode 4 writes only two cells, caption then content, with 97 and 3 as the content
                ' cell's first two BuildTagOption arguments; amount is not read.
                ReportHelpers.OutputBuffer += StringTable.GetString5837() + BuildTagOption(3, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + caption.ToString + BuildFlagSuffix(True, True, False, False, True) + BuildTagOption(97, 3, 0, StringTable.StyleText(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + content + BuildFlagSuffix(True, True, False, False, False) + StringTable.GetString5844()
            Case 5
                ' Mode 5 first writes a coloured block of amount, converted with CStr, passing the
                ' module field _sentinelCode through CInt as the block's second argument. That
                ' field must therefore hold a value CInt can convert, or this line throws.
                ReportHelpers.OutputBuffer += StringTable.GetString5837() + BuildTagOption(85, 0, 0, StringTable.StyleText(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + ReportHelpers.BuildColoredBlock(CStr(amount), CInt(_sentinelCode), -1, 0, StringTable.GetString22568()) + StringTable.GetString5844()
                ' content is trimmed before it is compared with StringTable.EmptyText, so leading
                ' or trailing spaces never decide whether the three follow-up rows are written.
                If content.ToString.Trim <> StringTable.EmptyText() Then
                    ' The follow-up rows are a content row bracketed by two Indent(0) rows. The
                    ' fifth BuildTagOption argument is 1 on the first bracket row and 3 on the
                    ' content row and on the closing bracket row.
                    ReportHelpers.OutputBuffer += StringTable.GetString5837() + BuildTagOption(100, 4, 0, StringTable.StyleText(), 1, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + ReportHelpers.Indent(0) + BuildFlagSuffix(True, True, False, False, False) + StringTable.GetString5844()

                    ' An empty leading cell precedes content. This content cell is the only one in
                    ' the method passing True as the ninth BuildTagOption argument and True as the
                    ' fourth BuildFlagSuffix flag.
                    ReportHelpers.OutputBuffer += StringTable.GetString5837() + BuildTagOption(3, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + StringTable.EmptyText() + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(97, 3, 0, StringTable.StyleText(), 3, StringTable.LookupString16869(), StringTable.EmptyText(), True, True, False, 0, 0) + content + BuildFlagSuffix(True, True, False, True, True) + StringTable.GetString5844()

                    ReportHelpers.OutputBuffer += StringTable.GetString5837() + BuildTagOption(100, 4, 0, StringTable.StyleText(), 3, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + ReportHelpers.Indent(0) + BuildFlagSuffix(True, True, False, False, False) + StringTable.GetString5844()
                End If
            Case 6
                ' Mode 6 writes a coloured block of content with no closing string after it, so
                ' whatever is appended to the buffer next follows the block directly.
                ReportHelpers.OutputBuffer += StringTable.GetString5837() + BuildTagOption(85, 0, 0, StringTable.StyleText(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0)
                ReportHelpers.OutputBuffer += ReportHelpers.BuildColoredBlock(CStr(content), CInt(_sentinelCode), -1, 0, StringTable.GetString22568())
            Case 7
                ' Mode 7 chooses between two shapes by whether trimmed content is blank; mode 13
                ' reaches the blank shape by calling back with every argument empty.
                If content.ToString.Trim = StringTable.EmptyText() Then
                    ' The blank shape starts with ReportHelpers.BlankMarkup instead of the usual
                    ' opening string and then adds a single amount cell styled with
                    ' GetString22523.
                    ReportHelpers.OutputBuffer += ReportHelpers.BlankMarkup()
                    ReportHelpers.OutputBuffer += BuildFlagSuffix(True, True, False, False, False)
                    ReportHelpers.OutputBuffer += BuildTagOption(15, 0, 0, StringTable.GetString22523(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + amount.ToString + BuildFlagSuffix(True, True, False, False, False)
                    ReportHelpers.OutputBuffer += StringTable.GetString5844()
                Else
                    ' The non-blank shape writes an empty cell, then content followed by
                    ' Indent(5), then amount. The amount cell's eleventh argument is 0 when note
                    ' has text and 3 when it does not. This is the only place note is read.
                    ReportHelpers.OutputBuffer += StringTable.GetString5837() + BuildTagOption(3, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + StringTable.EmptyText() + BuildFlagSuffix(True, True, False, False, True) + BuildTagOption(82, 2, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + content + ReportHelpers.Indent(5) + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(15, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, IIf(note.ToString.Trim <> StringTable.EmptyText(), 0, 3), 0) + amount.ToString + BuildFlagSuffix(True, True, False, False, True) + StringTable.GetString5844()
                    ' A second row follows, started with BlankMarkup, holding one empty cell.
                    ' caption never appears as text in mode 7; it only sets that cell's eleventh
                    ' argument.
                    ReportHelpers.OutputBuffer += ReportHelpers.BlankMarkup()
                    ReportHelpers.OutputBuffer += BuildFlagSuffix(True, True, False, False, False)

                    ' Blank caption gives 7 and any other caption gives 0.
                    If caption.ToString.Trim = StringTable.EmptyText() Then

                        ReportHelpers.OutputBuffer += BuildTagOption(15, 0, 0, StringTable.GetString22523(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 7, 0) + StringTable.EmptyText() + BuildFlagSuffix(True, True, False, False, False)

                    Else
                        ReportHelpers.OutputBuffer += BuildTagOption(15, 0, 0, StringTable.GetString22523(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + StringTable.EmptyText() + BuildFlagSuffix(True, True, False, False, False)
                    End If

                    ReportHelpers.OutputBuffer += StringTable.GetString5844()
                End If
            Case 8
                ' Mode 8 leaves the third cell empty and puts amount in the fourth, both with 0 as
                ' the eleventh argument. Mode 20 builds the same cells except that its amount cell
                ' ends with False as the last BuildFlagSuffix flag.
                ReportHelpers.OutputBuffer += StringTable.GetString5837() + BuildTagOption(3, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + caption.ToString + BuildFlagSuffix(True, True, False, False, True) + BuildTagOption(67, 0, 0, StringTable.StyleText(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + content + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(15, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + StringTable.EmptyText() + BuildFlagSuffix(True, True, False, False, True) + BuildTagOption(15, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + amount.ToString + BuildFlagSuffix(True, True, False, False, True) + StringTable.GetString5844()
            Case 9
                ' Mode 9 fills the third cell with Indent(0) instead of empty text, gives it 3 as
                ' the eleventh argument and False as the eighth, then places amount in the fourth
                ' cell.
                ReportHelpers.OutputBuffer += StringTable.GetString5837() + BuildTagOption(3, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + caption.ToString + BuildFlagSuffix(True, True, False, False, True) + BuildTagOption(67, 0, 0, StringTable.StyleText(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + content + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(15, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 3, 0) + ReportHelpers.Indent(0) + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(15, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + amount.ToString + BuildFlagSuffix(True, True, False, False, True) + StringTable.GetString5844()
            Case 10
                ' Modes 10 and 11 build the same two cells, content plus Indent(5) and then
                ' amount. They differ only in the opening string, GetString22569 here and
                ' GetString5837 in mode 11.
                ReportHelpers.OutputBuffer += StringTable.GetString22569()
                ReportHelpers.OutputBuffer += BuildTagOption(85, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + content.ToString + ReportHelpers.Indent(5) + BuildFlagSuffix(True, True, False, False, False)
                ReportHelpers.OutputBuffer += BuildTagOption(15, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + amount.ToString + BuildFlagSuffix(True, True, False, False, True)
                ReportHelpers.OutputBuffer += StringTable.GetString5844()
            Case 11
                ReportHelpers.OutputBuffer += StringTable.GetString5837()
                ReportHelpers.OutputBuffer += BuildTagOption(85, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + content.ToString + ReportHelpers.Indent(5) + BuildFlagSuffix(True, True, False, False, False)
                ReportHelpers.OutputBuffer += BuildTagOption(15, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + amount.ToString + BuildFlagSuffix(True, True, False, False, True)
                ReportHelpers.OutputBuffer += StringTable.GetString5844()
            Case 12
                ReportHelpers.OutputBuffer += StringTable.GetString5837()
                ' Mode 12 compares content with StringTable.EmptyText without trimming, unlike
                ' modes 5 and 7, so content made only of spaces is written as it is. Both cells
                ' pass 7 as the eleventh argument.
                ReportHelpers.OutputBuffer += BuildTagOption(85, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 7, 0) + IIf(content = StringTable.EmptyText(), ReportHelpers.Indent(0), content.ToString) + BuildFlagSuffix(True, True, False, False, False)
                ReportHelpers.OutputBuffer += BuildTagOption(15, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 7, 0) + amount.ToString + BuildFlagSuffix(True, True, False, False, True)
                ReportHelpers.OutputBuffer += StringTable.GetString5844()
            Case 13
                ' Calling mode 7 with empty content takes its blank branch, so a BlankMarkup row
                ' with an empty amount cell is written before this mode's own row.
                EmitPhrase(StringTable.EmptyText(), StringTable.EmptyText(), 7, StringTable.EmptyText(), StringTable.EmptyText())
                ' The coloured block receives CInt(amount) as its second argument, so amount must
                ' be a number or numeric text or CInt throws. Like mode 6, this row gets no
                ' closing string.
                ReportHelpers.OutputBuffer += StringTable.GetString5837() + BuildTagOption(100, 2, 0, StringTable.StyleText(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + ReportHelpers.BuildColoredBlock(CStr(content), CInt(amount), -1, 0, StringTable.GetString22568())
            Case 14
                ' Modes 14 and 15 write a single content cell and differ only in the second
                ' BuildTagOption argument, 4 here and 2 in mode 15. Mode 19 repeats mode 15 with
                ' GetString22570 as the opening string.
                ReportHelpers.OutputBuffer += StringTable.GetString5837() + BuildTagOption(100, 4, 0, StringTable.StyleText(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + content + BuildFlagSuffix(True, True, False, False, False) + StringTable.GetString5844()
            Case 15
                ReportHelpers.OutputBuffer += StringTable.GetString5837() + BuildTagOption(100, 2, 0, StringTable.StyleText(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + content + BuildFlagSuffix(True, True, False, False, False) + StringTable.GetString5844()
            Case 16
                ' Mode 16 keeps mode 1's order, amount third and the fourth cell empty. It styles
                ' the amount cell with CachedText1438 and 3 as the eleventh argument instead of
                ' GetString19569 and 0.
                ReportHelpers.OutputBuffer += StringTable.GetString5837() + BuildTagOption(3, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + caption.ToString + BuildFlagSuffix(True, True, False, False, True) + BuildTagOption(67, 0, 0, StringTable.StyleText(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + content + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(15, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 3, 0) + amount.ToString + BuildFlagSuffix(True, True, False, False, True) + BuildTagOption(15, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + StringTable.EmptyText() + BuildFlagSuffix(True, True, False, False, False) + StringTable.GetString5844()
            Case 17
                ' Mode 17 passes CInt(amount) and CInt(Val(caption)) to the coloured block. Val
                ' reads only a leading number, so caption "12" gives 12, "7 rows" gives 7, and
                ' text with no leading digits gives 0. No closing string is appended.
                ReportHelpers.OutputBuffer += StringTable.GetString5837() + BuildTagOption(690, 0, 0, StringTable.StyleText(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + ReportHelpers.BuildColoredBlock(CStr(content), CInt(amount), -1, CInt(Val(caption)), StringTable.GetString22568())
            Case 18
                ' Mode 18 matches mode 1 except that the amount cell uses CachedText1438. The
                ' whole row is skipped when IsPlaceholderValue accepts the numeric value of
                ' amount. Val turns non-numeric amount text such as "abc" into 0 before that
                ' check.
                If Not IsPlaceholderValue(Val(amount)) Then
                    ReportHelpers.OutputBuffer += StringTable.GetString5837() + BuildTagOption(3, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + caption.ToString + BuildFlagSuffix(True, True, False, False, True) + BuildTagOption(67, 0, 0, StringTable.StyleText(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + content + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(15, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + amount.ToString + BuildFlagSuffix(True, True, False, False, True) + BuildTagOption(15, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + StringTable.EmptyText() + BuildFlagSuffix(True, True, False, False, False) + StringTable.GetString5844()
                End If
            Case 19
                ReportHelpers.OutputBuffer += StringTable.GetString22570() + BuildTagOption(100, 2, 0, StringTable.StyleText(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + content + BuildFlagSuffix(True, True, False, False, False) + StringTable.GetString5844()
            Case 20
                ReportHelpers.OutputBuffer += StringTable.GetString5837() + BuildTagOption(3, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + caption.ToString + BuildFlagSuffix(True, True, False, False, True) + BuildTagOption(67, 0, 0, StringTable.StyleText(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + content + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(15, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + StringTable.EmptyText() + BuildFlagSuffix(True, True, False, False, True) + BuildTagOption(15, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), True, False, False, 0, 0) + amount.ToString + BuildFlagSuffix(True, True, False, False, False) + StringTable.GetString5844()
        End Select
    End Sub
End Module
End Namespace
