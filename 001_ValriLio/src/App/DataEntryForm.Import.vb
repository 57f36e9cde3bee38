' Turns the rows of one query into balance adjustments for the form's current record. Import walks
' each row through the shared DataHelpers.Db reader. Depending on _viewMode, CurrentMode and the
' flags in ImportModule.RecordValues, a row's amount goes to ImportModule.ApplyAdjustment in one
' of three ways: converted by a rate, split across detail rows in proportion, or posted as is.
' When details are hidden, ten further columns are saved through SaveAdjustedValues. GetStatusCode
' supplies the status argument of every ApplyAdjustment call, reading form state as it stands at
' that moment.
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace App
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CurrentMode is compared with these two values to choose the status rules in GetStatusCode
    ''' and the save branch in Import.
    ''' </summary>
    Public ReadOnly CategoryExpense As Object
    Public ReadOnly CategoryTransfer As Object
    Private _hasLogged As Boolean
    ''' <summary>
    ''' When set, Import runs an extra query for each row whose column GetStringSlot2479 is above
    ''' zero.
    ''' </summary>
    Private _isApproved As Boolean

    ''' <summary>
    ''' Returns Nothing unless _viewMode is 2. In that mode it returns 4 or 5, or Nothing for an
    ''' expense mode whose text matches none of the three known texts.
    ''' </summary>
    Private Function GetStatusCode() As Object
        Dim statusText As String
        Dim status As Object = Nothing

        If _viewMode = 2 Then
            statusText = DataHelpers.RunQuery(DataHelpers.Db.connectionString, StringTable.StringAt7249() & _documentCode & StringTable.GetString1046() & CurrentId, True)

            ' A blank stored value falls back to the radio buttons: the first radio gives
            ' CachedText1210, the second gives CachedText1434, and any other choice gives
            ' CachedText1437.
            If statusText.Trim = StringTable.DefaultString() Then
                statusText = IIf(FirstModeRadio.Checked, StringTable.CachedText1210(), IIf(GetModeRadio.Checked, StringTable.CachedText1434(), StringTable.CachedText1437()))
            End If

            ' Transfer mode starts at 5, so any unmatched text still gives 5. Expense mode has no
            ' default.
            If CurrentMode = CategoryTransfer Then
                status = 5
                If statusText = StringTable.CachedText1437() Then
                    status = 4
                ElseIf statusText = StringTable.CachedText1210() Or statusText = StringTable.CachedText1434() Then
                    status = 5
                End If
            ElseIf CurrentMode = CategoryExpense Then
                If statusText = StringTable.CachedText1437() Then
                    status = 4
                ElseIf statusText = StringTable.CachedText1210() Or statusText = StringTable.CachedText1434() Then
                    status = 5

                End If
            End If
        End If
        Return status
    End Function
    ''' <summary>
    ''' recordId -1 selects rows by _cycle and CurrentId; any other value selects that one record.
    ''' logChanges only matters in the ImportRecords branch below.
    ''' </summary>
    Private Sub Import(Optional recordId As Integer = -1, Optional logChanges As Boolean = False)
        Dim matchId As Integer
        Dim rate As Double
        Dim total As Double, share As Double
        Dim detailCommand As OleDb.OleDbCommand = Nothing
        Dim detailReader As OleDb.OleDbDataReader = Nothing
        Dim values As Double()


        Try

            DataHelpers.Db.Command = New OleDb.OleDbCommand(StringTable.StringAt7278() & IIf(recordId = -1, StringTable.StringAt7279() & _cycle & StringTable.StringAt7263() & CurrentId, StringTable.StringAt7280() & recordId), DataHelpers.Db.connectionString)
            DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader

            Do While DataHelpers.Db.Reader.Read
                ' matchId doubles as a flag: nonzero means the rate or split path has already
                ' posted this row, so the plain posting below is skipped.
                matchId = 0

                Try

                    ' _viewMode is 1 here, so each GetStatusCode call inside this block returns
                    ' Nothing.
                    If Not (HideDetails) And _viewMode = 1 Then
                        If ImportModule.RecordValues(ImportModule.OptionIndex1) = StringTable.GetString1018() Then
                            ' The mode to match depends on the row. When column StringAt7281
                            ' equals GetString1018, CurrentMode must be ModeSummary; otherwise it
                            ' must be AdminRole.
                            If CurrentMode = IIf(DataHelpers.Db.Reader.Item(StringTable.StringAt7281).ToString = StringTable.GetString1018(), ModeSummary, AdminRole) And DataHelpers.Db.Reader.Item(StringTable.StringAt7282) = 1 Then
                                If DataHelpers.RunQuery(DataHelpers.DataConnection.connectionString, StringTable.StringAt7283() & DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2440), False) = StringTable.GetString1018() Then
                                    ' Val yields 0 for a non-numeric rate, which skips the
                                    ' conversion and leaves matchId at 0.
                                    rate = Val(DataHelpers.Db.Reader.Item(StringTable.StringAt7284).ToString)
                                    If rate > 0 Then
                                        ' One direction divides and rounds, the other multiplies
                                        ' without rounding. For example, an amount of 100 at rate
                                        ' 4 with 2 decimals gives 25.00 one way and 400 the other.
                                        If DataHelpers.Db.Reader.Item(StringTable.StringAt7281).ToString = StringTable.GetString1018() Then
                                            ImportModule.ApplyAdjustment(DataHelpers.Db.Reader.Item(StringTable.LinkedIdColumn), Math.Round(DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2452) / rate, Textbox8.DecimalsPlaces), BalanceTools.Choice12, DataHelpers.Db.Reader.Item(StringTable.TypeColumn), GetStatusCode())
                                        Else
                                            ImportModule.ApplyAdjustment(DataHelpers.Db.Reader.Item(StringTable.LinkedIdColumn), DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2452) * rate, BalanceTools.Choice12, DataHelpers.Db.Reader.Item(StringTable.TypeColumn), GetStatusCode())
                                        End If
                                        matchId = 1
                                    End If
                                End If
                            End If

                            ' The split path is tried only for rows of kind 2 that the rate path
                            ' did not claim.
                            If matchId = 0 And DataHelpers.Db.Reader.Item(StringTable.StringAt7282) = 2 Then
                                matchId = DataHelpers.RunQuery(DataHelpers.Db.connectionString, StringTable.StringAt7286() & Forms2.MainForm.GetActiveRecord().Id & StringTable.StringAt7287() & IIf(CurrentMode = ModeSummary, StringTable.CachedText1437(), StringTable.CachedText1210()) & StringTable.StringAt7288() & DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2440), False)
                                If matchId > 0 Then
                                    total = DataHelpers.RunQuery(DataHelpers.Db.connectionString, StringTable.StringAt7289() & matchId, False)
                                    ' A zero total is replaced by 1 so the division below cannot
                                    ' fail. The shares then equal the raw detail values times the
                                    ' amount.
                                    If total = 0 Then total = 1
                                    share = 0
                                    detailCommand = Nothing
                                    detailCommand = New OleDb.OleDbCommand(StringTable.StringAt7290() & matchId, DataHelpers.Db.connectionString)
                                    detailReader = detailCommand.ExecuteReader()
                                    Do While detailReader.Read

                                        ' Each detail row gets the amount weighted by its share of
                                        ' the total. For example, an amount of 90 with a detail
                                        ' value of 2 and a total of 3 gives 60.00. Rounding each
                                        ' share separately means the parts can differ slightly
                                        ' from the amount.
                                        share = Math.Round(DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2452) * (detailReader.Item(StringTable.GetString3955) / total), Textbox8.DecimalsPlaces)
                                        ImportModule.ApplyAdjustment(detailReader.Item(StringTable.LinkedIdColumn), share, BalanceTools.Choice12, DataHelpers.Db.Reader.Item(StringTable.TypeColumn), GetStatusCode())

                                    Loop
                                    detailReader.Close()
                                    detailCommand.Dispose()
                                End If
                            End If
                        End If
                    End If

                Catch ex As Exception
                    ' An error here is reported and the loop moves on to the next row. Because
                    ' matchId keeps its value, the plain posting below runs only if no path had
                    ' set it yet.
                    If detailReader IsNot Nothing Then detailReader.Close()
                    If detailCommand IsNot Nothing Then detailCommand.Dispose()
                    MsgBox(Err.Description)
                End Try


                If matchId = 0 Then
                    ' AdminRole rows are posted here only when flag OptionIndex2 is not
                    ' GetString1018. Every other mode always posts.
                    If CurrentMode <> AdminRole Or (ImportModule.RecordValues(ImportModule.OptionIndex2) <> StringTable.GetString1018() And CurrentMode = AdminRole) Then
                        ' With flag OptionIndex3 set and a positive value in column
                        ' GetStringSlot2453, that value is added to the posted amount.
                        If Not (HideDetails) And ImportModule.RecordValues(ImportModule.OptionIndex3) = StringTable.GetString1018() And Val(DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2453).ToString) > 0 Then
                            ImportModule.ApplyAdjustment(DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2440), DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2452) + DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2453), BalanceTools.Choice12, DataHelpers.Db.Reader.Item(StringTable.TypeColumn), GetStatusCode())
                        Else
                            ImportModule.ApplyAdjustment(DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2440), DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2452), BalanceTools.Choice12, DataHelpers.Db.Reader.Item(StringTable.TypeColumn), GetStatusCode())
                        End If
                    End If

                    Try
                        If HideDetails Then
                            ' These ten columns are read only when details are hidden. A value
                            ' that cannot convert to Double raises an error that is reported
                            ' below, and nothing is saved for that row.
                            values = {DataHelpers.Db.Reader.Item(StringTable.StringAt7291), DataHelpers.Db.Reader.Item(StringTable.StringAt7292), DataHelpers.Db.Reader.Item(StringTable.StringAt7293), DataHelpers.Db.Reader.Item(StringTable.StringAt7294), DataHelpers.Db.Reader.Item(StringTable.StringAt7295), DataHelpers.Db.Reader.Item(StringTable.StringAt7296), DataHelpers.Db.Reader.Item(StringTable.StringAt7297), DataHelpers.Db.Reader.Item(StringTable.StringAt7298), DataHelpers.Db.Reader.Item(StringTable.StringAt7299), DataHelpers.Db.Reader.Item(StringTable.StringAt7300)}
                            ' Transfer mode saves under Choice11 and every other mode under
                            ' Choice12. The label comes from _cycle.
                            If CurrentMode = CategoryTransfer Then
                                ImportModule.SaveAdjustedValues(DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2440), values, BalanceTools.Choice11, IIf(_cycle = BalanceTools.Choice88, StringTable.StringAt7301(), StringTable.StringAt7302()))
                            ElseIf CurrentMode = CategoryExpense Then
                                ImportModule.SaveAdjustedValues(DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2440), values, BalanceTools.Choice12, IIf(_cycle = BalanceTools.Choice88, StringTable.StringAt7301(), StringTable.StringAt7302()))
                            Else
                                ImportModule.SaveAdjustedValues(DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2440), values, BalanceTools.Choice12, IIf(_cycle = BalanceTools.Choice80, StringTable.CachedText1210(), StringTable.CachedText1437()))
                            End If
                        End If
                    Catch ex As Exception
                        MsgBox(Err.Description)
                    End Try
                End If


                ' In ModeSummary or AdminRole with flag OptionIndex4 set, the row's record is
                ' imported again through ImportRecords while this reader is still open.
                If ImportModule.RecordValues(ImportModule.OptionIndex4) = StringTable.GetString1018() And (CurrentMode = AdminRole Or CurrentMode = ModeSummary) Then
                    Me.ImportRecords(DataHelpers.Db.Reader.Item(StringTable.RecordIdColumn))
                    ' The logging query runs only when the caller asked for it and _hasLogged is
                    ' false.
                    If Not (_hasLogged) And logChanges Then
                        DataHelpers.RunQuery(DataHelpers.Db.connectionString, StringTable.StringAt7303() & DataHelpers.Db.Reader.Item(StringTable.RecordIdColumn), False, True, StringTable.DefaultString())
                    End If
                End If

                Try
                    ' Errors in this step are ignored, so a failed approval query stops neither
                    ' the row nor the loop.
                    If _isApproved Then
                        If DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2479) > 0 Then
                            DataHelpers.RunQuery(DataHelpers.Db.connectionString, StringTable.StringAt7304() & DataHelpers.Db.Reader.Item(StringTable.GetString3955) & StringTable.GetString1121() & DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2479), False, True, StringTable.DefaultString())
                        End If
                    End If
                Catch ex As Exception

                End Try

            Loop
        Catch ex As Exception
            ' Only errors outside the per-row handlers end the loop, and they are shown as
            ' critical.
            MsgBox(Err.Description, vbCritical, StringTable.StringAt7305())
        Finally
            ' The shared command and reader are released here whether the loop finished or failed.
            DataHelpers.CloseResources(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
        End Try
    End Sub

End Class
End Namespace
