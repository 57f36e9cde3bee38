' Fills a detail grid from the record picked in a summary grid, and switches the form between the
' summary and detail panels. A click on a summary row clears the detail grid and stores the
' clicked text. LoadRows then maps that text to a record index, writes one grid row per sub-list
' entry, hides rows whose red and yellow values are zero and appends a bold totals row. The back
' handler restores the summary panel, and the last handler builds one of two reports and opens the
' file it returns.
Imports Localization
Imports App.Forms

Namespace App
Partial Public Class RecordEntryForm
    Inherits Form

    Sub LoadRows()
        'loading label visible
        LoadingLabel().Visible = True
        LoadingLabel().BringToFront()
        Dim rowIndex As Integer = 0
        Dim zl As Integer = 0

        ' Running totals of the rounded values at positions 2 to 4 and 5 to 7 of each entry, used
        ' only for the totals row.
        Dim red As Double = 0
        Dim yel As Double = 0
        Dim blu As Double = 0

        Dim pRed As Double = 0
        Dim pYel As Double = 0
        Dim pBlu As Double = 0


        ' The same column text is matched against five texts in detail mode and eleven otherwise.
        ' For example, a match on the third Select case gives zl = 2 and loads Records(2)(8). Text
        ' that matches nothing leaves zl at 0, so record 0 is loaded.
        If IsDetailMode Then
            Dim str As String = SummaryGrid().CurrentRow.Cells(StringTable.GetText3567()).Value.ToString
            If str = StringTable.DecodedText3186() Then
                zl = 0
            ElseIf str = StringTable.DecodedText3187() Then
                zl = 1
            ElseIf str = StringTable.DecodedText3188() Then
                zl = 2
            ElseIf str = StringTable.DecodedText3085() Then
                zl = 3
            ElseIf str = StringTable.DecodedText3058() Then
                zl = 4
            End If
        Else

            Dim str As String = SummaryGrid().CurrentRow.Cells(StringTable.GetText3567()).Value.ToString
            Select Case str

                Case StringTable.CategoryName0()
                    zl = 0

                Case StringTable.GetString4041()
                    zl = 1

                Case StringTable.GetString4042()
                    zl = 2

                Case StringTable.GetString4043()
                    zl = 3

                Case StringTable.GetString4044()
                    zl = 4

                Case StringTable.GetString4045()
                    zl = 5

                Case StringTable.GetString4046()
                    zl = 6

                Case StringTable.GetString4047()
                    zl = 7

                Case StringTable.CategoryName8()
                    zl = 8

                Case StringTable.CategoryName9()
                    zl = 9

                Case StringTable.CategoryName10()
                    zl = 10

            End Select

        End If

        Dim subList As Object = Records(zl)(8)
        For k = 0 To subList.Count - 1
            rowIndex = DetailGrid().Rows.Add()
            ' A failure while filling a row shows the error and moves on. The row stays in the
            ' grid, but because the sums come after the cell writes, it adds nothing to the
            ' totals.
            Try


                DetailGrid().Rows(rowIndex).Cells(IndexColumn().Index).Value = rowIndex + 1
                DetailGrid().Rows(rowIndex).Cells(CodeColumn().Index).Value = subList(k)(1)
                DetailGrid().Rows(rowIndex).Cells(NameColumn().Index).Value = subList(k)(13)

                DetailGrid().Rows(rowIndex).Cells(AmountColumn().Index).Value = subList(k)(9)


                DetailGrid().Rows(rowIndex).Cells(RedColumn().Index).Value = myGTOOL.NumTool.GetRoundedVal(subList(k)(2), 2)
                DetailGrid().Rows(rowIndex).Cells(YellowColumn().Index).Value = myGTOOL.NumTool.GetRoundedVal(subList(k)(3), 2)
                DetailGrid().Rows(rowIndex).Cells(BlueColumn().Index).Value = myGTOOL.NumTool.GetRoundedVal(subList(k)(4), 2)

                DetailGrid().Rows(rowIndex).Cells(RedDiffColumn().Index).Value = myGTOOL.NumTool.GetRoundedVal(subList(k)(5), 2)
                DetailGrid().Rows(rowIndex).Cells(YellowDiffColumn().Index).Value = myGTOOL.NumTool.GetRoundedVal(subList(k)(6), 2)
                DetailGrid().Rows(rowIndex).Cells(BlueDiffColumn().Index).Value = myGTOOL.NumTool.GetRoundedVal(subList(k)(7), 2)

                rowIndex = rowIndex + 1

                red = red + myGTOOL.NumTool.GetRoundedVal(subList(k)(2), 2)
                yel = yel + myGTOOL.NumTool.GetRoundedVal(subList(k)(3), 2)
                blu = blu + myGTOOL.NumTool.GetRoundedVal(subList(k)(4), 2)

                pRed = pRed + myGTOOL.NumTool.GetRoundedVal(subList(k)(5), 2)
                pYel = pYel + myGTOOL.NumTool.GetRoundedVal(subList(k)(6), 2)
                pBlu = pBlu + myGTOOL.NumTool.GetRoundedVal(subList(k)(7), 2)

            Catch
                MsgBox(Err.Description)
            End Try
        Next

        Dim RC As Integer = 0
        For i = 0 To DetailGrid().Rows.Count - 1
            ' Rows whose red and yellow cells both equal zero are hidden, yet their values are
            ' still in the sums. A cell left Nothing also compares equal to 0. Example: three rows
            ' with one all-zero gives RC = 2, so a totals row is added; with a single visible row,
            ' none is added.
            If DetailGrid().Rows(i).Cells(RedColumn().Index).Value = 0 And DetailGrid().Rows(i).Cells(YellowColumn().Index).Value = 0 Then
                DetailGrid().Rows(i).Visible = False
            Else
                RC = RC + 1
            End If
        Next


        If RC > 1 Then

            Try
                ' Values fill columns in grid order: the four empty texts cover the first four
                ' columns and the six sums the next six. Any error in this block is ignored.
                rowIndex = DetailGrid().Rows.Add(StringTable.EmptyText(), StringTable.EmptyText(), StringTable.EmptyText(), StringTable.EmptyText(), red, yel, blu, pRed, pYel, pBlu)

                ' rowIndex holds the index returned for the appended total row.
                DetailGrid().Rows(rowIndex).DefaultCellStyle.BackColor = Color.LightGray
                DetailGrid().Rows(rowIndex).DefaultCellStyle.ForeColor = Color.Black
                DetailGrid().Rows(rowIndex).DefaultCellStyle.Font = New Drawing.Font(StringTable.ReportFontName(), 11, (FontStyle.Bold))
            Catch
            End Try


        End If


        DetailPanel().Visible = True
        DetailPanel().BringToFront()
        DetailGrid().Focus()

        'loading label invisible
        LoadingLabel().Visible = False

    End Sub

    Private Sub OnCellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
        Dim str As String = StringTable.EmptyText()

        ' Cleared first so LoadRows appends to an empty grid. An empty selection exits and leaves
        ' the grid empty.
        DetailGrid().Rows.Clear()

        str = SummaryGrid().CurrentRow.Cells(StringTable.GetText3567()).Value.ToString

        If str = StringTable.EmptyText() Then Exit Sub

        If _isConfirmed Then

            Call LoadConfirmedRows()

        Else
            If IsDetailMode Then
                SelectedLabel = str

                Call LoadRows()

                DetailTitleLabel().Text = StringTable.DetailTitlePrefix() + str
            Else
                ' CDbl throws for non-numeric text, and it does so before LoadRows runs.
                SelectedValue = CDbl(str)

                Call LoadRows()

                DetailTitleLabel().Text = StringTable.ValueTitlePrefix() + str + StringTable.ValueTitleSuffix()
            End If

        End If

    End Sub

    Private Sub OnBackClicked(sender As Object, e As EventArgs)
        ' Undoes the end of LoadRows: hides the detail panel, then shows, enables and focuses the
        ' summary panel.
        DetailPanel().Visible = False
        SummaryPanel().Visible = True
        SummaryPanel().Enabled = True
        SummaryPanel().BringToFront()
        SummaryGrid().Focus()
    End Sub

    Private Sub OnDeleteClicked(sender As Object, e As EventArgs)
        Dim str As String = StringTable.EmptyText()

        ' The Yes/No answer becomes the Boolean argument to whichever builder _isConfirmed
        ' selects, and No is the default button. Each builder returns a path.
        If MsgBox(StringTable.ExportConfirmQuestion(), MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
            If _isConfirmed Then

                str = Me.BuildExcelReport(True)

            Else

                str = Me.BuildSummaryReport(True)

            End If

        Else
            If _isConfirmed Then

                str = Me.BuildExcelReport(False)

            Else

                str = Me.BuildSummaryReport(False)

            End If

        End If


        ' The path is opened only if a file exists there. Otherwise a message with the information
        ' icon (style 64) shows the path.
        If My.Computer.FileSystem.FileExists(str) Then
            DataHelpers.RunProgram(str)
        Else
            MsgBox(StringTable.GetString1059() + str + StringTable.FileMissingSuffix(), 64)
        End If

    End Sub
End Class
End Namespace
