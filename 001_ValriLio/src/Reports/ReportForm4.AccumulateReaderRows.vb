' Merges up to five numbered sets of columns from the current data reader row into a list of
' object arrays, adding each set's figures to a matching entry or appending a new entry. Each
' array holds a key, an optional group or tag value, and running sums at positions the caller
' chooses. Because sums are added onto existing entries, passing the same list again keeps
' accumulating.
Namespace Reports
    Partial Public Class ReportForm4
        Inherits Form

#Region "Custom Functions"

        ''' <summary>
        ''' A sum column of -1 skips that sum, and a groupColumn or tagColumn of -1 turns off that
        ''' match; every index used must be at most upperBound.
        ''' </summary>
        Private Sub AccumulateReaderRows(rows As ArrayList, reader As OleDb.OleDbDataReader,
                      Optional keyColumn As Integer = 0, Optional valueColumn As Integer = 1, Optional sumColumnA As Integer = 4,
                      Optional sumColumnB As Integer = 5, Optional sumColumnC As Integer = 6, Optional groupColumn As Integer = -1,
                      Optional upperBound As Integer = 6, Optional tagColumn As Integer = -1, Optional tagValue As String = "")
            Dim rowIndex As Integer = 0
            Try
                For i = 1 To 5
                    ' A set counts only when its value column is nonzero and its key column is
                    ' positive.
                    If reader(Localization.StringTable.GetStringSlotA() & i) <> 0 And reader(Localization.StringTable.GetStringSlot2491() & i) > 0 Then
                        ' With no match, rowIndex ends equal to rows.Count, which marks an append;
                        ' an empty list skips the loop and leaves rowIndex 0, also equal to Count.
                        For rowIndex = 0 To rows.Count - 1
                            If groupColumn > -1 Then
                                If GetGroupKey(reader(Localization.StringTable.GetStringSlot2417()).ToString) = rows(rowIndex)(groupColumn) And reader(Localization.StringTable.GetStringSlot2491() & i) = rows(rowIndex)(keyColumn) Then Exit For
                            ElseIf tagColumn > -1 Then
                                If tagValue = rows(rowIndex)(tagColumn) And reader(Localization.StringTable.GetStringSlot2491() & i) = rows(rowIndex)(keyColumn) Then Exit For
                            Else
                                ' Without group or tag matching, sets merge only while the summary
                                ' box is checked; otherwise every set appends a new entry.
                                If SummaryCheckBox.Checked Then
                                    If reader(Localization.StringTable.GetStringSlot2491() & i) = rows(rowIndex)(keyColumn) Then Exit For
                                End If
                            End If
                        Next

                        ' New cells start as Nothing, so the first += on one just takes the added
                        ' value.
                        Dim rowValues(upperBound) As Object
                        If rowIndex = rows.Count Then
                            rowValues(keyColumn) = reader(Localization.StringTable.GetStringSlot2491() & i)
                            If groupColumn > -1 Then rowValues(groupColumn) = GetGroupKey(reader(Localization.StringTable.GetStringSlot2417()).ToString)
                            If tagColumn > -1 Then rowValues(tagColumn) = tagValue
                            rows.Add(rowValues)
                            rowIndex = rows.Count - 1
                        End If

                        rows(rowIndex)(valueColumn) += reader(Localization.StringTable.GetStringSlotA() & i)
                        If sumColumnA > -1 Then
                            rows(rowIndex)(sumColumnA) += reader(Localization.StringTable.GetStringSlotB() & i)
                        End If
                        If sumColumnB > -1 Then
                            rows(rowIndex)(sumColumnB) += reader(Localization.StringTable.GetStringSlotC() & i)
                        End If
                        If sumColumnC > -1 Then
                            rows(rowIndex)(sumColumnC) += reader(Localization.StringTable.GetStringSlotD() & i)
                        End If
                    End If
                Next
            Catch
                ' An error stops the remaining sets, but entries already added or updated stay in
                ' the list.
                MsgBox(Err.Description)
            End Try
        End Sub

#End Region

    End Class
End Namespace
