' Deletes the grid's current row after several checks. It first refuses when the view mode lacks
' delete permission or when the row's month is locked in DataHelpers.ScoreGrid. It then asks for
' confirmation based on the row's flag, and for Choice01 or Choice02 rows a BatchNumber lookup can
' add a prompt and yield a workOrderId. Once confirmed, it saves, runs the follow-up statements
' and removes the row.
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class EntryForm2
    Inherits Form

    Private Sub DeleteSelectedRow(sender As Object, e As EventArgs)
        Try

            ' Choice01 needs DeleteAllowed1 and Choice02 needs DeleteAllowed2; any other mode
            ' passes this check.
            If ((ViewMode = BalanceTools.Choice01) And Not DataHelpers.DeleteAllowed1) Or ((ViewMode = BalanceTools.Choice02) And Not DataHelpers.DeleteAllowed2) Then
                MsgBox(StringTable.LazyString2179, vbInformation)
                EntryGrid.Focus()

                Return
            End If

            EntryGrid.Focus()

            ' The month comes from the barcode column; a value outside 1 to 12 skips the lock
            ' check rather than stopping the delete.
            Dim month As Integer = DateHelper.ParseMonth(EntryGrid.CurrentRow.Cells(GetBarcodeColumn.Name).Value)
            If month >= 1 And month <= 12 Then

                ' The lock sits in ScoreGrid column 4 for Choice01 and column 3 for Choice02, so
                ' month 5 in Choice01 is blocked when ScoreGrid(5, 4) is 1.
                If ViewMode = BalanceTools.Choice01 Then
                    If DataHelpers.ScoreGrid(month, 4) = 1 Then
                        MsgBox(StringTable.CachedText1253, vbInformation)
                        Return
                    End If
                ElseIf ViewMode = BalanceTools.Choice02 Then
                    If DataHelpers.ScoreGrid(month, 3) = 1 Then
                        MsgBox(StringTable.CachedText1253, vbInformation)
                        Return
                    End If
                End If

            End If


            Dim confirmed As Boolean = False

            ' Two Yes answers are needed, and DefaultButton2 makes No the default; rows with any
            ' other flag only get a notice and stay unconfirmed.
            If EntryGrid.CurrentRow.Cells(GetFlagColumn.Name).Value = BalanceTools.Choice01 Or EntryGrid.CurrentRow.Cells(GetFlagColumn.Name).Value = BalanceTools.Choice02 Then
                If MsgBox(StringTable.CachedText1254, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = vbYes Then
                    If MsgBox(StringTable.CachedText1256, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = vbYes Then
                        confirmed = True
                    End If
                End If
            Else
                MsgBox(StringTable.LazyString2180, vbOKOnly)
            End If

            ' When the lookup returns above zero, this prompt alone decides confirmed and can
            ' override the earlier answers. These queries use BatchNumber as it stood on entry,
            ' because it is read from the row only below.
            Dim workOrderId As Integer = 0
            If EntryGrid.CurrentRow.Cells(GetFlagColumn.Name).Value = BalanceTools.Choice01 Then
                If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString2181 & BatchNumber, False) > 0 Then
                    If MsgBox(StringTable.LazyString2182, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = vbYes Then
                        confirmed = True
                        workOrderId = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString2183 & BatchNumber, False)
                    Else
                        confirmed = False
                    End If
                End If
            ElseIf EntryGrid.CurrentRow.Cells(GetFlagColumn.Name).Value = BalanceTools.Choice02 Then
                If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString2184 & BatchNumber, False) > 0 Then
                    If MsgBox(StringTable.LazyString2185, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = vbYes Then
                        confirmed = True
                        workOrderId = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString2186 & BatchNumber, False)
                    Else
                        confirmed = False
                    End If
                End If
            End If

            If confirmed Then
                ' BatchNumber is set from the row's color column before saving, so the statements
                ' below use this row's value.
                BatchNumber = EntryGrid.CurrentRow.Cells(GetColorColumn.Name).Value

                SaveRecords()

                ' Failures in this update are ignored, so the remaining statements and the row
                ' removal still run.
                Try
                    '更新回工单资料表
                    If workOrderId > 0 Then
                        If EntryGrid.CurrentRow.Cells(GetFlagColumn.Name).Value = BalanceTools.Choice01 Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString2187 & workOrderId, False, True, StringTable.LogText)
                        ElseIf EntryGrid.CurrentRow.Cells(GetFlagColumn.Name).Value = BalanceTools.Choice02 Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString2188 & workOrderId, False, True, StringTable.LogText)
                        End If
                    End If
                Catch

                End Try


                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString2189 & BatchNumber, True, True, StringTable.LogText)

                ' The value inserted into the statement is 2 for Choice01 and 1 for any other
                ' mode.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString2190 & IIf(ViewMode = BalanceTools.Choice01, 2, 1) & StringTable.CachedText1266 & BatchNumber, True, True, StringTable.LogText)

                ' The row leaves the grid only after the database statements finish, so an
                ' exception before this point leaves it visible.
                SelectedRow = EntryGrid.CurrentRow.Index
                EntryGrid.Rows.RemoveAt(SelectedRow)

                SetButtonsEnabled()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
        End Try
        ' Errors above are reported, and focus returns to the grid either way.
        EntryGrid.Focus()
    End Sub

End Class
End Namespace
