' Sums numeric grid columns into labels rounded to two decimals, and refreshes control enablement
' and cell selection from the grid's row count. CalculateTotals picks one of three paths. When
' DateFilterMode is positive it sums five columns, and only when _columnsReordered is set does it
' keep just the rows FormatRowAndFilter accepts. Otherwise it sums nine columns plus a running
' difference and skips rows whose marker cell equals a fixed string. UpdateControlStates reselects
' a cell using _lastRowIndex and ColumnIndex, and ColumnIndex is refreshed only by
' CalculateTotals.
Imports myGTOOL
Imports Localization

Namespace App
Partial Public Class DataEntryForm
    Inherits Form

    ''' <summary>
    ''' Row that UpdateControlStates tries to reselect; when it is past the last row, selection
    ''' falls back to row 0.
    ''' </summary>
    Private _lastRowIndex As Integer
    ''' <summary>
    ''' Column index found by name in CalculateTotals; if that lookup throws, the previous value
    ''' stays, starting at 0.
    ''' </summary>
    Private ColumnIndex As Integer

    ''' <summary>
    ''' Labels are written only after their loop finishes, so any failure leaves the earlier totals
    ''' on screen and shows one critical message instead.
    ''' </summary>
    Private Sub CalculateTotals()
        Try
            If DateFilterMode > 0 Then
                If _columnsReordered Then
                    Dim rowIndex As Integer = 0
                    Dim total1 As Double = 0
                    Dim total2 As Double = 0
                    Dim total3 As Double = 0
                    Dim total4 As Double = 0
                    Dim total5 As Double = 0

                    Try
                        ' Lookup failures are swallowed so the summing below still runs with the
                        ' old ColumnIndex.
                        GetColumn54.Visible = False
                        ColumnIndex = DataGrid1.Columns(StringTable.GetStringSlot2638()).Index
                    Catch
                    End Try
                    While rowIndex < DataGrid1.RowCount

                        ' Only rows the filter accepts are added; with rows 0 to 4 and rows 1 and
                        ' 3 rejected, only rows 0, 2 and 4 count.
                        If FormatRowAndFilter(rowIndex) Then

                            ' Each cell value is converted to Double by late binding; a
                            ' non-numeric value throws and ends the whole method in the outer
                            ' handler.
                            total1 += DataGrid1(StringTable.CachedString733(), rowIndex).Value
                            total3 += DataGrid1(StringTable.StringAt6507(), rowIndex).Value
                            total2 += DataGrid1(StringTable.StringAt6505(), rowIndex).Value
                            total4 += DataGrid1(StringTable.StringAt6509(), rowIndex).Value
                            total5 += DataGrid1(StringTable.StringAt6512(), rowIndex).Value

                        End If
                        rowIndex += 1

                    End While

                    ' Rounds to two decimals before display, so a total of 10.456 shows as 10.46.
                    GetLabel132.Text = Math.Round(total1, 2)
                    GetLabel162.Text = Math.Round(total3, 2)
                    GetLabel123.Text = Math.Round(total2, 2)
                    GetLabel152.Text = Math.Round(total4, 2)
                    GetLabel142.Text = Math.Round(total5, 2)


                Else
                    Dim rowIndex As Integer = 0
                    Dim total1 As Double = 0
                    Dim total2 As Double = 0
                    Dim total3 As Double = 0
                    Dim total4 As Double = 0
                    Dim total5 As Double = 0

                    ' Without reordered columns no filtering happens and every row is added.
                    For rowIndex = 0 To DataGrid1.RowCount - 1

                        total1 += DataGrid1(StringTable.CachedString733(), rowIndex).Value
                        total3 += DataGrid1(StringTable.StringAt6507(), rowIndex).Value
                        total2 += DataGrid1(StringTable.StringAt6505(), rowIndex).Value
                        total4 += DataGrid1(StringTable.StringAt6509(), rowIndex).Value
                        total5 += DataGrid1(StringTable.StringAt6512(), rowIndex).Value
                    Next

                    GetLabel132.Text = Math.Round(total1, 2)
                    GetLabel162.Text = Math.Round(total3, 2)
                    GetLabel123.Text = Math.Round(total2, 2)
                    GetLabel152.Text = Math.Round(total4, 2)
                    GetLabel142.Text = Math.Round(total5, 2)
                End If
            Else
                Dim rowIndex As Integer = 0
                Dim total1 As Double = 0
                Dim total2 As Double = 0
                Dim total3 As Double = 0
                Dim total4 As Double = 0
                Dim total5 As Double = 0
                Dim total6 As Double = 0
                Dim total7 As Double = 0
                Dim total8 As Double = 0
                Dim total9 As Double = 0
                Dim balance As Double = 0

                ' The column is looked up again only after a reorder, because its index may have
                ' moved.
                If _columnsReordered Then
                    Try
                        ColumnIndex = DataGrid1.Columns(StringTable.GetStringSlot2638()).Index
                    Catch
                    End Try
                End If

                For rowIndex = 0 To DataGrid1.RowCount - 1

                    If _columnsReordered Then
                        ' The filter's result is ignored here; the call is made only for its
                        ' effect on the row, and the marker check below decides inclusion.
                        FormatRowAndFilter(rowIndex)
                    End If
                    ' A row that fails part-way stops the calculation, so no totals with only
                    ' part of that row are shown.
                    Try


                        ' Rows whose marker cell equals this fixed string add nothing to any
                        ' total.
                        If DataGrid1(StringTable.GetStringSlot2657(), rowIndex).Value <> StringTable.GetString1018() Then

                            total1 += DataGrid1(StringTable.StringAt6446(), rowIndex).Value

                            total2 += DataGrid1(StringTable.StringAt6447(), rowIndex).Value

                            total3 += DataGrid1(StringTable.StringAt6448(), rowIndex).Value
                            total4 += DataGrid1(StringTable.StringAt6450(), rowIndex).Value
                            total5 += DataGrid1(StringTable.StringAt6449(), rowIndex).Value
                            total6 += DataGrid1(StringTable.StringAt6451(), rowIndex).Value
                            total7 += DataGrid1(StringTable.StringAt6452(), rowIndex).Value
                            total8 += DataGrid1(StringTable.StringAt6483(), rowIndex).Value

                            total9 += DataGrid1(StringTable.CachedString733(), rowIndex).Value
                            ' total1 and total3 each also collect a second column, and balance
                            ' tracks the difference of those two columns; values 100 and 40 add 60
                            ' to balance.
                            total1 += DataGrid1(StringTable.StringAt6529(), rowIndex).Value
                            total3 += DataGrid1(StringTable.StringAt6532(), rowIndex).Value
                            balance += (DataGrid1(StringTable.StringAt6529(), rowIndex).Value - DataGrid1(StringTable.StringAt6532(), rowIndex).Value)

                        End If
                    Catch
                        ' Rethrowing passes the row's failure to the outer handler, which shows it
                        ' as a message.
                        Throw
                    End Try
                Next

                UnitLabel.Text = Math.Round(total1, 2)
                TypeLabel.Text = Math.Round(total2, 2)
                StatusLabel3.Text = Math.Round(total3, 2)
                SumLabel4.Text = Math.Round(total4, 2)
                SumLabel5.Text = Math.Round(total5, 2)
                SumLabel6.Text = Math.Round(total6, 2)
                TotalTextbox2.Text = Math.Round(total7, 2)
                DifferenceLabel.Text = Math.Round(balance, 2)
                GetLabel173.Text = Math.Round(total8, 2)
                DescriptionLabel3.Text = Math.Round(total9, 2)

            End If

        Catch
            ' The text of the caught error is shown; the method then returns normally.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes row-count labels, the enabled state of actions, and the selected cell.
    ''' </summary>
    Private Sub UpdateControlStates()
        GetValueLabel.Text = DataGrid1.RowCount
        GetMinLabel.Text = DataGrid1.RowCount

        ' With no rows the listed actions are disabled, and no selection is attempted.
        If DataGrid1.Rows.Count <= 0 Then
            GetPrintButton.Enabled = False
            Button4.Enabled = False
            Button5.Enabled = False
            Button1.Enabled = False
            ApplyButton.Enabled = False
            Textbox15.Enabled = False
            Label162.Enabled = False
            GetActionButton.Enabled = False

        Else
            GetPrintButton.Enabled = True
            ApplyButton.Enabled = True
            Textbox15.Enabled = True
            Button3.Enabled = True
            Button4.Enabled = True
            Button5.Enabled = True
            Button1.Enabled = True
            Label162.Enabled = True
            GetActionButton.Enabled = True

            Try

                ' Tries three targets in turn: the remembered row in ColumnIndex when both are
                ' visible, then row 0 in ColumnIndex, then cell (0,0). With 3 rows and
                ' _lastRowIndex 5, cell (ColumnIndex, 0) is chosen.
                If (_lastRowIndex) < DataGrid1.RowCount AndAlso DataGrid1.Rows(_lastRowIndex).Visible And DataGrid1.Columns(ColumnIndex).Visible Then
                    DataGrid1.Item(ColumnIndex, _lastRowIndex).Selected = True
                ElseIf DataGrid1.Columns(ColumnIndex).Visible Then
                    DataGrid1.Item(ColumnIndex, 0).Selected = True
                Else
                    ' Any exception from a bad index is swallowed, leaving the selection as it
                    ' was.
                    DataGrid1.Item(0, 0).Selected = True
                End If
            Catch
            End Try
        End If

    End Sub

End Class
End Namespace
