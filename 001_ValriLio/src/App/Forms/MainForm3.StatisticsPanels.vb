' Hides the main tool strip and opens other forms preset with a view mode, entry kind or filter,
' and also fills the statistics labels and handles switching the working year. RefreshStatistics
' runs scalar queries through DataHelpers.QueryValue and two-row-set sums through QueryTotals,
' then writes balances, totals, done amounts, remainders and overdue sums into labels.
' ContinueToNextStep pre-fills YearRangeBox and shows YearPanel; ValidateYearSelection later
' parses that text, stores the year in DataHelpers.RunCounter and WorkingYear, runs year-dependent
' checks that can restore the old year or leave early, then calls DataHelpers.Run and
' RefreshStatistics. The handlers share state through DataHelpers fields such as RunCounter,
' IsBusy and the Db connection, command and reader.
Imports Localization

Namespace App.Forms
Partial Public Class MainForm3
    Inherits Form

    ''' <summary>
    ''' Each opening handler below hides MainToolStrip and assigns the target form's mode before
    ''' Show, so the mode is already set when the form appears; this one uses Choice33, the same
    ''' value included in the first total and done queries of RefreshStatistics.
    ''' </summary>
    Private Sub OpenTokenFormFromQ(ByVal sender As Object, ByVal e As EventArgs)
        MainToolStrip.Visible = False

        My.Forms.JournalForm.ViewMode = CInt(BalanceTools.Choice33)
        My.Forms.JournalForm.Show()
    End Sub

    ''' <summary>
    ''' Same as the handler above but with Choice35, the value that RefreshStatistics uses for the
    ''' second total and done pair.
    ''' </summary>
    Private Sub OpenTokenFormFromR(ByVal sender As Object, ByVal e As EventArgs)
        MainToolStrip.Visible = False

        My.Forms.JournalForm.ViewMode = CInt(BalanceTools.Choice35)
        My.Forms.JournalForm.Show()

    End Sub

    ''' <summary>
    ''' The report type is stored in a shared ReportHelpers field rather than on the form, so it
    ''' stays set for any later report until something reassigns it.
    ''' </summary>
    Private Sub OpenBqFormFromR(ByVal sender As Object, ByVal e As EventArgs)
        MainToolStrip.Visible = False
        ReportHelpers.CurrentReportType = CInt(ReportHelpers.Slot34)
        My.Forms.ReportForm.Show()
    End Sub

    ''' <summary>
    ''' Flips Panel1 between shown and hidden on every click.
    ''' </summary>
    Private Sub ToggleSettingsPanel(ByVal sender As Object, ByVal e As EventArgs)
        If Panel1.Visible Then
            Panel1.Visible = False
        Else
            Panel1.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Reads all dashboard figures for the current RunCounter year and writes them into labels; the
    ''' tab section is handled in a second, independent Try so it still runs when the figures fail.
    ''' </summary>
    Private Sub RefreshStatistics()
        ' Any exception here abandons the rest of the block silently: labels already assigned keep
        ' their new text and the others keep whatever they showed before.
        Try
            Dim vBalance1 As Double
            ' Db.connectionString holds the connection object itself, as QueryTotals shows by
            ' assigning it to an OleDbConnection; the two balances differ only in the appended
            ' Choice27 or Choice28.
            vBalance1 = DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.Text30517 & BalanceTools.Choice27, True)
            Dim vBalance2 As Double
            vBalance2 = DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.Text30517 & BalanceTools.Choice28, True)

            Dim vTotal1 As Double
            ' Three BalanceTools values are joined with Text30519 into one query; vDone1 at 60
            ' uses the identical list, so total and done cover the same set and the remainder at
            ' 66 compares like with like.
            vTotal1 = DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.Text30518 & BalanceTools.Choice33 & StringTable.Text30519 & BalanceTools.Choice31 & StringTable.Text30519 & BalanceTools.Choice43 & StringTable.Text30520, True)
            Dim vTotal2 As Double
            vTotal2 = DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.Text30521 & BalanceTools.Choice35 & StringTable.StringAt7239, True)
            Dim vTotal3 As Double
            vTotal3 = DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.Text30522 & BalanceTools.Choice47 & StringTable.StringAt7239, True)

            ' For years up to 2017 extra amounts are added to the first two totals; the inner Try
            ' keeps the already-read totals if either extra query fails, instead of dropping to
            ' the outer Catch.
            If DataHelpers.RunCounter <= 2017 Then
                Try
                    vTotal1 = vTotal1 + DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.Text30523, True)
                    vTotal2 = vTotal2 + DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.Text30524, True)
                Catch
                End Try
            End If

            Dim vDone1 As Double
            vDone1 = DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.Text30525 & BalanceTools.Choice33 & StringTable.Text30519 & BalanceTools.Choice31 & StringTable.Text30519 & BalanceTools.Choice43 & StringTable.Text30520, True)
            Dim vDone2 As Double
            vDone2 = DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.Text30526 & BalanceTools.Choice35 & StringTable.StringAt7239, True)
            Dim vDone3 As Double
            vDone3 = DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.Text30527 & BalanceTools.Choice47 & StringTable.StringAt7239, True)

            ' The remainder takes the absolute total but the done amount as read: a total of -500
            ' with 200 done gives 500 - 200 = 300.
            Dim vRest1 As Double = Math.Abs(vTotal1) - vDone1
            Dim vRest2 As Double = Math.Abs(vTotal2) - vDone2
            Dim vRest3 As Double = Math.Abs(vTotal3) - vDone3

            ' Balances are shown without sign; the side labels at 73 carry the sign instead, so
            ' -1200 shows 1200 with StringAt20383, and exactly 0 also takes the StringAt20383 text
            ' because the test is strictly greater than zero.
            FirstBalanceLabel.Text = ReportHelpers.FormatNumberValue(Math.Abs(vBalance1), StringTable.CachedText1523).Trim
            SecondBalanceLabel.Text = ReportHelpers.FormatNumberValue(Math.Abs(vBalance2), StringTable.CachedText1523).Trim

            FirstBalanceSideLabel.Text = IIf(vBalance1 > 0, StringTable.StringAt20385, StringTable.StringAt20383)
            SecondBalanceSideLabel.Text = IIf(vBalance2 > 0, StringTable.StringAt20385, StringTable.StringAt20383)

            ' Only the second total is shown as an absolute value; the first and third keep their
            ' sign. Balances, totals and done/rest amounts each use their own format string.
            Label25.Text = ReportHelpers.FormatNumberValue(vTotal1, StringTable.CachedString18214).Trim
            Label23.Text = ReportHelpers.FormatNumberValue(Math.Abs(vTotal2), StringTable.CachedString18214).Trim
            Label11.Text = ReportHelpers.FormatNumberValue(vTotal3, StringTable.CachedString18214).Trim

            Label06.Text = ReportHelpers.FormatNumberValue(vDone1, StringTable.CachedString18257)
            Label05.Text = ReportHelpers.FormatNumberValue(vRest1, StringTable.CachedString18257)

            Label04.Text = ReportHelpers.FormatNumberValue(vDone2, StringTable.CachedString18257)
            Label03.Text = ReportHelpers.FormatNumberValue(vRest2, StringTable.CachedString18257)

            Label14.Text = ReportHelpers.FormatNumberValue(vDone3, StringTable.CachedString18257)
            Label13.Text = ReportHelpers.FormatNumberValue(vRest3, StringTable.CachedString18257)

            ' Each QueryTotals result is {sum of positive remainders, overdue part}; the two
            ' arrays are added element by element, so A = {1000, 300} and B = {500, 0} show 1500
            ' outstanding and 300 overdue.
            Dim vTotalsA As Double() = QueryTotals(StringTable.LookupString18615)
            Dim vTotalsB As Double() = QueryTotals(StringTable.ResourceString14321)
            OutstandingLabel1.Text = ReportHelpers.FormatNumberValue(vTotalsA(0) + vTotalsB(0), StringTable.CachedString18257)
            OverdueLabel1.Text = ReportHelpers.FormatNumberValue(vTotalsA(1) + vTotalsB(1), StringTable.CachedString18257)

            ' Same pairing for the second outstanding/overdue label pair, with a different query
            ' pair.
            vTotalsA = QueryTotals(StringTable.LookupString18614)
            vTotalsB = QueryTotals(StringTable.ResourceString14313)
            OutstandingLabel2.Text = ReportHelpers.FormatNumberValue(vTotalsA(0) + vTotalsB(0), StringTable.CachedString18257)
            OverdueLabel2.Text = ReportHelpers.FormatNumberValue(vTotalsA(1) + vTotalsB(1), StringTable.CachedString18257)

        Catch

        End Try

        ' MainTabs is shown only when the TargetObject entry at ModuleIndex equals 1; the summary
        ' values are loaded before the labels that display them are refreshed.
        Try

            If DataHelpers.TargetObject(DataHelpers.ModuleIndex) = 1 Then
                MainTabs.Visible = True
                LoadSummaryValues()
                RefreshSummaryLabels()
            Else
                MainTabs.Visible = False
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Sums the per-row remaining amount of pQuery and the part of it that is overdue, returning a
    ''' two-element array. It reuses the shared DataHelpers.Db.Command and Reader fields, replacing
    ''' whatever they held, so no other reader may be in use on them during the call. Without a
    ''' connection argument it uses Db.connectionString.
    ''' </summary>
    Public Function QueryTotals(ByVal pQuery As String, Optional ByVal pConnection As OleDb.OleDbConnection = Nothing) As Double()
        Dim vTotal As Double
        Dim vOverdue As Double
        Dim vRemaining As Double
        Dim vDays As Integer
        vTotal = 0
        vOverdue = 0
        If IsNothing(pConnection) Then
            pConnection = DataHelpers.Db.connectionString
        End If

        ' ExecuteReader sits before the Try, so a failing query goes straight to the caller
        ' without reaching the Finally; RefreshStatistics catches it in its outer block.
        DataHelpers.Db.Command = New OleDb.OleDbCommand(pQuery, pConnection)
        DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
        Try
        While DataHelpers.Db.Reader.Read
            ' Reader values are Objects, so the subtraction is late-bound: first column minus two
            ' others, for example 1000 - 300 - 100 = 600.
            vRemaining = DataHelpers.Db.Reader(StringTable.StringAt7415) - DataHelpers.Db.Reader(StringTable.StringAt6503) - DataHelpers.Db.Reader(StringTable.DecodedText3409)

            ' The fourth column is subtracted in its own Try, so a row set lacking that column, or
            ' with a value that cannot be subtracted, keeps the three-column result.
            Try
                vRemaining = vRemaining - DataHelpers.Db.Reader(StringTable.StringAt7416)
            Catch
            End Try

            ' Only rows with a positive remainder count toward either sum, so a negative remainder
            ' never offsets other rows.
            If vRemaining > 0 Then
                vTotal = vTotal + vRemaining
                ' A row with an empty (after trimming) date column counts toward the total but can
                ' never be overdue.
                If DataHelpers.Db.Reader(StringTable.StringAt7231).ToString.Trim <> StringTable.EmptyText Then
                    vDays = 0
                    Try
                        ' Days from the row's date to DataHelpers.ReferenceDate; if the call fails
                        ' vDays stays 0. A row with remaining 600 and 5 days adds 600 to the
                        ' overdue sum, while 0 or fewer days adds nothing.
                        vDays = DataEntry.ImportModule.CountDaysBetween(DataHelpers.Db.Reader(StringTable.StringAt7231), DataHelpers.ReferenceDate, True)
                    Catch
                    End Try
                    If vDays > 0 Then
                        vOverdue = vOverdue + vRemaining
                    End If
                End If
            End If
        End While
        Finally
        ' Closes the shared command and reader whether the loop ends normally or throws.
        DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader)
        End Try
        ' Overdue is a subset of the total, so element 1 never exceeds element 0.
        Return {vTotal, vOverdue}

    End Function
    ''' <summary>
    ''' Entry handlers set both the global OpenedFromMainMenu flag and the form's own OpenedFromMenu
    ''' before choosing the entry kind; this one uses Choice02.
    ''' </summary>
    Private Sub OpenBFormHaq(ByVal sender As Object, ByVal e As EventArgs)
        MainToolStrip.Visible = False
        DataHelpers.OpenedFromMainMenu = True
        My.Forms.EntryForm.OpenedFromMenu = True
        My.Forms.EntryForm.EntryKind = CInt(BalanceTools.Choice02)
        My.Forms.EntryForm.Show()
    End Sub


    ''' <summary>
    ''' Same as above with entry kind Choice01.
    ''' </summary>
    Private Sub OpenBFormAgqa(ByVal sender As Object, ByVal e As EventArgs)
        MainToolStrip.Visible = False
        DataHelpers.OpenedFromMainMenu = True
        My.Forms.EntryForm.OpenedFromMenu = True
        My.Forms.EntryForm.EntryKind = CInt(BalanceTools.Choice01)
        My.Forms.EntryForm.Show()
    End Sub
    ''' <summary>
    ''' EntryPanelForm counterpart of the EntryForm handlers, with Choice02.
    ''' </summary>
    Private Sub OpenBPanelHui(ByVal sender As Object, ByVal e As EventArgs)
        MainToolStrip.Visible = False
        DataHelpers.OpenedFromMainMenu = True
        My.Forms.EntryPanelForm.OpenedFromMenu = True
        My.Forms.EntryPanelForm.EntryKind = CInt(BalanceTools.Choice02)
        My.Forms.EntryPanelForm.Show()
    End Sub
    ''' <summary>
    ''' EntryPanelForm with Choice01.
    ''' </summary>
    Private Sub OpenBPanelAgqa(ByVal sender As Object, ByVal e As EventArgs)
        MainToolStrip.Visible = False
        DataHelpers.OpenedFromMainMenu = True
        My.Forms.EntryPanelForm.OpenedFromMenu = True
        My.Forms.EntryPanelForm.EntryKind = CInt(BalanceTools.Choice01)
        My.Forms.EntryPanelForm.Show()
    End Sub
    ''' <summary>
    ''' AccountsForm handlers differ only in the ViewMode taken from the form's own mode constants;
    ''' this one uses FirstMode.
    ''' </summary>
    Private Sub OpenAUPanelLwp(ByVal sender As Object, ByVal e As EventArgs)
        MainToolStrip.Visible = False
        DataHelpers.OpenedFromMainMenu = True
        My.Forms.AccountsForm.OpenedFromMenu = True
        My.Forms.AccountsForm.ViewMode = CInt(My.Forms.AccountsForm.FirstMode)
        My.Forms.AccountsForm.Show()
    End Sub
    ''' <summary>
    ''' AccountsForm with FourthMode.
    ''' </summary>
    Private Sub OpenAUPanelLxo(ByVal sender As Object, ByVal e As EventArgs)
        MainToolStrip.Visible = False
        DataHelpers.OpenedFromMainMenu = True
        My.Forms.AccountsForm.OpenedFromMenu = True
        My.Forms.AccountsForm.ViewMode = CInt(My.Forms.AccountsForm.FourthMode)
        My.Forms.AccountsForm.Show()
    End Sub
    ''' <summary>
    ''' AccountsForm with SecondMode.
    ''' </summary>
    Private Sub OpenAUPanelLxm(ByVal sender As Object, ByVal e As EventArgs)
        MainToolStrip.Visible = False
        DataHelpers.OpenedFromMainMenu = True
        My.Forms.AccountsForm.OpenedFromMenu = True
        My.Forms.AccountsForm.ViewMode = CInt(My.Forms.AccountsForm.SecondMode)
        My.Forms.AccountsForm.Show()
    End Sub
    ''' <summary>
    ''' AccountsForm with ThirdMode.
    ''' </summary>
    Private Sub OpenAUPanelLxn(ByVal sender As Object, ByVal e As EventArgs)
        MainToolStrip.Visible = False
        DataHelpers.OpenedFromMainMenu = True
        My.Forms.AccountsForm.OpenedFromMenu = True
        My.Forms.AccountsForm.ViewMode = CInt(My.Forms.AccountsForm.ThirdMode)
        My.Forms.AccountsForm.Show()
    End Sub
    ''' <summary>
    ''' Opens FilterForm set to run and filter on its own, with a filter text ending in Choice27,
    ''' the same value used for the first balance in RefreshStatistics. Unlike the entry handlers,
    ''' the filter handlers leave OpenedFromMainMenu untouched.
    ''' </summary>
    Private Sub OpenBlPanelAdyo(ByVal sender As Object, ByVal e As EventArgs)
        MainToolStrip.Visible = False
        My.Forms.FilterForm.AutoRun = True
        My.Forms.FilterForm.AutoFilter = True
        My.Forms.FilterForm.FilterText = StringTable.GetString14525 & BalanceTools.Choice27
        My.Forms.FilterForm.Show()

    End Sub
    ''' <summary>
    ''' Same filter with Choice28, matching the second balance.
    ''' </summary>
    Private Sub OpenBlPanelAdyn(ByVal sender As Object, ByVal e As EventArgs)
        MainToolStrip.Visible = False
        My.Forms.FilterForm.AutoRun = True
        My.Forms.FilterForm.AutoFilter = True
        My.Forms.FilterForm.FilterText = StringTable.GetString14525 & BalanceTools.Choice28
        My.Forms.FilterForm.Show()
    End Sub
    ''' <summary>
    ''' SummaryForm handlers differ only in Mode, 0 here and 1 below.
    ''' </summary>
    Private Sub OpenVPanelModeZero(ByVal sender As Object, ByVal e As EventArgs)
        MainToolStrip.Visible = False
        My.Forms.SummaryForm.Mode = 0
        My.Forms.SummaryForm.Show()
    End Sub
    Private Sub OpenVPanelModeOne(ByVal sender As Object, ByVal e As EventArgs)
        MainToolStrip.Visible = False
        My.Forms.SummaryForm.Mode = 1
        My.Forms.SummaryForm.Show()
    End Sub
    ''' <summary>
    ''' Opens SetupForm in the form's DefaultMode.
    ''' </summary>
    Private Sub OpenAaPanel(ByVal sender As Object, ByVal e As EventArgs)
        MainToolStrip.Visible = False
        My.Forms.SetupForm.ViewMode = CInt(My.Forms.SetupForm.DefaultMode)
        My.Forms.SetupForm.Show()
    End Sub
    ''' <summary>
    ''' Refused with a message while DataHelpers.IsBusy is set. Otherwise it pre-fills YearRangeBox
    ''' as current year, separator, next year (2023 gives 2023, separator, 2024) and swaps the side
    ''' panel for YearPanel; ValidateYearSelection later reads the first four characters of this
    ''' text.
    ''' </summary>
    Private Sub ContinueToNextStep(ByVal sender As Object, ByVal e As EventArgs)
        If DataHelpers.IsBusy Then
            MsgBox(StringTable.Text30528, MsgBoxStyle.Information)

        Else
            YearRangeBox.Text = DataHelpers.RunCounter & StringTable.GetCachedString7956 & (DataHelpers.RunCounter + 1)
            MainToolStrip.Visible = False
            Me.SidePanel.Visible = False
            YearPanel.Visible = True
            YearPanel.BringToFront()
            YearRangeBox.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Applies the year typed into YearRangeBox. Every early Exit Sub leaves the dashboard as it
    ''' is; only reaching the end reloads data and restores the normal panels.
    ''' </summary>
    Private Sub ValidateYearSelection(ByVal sender As Object, ByVal e As EventArgs)
        ' Never reassigned, so CheckBox01 visibility below depends only on ShowCheckOption.
        Dim vShowCheck As Boolean = True
        ' Saved so the rejection paths can put RunCounter and WorkingYear back.
        Dim vPreviousYear As Integer = DataHelpers.RunCounter

        If DataHelpers.IsBusy Then

            MsgBox(StringTable.Text30528, MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Text must be non-empty and longer than 10 characters, otherwise nothing happens;
        ' choosing the year already loaded also exits without reloading.
        If YearRangeBox.Text <> StringTable.EmptyText And YearRangeBox.Text.Length > 10 Then
            Dim vYear As Integer
            vYear = Val(Mid(YearRangeBox.Text, 1, 4))
            If vYear = DataHelpers.RunCounter Then
                Exit Sub
            End If
        Else
            Exit Sub

        End If

        ' CInt, unlike Val above, raises an exception on non-numeric characters instead of
        ' stopping at them.
        DataHelpers.RunCounter = CInt((Mid(YearRangeBox.Text, 1, 4)))
        DataHelpers.WorkingYear = DataHelpers.RunCounter

        ' Exactly one of three branches runs: the LicensedByYear check, otherwise the SilentMode
        ' check, otherwise the per-year handling for 2021 and 2022.
        If App.FeatureFlags.LicensedByYear Then
            If DataHelpers.RunCounter > 2024 Then
                ' Index is year minus 2025, so 2025 reads PendingItems(0) and 2026 reads
                ' PendingItems(1); 2024 and earlier skip the check. A value not equal to
                ' GetCachedString2874 restores the previous year and exits.
                Dim vYearLicense As String = App.UpdateService2.PendingItems(DataHelpers.RunCounter - 2025)
                If vYearLicense <> StringTable.GetCachedString2874 Then
                    MsgBox(StringTable.Text30529 & DataHelpers.RunCounter & StringTable.CachedText1480 & (DataHelpers.RunCounter + 1) & StringTable.Text30530, MsgBoxStyle.Critical, StringTable.Text30531)
                    DataHelpers.RunCounter = vPreviousYear
                    DataHelpers.WorkingYear = DataHelpers.RunCounter

                    Exit Sub
                End If
            End If
        ElseIf App.UpdateService2.SilentMode Then
            Dim vLicense As String
            vLicense = StringTable.EmptyText

            ' Here the offset is 2024: every year before 2024 reads item 0, 2024 reads item 0 and
            ' 2025 reads item 1.
            If DataHelpers.RunCounter < 2024 Then
                vLicense = App.UpdateService2.PendingItems(0)
            Else
                vLicense = App.UpdateService2.PendingItems(DataHelpers.RunCounter - 2024)
            End If
            If vLicense <> StringTable.GetCachedString2874 Then
                MsgBox(StringTable.Text30529 & DataHelpers.RunCounter & StringTable.CachedText1480 & (DataHelpers.RunCounter + 1) & StringTable.Text30530, MsgBoxStyle.Critical, StringTable.Text30531)
                DataHelpers.RunCounter = vPreviousYear
                DataHelpers.WorkingYear = DataHelpers.RunCounter

                Exit Sub
            End If
        Else
            ' For 2021 the file is deleted when it is empty or holds more than 25 characters, so
            ' only a file of 1 to 25 characters survives; read-only is cleared first so DeleteFile
            ' does not fail on that attribute.
            If DataHelpers.RunCounter = 2021 Then


                Dim vFile2021 As String

                vFile2021 = DataHelpers.DataFolder & StringTable.GetString27389 & TextFormatter.Format(StatusFiles.SecondaryText) & StringTable.GetString27390


                Try

                    If My.Computer.FileSystem.FileExists(vFile2021) Then
                        If My.Computer.FileSystem.GetFileInfo(vFile2021).Length = 0 Then
                            Try
                                My.Computer.FileSystem.GetFileInfo(vFile2021).IsReadOnly = False
                                My.Computer.FileSystem.DeleteFile(vFile2021)
                            Catch
                            End Try

                        ElseIf My.Computer.FileSystem.ReadAllText(vFile2021).Length > 25 Then
                            Try
                                My.Computer.FileSystem.GetFileInfo(vFile2021).IsReadOnly = False
                                My.Computer.FileSystem.DeleteFile(vFile2021)
                            Catch
                            End Try
                        End If
                    End If

                Catch
                End Try


                Try


                    ' The following check runs when NextPeriodStart falls on day 17, 21 or 27, or
                    ' when a file built with the Text30532 prefix is missing. The Or operators are
                    ' not short-circuit, so every operand, including the file test, is always
                    ' evaluated.
                    If DataHelpers.NextPeriodStart.Day = 17 Or DataHelpers.NextPeriodStart.Day = 21 Or DataHelpers.NextPeriodStart.Day = 27 Or (My.Computer.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.Text30532 & TextFormatter.Format(StatusFiles.SecondaryText) & StringTable.GetString27390) = False) Then
                        Try
                            ' Two query results are joined as text and compared with
                            ' GetString27402; a mismatch or a missing GetString27389 file leads to
                            ' LicenseCheckForm.Verify.
                            If DataHelpers.QueryValue(DataHelpers.Accessor.connectionString, StringTable.GetString27400, True) & DataHelpers.QueryValue(DataHelpers.Accessor.connectionString, StringTable.GetString27401, True) <> StringTable.GetString27402 Or (My.Computer.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.GetString27389 & TextFormatter.Format(StatusFiles.SecondaryText) & StringTable.GetString27390) = False) Then
                                ' On success, and only with the Accessor connection open, the
                                ' GetString27404 command runs when the GetString27403 query yields
                                ' 0. On failure the method exits with RunCounter and WorkingYear
                                ' already holding the new year, since this path does not restore
                                ' them.
                                If My.Forms.LicenseCheckForm.Verify(StatusFiles.SecondaryText) Then
                                    If DataHelpers.Accessor.connectionString.State = ConnectionState.Open Then
                                        If Val(DataHelpers.QueryValue(DataHelpers.Accessor.connectionString, StringTable.GetString27403, True)) = 0 Then
                                            DataHelpers.RunCommand(DataHelpers.Accessor.connectionString, StringTable.GetString27404, False, True, StringTable.EmptyText)

                                        End If
                                    End If
                                Else
                                    MsgBox(StringTable.Text30533, MsgBoxStyle.OkOnly)
                                    ' Closing the My.Forms default instance disposes it, so
                                    ' ShowDialog shows a fresh instance; BringToFront runs only
                                    ' after that dialog is closed.
                                    My.Forms.ActivationForm.Close()
                                    My.Forms.ActivationForm.ShowDialog()
                                    My.Forms.ActivationForm.BringToFront()
                                    YearRangeBox.Focus()
                                    Exit Sub
                                End If
                            End If

                        Catch

                        End Try
                    End If

                Catch
                End Try

            End If

            Try

                ' The 2022 handling mirrors the 2021 block with its own file name pieces and query
                ' texts, but it also uses the GetString27391 prefix for the day/file test, and a
                ' failed Verify ends the whole application.
                If DataHelpers.RunCounter = 2022 Then
                    Dim vFile2022 As String
                    vFile2022 = DataHelpers.DataFolder & StringTable.GetString27391 & TextFormatter.Format(StatusFiles.SecondaryText) & StringTable.GetCachedString11360

                    Try

                        If My.Computer.FileSystem.FileExists(vFile2022) Then
                            If My.Computer.FileSystem.GetFileInfo(vFile2022).Length = 0 Then
                                Try
                                    My.Computer.FileSystem.GetFileInfo(vFile2022).IsReadOnly = False
                                    My.Computer.FileSystem.DeleteFile(vFile2022)
                                Catch
                                End Try

                            ElseIf My.Computer.FileSystem.ReadAllText(vFile2022).Length > 25 Then
                                Try
                                    My.Computer.FileSystem.GetFileInfo(vFile2022).IsReadOnly = False
                                    My.Computer.FileSystem.DeleteFile(vFile2022)
                                Catch
                                End Try
                            End If
                        End If

                    Catch
                    End Try


                    Try


                        If DataHelpers.NextPeriodStart.Day = 17 Or DataHelpers.NextPeriodStart.Day = 21 Or DataHelpers.NextPeriodStart.Day = 27 Or (My.Computer.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.GetString27391 & TextFormatter.Format(StatusFiles.SecondaryText) & StringTable.GetCachedString11360) = False) Then
                            Try

                                If DataHelpers.QueryValue(DataHelpers.Accessor.connectionString, StringTable.GetString27406, True) & DataHelpers.QueryValue(DataHelpers.Accessor.connectionString, StringTable.GetString27407, True) <> StringTable.GetString27408 Or (My.Computer.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.GetString27391 & TextFormatter.Format(StatusFiles.SecondaryText) & StringTable.GetCachedString11360) = False) Then
                                    If My.Forms.LicenseCheckForm.Verify(StatusFiles.SecondaryText) Then
                                        If DataHelpers.Accessor.connectionString.State = ConnectionState.Open Then
                                            If Val(DataHelpers.QueryValue(DataHelpers.Accessor.connectionString, StringTable.GetString27409, True)) = 0 Then
                                                DataHelpers.RunCommand(DataHelpers.Accessor.connectionString, StringTable.GetString27410, False, True, StringTable.EmptyText)

                                            End If
                                        End If
                                    Else
                                        MsgBox(StringTable.GetString27324, MsgBoxStyle.OkOnly, StringTable.Text30534 & StatusFiles.SecondaryText)
                                        My.Forms.ActivationForm.Close()
                                        My.Forms.ActivationForm.ShowDialog()
                                        My.Forms.ActivationForm.BringToFront()

                                        ' The Accessor connection is closed explicitly because End
                                        ' on the next line stops the process at once without
                                        ' running any further code.
                                        DataHelpers.Accessor.connectionString.Close()

                                        End


                                    End If
                                End If

                            Catch

                            End Try
                        End If

                    Catch

                    End Try

                End If

            Catch

            End Try

        End If

        ' Reached only when no check exited: the working data is run for the new year, then the
        ' dashboard figures are reloaded.
        DataHelpers.Run()


        CheckBox01.Checked = False

        RefreshStatistics()

        ' Shows the selected year and the following one, for example 2022 and 2023, between fixed
        ' texts.
        ClickStatusLabel.Text = StringTable.CachedString18206 & Val(DataHelpers.RunCounter) & StringTable.CachedText1480 & (Val(DataHelpers.RunCounter) + 1)

        ' Years before 2018 hide CheckBox01 and show FitDropDown; from 2018 on the reverse, with
        ' the checkbox shown only when ShowCheckOption is set.
        If DataHelpers.RunCounter < 2018 Then
            CheckBox01.Visible = False

            FitDropDown.Visible = True
        Else
            CheckBox01.Visible = vShowCheck And DataHelpers.ShowCheckOption
            FitDropDown.Visible = False
        End If

        ' Restores the normal layout; bringing MainToolStrip to the front last leaves it above the
        ' content and side panels.
        YearPanel.Visible = False


        Me.ContentPanel.Visible = True
        Me.ContentPanel.BringToFront()
        Me.SidePanel.Visible = True
        Me.SidePanel.BringToFront()
        MainToolStrip.Visible = True
        MainToolStrip.BringToFront()
    End Sub
    ''' <summary>
    ''' Leaves the year panel without changing the year or reloading anything; ContentPanel is not
    ''' touched here.
    ''' </summary>
    Private Sub ShowMainPanel(ByVal sender As Object, ByVal e As EventArgs)


        MainToolStrip.Visible = True
        Me.SidePanel.Visible = True
        Me.SidePanel.BringToFront()
        YearPanel.Visible = False

    End Sub
    ''' <summary>
    ''' Only delegates to InstallOrUpdate.
    ''' </summary>
    Private Sub RefreshMainView(ByVal sender As Object, ByVal e As EventArgs)


        InstallOrUpdate()


    End Sub

End Class

End Namespace
