' Adds up five running amounts from six table passes, one after another, into two arrays the
' caller supplies, and updates the main form's progress dialog as it goes. Each pass sets the
' progress bar's size from a scalar query, opens a reader over one table and keeps only the rows
' that IsIncludedRecord accepts. It then adds or subtracts five columns of each kept row into
' slots 1 to 5. The first three passes feed primaryTotals and the last three feed secondaryTotals.
' In the fourth and fifth passes, rows flagged 3 are replaced by sums over their detail records.
' Each pass has its own catch-all handler, so a pass that fails does not stop the passes after it.
Imports System.Data.OleDb
Imports Localization
Imports App.Forms

Namespace Reports
Partial Public Class ReportForm4
    Inherits Form

    ''' <summary>
    ''' Adds into whatever the arrays already hold instead of resetting them, and uses only indices
    ''' 1 through 5. Callers must therefore pass arrays with an upper bound of at least 5, and must
    ''' zero them first if they want fresh totals. Example: with primaryTotals(1) at 0, a row that
    ''' gives 100 in the first pass, 40 in the second and 25 in the third leaves it at 115.
    ''' </summary>
    Private Sub LoadTotals(ByRef primaryTotals() As Double, ByRef secondaryTotals() As Double)
        Try
            ' The value set here is overwritten before any query uses it. Only a failure here, or
            ' in the declarations below, gets past the inner catch-all blocks and reaches the
            ' message box at the end.
            Dim tableName As String = StringTable.InitialText()
            Dim command As OleDbCommand = Nothing
            Dim reader As OleDbDataReader = Nothing
            Dim detailCommand As OleDbCommand = Nothing
            Dim detailReader As OleDbDataReader = Nothing
            Try
                ' First pass: reads table StringAt18008 and adds its kept rows to primaryTotals.
                tableName = StringTable.StringAt18008
                ' The bar's maximum comes from a separate scalar query built from StringAt17739
                ' and the table name. Val converts that result to a number and gives 0 when it
                ' does not start with one.
                App.Forms2.MainForm.ProgressDialog.ProgressBar.Maximum = Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.StringAt17739 & tableName, True))
                App.Forms2.MainForm.ProgressDialog.SetCaption(StringTable.StringAt18009)
                ' The row query joins StringAt17740, the table name and QuerySuffix, so it is
                ' built around the same table as the count query above.
                command = New OleDbCommand(StringTable.StringAt17740 & tableName & StringTable.QuerySuffix, DataHelpers.Db.connectionString)
                reader = command.ExecuteReader
                Do While reader.Read()
                    Try
                        ' Rows are filtered by passing their StringAt7246 column to
                        ' IsIncludedRecord; a row it rejects adds nothing but still counts toward
                        ' progress.
                        If Me.IsIncludedRecord(reader(StringTable.StringAt7246)) Then
                            ' The reader returns Object, so each value is converted to Double
                            ' before any of them is added.
                            Dim rowAmounts() As Double = {CDbl(reader(StringTable.GetStringSlot2501)), CDbl(reader(StringTable.ColumnName2)), CDbl(reader(StringTable.ColumnName3)), CDbl(reader(StringTable.ColumnName4)), CDbl(reader(StringTable.GetString5843))}
                            ' Every column is converted before the first addition. So a null or
                            ' non-numeric value in any of the five columns throws before the
                            ' totals change, and the row handler drops the whole row.
                            primaryTotals(1) += rowAmounts(0)
                            primaryTotals(2) += rowAmounts(1)
                            primaryTotals(3) += rowAmounts(2)
                            primaryTotals(4) += rowAmounts(3)
                            primaryTotals(5) += rowAmounts(4)
                        End If
                        ' StepProgress sits inside the row handler after the filter. It runs for
                        ' kept and rejected rows alike, but not for a row that threw earlier in
                        ' the handler.
                        App.Forms2.MainForm.ProgressDialog.StepProgress()
                    Catch
                    End Try
                Loop
                ' Closing the reader, disposing the command and closing the dialog happen only
                ' when the loop finishes normally. If anything earlier in the pass throws, these
                ' lines are skipped and control moves to the next pass.
                reader.Close()
                command.Dispose()
                App.Forms2.MainForm.ProgressDialog.Close()
            Catch
            End Try
            Try
                ' Second pass: table StringAt18010 with the same query prefixes as the first, also
                ' added into primaryTotals.
                tableName = StringTable.StringAt18010
                App.Forms2.MainForm.ProgressDialog.ProgressBar.Maximum = Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.StringAt17739 & tableName, True))
                App.Forms2.MainForm.ProgressDialog.SetCaption(StringTable.StringAt18009)
                command = New OleDbCommand(StringTable.StringAt17740 & tableName & StringTable.QuerySuffix, DataHelpers.Db.connectionString)
                reader = command.ExecuteReader
                Do While reader.Read()
                    Try
                        If Me.IsIncludedRecord(reader(StringTable.StringAt7246)) Then
                            Dim rowAmounts() As Double = {CDbl(reader(StringTable.GetStringSlot2501)), CDbl(reader(StringTable.ColumnName2)), CDbl(reader(StringTable.ColumnName3)), CDbl(reader(StringTable.ColumnName4)), CDbl(reader(StringTable.GetString5843))}
                            primaryTotals(1) += rowAmounts(0)
                            primaryTotals(2) += rowAmounts(1)
                            primaryTotals(3) += rowAmounts(2)
                            primaryTotals(4) += rowAmounts(3)
                            primaryTotals(5) += rowAmounts(4)
                        End If
                        App.Forms2.MainForm.ProgressDialog.StepProgress()
                    Catch
                    End Try
                Loop
                reader.Close()
                command.Dispose()
                App.Forms2.MainForm.ProgressDialog.Close()
            Catch
            End Try
            Try
                ' Third pass: reads StringAt18010 again, but with the TextEntry17548 and
                ' TextEntry17549 prefixes, and subtracts its kept rows. The primary figures
                ' therefore end as the first two sums minus this one.
                tableName = StringTable.StringAt18010
                App.Forms2.MainForm.ProgressDialog.ProgressBar.Maximum = Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.TextEntry17548 & tableName, True))
                App.Forms2.MainForm.ProgressDialog.SetCaption(StringTable.StringAt18009)
                command = New OleDbCommand(StringTable.TextEntry17549 & tableName & StringTable.QuerySuffix, DataHelpers.Db.connectionString)
                reader = command.ExecuteReader
                Do While reader.Read()
                    Try
                        If Me.IsIncludedRecord(reader(StringTable.StringAt7246)) Then
                            Dim rowAmounts() As Double = {CDbl(reader(StringTable.GetStringSlot2501)), CDbl(reader(StringTable.ColumnName2)), CDbl(reader(StringTable.ColumnName3)), CDbl(reader(StringTable.ColumnName4)), CDbl(reader(StringTable.GetString5843))}
                            ' Same five columns and order as the passes above, with the sign
                            ' reversed.
                            primaryTotals(1) -= rowAmounts(0)
                            primaryTotals(2) -= rowAmounts(1)
                            primaryTotals(3) -= rowAmounts(2)
                            primaryTotals(4) -= rowAmounts(3)
                            primaryTotals(5) -= rowAmounts(4)
                        End If
                        App.Forms2.MainForm.ProgressDialog.StepProgress()
                    Catch
                    End Try
                Loop
                reader.Close()
                command.Dispose()
                App.Forms2.MainForm.ProgressDialog.Close()
            Catch
            End Try
            Try
                ' Fourth pass: table StringAt18011 with the TextEntry prefixes, added into
                ' secondaryTotals.
                tableName = StringTable.StringAt18011
                App.Forms2.MainForm.ProgressDialog.ProgressBar.Maximum = Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.TextEntry17548 & tableName, True))
                App.Forms2.MainForm.ProgressDialog.SetCaption(StringTable.StringAt18009)
                command = New OleDbCommand(StringTable.TextEntry17549 & tableName & StringTable.QuerySuffix, DataHelpers.Db.connectionString)
                reader = command.ExecuteReader
                Do While reader.Read()
                    Try
                        If Me.IsIncludedRecord(reader(StringTable.StringAt7246)) Then
                            ' A row whose GetStringSlot2366 column equals 3 is not taken at face
                            ' value; its amounts are rebuilt from detail records. Any other value
                            ' takes the Else branch and uses the row's own columns.
                            If reader(StringTable.GetStringSlot2366) = 3 Then
                                ' The detail query places BalanceTools.Choice80 and the row's
                                ' GetStringSlot2343 value between fixed fragments, and runs on the
                                ' same Db connection string as the outer reader.
                                detailCommand = New OleDbCommand(StringTable.StringAt7187 & BalanceTools.Choice80 & StringTable.StringAt7263 & reader(StringTable.GetStringSlot2343) & StringTable.GetStringSlot2341, DataHelpers.Db.connectionString)
                                detailReader = detailCommand.ExecuteReader
                                ' Declared with upper bound 5 and created anew for each flagged
                                ' row, so each row's detail sums start from zero; index 0 is not
                                ' used.
                                Dim detailAmounts(5) As Double
                                Try
                                    Do While detailReader.Read()
                                        ' A detail record counts only when a scalar lookup returns
                                        ' 1. The lookup runs on DataHelpers.DataConnection, and
                                        ' its query is GetStringSlot2439 followed by the record's
                                        ' KeyColumnName value. This means one extra query for
                                        ' every detail record.
                                        If DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.GetStringSlot2439 & detailReader(StringTable.KeyColumnName), True) = 1 Then
                                            ' The first detail amount comes from
                                            ' GetStringSlot2460, while plain rows take their first
                                            ' amount from GetStringSlot2501; the other four
                                            ' columns match.
                                            detailAmounts(1) += detailReader(StringTable.GetStringSlot2460)
                                            detailAmounts(2) += detailReader(StringTable.ColumnName2)
                                            detailAmounts(3) += detailReader(StringTable.ColumnName3)
                                            detailAmounts(4) += detailReader(StringTable.ColumnName4)
                                            detailAmounts(5) += detailReader(StringTable.GetString5843)
                                        End If
                                    Loop
                                Finally
                                    ' The Finally releases the detail reader and command even when
                                    ' a detail record throws. The exception then reaches the row
                                    ' handler, so that row's partial detail sums are dropped and
                                    ' progress is not stepped.
                                    detailReader.Close()
                                    detailCommand.Dispose()
                                End Try
                                ' Example: two detail records pass the lookup with first amounts
                                ' 30 and 20, and one fails it with 50, so secondaryTotals(1) grows
                                ' by 50.
                                secondaryTotals(1) += detailAmounts(1)
                                secondaryTotals(2) += detailAmounts(2)
                                secondaryTotals(3) += detailAmounts(3)
                                secondaryTotals(4) += detailAmounts(4)
                                secondaryTotals(5) += detailAmounts(5)
                            Else
                                ' A row not flagged 3 contributes its own five columns, converted
                                ' the same way as in the primary passes.
                                Dim rowAmounts() As Double = {CDbl(reader(StringTable.GetStringSlot2501)), CDbl(reader(StringTable.ColumnName2)), CDbl(reader(StringTable.ColumnName3)), CDbl(reader(StringTable.ColumnName4)), CDbl(reader(StringTable.GetString5843))}
                                secondaryTotals(1) += rowAmounts(0)
                                secondaryTotals(2) += rowAmounts(1)
                                secondaryTotals(3) += rowAmounts(2)
                                secondaryTotals(4) += rowAmounts(3)
                                secondaryTotals(5) += rowAmounts(4)
                            End If
                        End If
                        App.Forms2.MainForm.ProgressDialog.StepProgress()
                    Catch
                    End Try
                Loop
                reader.Close()
                command.Dispose()
                App.Forms2.MainForm.ProgressDialog.Close()
            Catch
            End Try
            Try
                ' Fifth pass: table StringAt18012 with the StringAt17739 and StringAt17740
                ' prefixes, added into secondaryTotals.
                tableName = StringTable.StringAt18012
                App.Forms2.MainForm.ProgressDialog.ProgressBar.Maximum = Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.StringAt17739 & tableName, True))
                App.Forms2.MainForm.ProgressDialog.SetCaption(StringTable.StringAt18009)
                command = New OleDbCommand(StringTable.StringAt17740 & tableName & StringTable.QuerySuffix, DataHelpers.Db.connectionString)
                reader = command.ExecuteReader
                Do While reader.Read()
                    Try
                        If Me.IsIncludedRecord(reader(StringTable.StringAt7246)) Then
                            ' This pass reads the flag from GetStringSlot2365 and builds its
                            ' detail query with BalanceTools.Choice89 instead of Choice80; the
                            ' rest of the branch matches the fourth pass.
                            If reader(StringTable.GetStringSlot2365) = 3 Then
                                detailCommand = New OleDbCommand(StringTable.StringAt7187 & BalanceTools.Choice89 & StringTable.StringAt7263 & reader(StringTable.GetStringSlot2343) & StringTable.GetStringSlot2341, DataHelpers.Db.connectionString)
                                detailReader = detailCommand.ExecuteReader
                                Dim detailAmounts(5) As Double
                                Try
                                    Do While detailReader.Read()
                                        If DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.GetStringSlot2439 & detailReader(StringTable.KeyColumnName), True) = 1 Then
                                            detailAmounts(1) += detailReader(StringTable.GetStringSlot2460)
                                            detailAmounts(2) += detailReader(StringTable.ColumnName2)
                                            detailAmounts(3) += detailReader(StringTable.ColumnName3)
                                            detailAmounts(4) += detailReader(StringTable.ColumnName4)
                                            detailAmounts(5) += detailReader(StringTable.GetString5843)
                                        End If
                                    Loop
                                Finally
                                    detailReader.Close()
                                    detailCommand.Dispose()
                                End Try
                                secondaryTotals(1) += detailAmounts(1)
                                secondaryTotals(2) += detailAmounts(2)
                                secondaryTotals(3) += detailAmounts(3)
                                secondaryTotals(4) += detailAmounts(4)
                                secondaryTotals(5) += detailAmounts(5)
                            Else
                                Dim rowAmounts() As Double = {CDbl(reader(StringTable.GetStringSlot2501)), CDbl(reader(StringTable.ColumnName2)), CDbl(reader(StringTable.ColumnName3)), CDbl(reader(StringTable.ColumnName4)), CDbl(reader(StringTable.GetString5843))}
                                secondaryTotals(1) += rowAmounts(0)
                                secondaryTotals(2) += rowAmounts(1)
                                secondaryTotals(3) += rowAmounts(2)
                                secondaryTotals(4) += rowAmounts(3)
                                secondaryTotals(5) += rowAmounts(4)
                            End If
                        End If
                        App.Forms2.MainForm.ProgressDialog.StepProgress()
                    Catch
                    End Try
                Loop
                reader.Close()
                command.Dispose()
                App.Forms2.MainForm.ProgressDialog.Close()
            Catch
            End Try
            Try
                ' Sixth pass: StringAt18012 again, with the TextEntry prefixes, and it subtracts
                ' from secondaryTotals.
                tableName = StringTable.StringAt18012
                App.Forms2.MainForm.ProgressDialog.ProgressBar.Maximum = Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.TextEntry17548 & tableName, True))
                App.Forms2.MainForm.ProgressDialog.SetCaption(StringTable.StringAt18009)
                command = New OleDbCommand(StringTable.TextEntry17549 & tableName & StringTable.QuerySuffix, DataHelpers.Db.connectionString)
                reader = command.ExecuteReader
                Do While reader.Read()
                    Try
                        If Me.IsIncludedRecord(reader(StringTable.StringAt7246)) Then
                            ' Flag column and detail query are the same as in the fifth pass, so a
                            ' flagged row is removed by the same rule that added it.
                            If reader(StringTable.GetStringSlot2365) = 3 Then
                                detailCommand = New OleDbCommand(StringTable.StringAt7187 & BalanceTools.Choice89 & StringTable.StringAt7263 & reader(StringTable.GetStringSlot2343) & StringTable.GetStringSlot2341, DataHelpers.Db.connectionString)
                                detailReader = detailCommand.ExecuteReader
                                Dim detailAmounts(5) As Double
                                Try
                                    Do While detailReader.Read()
                                        If DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.GetStringSlot2439 & detailReader(StringTable.KeyColumnName), True) = 1 Then
                                            detailAmounts(1) += detailReader(StringTable.GetStringSlot2460)
                                            detailAmounts(2) += detailReader(StringTable.ColumnName2)
                                            detailAmounts(3) += detailReader(StringTable.ColumnName3)
                                            detailAmounts(4) += detailReader(StringTable.ColumnName4)
                                            detailAmounts(5) += detailReader(StringTable.GetString5843)
                                        End If
                                    Loop
                                Finally
                                    detailReader.Close()
                                    detailCommand.Dispose()
                                End Try
                                ' Detail sums are subtracted here, so the secondary figures end as
                                ' the fourth and fifth pass sums minus this one.
                                secondaryTotals(1) -= detailAmounts(1)
                                secondaryTotals(2) -= detailAmounts(2)
                                secondaryTotals(3) -= detailAmounts(3)
                                secondaryTotals(4) -= detailAmounts(4)
                                secondaryTotals(5) -= detailAmounts(5)
                            Else
                                Dim rowAmounts() As Double = {CDbl(reader(StringTable.GetStringSlot2501)), CDbl(reader(StringTable.ColumnName2)), CDbl(reader(StringTable.ColumnName3)), CDbl(reader(StringTable.ColumnName4)), CDbl(reader(StringTable.GetString5843))}
                                ' Plain rows are subtracted column by column, in the same order
                                ' they were added in the fifth pass.
                                secondaryTotals(1) -= rowAmounts(0)
                                secondaryTotals(2) -= rowAmounts(1)
                                secondaryTotals(3) -= rowAmounts(2)
                                secondaryTotals(4) -= rowAmounts(3)
                                secondaryTotals(5) -= rowAmounts(4)
                            End If
                        End If
                        App.Forms2.MainForm.ProgressDialog.StepProgress()
                    Catch
                    End Try
                Loop
                reader.Close()
                command.Dispose()
                App.Forms2.MainForm.ProgressDialog.Close()
            Catch
            End Try
        Catch ex As Exception
            ' Err.Description holds the message of the exception caught here, shown in a critical
            ' message box. Nothing is rethrown, so the caller gets the arrays as they stood when
            ' the failure happened.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
End Namespace
