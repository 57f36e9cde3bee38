' Runs the main form's whole startup sequence inside one Load handler. Marker files under the
' startup folder and at fixed paths set the edition, layout, read-only and locked flags, and then
' the archive database is connected. Two parallel checks, FeatureFlags with UpdateService and
' UpdateService2 with UpdateChecker, pick either a welcome-screen path or the normal registration
' path. The normal path decrypts a configuration file into StatusFiles, checks per-code and dated
' marker files, and fills the year combo with items gated by add-on files and NextPeriodStart.
' State is shared through members of DataSyncModule, DataHelpers, FeatureFlags, UpdateService2 and
' StatusFiles, so step order matters, and many branches end the process with End instead of
' returning.
Imports Localization

Namespace App.Forms
    Partial Public Class MainForm
        Inherits Form

        ''' <summary>
        ''' Everything here runs before the form is first shown. MyBase.Show near the end makes the
        ''' form visible while the last checks are still running. Each End statement stops the
        ''' process on the spot, so no later step in this handler runs after it.
        ''' </summary>
        Private Sub HandleLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
            ' The help button and main menu are shown only for the server edition. Their Enabled
            ' state may still be switched off further down by the read-only or viewer marker
            ' files.
            GetHelpButton().Visible = DataSyncModule.ServerEdition
            GetMainMenu().Visible = DataSyncModule.ServerEdition
            ' Date settings are read before anything formats or compares dates.
            ' DateHelper.FormatDate and ToCompactDate are used later for the marker-file and trial
            ' arithmetic.
            DateHelper.LoadSettingsFromRegistry()
            ScreenScaler.ScaleForm(Me, True)
            Try
                ' This is a first attempt at the shared application-data folder. If it fails,
                ' _appDataPath keeps its earlier value. The variable is needed early for the
                ' marker check under the non-server branch, and it is assigned again with a
                ' fallback once the database is connected.
                _appDataPath = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData
            Catch
            End Try
            Me.CenterToScreen()
            ' AutoRefresh starts out set by whether this folder exists under the startup path. It
            ' can still be forced to True by the machine-name check below. Many later branches
            ' depend on it: the update checks, the error label, and the name-in-database check.
            If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & StringTable.GetString27294()) Then
                DataSyncModule.AutoRefresh = True
            Else
                DataSyncModule.AutoRefresh = False
            End If
            Try
                ' Val of the trimmed ZeroText decides the caption suffix. For example, " 3 " gives
                ' 3, so the caption becomes ArchiveSuffix plus the separator text plus "3".
                ' Non-numeric text gives 0, so only the empty text is appended. If ZeroText is
                ' Nothing, Trim throws and the Catch falls back to ArchiveSuffix alone.
                GetCaptionLabel().Text = DataSyncModule.ArchiveSuffix & IIf(Val(DataSyncModule.ZeroText.Trim.Trim) > 0, StringTable.CachedText1457() & DataSyncModule.ZeroText.Trim, StringTable.EmptyText())
            Catch
                GetCaptionLabel().Text = DataSyncModule.ArchiveSuffix
            End Try
            ' When the DefaultSourcePath file exists in the startup folder, UpdateService2 gets
            ' LaunchMode 9. That value is passed on to UpdateService2.LaunchUpdater in the
            ' reinstall branch further down.
            If My.Computer.FileSystem.FileExists(Application.StartupPath & StringTable.GetString1043() & DataSyncModule.DefaultSourcePath) Then
                DataSyncModule.LogFileName = StringTable.GetString27295()
                UpdateService2.LaunchMode = 9
            End If
            ' This is the same pattern for the FeatureFlags side. The LaunchMode set here is the
            ' one passed to FeatureFlags.LaunchUpdater.
            If My.Computer.FileSystem.FileExists(Application.StartupPath & StringTable.GetString1043() & DataSyncModule.ImportFolderPath) Then
                DataSyncModule.SecondaryFolderName = StringTable.GetString27296()
                FeatureFlags.LaunchMode = 9
            End If
            ' AutoRefresh is forced on only when this marker file exists and the upper-cased
            ' machine name equals one of three table entries. Any other machine keeps the value
            ' set from the folder check above.
            If My.Computer.FileSystem.FileExists(Application.StartupPath & StringTable.GetCachedString11336()) Then
                If My.Computer.Name.ToUpper = StringTable.CachedString418() Then
                    DataSyncModule.AutoRefresh = True
                ElseIf My.Computer.Name.ToUpper = StringTable.GetCachedString11337() Then
                    DataSyncModule.AutoRefresh = True
                ElseIf My.Computer.Name.ToUpper = StringTable.GetCachedString11339() Then
                    DataSyncModule.AutoRefresh = True
                End If
            End If
            If My.Computer.FileSystem.FileExists(Application.StartupPath & StringTable.GetString27297()) Then
                DataHelpers.UseAltLayout = True
            End If
            ' Either of two fixed-path marker files puts the app into read-only mode and disables
            ' the refresh, help, menu, status and admin controls.
            If My.Computer.FileSystem.FileExists(StringTable.GetString27298()) Or My.Computer.FileSystem.FileExists(StringTable.GetString27299()) Then
                DataHelpers.ReadOnlyMode = True
                GetRefreshButton().Enabled = False
                GetHelpButton().Enabled = False
                GetMainMenu().Enabled = False
                GetStatusLabel().Enabled = False
                GetAdminButton().Enabled = False
            End If
            ' The viewer-mode markers disable the same set of controls as read-only mode, but they
            ' set ViewerMode instead of ReadOnlyMode.
            If My.Computer.FileSystem.FileExists(StringTable.GetString27300()) Or My.Computer.FileSystem.FileExists(StringTable.GetString27301()) Then
                DataHelpers.ViewerMode = True
                GetRefreshButton().Enabled = False
                GetHelpButton().Enabled = False
                GetMainMenu().Enabled = False
                GetStatusLabel().Enabled = False
                GetAdminButton().Enabled = False
            End If
            ' The locked markers are checked last so they override earlier flags. They force
            ' ReadOnlyMode on and UseAltLayout off. This must happen before the layout choice just
            ' below, otherwise an alternate layout enabled by the earlier marker would still be
            ' loaded.
            If My.Computer.FileSystem.FileExists(StringTable.GetString27302()) Or My.Computer.FileSystem.FileExists(StringTable.GetString27303()) Or My.Computer.FileSystem.FileExists(StringTable.GetString27304()) Or My.Computer.FileSystem.FileExists(StringTable.GetString27305()) Then
                DataHelpers.LockedMode = True
                DataHelpers.ReadOnlyMode = True
                DataHelpers.UseAltLayout = False
                GetRefreshButton().Enabled = False
            End If
            ' The layout is chosen from the final UseAltLayout value. ApplyLayout runs after
            ' WorkingPath has been set to DefaultPath.
            If DataHelpers.UseAltLayout Then
                LoadAltLayout()
            Else
                LoadStandardLayout()
            End If
            DataHelpers.WorkingPath = DataHelpers.DefaultPath
            ApplyLayout()
            ' Read-only mode hides the sync, backup and import buttons. This happens after the
            ' layout is applied, so the layout cannot make them visible again.
            If DataHelpers.ReadOnlyMode Then
                GetSyncButton().Visible = False
                GetBackupButton().Visible = False
                GetImportButton().Visible = False
            End If
            ' NextPeriodStart is set to today's date here. It is the date used by every later date
            ' gate: the day-5/15/25 verification, the pre-2019 marker, and the add-on year items.
            DataHelpers.NextPeriodStart = Now.Date
            DataHelpers.RefreshPaths()
            ' The cleanup click handler is called directly with this handler's sender and event
            ' arguments, so the cleanup runs once on every start.
            OnCleanupClick(sender, e)
            ' For non-server editions, an existing marker file under _appDataPath shows a message
            ' and ends the process. That marker is the one written by the pre-2019 date gate
            ' further down. The fixed-path variant of the check sits in the outer Catch.
            If DataSyncModule.ServerEdition = False Then
                Try
                    Try
                        If My.Computer.FileSystem.FileExists(_appDataPath & StringTable.GetString27306()) Then
                            MsgBox(StringTable.GetString27307(), vbInformation, Nothing)
                            End
                        End If
                    Catch
                    End Try
                Catch
                    Try
                        If My.Computer.FileSystem.FileExists(StringTable.GetString27308()) Then
                            MsgBox(StringTable.GetString27307(), vbInformation, Nothing)
                            End
                        End If
                    Catch
                    End Try
                End Try
            End If
            ' An export file is created, then the archive database file must exist under
            ' ArchiveRoot. If it exists, the shared Accessor connects using a connection string
            ' built from table text, ArchiveRoot and StatusFiles.TitleText. If it is missing, the
            ' process ends after a message.
            Call DataSyncModule.CreateExportFile(2)
            If My.Computer.FileSystem.FileExists(DataHelpers.ArchiveRoot & StringTable.GetString27309()) Then
                DataHelpers.Accessor.Connect(StringTable.GetString1037() & DataHelpers.ArchiveRoot & StringTable.GetCachedText12787() & StatusFiles.TitleText)
            Else
                MsgBox(StringTable.GetString27310(), vbInformation, Nothing)
                End
            End If
            Try
                ' _appDataPath is reassigned, falling back to the startup folder when the shared
                ' application-data folder cannot be resolved. From here on it is the base folder
                ' for the marker files written and read below.
                _appDataPath = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData
            Catch
                _appDataPath = Application.StartupPath
            End Try
            ' Without AutoRefresh, the marker files are kept under ArchiveRoot instead of the
            ' machine-wide folder.
            If DataSyncModule.AutoRefresh = False Then
                _appDataPath = DataHelpers.ArchiveRoot
            End If
            ' The path text is replaced only when the search text is found after position 0. A
            ' match at the very start leaves the path unchanged.
            If _appDataPath.IndexOf(StringTable.GetString27311()) > 0 Then
                _appDataPath = _appDataPath.Replace(StringTable.GetString27311(), StringTable.GetString27312())
            End If
            ' The FeatureFlags-side check runs first. If it reports silent mode, the welcome path
            ' is taken and the whole registration block in the Else is skipped.
            FeatureFlags.SilentMode = UpdateService.RunUpdateCycle(False, DataSyncModule.AutoRefresh)
            If FeatureFlags.SilentMode = True Then
                GetAdminButton().Visible = True
                GetCancelButton().Visible = False
                If DataSyncModule.AutoRefresh = True Then
                    GetStatusLabel().Visible = True
                    ' When ProductVersion equals this table value, the status label is swapped for
                    ' the cancel button and the hint label.
                    If FeatureFlags.ProductVersion = StringTable.CachedText1436() Then
                        GetStatusLabel().Visible = False
                        GetCancelButton().Visible = True
                        GetHintLabel().Visible = True
                    End If
                    ' The message label appears only while RetryCount is below a positive
                    ' MaxAttempts. For example, with MaxAttempts 3 and RetryCount 1 it is shown.
                    ' With MaxAttempts 0 it is never shown here.
                    If FeatureFlags.MaxAttempts > 0 Then
                        If FeatureFlags.RetryCount < FeatureFlags.MaxAttempts Then
                            GetMessageLabel().Visible = True
                        End If
                    End If
                End If
            Else
                ' A forced restart without AutoRefresh ends the process. With AutoRefresh, a
                ' pending service restart or stop is processed and then the process ends. A
                ' reinstall request launches the updater and then always ends. Only the last case,
                ' which clears cached files, TargetVersion and ForceRestart, lets startup
                ' continue.
                If FeatureFlags.ForceRestart = True Then
                    If DataSyncModule.AutoRefresh = True Then
                        If FeatureFlags.ServiceRestartRequired = True Or FeatureFlags.ServiceStopRequired = True Then
                            UpdateService.ProcessPendingUpdate()
                            End
                        ElseIf FeatureFlags.ReinstallRequested = True Then
                            If FeatureFlags.TargetVersion <> StringTable.EmptyText() Then
                                If FeatureFlags.ProductVersion <> StringTable.CachedText1436() Then
                                    ' The updater is started with the ToolPath, WorkFolder and
                                    ' TargetVersion, the LaunchMode chosen by the marker file
                                    ' above, and the remaining fixed arguments shown. Its Boolean
                                    ' result is kept in TS.
                                    Dim TS As Boolean = FeatureFlags.LaunchUpdater(FeatureFlags.ToolPath, FeatureFlags.WorkFolder, FeatureFlags.TargetVersion, StringTable.GetCachedString11332(), StringTable.EmptyText(), FeatureFlags.LaunchMode, True, 1000, -1, StringTable.EmptyText())
                                    ' If the reloaded update state is true, the dated package
                                    ' manifest under DataFolder is loaded before the restart/stop
                                    ' flags are checked again.
                                    Dim offline As Boolean = UpdateService.LoadUpdateState(True)
                                    If offline Then
                                        FeatureFlags.LoadPackageManifest(FeatureFlags.DataFolder & StringTable.GetString1043() & FeatureFlags.DatedPackageName)
                                    End If
                                    If FeatureFlags.ServiceRestartRequired = True Or FeatureFlags.ServiceStopRequired = True Then
                                        End
                                    End If
                                End If
                            End If
                            End
                        Else
                            UpdateService.DeleteCachedFiles()
                            FeatureFlags.TargetVersion = StringTable.EmptyText()
                            FeatureFlags.ForceRestart = False
                        End If
                    Else
                        End
                    End If
                End If
                ' migrated becomes True only when the UpdateService2 side does not report silent
                ' mode and any forced-restart handling let startup continue. Only then are the
                ' configuration file and the registration prompt processed.
                Dim migrated As Boolean = False
                ' UpdateChecker is queried only for the server edition. Otherwise
                ' UpdateService2.SilentMode keeps whatever value it already had.
                If DataSyncModule.ServerEdition Then
                    UpdateService2.SilentMode = UpdateChecker.CheckForUpdates(False, DataSyncModule.AutoRefresh)
                End If
                If UpdateService2.SilentMode = True Then
                    GetAdminButton().Visible = True
                    GetCancelButton().Visible = False
                    ' Without AutoRefresh, silent mode hides the help button, exit item, size,
                    ' date, hint and message labels, and the cancel button. With AutoRefresh, the
                    ' message label follows the same RetryCount-below-MaxAttempts rule as the
                    ' FeatureFlags side.
                    If DataSyncModule.AutoRefresh = True Then
                        GetStatusLabel().Visible = True
                        GetMessageLabel().Visible = False
                        If UpdateService2.MaxAttempts > 0 Then
                            If UpdateService2.RetryCount < UpdateService2.MaxAttempts Then
                                GetMessageLabel().Visible = True
                            End If
                        End If
                    Else
                        GetHelpButton().Visible = False
                        GetExitMenuItem().Visible = False
                        GetSizeLabel().Visible = False
                        GetDateLabel().Visible = False
                        GetHintLabel().Visible = False
                        GetMessageLabel().Visible = False
                        GetCancelButton().Visible = False
                    End If
                Else
                    ' This mirrors the FeatureFlags forced-restart handling, but it uses
                    ' UpdateService2's flags and UpdateChecker's apply, load and cleanup calls.
                    ' The Work and Data folders are still taken from FeatureFlags.
                    If UpdateService2.ForceRestart = True Then
                        If DataSyncModule.AutoRefresh = True Then
                            If UpdateService2.ServiceRestartRequired = True Or UpdateService2.ServiceStopRequired = True Then
                                Call UpdateChecker.ApplyPendingUpdate()
                                End
                            ElseIf UpdateService2.ReinstallRequested = True Then
                                If UpdateService2.TargetVersion <> StringTable.EmptyText() Then
                                    Dim unload_A As Boolean = UpdateService2.LaunchUpdater(UpdateService2.ToolPath, FeatureFlags.WorkFolder, UpdateService2.TargetVersion, StringTable.GetCachedString11332(), StringTable.EmptyText(), -1, UpdateService2.LaunchMode, StringTable.EmptyText(), StringTable.EmptyText(), StringTable.EmptyText(), True, 10000)
                                    Dim incomplete As Boolean = UpdateChecker.LoadUpdateState(True)
                                    If incomplete = True Then
                                        Call UpdateService2.LoadPackageManifest(FeatureFlags.DataFolder & StringTable.GetString1043() & UpdateService2.DatedPackageName)
                                    End If
                                    If UpdateService2.ServiceRestartRequired = True Or UpdateService2.ServiceStopRequired = True Then
                                        End
                                    End If
                                End If
                                End
                            Else
                                UpdateChecker.CleanupDownloads()
                                UpdateService2.TargetVersion = StringTable.EmptyText()
                                UpdateService2.ForceRestart = False
                            End If
                        Else
                            End
                        End If
                    End If
                    migrated = True
                End If
                If migrated = True Then
                    Dim proceed As Boolean = True
                    If DataSyncModule.ServerEdition = False Then
                        ' A non-server install without the configuration file gets the
                        ' registration dialog modally. The file is checked again afterwards, and
                        ' if the dialog did not create it, the connection is released and the
                        ' process ends.
                        If My.Computer.FileSystem.FileExists(DataHelpers.WorkingPath & StringTable.ConfigFileName()) = False Then
                            My.Forms.RegistrationForm.ShowDialog()
                            My.Forms.RegistrationForm.BringToFront()
                        End If
                        If My.Computer.FileSystem.FileExists(DataHelpers.WorkingPath & StringTable.ConfigFileName()) = False Then
                            proceed = False
                        End If
                    End If
                    If proceed = False Then
                        Try
                            DataHelpers.Accessor.Release(DataHelpers.Accessor)
                        Catch ex As Exception
                        End Try
                        End
                    Else
                        ' For non-server editions the file is read even if it is missing; that
                        ' failure then lands in the Catch. For the server edition it is read only
                        ' when it exists.
                        If DataSyncModule.ServerEdition = False Or My.Computer.FileSystem.FileExists(DataHelpers.WorkingPath & StringTable.ConfigFileName()) Then
                            Try
                                Dim passwords() As String = System.IO.File.ReadAllLines(DataHelpers.WorkingPath & StringTable.ConfigFileName())
                                ' Every line of the configuration file is decrypted in place.
                                ' After that, lines are read by fixed position: 0 is the user
                                ' name, 12 and 15 are optional footer and label texts, 14 is
                                ' PrimaryText, and 19 is SecondaryText.
                                For x As Integer = 0 To passwords.Length - 1
                                    passwords(x) = My.Forms.RegistrationForm.DecryptLine(passwords(x))
                                Next
                                ' A file with fewer than 20 lines throws here. The outer Catch
                                ' then leaves StatusFiles unchanged and skips the user-name fill.
                                StatusFiles.PrimaryText = passwords(14)
                                StatusFiles.SecondaryText = passwords(19)
                                GetCodeLabel().Text = StatusFiles.SecondaryText
                                GetLicenseLabel().Text = StatusFiles.PrimaryText
                                Try
                                    StatusFiles.FooterText = passwords(12)
                                Catch
                                End Try
                                Try
                                    StatusFiles.LabelText = passwords(15)
                                Catch
                                End Try
                                If StatusFiles.PrimaryText <> StringTable.LazyString2010() And StatusFiles.PrimaryText.Trim <> StringTable.EmptyText() Then
                                    GetUserNameBox().Text = passwords(0)
                                Else
                                    GetUserNameBox().Text = StringTable.GetString23915()
                                End If
                            Catch
                            End Try
                        End If
                    End If
                End If
            End If
            ' Welcome path for FeatureFlags silent mode. The registration form is closed if open,
            ' the alternate view is loaded, trial mode is cleared, and the welcome panel is shown
            ' with the login button focused. The ElseIf below does the same with LoadMainView for
            ' UpdateService2 silent mode.
            If FeatureFlags.SilentMode = True Then
                Try
                    My.Forms.RegistrationForm.Close()
                Catch
                End Try
                LoadAltView()
                DataHelpers.TrialMode = False
                Me.BringToFront()
                DataHelpers.RunCounter = 2024
                GetWelcomePanel().BringToFront()
                GetWelcomePanel().Visible = True
                Try
                    ' If the combo holds this exact item, the date picks the index. And binds
                    ' tighter than Or, so the test means (from April 2026) or any later year. For
                    ' example, March 2026 selects index 2, while April 2026 or any date in 2027
                    ' selects index 1. If the item is absent, or selection throws, index 1 is
                    ' used.
                    If GetYearCombo().FindStringExact(StringTable.GetString27313()) >= 0 Then
                        If Now.Month >= 4 And Now.Year = 2026 Or Now.Year > 2026 Then
                            GetYearCombo().SelectedIndex = 1
                        Else
                            GetYearCombo().SelectedIndex = 2
                        End If
                    Else
                        GetYearCombo().SelectedIndex = 1
                    End If
                Catch
                    GetYearCombo().SelectedIndex = 1
                End Try
                GetLoginButton().Focus()
            ElseIf UpdateService2.SilentMode = True Then
                Try
                    My.Forms.RegistrationForm.Close()
                Catch
                End Try
                LoadMainView()
                DataHelpers.TrialMode = False
                Me.BringToFront()
                DataHelpers.RunCounter = 2024
                GetWelcomePanel().BringToFront()
                GetWelcomePanel().Visible = True
                Try
                    If GetYearCombo().FindStringExact(StringTable.GetString27313()) >= 0 Then
                        If Now.Month >= 4 And Now.Year = 2026 Or Now.Year > 2026 Then
                            GetYearCombo().SelectedIndex = 1
                        Else
                            GetYearCombo().SelectedIndex = 2
                        End If
                    Else
                        GetYearCombo().SelectedIndex = 1
                    End If
                Catch
                    GetYearCombo().SelectedIndex = 1
                End Try
                GetLoginButton().Focus()
            Else
                ' Normal startup path, reached when neither silent mode is set.
                If DataSyncModule.ServerEdition = True Then
                    If DataSyncModule.AutoRefresh = True Then
                        ' On the server edition with AutoRefresh, a registered PrimaryText and a
                        ' non-empty SecondaryText trigger UpdateService2.RunUpdate with that code.
                        If StatusFiles.PrimaryText <> StringTable.LazyString2010() Then
                            If StatusFiles.SecondaryText <> StringTable.EmptyText() Then
                                UpdateService2.RunUpdate(StatusFiles.SecondaryText, StringTable.EmptyText())
                            End If
                        End If
                    End If
                    If DataSyncModule.AutoRefresh = True Then
                        ' The data-folder file is decoded and split on '?'. Field 0 becomes
                        ' ErrorCount, field 1 becomes SetupPath, and field 4 becomes LRNumber.
                        ' LRNumber stays 250 if parsing fails. Fields parsed before a failure keep
                        ' their new values; for example, a two-field text sets ErrorCount and
                        ' SetupPath but leaves LRNumber at 250.
                        If My.Computer.FileSystem.FileExists(FeatureFlags.DataFolder & StringTable.GetCachedString26854()) Then
                            Dim LRInfo As String = StringTable.EmptyText()
                            LRInfo = FeatureFlags.DecodeText(My.Computer.FileSystem.ReadAllText(FeatureFlags.DataFolder & StringTable.GetCachedString26854()))
                            If LRInfo <> StringTable.EmptyText() Then
                                Dim LRSplit() As String = LRInfo.Split("?"c)
                                Dim LRNumber As Integer = 250
                                Try
                                    UpdateService2.ErrorCount = CInt(LRSplit(0))
                                    UpdateService2.SetupPath = LRSplit(1)
                                    LRNumber = CInt(LRSplit(4))
                                Catch
                                End Try
                                Try
                                    ' The counter is decremented by text replacement, and the file
                                    ' is rewritten encoded. For example, LRNumber 250 turns every
                                    ' "250" in the decoded text into "249". This replaces all
                                    ' occurrences of that digit text, not only field 4.
                                    LRInfo = LRInfo.Replace(CStr(LRNumber), CStr(LRNumber - 1))
                                    My.Computer.FileSystem.WriteAllText(FeatureFlags.DataFolder & StringTable.GetCachedString26854(), UpdateService2.EncodeText(LRInfo), False)
                                Catch
                                End Try
                                ' This branch marks the session as unregistered. PrimaryText
                                ' becomes the LazyString2010 value, and the code label shows a
                                ' table prefix followed by ErrorCount passed through PadLeftText
                                ' with width 5 and fill '0'. The registration dialog then opens on
                                ' its activation panel with the key box focused.
                                StatusFiles.PrimaryText = StringTable.LazyString2010()
                                StatusFiles.SecondaryText = StringTable.GetCachedString26855() & TextFormatter.PadLeftText(CStr(UpdateService2.ErrorCount), 5, "0"c)
                                GetLicenseLabel().Text = StringTable.UnregisteredText()
                                GetLicenseLabel().Visible = True
                                GetCodeLabel().Text = StatusFiles.SecondaryText
                                GetCodeLabel().TextAlign = ContentAlignment.MiddleCenter
                                UpdateService2.FallbackUsed = False
                                FeatureFlags.AccessLevel = 5
                                My.Forms.RegistrationForm.ShowDialog()
                                My.Forms.RegistrationForm.BringToFront()
                                My.Forms.RegistrationForm.GetActivationPanel().Visible = True
                                My.Forms.RegistrationForm.GetActivationPanel().BringToFront()
                                My.Forms.RegistrationForm.GetKeyBox().Focus()
                                ' LoadCount is the absolute difference between the compact value
                                ' of SetupPath and today's compact value. For example, values 100
                                ' and 112 give 12.
                                Dim daysdif As Double = CDbl(DateHelper.ToCompactDate(UpdateService2.SetupPath))
                                DataSyncModule.LoadCount = CInt(Math.Abs(daysdif - CDbl(DateHelper.ToCompactDate(DateHelper.FormatDate(Now.Date, True)))))
                                ' When LRNumber has dropped below 1, a code-protected confirm
                                ' dialog appears. Any answer other than the expected table value
                                ' closes the form and ends the process.
                                If DataSyncModule.LoadCount < 0 Or LRNumber < 1 Then
                                    My.Forms.ConfirmForm.Close()
                                    DataHelpers.DialogAnswer = StringTable.GetCachedText12750()
                                    My.Forms.ConfirmForm.MessageText = StringTable.GetString27314()
                                    My.Forms.ConfirmForm.RequireCode = True
                                    My.Forms.ConfirmForm.ShowDialog()
                                    If DataHelpers.DialogAnswer <> StringTable.GetString27315() Then
                                        Me.Close()
                                        End
                                    End If
                                Else
                                    ' Otherwise full access is withdrawn once LoadCount reaches 10
                                    ' or LRNumber falls below 150. With the example above,
                                    ' LoadCount 12 withdraws it even when LRNumber is still 249.
                                    If DataSyncModule.LoadCount >= 10 Or LRNumber < 150 Then
                                        ReportHelpers.FullAccess = False
                                    End If
                                End If
                            Else
                                ' An empty decoded text clears PrimaryText and opens registration
                                ' on the serial box with AccessLevel 1. The ElseIf below does the
                                ' same when the data-folder file is absent and PrimaryText is the
                                ' LazyString2010 value or empty.
                                StatusFiles.PrimaryText = StringTable.EmptyText()
                                My.Forms.RegistrationForm.ShowDialog()
                                My.Forms.RegistrationForm.BringToFront()
                                My.Forms.RegistrationForm.GetActivationPanel().Visible = True
                                My.Forms.RegistrationForm.GetActivationPanel().BringToFront()
                                My.Forms.RegistrationForm.GetSerialBox().Focus()
                                GetCodeLabel().Text = StringTable.UnregisteredText()
                                UpdateService2.FallbackUsed = False
                                FeatureFlags.AccessLevel = 1
                            End If
                        ElseIf StatusFiles.PrimaryText = StringTable.LazyString2010() Or StatusFiles.PrimaryText = StringTable.EmptyText() Then
                            StatusFiles.PrimaryText = StringTable.EmptyText()
                            My.Forms.RegistrationForm.ShowDialog()
                            My.Forms.RegistrationForm.BringToFront()
                            My.Forms.RegistrationForm.GetActivationPanel().Visible = True
                            My.Forms.RegistrationForm.GetActivationPanel().BringToFront()
                            My.Forms.RegistrationForm.GetSerialBox().Focus()
                            GetCodeLabel().Text = StringTable.UnregisteredText()
                            UpdateService2.FallbackUsed = False
                            FeatureFlags.AccessLevel = 1
                        End If
                    Else
                        MsgBox(DataHelpers.ArchiveRoot, StringTable.GetString1067())
                    End If
                End If
                ' This applies to every edition. A blank SecondaryText opens the registration
                ' dialog once more on its activation panel.
                If StatusFiles.SecondaryText.Trim = StringTable.EmptyText() Then
                    My.Forms.RegistrationForm.ShowDialog()
                    My.Forms.RegistrationForm.BringToFront()
                    My.Forms.RegistrationForm.GetActivationPanel().Visible = True
                    My.Forms.RegistrationForm.GetActivationPanel().BringToFront()
                    My.Forms.RegistrationForm.GetSerialBox().Focus()
                End If
                ' Three fixed items are added, the last one is selected, the database export runs,
                ' and FillYearList runs. When HasDefaultYear holds, the welcome panel is shown and
                ' the last item is selected again, because the list may have grown.
                DataHelpers.RunCounter = 2017
                GetYearCombo().Items.Add(StringTable.CachedString539())
                GetYearCombo().Items.Add(StringTable.GetString27262())
                GetYearCombo().Items.Add(StringTable.GetString27263())
                GetYearCombo().SelectedIndex = GetYearCombo().Items.Count - 1
                DataHelpers.ExportDatabase(2)
                FillYearList()
                If HasDefaultYear() = True Then
                    GetWelcomePanel().BringToFront()
                    GetWelcomePanel().Visible = True
                    GetYearCombo().SelectedIndex = GetYearCombo().Items.Count - 1
                    GetLoginButton().Focus()
                End If
                If StatusFiles.PrimaryText <> StringTable.LazyString2010() Then
                    Try
                        ' The per-code file name is built from SafeFileName of SecondaryText
                        ' between two table texts. If the file is missing in DataFolder, it is
                        ' restored from BackupFolder without overwriting. Copy failures are
                        ' ignored.
                        If My.Computer.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.GetString27316() & TextFormatter.SafeFileName(StatusFiles.SecondaryText) & StringTable.GetString27317()) = False Then
                            If My.Computer.FileSystem.FileExists(DataHelpers.BackupFolder & StringTable.GetString27316() & TextFormatter.SafeFileName(StatusFiles.SecondaryText) & StringTable.GetString27317()) Then
                                My.Computer.FileSystem.CopyFile(DataHelpers.BackupFolder & StringTable.GetString27316() & TextFormatter.SafeFileName(StatusFiles.SecondaryText) & StringTable.GetString27317(), DataHelpers.DataFolder & StringTable.GetString27316() & TextFormatter.SafeFileName(StatusFiles.SecondaryText) & StringTable.GetString27317(), False)
                            End If
                        End If
                    Catch
                    End Try
                    Try
                        If StatusFiles.SecondaryText <> StringTable.GetString27318() Then
                            ' Verification runs on the 5th, 15th and 25th of the month, or
                            ' whenever the per-code file is still missing. It is skipped for one
                            ' specific code value. For example, NextPeriodStart on the 15th always
                            ' checks, and the 16th checks only if the file is absent.
                            If DataHelpers.NextPeriodStart.Day = 5 Or DataHelpers.NextPeriodStart.Day = 15 Or DataHelpers.NextPeriodStart.Day = 25 Or My.Computer.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.GetString27316() & TextFormatter.SafeFileName(StatusFiles.SecondaryText) & StringTable.GetString27317()) = False Then
                                Try
                                    ' Two query results are concatenated and compared with a table
                                    ' value. A mismatch, or a missing per-code file, leads to
                                    ' VerifyUserCode.
                                    If DataHelpers.QueryValue(DataHelpers.Accessor.Connection, StringTable.GetString27319(), True) & DataHelpers.QueryValue(DataHelpers.Accessor.Connection, StringTable.GetString27320(), True) <> StringTable.GetString27321() Or My.Computer.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.GetString27316() & TextFormatter.SafeFileName(StatusFiles.SecondaryText) & StringTable.GetString27317()) = False Then
                                        ' A failed code check shows a message titled with the
                                        ' code, opens registration, closes the connection and ends
                                        ' the process. A passing check runs the setup command only
                                        ' when the connection is open and the query returns 0. Any
                                        ' exception in this block skips verification silently.
                                        If Me.VerifyUserCode(StatusFiles.SecondaryText) Then
                                            If DataHelpers.Accessor.Connection.State = ConnectionState.Open Then
                                                If Val(DataHelpers.QueryValue(DataHelpers.Accessor.Connection, StringTable.GetString27322(), True)) = 0 Then
                                                    Call DataHelpers.RunCommand(DataHelpers.Accessor.Connection, StringTable.GetString27323(), False, True, StringTable.EmptyText())
                                                End If
                                            End If
                                        Else
                                            MsgBox(StringTable.GetString27324(), vbOKOnly, StringTable.GetString27325() & StatusFiles.SecondaryText)
                                            My.Forms.RegistrationForm.ShowDialog()
                                            My.Forms.RegistrationForm.BringToFront()
                                            DataHelpers.Accessor.Connection.Close()
                                            End
                                        End If
                                    End If
                                Catch
                                End Try
                            End If
                        End If
                    Catch
                    End Try
                Else
                    ' The LazyString2010 value, meaning the unregistered state set above, skips
                    ' the per-code checks and only shows this message.
                    MsgBox(StringTable.GetString27326(), vbOKOnly, Nothing)
                End If
                ' And binds tighter than Or, so the test means any year before 2019, or January
                ' and February of 2019. For example, 2019-02-10 matches and 2019-03-01 does not.
                If DataHelpers.NextPeriodStart.Year < 2019 Or DataHelpers.NextPeriodStart.Month < 3 And DataHelpers.NextPeriodStart.Year = 2019 Then
                    Try
                        ' A marker holding today's date, the separator and the machine name is
                        ' written once under _appDataPath, or at a fixed path if that write fails.
                        ' It is then flagged read-only and Hidden. The non-server check near the
                        ' top of this handler ends startup while this marker exists.
                        If My.Computer.FileSystem.FileExists(_appDataPath & StringTable.GetString27306()) = False Then
                            My.Computer.FileSystem.WriteAllText(_appDataPath & StringTable.GetString27306(), DateHelper.FormatDate(Now.Date, True) & StringTable.CachedText1457() & My.Computer.Name, True)
                            My.Computer.FileSystem.GetFileInfo(_appDataPath & StringTable.GetString27306()).IsReadOnly = True
                            My.Computer.FileSystem.GetFileInfo(_appDataPath & StringTable.GetString27306()).Attributes = IO.FileAttributes.Hidden
                        End If
                    Catch
                        Try
                            If My.Computer.FileSystem.FileExists(StringTable.GetString27308()) = False Then
                                My.Computer.FileSystem.WriteAllText(StringTable.GetString27308(), DateHelper.FormatDate(Now.Date, True) & StringTable.CachedText1457() & My.Computer.Name, True)
                                My.Computer.FileSystem.GetFileInfo(StringTable.GetString27308()).IsReadOnly = True
                                My.Computer.FileSystem.GetFileInfo(StringTable.GetString27308()).Attributes = IO.FileAttributes.Hidden
                            End If
                        Catch
                        End Try
                    End Try
                    ' The confirm dialog is reset by closing it and seeding DialogAnswer. A
                    ' required code must then produce the expected answer, or the process ends.
                    ' With the expected answer, registration is shown, the connection is closed,
                    ' and startup continues.
                    My.Forms.ConfirmForm.Close()
                    DataHelpers.DialogAnswer = StringTable.GetCachedText12750()
                    My.Forms.ConfirmForm.MessageText = StringTable.GetCachedText12751()
                    My.Forms.ConfirmForm.RequireCode = True
                    My.Forms.ConfirmForm.ShowDialog()
                    If DataHelpers.DialogAnswer <> StringTable.GetString27327() Then
                        End
                    Else
                        Try
                            My.Forms.RegistrationForm.ShowDialog()
                            My.Forms.RegistrationForm.BringToFront()
                            DataHelpers.Accessor.Connection.Close()
                        Catch
                        End Try
                    End If
                End If
                Me.BringToFront()
                If StatusFiles.PrimaryText <> StringTable.LazyString2010() Then
                    Dim al As Boolean = True
                    If My.Computer.FileSystem.FileExists(DataHelpers.WorkingPath & StringTable.GetString1043() & _hostIdA) Then
                        Try
                            Dim txtDirectory() As String = System.IO.File.ReadAllLines(DataHelpers.WorkingPath & StringTable.GetString1043() & _hostIdA)
                            For y As Integer = 0 To txtDirectory.Length - 1
                                txtDirectory(y) = My.Forms.RegistrationForm.DecryptLine(txtDirectory(y))
                            Next
                            If StatusFiles.SecondaryText.Trim = txtDirectory(0).Trim And GetUserNameBox().Text.Trim.ToUpper = txtDirectory(1).Trim.ToUpper Then
                                al = False
                                GetYearCombo().Items.Add(StringTable.GetString27328())
                                DataHelpers.ClientAddonEnabled = True
                            End If
                        Catch
                        End Try
                    End If
                    My.Forms.NoticeForm.Close()
                    If al = True Then
                        MsgBox(StringTable.GetString27329())
                    End If
                    ' This reads the same _hostIdA file as the check above but sets the ProAddon
                    ' flag and item. Here a failed match also opens the notice dialog.
                    Dim pr As Boolean = True
                    If My.Computer.FileSystem.FileExists(DataHelpers.WorkingPath & StringTable.GetString1043() & _hostIdA) Then
                        Try
                            Dim txtDirectory() As String = System.IO.File.ReadAllLines(DataHelpers.WorkingPath & StringTable.GetString1043() & _hostIdA)
                            For y As Integer = 0 To txtDirectory.Length - 1
                                txtDirectory(y) = My.Forms.RegistrationForm.DecryptLine(txtDirectory(y))
                            Next
                            If StatusFiles.SecondaryText.Trim = txtDirectory(0).Trim And GetUserNameBox().Text.Trim.ToUpper = txtDirectory(1).Trim.ToUpper Then
                                pr = False
                                GetYearCombo().Items.Add(StringTable.GetString27330())
                                DataHelpers.ProAddonEnabled = True
                            End If
                        Catch
                        End Try
                    End If
                    My.Forms.NoticeForm.Close()
                    If pr = True Then
                        MsgBox(StringTable.GetString27331())
                        My.Forms.NoticeForm.ShowDialog()
                    End If
                    Dim pt As Boolean = True
                    If My.Computer.FileSystem.FileExists(DataHelpers.WorkingPath & StringTable.GetString1043() & usrpt) Then
                        Try
                            Dim txtDirectory() As String = System.IO.File.ReadAllLines(DataHelpers.WorkingPath & StringTable.GetString1043() & usrpt)
                            For y As Integer = 0 To txtDirectory.Length - 1
                                txtDirectory(y) = My.Forms.RegistrationForm.DecryptLine(txtDirectory(y))
                            Next
                            If StatusFiles.SecondaryText.Trim = txtDirectory(0).Trim And GetUserNameBox().Text.Trim.ToUpper = txtDirectory(1).Trim.ToUpper Then
                                pt = False
                                ' The add-on year item is added only from April 2021 onward, or in
                                ' any later year. A match in March 2021 sets pt to False but adds
                                ' nothing.
                                If DataHelpers.NextPeriodStart.Month > 3 And DataHelpers.NextPeriodStart.Year = 2021 Or DataHelpers.NextPeriodStart.Year > 2021 Then
                                    GetYearCombo().Items.Add(StringTable.GetString27332())
                                    DataHelpers.Year2021Enabled = True
                                End If
                            End If
                        Catch
                        End Try
                    End If
                    My.Forms.NoticeForm.Close()
                    If pt = True Then
                        MsgBox(StringTable.GetString27333())
                        My.Forms.NoticeForm.ShowDialog()
                    End If
                    Dim pv As Boolean = True
                    If My.Computer.FileSystem.FileExists(DataHelpers.WorkingPath & StringTable.GetString1043() & usrpv) Then
                        Try
                            Dim txtDirectory() As String = System.IO.File.ReadAllLines(DataHelpers.WorkingPath & StringTable.GetString1043() & usrpv)
                            For y As Integer = 0 To txtDirectory.Length - 1
                                txtDirectory(y) = My.Forms.RegistrationForm.DecryptLine(txtDirectory(y))
                            Next
                            If StatusFiles.SecondaryText.Trim = txtDirectory(0).Trim And GetUserNameBox().Text.Trim.ToUpper = txtDirectory(1).Trim.ToUpper Then
                                pv = False
                                If DataHelpers.NextPeriodStart.Month > 3 And DataHelpers.NextPeriodStart.Year = 2022 Or DataHelpers.NextPeriodStart.Year > 2022 Then
                                    GetYearCombo().Items.Add(StringTable.GetString27334())
                                    DataHelpers.Year2022Enabled = True
                                End If
                            End If
                        Catch
                        End Try
                    End If
                    My.Forms.NoticeForm.Close()
                    If pv = True Then
                        MsgBox(StringTable.GetString27335())
                        My.Forms.NoticeForm.ShowDialog()
                        ' Without a usrpv match, the 2022 item is still added between April 1 and
                        ' April 24, 2022, when the 2021 item was enabled. For example, 2022-04-10
                        ' with a usrpt match adds it. The pw and px blocks below repeat this
                        ' carry-over for 2023 and 2024, keyed on the previous year's flag.
                        If DataHelpers.NextPeriodStart.Month < 5 And DataHelpers.NextPeriodStart.Day < 25 And DataHelpers.NextPeriodStart.Year = 2022 Then
                            If DataHelpers.Year2021Enabled = True Then
                                If DataHelpers.NextPeriodStart.Month > 3 And DataHelpers.NextPeriodStart.Year = 2022 Then
                                    GetYearCombo().Items.Add(StringTable.GetString27334())
                                    DataHelpers.Year2022Enabled = True
                                End If
                            End If
                        End If
                    End If
                    Dim pw As Boolean = True
                    If My.Computer.FileSystem.FileExists(DataHelpers.WorkingPath & StringTable.GetString1043() & usrpw) Then
                        Try
                            Dim txtDirectory() As String = System.IO.File.ReadAllLines(DataHelpers.WorkingPath & StringTable.GetString1043() & usrpw)
                            For y As Integer = 0 To txtDirectory.Length - 1
                                txtDirectory(y) = My.Forms.RegistrationForm.DecryptLine(txtDirectory(y))
                            Next
                            If StatusFiles.SecondaryText.Trim = txtDirectory(0).Trim And GetUserNameBox().Text.Trim.ToUpper = txtDirectory(1).Trim.ToUpper Then
                                pw = False
                                If DataHelpers.NextPeriodStart.Month > 3 And DataHelpers.NextPeriodStart.Year = 2023 Or DataHelpers.NextPeriodStart.Year > 2023 Then
                                    GetYearCombo().Items.Add(StringTable.GetString27336())
                                    DataHelpers.Year2023Enabled = True
                                End If
                            End If
                        Catch
                        End Try
                    End If
                    My.Forms.NoticeForm.Close()
                    If pw = True Then
                        MsgBox(StringTable.GetString27337(), vbInformation, StringTable.GetString27338())
                        My.Forms.NoticeForm.ShowDialog()
                        If DataHelpers.NextPeriodStart.Month < 5 And DataHelpers.NextPeriodStart.Day < 25 And DataHelpers.NextPeriodStart.Year = 2023 Then
                            If DataHelpers.Year2022Enabled = True Then
                                If DataHelpers.NextPeriodStart.Month > 3 And DataHelpers.NextPeriodStart.Year = 2023 Then
                                    GetYearCombo().Items.Add(StringTable.GetString27336())
                                    DataHelpers.Year2023Enabled = True
                                End If
                            End If
                        End If
                    End If
                    Dim px As Boolean = True
                    If My.Computer.FileSystem.FileExists(DataHelpers.WorkingPath & StringTable.GetString1043() & usrpx) Then
                        Try
                            Dim txtDirectory() As String = System.IO.File.ReadAllLines(DataHelpers.WorkingPath & StringTable.GetString1043() & usrpx)
                            For y As Integer = 0 To txtDirectory.Length - 1
                                txtDirectory(y) = My.Forms.RegistrationForm.DecryptLine(txtDirectory(y))
                            Next
                            If StatusFiles.SecondaryText.Trim = txtDirectory(0).Trim And GetUserNameBox().Text.Trim.ToUpper = txtDirectory(1).Trim.ToUpper Then
                                px = False
                                If DataHelpers.NextPeriodStart.Month > 3 And DataHelpers.NextPeriodStart.Year = 2024 Or DataHelpers.NextPeriodStart.Year > 2024 Then
                                    GetYearCombo().Items.Add(StringTable.GetString27339())
                                    DataHelpers.Year2024Enabled = True
                                End If
                            End If
                        Catch
                        End Try
                    End If
                    My.Forms.NoticeForm.Close()
                    If px = True Then
                        MsgBox(StringTable.GetString27340(), vbInformation, StringTable.GetString27341())
                        My.Forms.NoticeForm.ShowDialog()
                        If DataHelpers.NextPeriodStart.Month < 5 And DataHelpers.NextPeriodStart.Day < 25 And DataHelpers.NextPeriodStart.Year = 2024 Then
                            If DataHelpers.Year2023Enabled = True Then
                                If DataHelpers.NextPeriodStart.Month > 3 And DataHelpers.NextPeriodStart.Year = 2024 Then
                                    GetYearCombo().Items.Add(StringTable.GetString27339())
                                    DataHelpers.Year2024Enabled = True
                                End If
                            End If
                        End If
                    End If
                Else
                    ' Unregistered path. pendingfee is set when the current year is before 2021,
                    ' when the 26880 marker exists, or when the compact date stored in the 26879
                    ' marker differs from today's compact value by more than 15. The last case
                    ' also writes the 26880 marker.
                    Dim pendingfee As Boolean = False
                    If Now.Date.Year < 2021 Then
                        pendingfee = True
                    End If
                    Try
                        If My.Computer.FileSystem.FileExists(_appDataPath & StringTable.GetTableString26880()) Then
                            pendingfee = True
                        End If
                    Catch
                    End Try
                    Try
                        If My.Computer.FileSystem.FileExists(_appDataPath & StringTable.GetTableString26879()) Then
                            Dim ScopeTmp As Integer = Val(My.Computer.FileSystem.ReadAllText(_appDataPath & StringTable.GetTableString26879()))
                            ' For example, a stored value of 100 against today's 120 gives 20,
                            ' which is above 15, so the fee marker is written. Against 110 the
                            ' difference is 10 and nothing changes.
                            If Math.Abs(ScopeTmp - CDbl(DateHelper.ToCompactDate(DateHelper.FormatDate(Now.Date, True)))) > 15 Then
                                pendingfee = True
                                Try
                                    If My.Computer.FileSystem.FileExists(_appDataPath & StringTable.GetTableString26880()) = False Then
                                        My.Computer.FileSystem.WriteAllText(_appDataPath & StringTable.GetTableString26880(), DateHelper.ToCompactDate(DateHelper.FormatDate(Now.Date, True)), True)
                                    End If
                                Catch
                                End Try
                            End If
                        End If
                    Catch
                    End Try
                    ' Once pendingfee is set, startup always ends. A special answer first deletes
                    ' both markers, clearing read-only before each delete. The expected answer
                    ' shows registration and closes the connection before ending.
                    If pendingfee = True Then
                        My.Forms.ConfirmForm.Close()
                        DataHelpers.DialogAnswer = StringTable.DecodedText3197()
                        My.Forms.ConfirmForm.MessageText = StringTable.GetString27342()
                        My.Forms.ConfirmForm.RequireCode = True
                        My.Forms.ConfirmForm.ShowDialog()
                        If DataHelpers.DialogAnswer <> StringTable.GetCachedText12752() Then
                            If DataHelpers.DialogAnswer = StringTable.GetString27343() Then
                                Try
                                    If My.Computer.FileSystem.FileExists(_appDataPath & StringTable.GetTableString26879()) Then
                                        My.Computer.FileSystem.GetFileInfo(_appDataPath & StringTable.GetTableString26879()).IsReadOnly = False
                                        My.Computer.FileSystem.DeleteFile(_appDataPath & StringTable.GetTableString26879())
                                    End If
                                Catch
                                End Try
                                Try
                                    If My.Computer.FileSystem.FileExists(_appDataPath & StringTable.GetTableString26880()) Then
                                        My.Computer.FileSystem.GetFileInfo(_appDataPath & StringTable.GetTableString26880()).IsReadOnly = False
                                        My.Computer.FileSystem.DeleteFile(_appDataPath & StringTable.GetTableString26880())
                                    End If
                                Catch
                                End Try
                            End If
                            End
                        Else
                            Try
                                My.Forms.RegistrationForm.ShowDialog()
                                My.Forms.RegistrationForm.BringToFront()
                                DataHelpers.Accessor.Connection.Close()
                            Catch
                            End Try
                            End
                        End If
                    End If
                    Try
                        ' The first-run compact date is written only when the 26879 marker is
                        ' missing. Later starts compare against this value in the check above.
                        If My.Computer.FileSystem.FileExists(_appDataPath & StringTable.GetTableString26879()) = False Then
                            My.Computer.FileSystem.WriteAllText(_appDataPath & StringTable.GetTableString26879(), DateHelper.ToCompactDate(DateHelper.FormatDate(Now.Date, True)), True)
                        End If
                    Catch
                    End Try
                    Dim al As Boolean = True
                    Try
                        If My.Computer.FileSystem.FileExists(DataHelpers.WorkingPath & StringTable.GetString1043() & _hostIdA) Then
                            Try
                                Dim txtDirectory() As String = System.IO.File.ReadAllLines(DataHelpers.WorkingPath & StringTable.GetString1043() & _hostIdA)
                                For y As Integer = 0 To txtDirectory.Length - 1
                                    txtDirectory(y) = My.Forms.RegistrationForm.DecryptLine(txtDirectory(y))
                                Next
                                If StatusFiles.SecondaryText.Trim = txtDirectory(0).Trim And GetUserNameBox().Text.Trim.ToUpper = txtDirectory(1).Trim.ToUpper Then
                                    al = False
                                End If
                            Catch
                            End Try
                        End If
                    Catch
                    End Try
                    MsgBox(StringTable.GetString27344())
                End If
                ' The last year item is selected again, since the add-on blocks may have appended
                ' items.
                GetYearCombo().SelectedIndex = GetYearCombo().Items.Count - 1
                ' A SecondaryText found in the blocked or revoked code lists closes the connection
                ' and ends after a message. Only matches after position 0 of the list text count.
                If StatusFiles.BlockedCodes.IndexOf(StatusFiles.SecondaryText.ToString.ToUpper.Trim) > 0 Then
                    DataHelpers.Accessor.Connection.Close()
                    MsgBox(StringTable.GetString27345(), vbQuestion)
                    End
                End If
                If StatusFiles.RevokedCodes.IndexOf(StatusFiles.SecondaryText.ToString.ToUpper.Trim) > 0 Then
                    DataHelpers.Accessor.Connection.Close()
                    MsgBox(StringTable.GetString27345(), vbQuestion)
                    End
                End If
                ' SpecialEdition is set when PrimaryText equals any of four table values and
                ' cleared otherwise.
                If StatusFiles.PrimaryText = StringTable.GetString3807() Or StatusFiles.PrimaryText = StringTable.StringAt12564() Or StatusFiles.PrimaryText = StringTable.StringAt12565() Or StatusFiles.PrimaryText = StringTable.StringAt12566() Then
                    DataHelpers.SpecialEdition = True
                Else
                    DataHelpers.SpecialEdition = False
                End If
                DataHelpers.TrialMode = False
                ' In trial mode the combo is rebuilt with three fixed items and the third is
                ' selected.
                If StatusFiles.PrimaryText = StringTable.LazyString2010() Then
                    DataHelpers.TrialMode = True
                    GetYearCombo().Items.Clear()
                    GetYearCombo().Items.Add(StringTable.GetString868())
                    GetYearCombo().Items.Add(StringTable.GetString27334())
                    GetYearCombo().Items.Add(StringTable.GetString27336())
                    GetYearCombo().SelectedIndex = 2
                End If
            End If
            ' The form is shown here, inside Load. The checks below run with the window already
            ' visible.
            MyBase.Show()
            Try
                ' The preview browser navigates to a table address. Navigation errors are ignored.
                GetPreviewBrowser().Navigate(StringTable.GetString27346())
            Catch
            End Try
            ' Without AutoRefresh, a silent mode with a zero retry count ends after a warning.
            ' With a positive retry count, the machine name must be found through
            ' UpdateService.IsNameInDatabase, or a message naming the machine and the count is
            ' shown and the process ends. FeatureFlags is checked before UpdateService2.
            If DataSyncModule.AutoRefresh = False Then
                If FeatureFlags.SilentMode = True Then
                    If FeatureFlags.RetryCount > 0 Then
                        If UpdateService.IsNameInDatabase(My.Computer.Name) = False Then
                            MsgBox(StringTable.GetString27347() & My.Computer.Name & StringTable.GetString27348() & My.Computer.Name & StringTable.GetString27349(), vbInformation, StringTable.GetString27350() & FeatureFlags.RetryCount & StringTable.ClosingText())
                            End
                        End If
                    Else
                        MsgBox(StringTable.GetString27351(), vbExclamation, StringTable.GetString27352())
                        End
                    End If
                ElseIf UpdateService2.SilentMode = True Then
                    If UpdateService2.RetryCount > 0 Then
                        If UpdateService.IsNameInDatabase(My.Computer.Name) = False Then
                            MsgBox(StringTable.GetString27347() & My.Computer.Name & StringTable.GetString27348() & My.Computer.Name & StringTable.GetString27349(), vbInformation, StringTable.GetString27350() & UpdateService2.RetryCount & StringTable.ClosingText())
                            End
                        End If
                    Else
                        MsgBox(StringTable.GetString27351(), vbExclamation, StringTable.GetString27352())
                        End
                    End If
                End If
            End If
            If DataSyncModule.ServerEdition Then
                Dim LRexpired As Boolean = False
                If UpdateService2.SilentMode = True Then
                    Dim tmpYear As Integer = 2026
                    ' For UpdateService2 silent mode, index 2026 - 2024 = 2 of PendingItems is
                    ' checked. For FeatureFlags silent mode, index 2026 - 2025 = 1 is checked. A
                    ' value matching neither table text marks the check as expired. With neither
                    ' silent mode, it is always treated as expired.
                    If UpdateService2.PendingItems(tmpYear - 2024) <> StringTable.GetCachedString2874() And UpdateService2.PendingItems(tmpYear - 2024) <> StringTable.GetCachedString11331() Then
                        LRexpired = True
                    End If
                ElseIf FeatureFlags.SilentMode = True Then
                    Dim tmpYear As Integer = 2026
                    If UpdateService2.PendingItems(tmpYear - 2025) <> StringTable.GetCachedString2874() And UpdateService2.PendingItems(tmpYear - 2025) <> StringTable.GetCachedString11331() Then
                        LRexpired = True
                    End If
                Else
                    LRexpired = True
                End If
                If LRexpired = True Then
                    Try
                        ' The .NET ServicePointManager protocols are set to TLS 1.2, 1.1 and 1.0
                        ' before the online CheckExpiry call, which uses two table texts. A true
                        ' result opens the expiry form forcibly when its marker file exists in the
                        ' startup folder. Any failure is ignored.
                        System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12 Or System.Net.SecurityProtocolType.Tls11 Or System.Net.SecurityProtocolType.Tls
                        If DataEntry.BrowserSession.CheckExpiry(StringTable.GetString27353(), StringTable.GetString27354()) Then
                            If My.Computer.FileSystem.FileExists(Application.StartupPath & StringTable.GetCachedString11295()) Then
                                My.Forms.ExpiryForm.ForceShow = True
                                My.Forms.ExpiryForm.ShowDialog()
                            End If
                        End If
                    Catch
                    End Try
                End If
            End If
            ' The update check must run before IsUpdateReady is asked, and the install runs only
            ' when an update is reported ready.
            If DataSyncModule.ValidateOnLoad = True Then
                CheckForUpdate()
                If IsUpdateReady() = True Then
                    InstallUpdate()
                End If
            End If
            ' The error label is visible exactly when AutoRefresh is off.
            If DataSyncModule.AutoRefresh = False Then
                GetErrorLabel().Visible = True
            Else
                GetErrorLabel().Visible = False
            End If
            ' An empty PrimaryText at this point ends the process after a message. This happens,
            ' for example, on the serial-box registration branches when nothing has set
            ' PrimaryText since.
            If StatusFiles.PrimaryText = StringTable.EmptyText() Then
                MsgBox(StringTable.GetString27355(), vbInformation, StringTable.ProductTitle())
                End
            End If
        End Sub
    End Class
End Namespace
