' Turns a tree of report rows into fixed-width text lines and lists top-level rows in the grid.
' AppendTreeNodes walks the rows depth-first and appends one string to the caller's lines array
' for each row that passes the section filter, calling itself on non-empty child collections. The
' ByRef indent is shared across that recursion. PopulateGrid fills DgMain with one row per entry
' and stores each entry's position in the list.
Imports Localization

Namespace App.Forms
Partial Class ReportForm3
    Inherits System.Windows.Forms.Form

    Public Function AppendTreeNodes(
                           ByVal rows As ArrayList,
                           ByRef indent As Int32, ByRef lines As Object, ByVal maxLevel As Integer,
                           ByVal section As Integer, ByVal isDebit As Boolean) As Object
        ' Returns True in every case; the real result is the lines array, which grows in place
        ' through the ByRef parameter.
        Dim i As Integer
        Dim lastIndex As Integer
        Dim showRow As Boolean
        ' For a section other than 1, 2 or 3 no case changes this, so every row is printed.
        showRow = True
        For i = 0 To rows.Count - 1
            Select Case section
                Case 1, 2 '正面 ,反面
                    If isDebit = True Then
                        showRow = (rows(i)(ColumnDebit) > 0.0)
                    Else
                        showRow = (rows(i)(ColumnCredit) > 0.0)
                    End If
                Case 3 '最後一行
                    showRow = (Math.Abs(rows(i)(ColumnBalance)) > 0.0)
            End Select
            If showRow = True Then
                ' Grows lines while keeping earlier entries; the write index is then read back
                ' from the same count member.
                ReDim Preserve lines(CallByName(lines, StringTable.CountMemberName(), CallType.Get))

                lastIndex = CallByName(lines, StringTable.CountMemberName(), CallType.Get) - 1 'it's a number of last row

                lines(lastIndex) = Strings.Space(indent) '前空白 初值

                '餘額方向
                Select Case rows(i)(ColumnDirection)
                    ' A direction value other than 0, 1 or 2 matches no case, so no name text is
                    ' appended.
                    Case 0 '沒方向
                        '餘額狀態
                        lines(lastIndex) += DataHelpers.PadText(rows(i)(ColumnName), 35, " "c)
                    Case 1 '借方餘額
                        ' Looks up the name with a direction prefix through the shared connection,
                        ' then pads it to the same 35 columns as the plain case.
                        lines(lastIndex) += DataHelpers.PadText(DataHelpers.LookupText(DataHelpers.ConnectionHolder.Connection, StringTable.ResourceString14174() & rows(i)(ColumnName), True), 35, " "c)
                    Case 2 '貸方餘額
                        lines(lastIndex) += DataHelpers.PadText(DataHelpers.LookupText(DataHelpers.ConnectionHolder.Connection, StringTable.CreditLookupText() & rows(i)(ColumnName), True), 35, " "c)
                End Select

                lines(lastIndex) += Space(1)

                ' Aligns amounts across levels: with maxLevel 2 and indent 3 the gap is 3, and it
                ' is appended twice, giving 6 spaces. Rows deeper than maxLevel*3 get no gap.
                If maxLevel * 3 - indent > 0 Then
                    lines(lastIndex) += Strings.Space(maxLevel * 3 - indent)
                    lines(lastIndex) += Strings.Space(maxLevel * 3 - indent)
                End If
                ' Top-level rows get an extra 8 spaces and a marker before the amount.
                If indent = 0 Then
                    lines(lastIndex) += Space(8)
                    lines(lastIndex) += StringTable.CachedText1474()
                End If

                If section = 3 Then '最後一行
                    If isDebit = True Then
                        ' For the final section a debit line shows the balance negated, so a
                        ' balance of -120 prints as 120.
                        lines(lastIndex) += ReportHelpers.FormatNumberValue(-rows(i)(ColumnBalance), StringTable.AmountFormatText())
                    Else
                        lines(lastIndex) += ReportHelpers.FormatNumberValue(rows(i)(ColumnBalance), StringTable.AmountFormatText())
                    End If
                Else
                    If isDebit = True Then
                        lines(lastIndex) += ReportHelpers.FormatNumberValue(rows(i)(ColumnDebit), StringTable.AmountFormatText())
                    Else
                        lines(lastIndex) += ReportHelpers.FormatNumberValue(rows(i)(ColumnCredit), StringTable.AmountFormatText())
                    End If
                End If

                ' Trailing filler depends on depth: indent 6 adds 3 spaces and the marker, indent
                ' 3 adds only the marker, and indent 0 adds nothing.
                If indent > 3 Then
                    lines(lastIndex) += Strings.Space(indent - 3)
                    lines(lastIndex) += StringTable.CachedText1474() & Strings.Space(11)
                Else
                    If indent > 0 Then
                        lines(lastIndex) += StringTable.CachedText1474() & Strings.Space(11)
                    End If
                End If
                If ReportHelpers.GetTypeLabel(rows(i)(ColumnChildren)) = StringTable.CachedText1436() Then
                    If CallByName(rows(i)(ColumnChildren), StringTable.GetString823(), CallType.Get) > 0 Then
                        ' indent is ByRef, so it must be restored after the recursive call;
                        ' otherwise later siblings would print one level deeper.
                        indent += 3
                        Call Me.AppendTreeNodes(rows(i)(ColumnChildren), indent, lines, maxLevel, section, isDebit)
                        indent -= 3
                    End If
                End If
            End If
        Next
        Return True
    End Function

    Private Sub PopulateGrid(ByVal rows As ArrayList)
        Dim rowIndex As Integer
        Dim i As Integer
        rowIndex = 0
        DgMain.Rows.Clear()
        DgMain.AlternatingRowsDefaultCellStyle = Nothing
        DgMain.ColumnHeadersVisible = False
        Select Case CurrentMode
            Case FirstMode
                DgDebDesColumn.HeaderText = StringTable.TextEntry17521()
                DgCredDesColumn.HeaderText = StringTable.TextEntry17522()
            Case SecondMode
                DgDebDesColumn.HeaderText = StringTable.GetString5198()
                DgCredDesColumn.HeaderText = StringTable.StringAt32952()
            Case ThirdMode
                DgDebDesColumn.HeaderText = StringTable.StringAt32951()
                DgCredDesColumn.HeaderText = StringTable.LoadString31097()
        End Select
        ' Scales the description column width by the display factor.
        DgDebDesColumn.Width = 760 * DataHelpers.ScaleFactor

        ' Only the debit description column stays visible among these six columns.
        DgDebAmt1Column.Visible = False
        DgDebAmtColumn.Visible = False
        DgCredAmtColumn.Visible = False
        DgCredDesColumn.Visible = False
        DgCredAmt1Column.Visible = False
        i = 0

        For i = 0 To rows.Count - 1
            Me.DgMain.Rows.Add(1)
            rowIndex = Me.DgMain.RowCount - 1
            DgMain.Item(StringTable.StringAt32817(), rowIndex).Value = rows(i)(ColumnCode)
            DgMain.Item(StringTable.StringAt32822(), rowIndex).Value = rows(i)(ColumnName)
            DgMain.Item(StringTable.StringAt32887(), rowIndex).Value = rows(i)(ColumnDirection)
            ' Keeps the entry's index in rows, so a grid row can be mapped back to its source
            ' entry after the grid is filled.
            DgMain.Item(StringTable.StringAt32889(), rowIndex).Value = i
        Next
    End Sub

    ''' <summary>
    ''' Compared in PopulateGrid's Select Case against CurrentMode to choose the column header
    ''' texts.
    ''' </summary>
    Public ReadOnly FirstMode As Object
    Public ReadOnly SecondMode As Object
    Public ReadOnly ThirdMode As Object
    Private ReadOnly ColumnDirection As Object
End Class
End Namespace
