' Fills EntriesGrid from a shared OleDb connection with a query for the current period, formats
' it, and can reduce the visible columns to a configured list. Handlers filter rows by text in the
' current cell's column, make all rows visible again, and open EntryForm blank or for the selected
' record. Pressing Enter in the search panel copies the current row's serial number and customer
' name back to this form.
Imports System.Data.OleDb
Namespace DataEntry
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub LoadGrid()
        ' Any failure while filling or laying out the grid is reported to the user, though the grid
        ' may be left partly filled.
        Try
            Dim constord As OleDbConnection = App.Forms.DataHelpers.ConnectionHolder.Connection
            Dim strsqlord As String
            Dim dtsourceord As DataGridView
            ' The query is built by placing currentPeriod in two spots between fixed string-table
            ' pieces.
            strsqlord = Localization.StringTable.StringAt7166 & App.Forms.DataHelpers.currentPeriod & Localization.StringTable.QueryMiddlePart & App.Forms.DataHelpers.currentPeriod & Localization.StringTable.StringAt7168
            dtsourceord = EntriesGrid
            App.Forms.DataHelpers.FillGrid(constord, strsqlord, dtsourceord)
            FormatGrid(dtsourceord)

            ' Each visible column is hidden, then re-shown only if a PrimaryRows entry flagged
            ' True at index 2 names it at index 0 in upper case. Index 1 of that entry gives its
            ' DisplayIndex. For example, an entry ("NAME", 3, True) re-shows a column whose
            ' DataPropertyName is "Name" at position 3.
            If ImportModule.RecordValues(ImportModule.CurrentIndex) = Localization.StringTable.GetString1018 Then
                For i As Integer = 0 To EntriesGrid.ColumnCount - 1
                    If EntriesGrid.Columns(i).Visible Then
                        EntriesGrid.Columns(i).Visible = False
                        For j As Integer = 0 To ImportModule.PrimaryRows.Count - 1
                            If ImportModule.PrimaryRows(j)(2) = True Then
                                If ImportModule.PrimaryRows(j)(0) = UCase(EntriesGrid.Columns(i).DataPropertyName) Then
                                    EntriesGrid.Columns(i).DisplayIndex = CInt(ImportModule.PrimaryRows(j)(1))
                                    EntriesGrid.Columns(i).Visible = True
                                    ' Only the first matching entry is used for a column.
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub FilterRows(ca As Object, cb As System.EventArgs)
        If Not IsNothing(EntriesGrid.CurrentCell) Then
            ' A blank search shows a message instead of changing row visibility.
            If SearchTextBox.Text.Trim <> Localization.StringTable.BlankValue Then
                For Me_row_ocper As Integer = 0 To EntriesGrid.RowCount - 1

                    Try
                        ' The match is a case-insensitive substring test, so "ab" matches "CAB". A
                        ' row whose cell throws, such as one with a null Value, keeps its
                        ' visibility.
                        EntriesGrid.Rows(Me_row_ocper).Visible = CBool(IIf(EntriesGrid.Rows(Me_row_ocper).Cells(EntriesGrid.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(SearchTextBox.Text.ToUpper) > -1, True, False))
                    Catch
                    End Try
                Next

            Else
                MsgBox(Localization.StringTable.GetCachedString2913)

            End If
        End If

    End Sub

    Private Sub ShowAllRows(ca As Object, cb As System.EventArgs)

        ' Reverses FilterRows by making every row visible.
        For Me_row_ocper As Integer = 0 To EntriesGrid.RowCount - 1
            Try
                EntriesGrid.Rows(Me_row_ocper).Visible = True
            Catch
            End Try
        Next

    End Sub
    Private Sub OpenNewEntry(ca As Object, cb As System.EventArgs)
        ' Both flags are set before Show, so EntryForm has them when it is displayed.
        App.Forms2.MainForm.EntryForm.IsViewOnly = False
        App.Forms2.MainForm.EntryForm.IsCalledFromList = True
        App.Forms2.MainForm.EntryForm.Show()
    End Sub
    Private Sub OpenSelectedEntry(ca As Object, cb As System.EventArgs)
        If Not IsNothing(EntriesGrid.CurrentRow) Then
            App.Forms2.MainForm.EntryForm.IsViewOnly = False
            App.Forms2.MainForm.EntryForm.IsCalledFromList = True
            ' The record id is read from the current row's serial-number cell through CInt.
            App.Forms2.MainForm.EntryForm.RecordId = CInt(EntriesGrid.CurrentRow.Cells(GetSrNoColumn.Name).Value)
            App.Forms2.MainForm.EntryForm.Show()
        End If

    End Sub

    Private Sub OnSearchKeyDown2(ca As Object, cb As System.Windows.Forms.KeyEventArgs)
        If cb.KeyCode = Keys.Enter Then
            If Not IsNothing(EntriesGrid.CurrentRow) Then
                ' The current row's serial number and customer name are stored before the search
                ' panel is hidden.
                _editedGoodsIndex = CInt(EntriesGrid.CurrentRow.Cells(GetSrNoColumn.Name).Value)
                CustomerNameTextBox.Text = EntriesGrid.CurrentRow.Cells(CustomerNameColumn.Name).Value
                HideSearchPanel(ca, cb)
            End If
        End If
    End Sub
End Class

End Namespace
