' Routes keyboard shortcuts on the main form to existing click handlers, label toggles,
' password-gated maintenance steps and a notes/account panel, and runs the shutdown check path
' that decides whether a backup runs before the form closes. HandleShortcutKey is wired to the
' form's KeyDown and tests key combinations in a fixed order, so the first matching branch wins.
' Escape reaches RunStartupChecks when the content panel is hidden. That method reads a schedule
' from a text file, decides whether BackupDirectory runs, may prompt after seven days without a
' backup, and on day 16 may run an external archiver before closing. The three private strings are
' scratch state for these shortcut paths.
Imports System.IO
Imports mySWTOOL.melraRel
Imports Localization

Namespace App.Forms
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Variables"
    ''' <summary>
    ''' Set only by the Ctrl+F12 path to the all-users application data folder, or to the startup
    ''' path if that lookup throws.
    ''' </summary>
    Private acrf As String
    ''' <summary>
    ''' acrg and acrh hold two trimmed columns from the first row of the Alt+H query; a non-empty
    ''' acrg selects the account panel over the login panel.
    ''' </summary>
    Private acrg As String
    Private acrh As String
#End Region

#Region "Methods"
    ''' <summary>
    ''' Branches are tested top to bottom, so a plain Alt or Control test further down also matches
    ''' when extra modifiers are held, for example Ctrl+Alt+F9 still opens diagnostics. KeyEventArgs
    ''' derives from EventArgs, so the casts let click handlers be reused directly.
    ''' </summary>
    Private Sub HandleShortcutKey(ByVal sender As Object, ByVal args As KeyEventArgs) Handles Me.KeyDown
        If args.Control And args.Alt And args.KeyCode = Keys.R Then
            Call OnRestartClick(sender, CType(args, EventArgs))
        ElseIf args.Control And args.Alt And args.KeyCode = Keys.O Then
            Call OnOptionsClick(sender, CType(args, EventArgs))
        ElseIf args.Control And args.Alt And args.KeyCode = Keys.U Then
            Call OnUpdateClick(sender, CType(args, EventArgs))
        ElseIf args.Control And args.Alt And args.KeyCode = Keys.V Then
            ' When the labels are hidden, the date label is always shown but the size label only
            ' in silent mode; when the size label is visible, both are hidden.
            If GetSizeLabel().Visible = False Then
                GetSizeLabel().Visible = IIf(App.UpdateService2.SilentMode = True, True, False)
                GetDateLabel().Visible = True
            Else
                GetSizeLabel().Visible = False
                GetDateLabel().Visible = False
            End If
        ElseIf args.Control And args.Alt And args.KeyCode = Keys.L Then
            ' In local-install mode the startup file and link file under the install root are
            ' deleted. Otherwise this happens only in silent mode, with names taken from the
            ' release tag and tool path. Delete errors are swallowed so the form still closes;
            ' with neither mode set, nothing happens.
            If App.FeatureFlags.UseLocalInstall = True Then
                Try
                    If My.Computer.FileSystem.FileExists(App.FeatureFlags.InstallRoot & StringTable.GetString1043() & App.FeatureFlags.StartupFileName) Then
                        My.Computer.FileSystem.DeleteFile(App.FeatureFlags.InstallRoot & StringTable.GetString1043() & App.FeatureFlags.StartupFileName)
                    End If
                    If My.Computer.FileSystem.FileExists(App.FeatureFlags.InstallRoot & StringTable.GetString1043() & App.FeatureFlags.LinkName.ToLower & StringTable.GetCachedString11354()) Then
                        My.Computer.FileSystem.DeleteFile(App.FeatureFlags.InstallRoot & StringTable.GetString1043() & App.FeatureFlags.LinkName.ToLower & StringTable.GetCachedString11354())
                    End If
                Catch
                End Try
                Me.Close()
            Else
                If App.UpdateService2.SilentMode Then
                    Try
                        If My.Computer.FileSystem.FileExists(App.FeatureFlags.InstallRoot & StringTable.GetString1043() & App.UpdateService2.ReleaseTag) Then
                            My.Computer.FileSystem.DeleteFile(App.FeatureFlags.InstallRoot & StringTable.GetString1043() & App.UpdateService2.ReleaseTag)
                        End If
                        If My.Computer.FileSystem.FileExists(App.FeatureFlags.InstallRoot & StringTable.GetCachedString11376() & App.UpdateService2.ToolPath.ToLower & StringTable.GetCachedString11354()) Then
                            My.Computer.FileSystem.DeleteFile(App.FeatureFlags.InstallRoot & StringTable.GetCachedString11376() & App.UpdateService2.ToolPath.ToLower & StringTable.GetCachedString11354())
                        End If
                    Catch
                    End Try
                    Me.Close()
                End If
            End If
        ElseIf args.KeyCode = Keys.Escape Then
            ' Escape first dismisses the content panel; only when that panel is hidden does it
            ' start the shutdown checks, which end by closing the form.
            If GetContentPanel().Visible Then
                Call OnPanelCloseClick(sender, CType(args, EventArgs))
            Else
                Call RunStartupChecks(sender, CType(args, EventArgs))
            End If
        ElseIf args.KeyCode = Keys.F5 Then
            ' Focus fails on a control that cannot take focus, such as a hidden or disabled
            ' button, so the reload runs only when the refresh button is usable.
            GetRefreshButton().Focus()
            If GetRefreshButton().Focused Then
                Call HandleFormLoad(sender, CType(args, EventArgs))
            End If
        ElseIf args.Alt And args.KeyCode = Keys.F9 Then
            ' ShowDialog blocks until the diagnostics form closes, so BringToFront runs only
            ' afterwards.
            My.Forms.DiagnosticsForm.ShowDialog()
            My.Forms.DiagnosticsForm.BringToFront()
        ElseIf args.Control And args.KeyCode = Keys.F12 Then
            ' Ctrl+F12 requires AutoRefresh. PasswordInput is preset before the dialog and
            ' compared after it returns, so if the dialog leaves it unchanged the comparison sees
            ' the preset value.
            If DataSyncModule.AutoRefresh Then
                My.Forms.PasswordForm.Close()
                DataHelpers.PasswordInput = StringTable.GetCachedText12750()
                My.Forms.PasswordForm.PromptCaption = StringTable.GetCachedText12751()
                My.Forms.PasswordForm.RequirePassword = True
                My.Forms.PasswordForm.ShowDialog()
                If DataHelpers.PasswordInput = StringTable.GetString27356() Then
                    Try
                        acrf = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData
                    Catch
                        acrf = Application.StartupPath
                    End Try
                    ' The delete is in the same Try as the copy, so the source is removed only
                    ' after the overwrite-copy to the archive root succeeds. End then stops the
                    ' application at once, without the normal form-closing sequence.
                    If My.Computer.FileSystem.FileExists(DataHelpers.AppRoot & StringTable.GetCachedText12732()) Then
                        Try
                            My.Computer.FileSystem.CopyFile(DataHelpers.AppRoot & StringTable.GetCachedText12732(), DataHelpers.ArchiveRoot & StringTable.GetCachedText12733(), True)
                            My.Computer.FileSystem.DeleteFile(DataHelpers.AppRoot & StringTable.GetCachedText12732())
                        Catch
                        End Try
                    End If
                    End
                End If
            Else
                MsgBox(StringTable.GetString27357())
            End If
        ElseIf args.Control And args.Alt And args.KeyCode = Keys.A Then
            If DataSyncModule.AutoRefresh Then
                My.Forms.PasswordForm.Close()
                DataHelpers.PasswordInput = StringTable.GetCachedText12750()
                My.Forms.PasswordForm.PromptCaption = StringTable.GetString27358()
                My.Forms.PasswordForm.RequirePassword = True
                My.Forms.PasswordForm.ShowDialog()
                ' The expected entry ends with the current day of the month, so the accepted value
                ' changes daily; on the 9th the suffix is "9".
                If DataHelpers.PasswordInput = StringTable.GetString27359() & Now.Day.ToString Then
                    Call VerifyVersionFile(StatusFiles.SecondaryText)
                End If
            Else
                MsgBox(StringTable.GetString27360())
            End If
        ElseIf args.Alt And args.KeyCode = Keys.W Then
            ' Shown modeless with AutoHide switched off, so this handler returns immediately.
            My.Forms.ToolsForm.AutoHide = False
            My.Forms.ToolsForm.Show()
        ElseIf args.Alt And args.KeyCode = Keys.F3 Then
            If GetListPanel().Visible Then
                ' Both inserts go to index 0, so the second string ends up above the first.
                GetHistoryList().Items.Insert(0, StringTable.GetString27361())
                GetHistoryList().Items.Insert(0, StringTable.GetString27362())
            End If
        ElseIf args.Control And args.KeyCode = Keys.D0 Then
            ' D0 is the top-row zero key, not the numeric keypad zero.
            Call OnCleanupClick(sender, CType(args, EventArgs))
        ElseIf args.Alt And args.KeyCode = Keys.H Then
            ' Both values are cleared first, so a missing row or a failed query leaves acrg empty
            ' and the login panel is chosen. The list panel stays disabled while the note panel is
            ' up.
            acrg = StringTable.GetEmptyString()
            acrh = StringTable.GetEmptyString()
            GetListPanel().Enabled = False
            GetNotePanel().Visible = True
            GetNotePanel().BringToFront()
            Try
                If My.Computer.FileSystem.FileExists(DataHelpers.ConfigFolder & StringTable.GetString27363()) Then
                    ' A missing or unreadable note file leaves the text box with its current text.
                    GetNoteTextBox().Text = My.Computer.FileSystem.ReadAllText(DataHelpers.ConfigFolder & StringTable.GetString27363())
                End If
            Catch
            End Try
            Try
                Dim OleDbCommand As New Data.OleDb.OleDbCommand(StringTable.GetString27364(), DataHelpers.Accessor.Connection)
                Dim dr As Data.OleDb.OleDbDataReader
                dr = OleDbCommand.ExecuteReader()
                ' Read advances to the first row before HasRows is checked, and only that row is
                ' used. If anything throws earlier, CloseResources is skipped.
                dr.Read()
                If dr.HasRows = True Then
                    acrg = dr.Item(StringTable.GetString27365()).ToString.Trim
                    acrh = dr.Item(StringTable.GetString27366()).ToString.Trim
                End If
                DataHelpers.CloseResources(OleDbCommand, dr, Nothing)
            Catch
            End Try
            If acrg.Trim <> StringTable.GetEmptyString() Then
                GetLoginPanel().Visible = False
                GetAccountPanel().Visible = True
                GetAccountPanel().BringToFront()
                GetAccountBox().Focus()
            Else
                GetAccountPanel().Visible = False
                GetLoginPanel().Visible = True
                GetLoginPanel().BringToFront()
                GetLoginBox().Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes the database session before any backup decision, then picks a backup rule from a
    ''' schedule file. Every path except the outer error handler ends in Me.Close.
    ''' </summary>
    Private Sub RunStartupChecks(ByVal sender As Object, ByVal e As EventArgs)
        Try
            DataHelpers.Accessor.CloseSession(DataHelpers.Accessor)
            Dim backupMode As Integer = 0
            Dim backupDay As Integer = 0
            Dim backedUp As Boolean
            Try
                ' Each value starts at character 51 (Mid is 1-based), and the first line must
                ' match the marker. Val of non-numeric text gives 0. With a missing file the mode
                ' stays 0. A missing third line leaves the mode already read but the day at 0.
                Dim lines() As String = File.ReadAllLines(DataHelpers.AppRoot & StringTable.GetString27367())
                If Mid(lines(0), 51) = StringTable.CachedText1436() Then
                    backupMode = CInt(Val(Mid(lines(1), 51)))
                    backupDay = CInt(Val(Mid(lines(2), 51)))
                End If
            Catch
            End Try
            backedUp = False
            ' Close does not return from this method, so the backup checks below still run when an
            ' exit was requested.
            If DataHelpers.ExitRequested Then
                Me.Close()
            End If
            ' Mode 0 (or no file) and any mode above 6 back up unconditionally, as does mode 1.
            ' Mode 2 matches a weekday, mode 3 the month's last day, and modes 4 to 6 compare
            ' against dates built from RunCounter.
            If backupMode > 0 Then
                If backupMode = 1 Then
                    backedUp = BackupDirectory()
                ElseIf backupMode = 2 Then
                    ' Weekday with Sunday first returns 1 to 7, so subtracting 1 makes backupDay 0
                    ' mean Sunday; a Wednesday gives 3.
                    If backupDay = Weekday(DataHelpers.NextPeriodStart, FirstDayOfWeek.Sunday) - 1 Then
                        backedUp = BackupDirectory()
                    End If
                ElseIf backupMode = 3 Then
                    ' Matches only the final day, such as day 30 in a 30-day month.
                    If DataHelpers.NextPeriodStart.Day = Date.DaysInMonth(DataHelpers.NextPeriodStart.Year, DataHelpers.NextPeriodStart.Month) Then
                        backedUp = BackupDirectory()
                    End If
                ElseIf backupMode = 4 Then
                    ' Four candidate dates, the last built with RunCounter + 1; any match triggers
                    ' the backup.
                    If (DateHelper.ParseToDateString(DataHelpers.NextPeriodStart) = DateHelper.ParseToDateString(StringTable.GetString27368() & CStr(DataHelpers.RunCounter)) Or DateHelper.ParseToDateString(DataHelpers.NextPeriodStart) = DateHelper.ParseToDateString(StringTable.GetString27369() & CStr(DataHelpers.RunCounter)) Or DateHelper.ParseToDateString(DataHelpers.NextPeriodStart) = DateHelper.ParseToDateString(StringTable.GetString27370() & CStr(DataHelpers.RunCounter)) Or DateHelper.ParseToDateString(DataHelpers.NextPeriodStart) = DateHelper.ParseToDateString(StringTable.GetString27371() & CStr(DataHelpers.RunCounter + 1))) = True Then
                        backedUp = BackupDirectory()
                    End If
                ElseIf backupMode = 5 Then
                    If DateHelper.ParseToDateString(DataHelpers.NextPeriodStart) = DateHelper.ParseToDateString(StringTable.GetString27372() & CStr(DataHelpers.RunCounter)) Then
                        backedUp = BackupDirectory()
                    End If
                ElseIf backupMode = 6 Then
                    If DateHelper.ParseToDateString(DataHelpers.NextPeriodStart) = DateHelper.ParseToDateString(StringTable.GetString1071() & CStr(DataHelpers.RunCounter + 1)) Then
                        backedUp = BackupDirectory()
                    End If
                Else
                    backedUp = BackupDirectory()
                End If
            Else
                backedUp = BackupDirectory()
            End If
            ' If the scheduled check did not back up, a last-backup file at least seven days old
            ' triggers a prompt. Only a Yes result removes that file and forces a backup.
            If backedUp = False Then
                Try
                    If My.Computer.FileSystem.FileExists(DataHelpers.ConfigFolder & StringTable.GetString27373()) Then
                        Dim lastDate As String = My.Computer.FileSystem.ReadAllText(DataHelpers.ConfigFolder & StringTable.GetString27373())
                        If lastDate.Trim <> StringTable.GetEmptyString() Then
                            Dim days As Integer = ToolModule.GetDateDifference(lastDate, DateHelper.FormatDate(Now.Date, True), False)
                            If days >= 7 Then
                                If MsgBox(StringTable.GetString27374() & lastDate & StringTable.GetString27375() & days & StringTable.GetString27376(), MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                                    My.Computer.FileSystem.DeleteFile(DataHelpers.ConfigFolder & StringTable.GetString27373())
                                    backedUp = BackupDirectory()
                                End If
                            End If
                        End If
                    End If
                Catch
                End Try
            End If
            ' After a backup the form closes at once. Otherwise, on day 16 of NextPeriodStart, the
            ' archive folder is read from a file. The archive name uses the formatted date with
            ' one separator string removed.
            If backedUp Then
                Me.Close()
            Else
                Try
                    If DataHelpers.NextPeriodStart.Day = 16 Then
                        Dim archiveFolder As String = My.Computer.FileSystem.ReadAllText(DataHelpers.ConfigFolder & StringTable.GetString27377())
                        If My.Computer.FileSystem.DirectoryExists(archiveFolder) Then
                            Dim archiveFile As String = archiveFolder & StringTable.GetString27378() & DateHelper.FormatDate(DataHelpers.NextPeriodStart, True).ToString.Replace(StringTable.GetString1125(), StringTable.GetEmptyString()) & StringTable.GetCachedString2871()
                            If Not My.Computer.FileSystem.FileExists(archiveFile) Then
                                Try
                                    ' Shell with Wait=True blocks until the external program
                                    ' exits. The five-second sleep follows even if Shell threw,
                                    ' and the form then closes.
                                    Shell(DataHelpers.AppRoot & StringTable.GetString27379() & archiveFile & StringTable.GetString1155() & DataHelpers.ArchiveRoot & StringTable.GetString27380(), AppWinStyle.NormalFocus, True)
                                Catch
                                End Try
                                System.Threading.Thread.Sleep(5000)
                            End If
                        End If
                    End If
                Catch
                End Try
                Me.Close()
            End If
        Catch ex As Exception
            ' Any exception escaping the steps above is reported with Err.Description instead of
            ' closing the form.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Not attached through Handles here, so it runs only where it is wired elsewhere.
    ''' </summary>
    Private Sub MinimizeWindow(ByVal sender As Object, ByVal e As EventArgs)
        Me.WindowState = FormWindowState.Minimized
    End Sub

#End Region
End Class
End Namespace
