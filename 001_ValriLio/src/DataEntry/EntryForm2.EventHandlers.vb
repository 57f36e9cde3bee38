' ApplyButtonClick validates the date picker and the combo value, counts the checked visible grid
' rows for a Yes/No prompt, and only on Yes runs the per-row queries and writes keyed by each
' row's id. A progress bar and a failed-row list are kept while it works. Afterwards it hides the
' bar and calls RestoreControls. ApplyGridLayout runs after at least one row is saved and again
' from HandleClose.
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class EntryForm2
    Inherits System.Windows.Forms.Form

    'save all
    Private Sub ApplyButtonClick(sender As Object, e As EventArgs)

        ' Either validation failure exits before the prompt, so nothing is written and
        ' RestoreControls is not reached.
        Dim datePicker As mySWTOOL.melraRel.Mydate1.MyDate = BirthDatePicker
        If datePicker.IsBlankDate(StringTable.BlankText(), False) Then
            MsgBox(StringTable.MissingDateMessage())
            BirthDatePicker.Focus()
            Exit Sub
        End If


        If StateComboBox.Text.Trim = StringTable.BlankText() Then
            MsgBox(StringTable.MissingValueMessage())
            StateComboBox.Focus()
            Exit Sub
        End If

        ' This counting pass only feeds the confirmation text. A row whose cell cannot be read or
        ' compared is skipped by the inner Catch and left out of the count.
        Dim iCheck As Integer = 0
        Try
            For R As Integer = 0 To ItemsGrid.RowCount - 1
                Try

                    If ItemsGrid.Rows(R).Visible Then
                        If ItemsGrid(StringTable.LazyString2231(), R).Value = True Then
                            iCheck += 1
                        End If
                    End If

                Catch

                End Try
            Next
        Catch

        End Try

        ' With three checked rows, the message is the prefix, then 3, then the suffix.
        Dim msg As String = StringTable.LazyString2211() & iCheck & StringTable.ConfirmSaveSuffix()
        If MsgBox(msg, MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            ' Maximum is RowCount because the bar advances once for each row that finishes its
            ' Try, hidden and unchecked rows included. A row that throws does not advance it.
            LoadProgressBar.Value = 0
            LoadProgressBar.Maximum = ItemsGrid.RowCount
            LoadProgressBar.Visible = True
            Dim sDate As String = StringTable.BlankText()
            Dim dblBaht As Double = 0
            Try

                Dim i As Integer = 0
                Dim failedRows As String = String.Empty
                For R As Integer = 0 To ItemsGrid.RowCount - 1
                    Try

                        If ItemsGrid.Rows(R).Visible Then

                            If CBool(ItemsGrid(StringTable.LazyString2231(), R).Value) = True Then

                                'record id
                                CurrentId = CInt(ItemsGrid(StringTable.CachedString773(), R).Value)

                                ' Date and rate are rebuilt for every row because the reload step
                                ' below overwrites both for the previous row. Val reads the
                                ' leading number, so "12abc" gives 12 and non-numeric text gives
                                ' 0.
                                sDate = BirthDatePicker.SetDateInSaveFormat()
                                dblBaht = Val(StateComboBox.Text)

                                'check
                                Dim blnGoIn As Boolean = False
                                ' For an id that already has records, a second count on the same
                                ' id and date chooses the statement. Zero runs the same statement
                                ' used for new ids, and any other count runs the rate statement
                                ' filtered by id and date.
                                If DataHelpers.QueryValue(DataHelpers.ConnectionHolder.Connection, StringTable.CountRecordsSql() & CurrentId, True) > 0 Then

                                    'input
                                    If DataHelpers.QueryValue(DataHelpers.ConnectionHolder.Connection, StringTable.CountSameDaySql() & CurrentId & StringTable.DateClauseSql() & sDate & StringTable.GetString1059(), True) = 0 Then

                                        'same day same code
                                        DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder.Connection, StringTable.StringEntry10776() & CurrentId & StringTable.GetString1160() & sDate & StringTable.GetString1094() & dblBaht & StringTable.StringEntry10977(), True, True, StringTable.BlankText())

                                    Else

                                        'diff day same code
                                        DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder.Connection, StringTable.UpdateRateSql() & dblBaht & StringTable.RateWhereIdSql() & CurrentId & StringTable.DateClauseSql() & sDate & StringTable.GetString1059(), True, True, StringTable.BlankText())

                                    End If

                                    blnGoIn = True

                                Else

                                    'new code
                                    If ItemsGrid(StringTable.LookupString17302(), R).Value <> dblBaht Then

                                        DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder.Connection, StringTable.StringEntry10776() & CurrentId & StringTable.GetString1160() & sDate & StringTable.GetString1094() & dblBaht & StringTable.StringEntry10977(), True, True, StringTable.BlankText())

                                        blnGoIn = True

                                    End If

                                End If

                                'reload latest data
                                If blnGoIn = True Then

                                    ' After a write, date and rate are read back with the same
                                    ' ordering suffix, so the grid source receives what the
                                    ' database now holds.
                                    sDate = DataHelpers.QueryValue(DataHelpers.ConnectionHolder.Connection, StringTable.LatestDateSql() & CurrentId & StringTable.LatestOrderSql(), True)
                                    dblBaht = DataHelpers.QueryValue(DataHelpers.ConnectionHolder.Connection, StringTable.LatestRateSql() & CurrentId & StringTable.LatestOrderSql(), True)

                                Else

                                    ' With no write, NoDateText stands in for the date and the
                                    ' entered rate is kept.
                                    sDate = StringTable.NoDateText()
                                    dblBaht = dblBaht

                                End If

                                'rewrite latest data
                                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder.Connection, StringTable.UpdateGridSql() & dblBaht & StringTable.UpdateGridDateSql() & sDate & StringTable.UpdateGridWhereSql() & CurrentId, True, True, StringTable.BlankText())

                                ' i counts only checked visible rows that reached the grid
                                ' rewrite.
                                i += 1

                            End If

                        End If


                        LoadProgressBar.Value += 1

                    Catch ex As Exception

                        ' Rows are reported one-based, so R = 0 appears as "1: " plus the message,
                        ' and the loop goes on to the next row.
                        failedRows &= CStr(R + 1) & ": " & ex.Message & vbCrLf

                    End Try
                Next

                If failedRows <> String.Empty Then
                    MsgBox(failedRows, MsgBoxStyle.Exclamation, StringTable.SavedTitle())
                End If

                MsgBox(StringTable.SavedCountPrefix() & i & StringTable.SavedCountSuffix(), MsgBoxStyle.Information, StringTable.SavedTitle())

                ' The layout is refreshed only when something was saved.
                If i > 0 Then

                    ApplyGridLayout()

                End If

            Catch ex As Exception

                MsgBox(ex.Message, MsgBoxStyle.Critical, StringTable.SavedTitle())

            End Try

        End If

        ' This also runs when the user answers No.
        LoadProgressBar.Visible = False

        'clear
        RestoreControls(sender, e)

    End Sub

    Private Sub RestoreControls(sender As Object, e As System.EventArgs)

        FooterPanel2.Visible = False
        MainArea.Enabled = True
        MainArea.BringToFront()
        ItemsGrid.Focus()

    End Sub

    ''' <summary>
    ''' Closing reapplies the same layout used after a save.
    ''' </summary>
    Private Sub HandleClose(sender As Object, e As EventArgs)

        ApplyGridLayout()

    End Sub

End Class
End Namespace
