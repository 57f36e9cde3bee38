' Builds and shows a report from the entry form's selections. RunSearch turns the period and
' status combo box choices into a filter string and loads Records through LoadRecords or
' BuildStatisticsRows, depending on which button raised the event. It then fills the grid and
' swaps the input panel for the report panel. Records, IsDetailMode and _isConfirmed are shared
' state that RunSearch sets before PopulateGrid reads them. ReturnToInput undoes the panel swap.
Imports myGTOOL
Imports App.Forms
Imports Localization
Namespace App
Partial Public Class RecordEntryForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shared click handler for several buttons; the sender's name, not the event, decides whether
    ''' the report runs in detail, confirmed or summary mode.
    ''' </summary>
    Private Sub RunSearch(sender As Object, e As EventArgs)
        ' An empty InputGrid stops the search before any state or panel changes.
        If InputGrid.RowCount = 0 Then Exit Sub

        Dim filterText As String = StringTable.DefaultText()
        ' The whole search runs only when a period other than the default text is chosen;
        ' otherwise nothing happens and the loading label stays hidden.
        If PeriodComboBox.Text <> StringTable.DefaultText() Then
            LoadingLabel.Visible = True
            LoadingLabel.BringToFront()

            ' Access level 9 maps only indexes 0 to 4 to restricted filters, and other levels map
            ' 0 to 12. An index with no case leaves filterText at the default, so a restricted
            ' user on index 5 searches with no period filter.
            If _accessLevel = 9 Then
                Select Case PeriodComboBox.SelectedIndex
                    Case 1
                        filterText = StringTable.RestrictedFilter1()
                    Case 2
                        filterText = StringTable.RestrictedFilter2()
                    Case 3
                        filterText = StringTable.RestrictedFilter3()
                    Case 4
                        filterText = StringTable.RestrictedFilter4()
                    Case 0
                        filterText = StringTable.AllPeriodsFilter()
                End Select
            Else
                Select Case PeriodComboBox.SelectedIndex
                    Case 1
                        filterText = StringTable.PeriodFilter1()
                    Case 2
                        filterText = StringTable.PeriodFilter2()
                    Case 3
                        filterText = StringTable.PeriodFilter3()
                    Case 4
                        filterText = StringTable.PeriodFilter4()
                    Case 5
                        filterText = StringTable.PeriodFilter5()
                    Case 6
                        filterText = StringTable.PeriodFilter6()
                    Case 7
                        filterText = StringTable.PeriodFilter7()
                    Case 8
                        filterText = StringTable.PeriodFilter8()
                    Case 9
                        filterText = StringTable.PeriodFilter9()
                    Case 10
                        filterText = StringTable.PeriodFilter10()
                    Case 11
                        filterText = StringTable.PeriodFilter11()
                    Case 12
                        filterText = StringTable.PeriodFilter12()
                    Case 0
                        ' For the all-periods choice outside access level 9, a RunCounter of 2017
                        ' picks its own all-periods filter.
                        If DataHelpers.RunCounter = 2017 Then
                            filterText = StringTable.AllPeriodsFilter2017()
                        Else
                            filterText = StringTable.AllPeriodsFilter()
                        End If
                End Select
            End If

            ' CallByName reads the sender's property named by MemberNameText and compares it with
            ' the button names. Any sender that matches neither button gets summary mode, with
            ' both flags cleared.
            If CallByName(sender, StringTable.MemberNameText(), CallType.Get) = DetailButton.Name Then
                _isConfirmed = False
                IsDetailMode = True
                ReportTitleLabel.Text = StringTable.DetailTitle() + PeriodComboBox.Text.ToUpper()
            ElseIf CallByName(sender, StringTable.MemberNameText(), CallType.Get) = ConfirmedButton.Name Then
                IsDetailMode = False
                _isConfirmed = True
                ReportTitleLabel.Text = StringTable.ConfirmedTitle() + PeriodComboBox.Text.ToUpper()
            Else
                _isConfirmed = False
                IsDetailMode = False
                ReportTitleLabel.Text = StringTable.SummaryTitle() + PeriodComboBox.Text.ToUpper()
            End If

            Dim statusText As String = StringTable.DefaultText()

            ' Status index 1 or 2 adds a status filter, and any other index, including -1 for no
            ' selection, adds only the default text.
            If StatusComboBox.SelectedIndex = 1 Then
                statusText = StringTable.StatusFilter1()
            ElseIf StatusComboBox.SelectedIndex = 2 Then
                statusText = StringTable.StatusFilter2()
            Else
                statusText = StringTable.DefaultText()
            End If

            ' The query text is built in a fixed order: select part, period-type clause
            ' (PeriodType 0 takes the default clause), status filter, fixed text, then the period
            ' filter. Confirmed mode loads through LoadRecords, and every other mode uses
            ' BuildStatisticsRows, where access level 9 swaps _amountInWords for
            ' RestrictedSelectText.
            If CallByName(sender, StringTable.MemberNameText(), CallType.Get) = ConfirmedButton.Name Then
                Records = Me.LoadRecords(CustomerName, BatchCode, _amountInWords & IIf(PeriodType = 0, StringTable.PeriodTypeClauseDefault(), StringTable.PeriodTypeClause()) & statusText & StringTable.GetString1052() & filterText)
            Else
                Records = Me.BuildStatisticsRows(CustomerName, BatchCode, IIf(_accessLevel = 9, StringTable.RestrictedSelectText(), _amountInWords) & IIf(PeriodType = 0, StringTable.PeriodTypeClauseDefault(), StringTable.PeriodTypeClause()) & statusText & StringTable.GetString1052() & filterText)
            End If

            ' The grid is filled before the headers are updated. The input panel stays disabled
            ' until ReturnToInput enables it again.
            PopulateGrid()
            UpdateColumnHeaders()
            Me.InputPanel.Enabled = False
            ReportPanel.Visible = True
            ReportPanel.BringToFront()
            LoadingLabel.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Hides the overlay and report panels and brings the input panel back, enabled, on top.
    ''' </summary>
    Private Sub ReturnToInput(sender As Object, e As EventArgs)
        If OverlayPanel.Visible = True Then OverlayPanel.Visible = False

        ReportPanel.Visible = False
        Me.InputPanel.Visible = True
        Me.InputPanel.Enabled = True
        Me.InputPanel.BringToFront()
    End Sub
    ''' <summary>
    ''' Rebuilds ReportGrid from Records with one numbered row per record that converts cleanly,
    ''' then adds a totals row after them.
    ''' </summary>
    Sub PopulateGrid()
        ' Errors while clearing the old rows are swallowed so the rebuild still goes ahead.
        Try
            If ReportGrid.RowCount > 0 Then
                ReportGrid.Rows.Clear()
            End If
        Catch
        End Try
        ' Each total adds up the same values the grid shows for record columns 2 to 7, rounded up
        ' to two decimals by NumTool, so the totals match the visible cells.
        Dim columnTotal1 As Double = 0
        Dim columnTotal2 As Double = 0
        Dim columnTotal3 As Double = 0
        Dim columnTotal4 As Double = 0
        Dim columnTotal5 As Double = 0
        Dim columnTotal6 As Double = 0
        ' rowIndex advances only after a row is fully filled. If records 0 and 1 succeed and
        ' record 2 fails, the row at index 2 is removed, and record 3 fills row index 2 with the
        ' number 3.
        Dim rowIndex As Integer = 0
        For recordIndex As Integer = 0 To Records.Count - 1
            ReportGrid.Rows.Add()
            Try
                ReportGrid.Rows(rowIndex).Cells(StringTable.GetText3565()).Value = rowIndex + 1
                ' In detail mode, a default-text value in column 12 is replaced inside Records
                ' itself before display. Confirmed mode shows column 12 as it is, and summary mode
                ' shows column 0 as a number.
                If IsDetailMode = True Then
                    If Records(recordIndex)(12) = StringTable.DefaultText() Then
                        Records(recordIndex)(12) = StringTable.DecodedText3058()
                    End If
                    ReportGrid.Rows(rowIndex).Cells(StringTable.GetText3567()).Value = Records(recordIndex)(12)
                ElseIf _isConfirmed = True Then
                    ReportGrid.Rows(rowIndex).Cells(StringTable.GetText3567()).Value = Records(recordIndex)(12)
                Else
                    ReportGrid.Rows(rowIndex).Cells(StringTable.GetText3567()).Value = Val(Records(recordIndex)(0))
                End If
                ' Val reads leading numeric text, so a non-numeric cell shows as 0 and does not
                ' throw.
                ReportGrid.Rows(rowIndex).Cells(StringTable.GetText3569()).Value = Val(Records(recordIndex)(1))
                ReportGrid.Rows(rowIndex).Cells(StringTable.GetText3568()).Value = Val(Records(recordIndex)(13))
                ReportGrid.Rows(rowIndex).Cells(StringTable.GetText3570()).Value = NumTool.GetRoundedVal(Records(recordIndex)(2), 2, NumTool.RoundType.RoundUp)
                ReportGrid.Rows(rowIndex).Cells(StringTable.GetText3571()).Value = NumTool.GetRoundedVal(Records(recordIndex)(3), 2, NumTool.RoundType.RoundUp)
                ReportGrid.Rows(rowIndex).Cells(StringTable.GetText3572()).Value = NumTool.GetRoundedVal(Records(recordIndex)(4), 2, NumTool.RoundType.RoundUp)
                ReportGrid.Rows(rowIndex).Cells(StringTable.GetText3573()).Value = NumTool.GetRoundedVal(Records(recordIndex)(5), 2, NumTool.RoundType.RoundUp)
                ReportGrid.Rows(rowIndex).Cells(StringTable.GetText3574()).Value = NumTool.GetRoundedVal(Records(recordIndex)(6), 2, NumTool.RoundType.RoundUp)
                ReportGrid.Rows(rowIndex).Cells(StringTable.GetText3575()).Value = NumTool.GetRoundedVal(Records(recordIndex)(7), 2, NumTool.RoundType.RoundUp)
                rowIndex = rowIndex + 1

                columnTotal1 = columnTotal1 + NumTool.GetRoundedVal(Records(recordIndex)(2), 2, NumTool.RoundType.RoundUp)
                columnTotal2 = columnTotal2 + NumTool.GetRoundedVal(Records(recordIndex)(3), 2, NumTool.RoundType.RoundUp)
                columnTotal3 = columnTotal3 + NumTool.GetRoundedVal(Records(recordIndex)(4), 2, NumTool.RoundType.RoundUp)
                columnTotal4 = columnTotal4 + NumTool.GetRoundedVal(Records(recordIndex)(5), 2, NumTool.RoundType.RoundUp)
                columnTotal5 = columnTotal5 + NumTool.GetRoundedVal(Records(recordIndex)(6), 2, NumTool.RoundType.RoundUp)
                columnTotal6 = columnTotal6 + NumTool.GetRoundedVal(Records(recordIndex)(7), 2, NumTool.RoundType.RoundUp)
            Catch ex As Exception
                ' Shows the error text and removes the partly filled row at rowIndex before moving
                ' to the next record.
                MsgBox(Err.Description)
                ReportGrid.Rows.RemoveAt(rowIndex)
            End Try
        Next

        Try
            ' The totals row leaves the first four cells at the default text, fills the six sums,
            ' and is styled light gray with bold size-12 text at rowIndex, just past the last data
            ' row. Any error here is ignored.
            ReportGrid.Rows.Add(StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), columnTotal1, columnTotal2, columnTotal3, columnTotal4, columnTotal5, columnTotal6)
            ReportGrid.Rows(rowIndex).DefaultCellStyle.BackColor = Color.LightGray
            ReportGrid.Rows(rowIndex).DefaultCellStyle.ForeColor = Color.Black
            ReportGrid.Rows(rowIndex).DefaultCellStyle.Font = New Font(StringTable.GridFontName(), 12, FontStyle.Bold)
        Catch
        End Try

        ' Hides every row, the totals row included, whose FirstValueColumn and SecondValueColumn
        ' cells both equal 0; such rows stay in the grid but are not shown.
        For gridRowIndex As Integer = 0 To ReportGrid.Rows.Count - 1
            If ReportGrid.Rows(gridRowIndex).Cells(FirstValueColumn.Index).Value = 0 And ReportGrid.Rows(gridRowIndex).Cells(SecondValueColumn.Index).Value = 0 Then
                ReportGrid.Rows(gridRowIndex).Visible = False
            End If
        Next
    End Sub
End Class
End Namespace
