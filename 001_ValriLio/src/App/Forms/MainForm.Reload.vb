' Runs the main form's load checks. First it compares the stamp stored in a file under
' DataHelpers.AppFolder with DataSyncModule.ArchiveSuffix, quits when the stored stamp counts as
' newer, and otherwise rewrites it. Then, while LoadTimer is off, it takes the period year from
' YearBox, requires a company selection, and grants access by one of three paths: a server check,
' a silent-mode check, or per-year file and query checks with restore from
' DataHelpers.BackupFolder. A failed year check can end the process. On access plus
' ValidateCredentials it starts LoadTimer. Everything it derives is written to shared DataHelpers
' fields.
Imports System.ComponentModel
Imports Localization

Namespace App.Forms
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any exception outside the inner empty Catch blocks, and outside the ExportRecord call,
    ''' reaches the final Catch, which shows it in a message box. sender and e are passed on
    ''' unchanged to RunStartupChecks when the stored stamp counts as newer.
    ''' </summary>
    Private Sub HandleFormLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim storedVersion As String = StringTable.GetDefaultText()
        ' isOutdated is set only by the stamp comparison. accessGranted decides whether
        ' ValidateCredentials runs at the end. yearOk carries the result of the 2022–2024 blocks
        ' into their grace test.
        Dim isOutdated As Boolean = False
        Dim accessGranted As Boolean = False
        Dim yearOk As Boolean = False
        Try
            If Forms2.FileHelper.FileSystem.FileExists(DataHelpers.AppFolder & StringTable.GetString27381() & DataHelpers.VersionFileName) Then
                storedVersion = Forms2.FileHelper.FileSystem.ReadAllText(DataHelpers.AppFolder & StringTable.GetString27381() & DataHelpers.VersionFileName).Replace(StringTable.CachedText1528(), StringTable.GetDefaultText()).Trim
            End If
        Catch
        End Try
        Try
            If storedVersion.Trim <> StringTable.GetDefaultText() Then
                If DataSyncModule.ArchiveSuffix <> storedVersion Then
                    isOutdated = ((Val(Mid(DataSyncModule.ArchiveSuffix, DataSyncModule.ArchiveSuffix.Length - 1, 2)) < Val(Mid(storedVersion, storedVersion.Length - 1, 2))) And Val(Mid(DataSyncModule.ArchiveSuffix, 1, 2)) = Val(Mid(storedVersion, 1, 2))) Or (Val(Mid(DataSyncModule.ArchiveSuffix, 1, 2)) < Val(Mid(storedVersion, 1, 2)))
                    If isOutdated = True Then
                        MsgBox(StringTable.GetString27382(), MsgBoxStyle.Information, Nothing)
                        ' RunStartupChecks receives the original event arguments. The End that
                        ' follows stops the process, so the stamp is not rewritten and nothing
                        ' below runs.
                        Call RunStartupChecks(sender, e)
                        End
                    End If
                End If
            End If
            ' Also runs when no stamp was read, because storedVersion still holds its starting
            ' value. When the current suffix is newer, this records it as the new stamp.
            If DataSyncModule.ArchiveSuffix <> storedVersion Then
                Dim padding As String = StringTable.GetDefaultText()
                For index As Integer = 0 To 150
                    padding = padding & StringTable.CachedText1528()
                Next
                ' The final False argument overwrites the file instead of appending, so the file
                ' holds only the padding plus the current suffix.
                Forms2.FileHelper.FileSystem.WriteAllText(DataHelpers.AppFolder & StringTable.GetString27381() & DataHelpers.VersionFileName, padding & DataSyncModule.ArchiveSuffix, False)
            End If
        Catch : End Try
        ' This call sits outside every Try, so an exception here leaves the handler to its caller
        ' instead of reaching the Catch at the end. It runs on every load, before any selection or
        ' access checks.
        ReportExporter.ExportRecord(StringTable.CachedString9713(), StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetDefaultText(), True, Nothing, 1000, StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetOptionText(), StringTable.GetDefaultText(), StringTable.GetDefaultText(), False)
        Try
            If Me.LoadTimer.Enabled = False Then
                ' Only the first four characters of YearBox.Text are used. The lines below add 1
                ' to this value and compare it with 2020–2024, so they expect a four-digit year
                ' here.
                DataHelpers.RunCounter = Mid(Me.YearBox.Text, 1, 4)
                ' Example: a RunCounter of 2023 gives a NextPeriodYear of 2024.
                DataHelpers.NextPeriodYear = DataHelpers.RunCounter + 1
                DataHelpers.PeriodStart = DateHelper.ParseToDateString(StringTable.GetString1070() & DataHelpers.RunCounter)
                DataHelpers.PeriodEnd = DateHelper.ParseToDateString(StringTable.GetString1071() & (DataHelpers.RunCounter + 1))
                ' Resets the progress bar so a repeated attempt starts from zero.
                Me.LoadProgress.Value = 0
                ' With no company selected, the handler only asks for one. LoadTimer stays off, so
                ' the next load attempt runs the full checks again.
                If Me.CompanyBox.SelectedIndex = -1 Then
                    MsgBox(StringTable.GetString27383(), MsgBoxStyle.Information, StringTable.CachedString430())
                    Me.CompanyBox.Focus()
                Else
                    ' Chooses NextPeriodStart. It is today when the calendar year equals
                    ' RunCounter, or when it is the following year and the month is 1–3. Otherwise
                    ' it is a fragment joined with RunCounter + 1. Example with RunCounter 2023:
                    ' on 10 Feb 2024 it is today, and on 1 Jun 2024 it is the fragment with 2024.
                    ' Because VB's Or evaluates both sides, the year test and the month test are
                    ' both always computed.
                    If Now.Date.Year <> DataHelpers.RunCounter Then
                        If Now.Date.Month > 3 Or Now.Date.Year <> DataHelpers.RunCounter + 1 Then
                            Try
                                ' Assigning the joined string converts it to a date. If that
                                ' conversion throws, the code tries the fragment used for
                                ' PeriodEnd, and then falls back to today.
                                DataHelpers.NextPeriodStart = StringTable.GetString27384() & (DataHelpers.RunCounter + 1)
                            Catch
                                Try
                                    DataHelpers.NextPeriodStart = StringTable.GetString1071() & (DataHelpers.RunCounter + 1)
                                Catch : DataHelpers.NextPeriodStart = Now.Date : End Try
                            End Try
                        Else
                            ' January to March of the year after RunCounter still counts as the
                            ' current date.
                            DataHelpers.NextPeriodStart = Now.Date
                        End If
                    Else
                        ' A period year equal to the calendar year uses today.
                        DataHelpers.NextPeriodStart = Now.Date
                    End If
                    ' The three access paths are tried in this order and are mutually exclusive:
                    ' ServerCheck first, then SilentMode, then the local file and query checks.
                    If FeatureFlags.ServerCheck = True Then
                        Dim serverOk As Boolean = False
                        ' Years up to and including 2024 pass without a call. Only later years
                        ' call RunStartupCheck(-1).
                        If DataHelpers.RunCounter <= 2024 Then
                            serverOk = True
                        Else
                            serverOk = RunStartupCheck(-1)
                        End If
                        If serverOk = True Then
                            accessGranted = True
                        Else
                            accessGranted = False
                        End If
                    ElseIf UpdateService2.SilentMode = True Then
                        Dim legacyOk As Boolean = False
                        If DataHelpers.RunCounter < 2024 Then
                            ' Only the first element of PendingItems is compared. An empty
                            ' PendingItems throws here, and the outer Catch reports it.
                            If UpdateService2.PendingItems(0) = StringTable.GetCachedString2874() Then
                                legacyOk = True
                            End If
                        Else
                            ' From 2024 on, the result comes only from RunLegacyCheck.
                            legacyOk = RunLegacyCheck()
                        End If
                        If legacyOk = True Then
                            accessGranted = True
                        Else
                            ' When the legacy check fails, a PrimaryText equal to LazyString2010
                            ' still grants access. Otherwise accessGranted stays False and loading
                            ' does not start.
                            If StatusFiles.PrimaryText = StringTable.LazyString2010() Then
                                accessGranted = True
                            End If
                        End If
                    Else
                        If StatusFiles.PrimaryText <> StringTable.LazyString2010() Then
                            Try
                                ' Six restore steps follow, each using a prefix,
                                ' Normalize(SecondaryText) and a suffix. A file missing from
                                ' DataFolder is copied from BackupFolder when the backup has it.
                                ' Each step has its own Try, so a failed copy does not stop the
                                ' steps after it.
                                If Forms2.FileHelper.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.GetString27385() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetString27386()) = False Then
                                    If Forms2.FileHelper.FileSystem.FileExists(DataHelpers.BackupFolder & StringTable.GetString27385() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetString27386()) Then
                                        ' The False argument forbids overwriting. The target was
                                        ' just found missing, so this copies only into an empty
                                        ' slot.
                                        Forms2.FileHelper.FileSystem.CopyFile(DataHelpers.BackupFolder & StringTable.GetString27385() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetString27386(), DataHelpers.DataFolder & StringTable.GetString27385() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetString27386(), False)
                                    End If
                                End If
                            Catch
                            End Try
                            Try
                                ' Restores the file that the 2020 block checks, named with
                                ' GetString27387 and GetString27388.
                                If Forms2.FileHelper.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.GetString27387() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetString27388()) = False Then
                                    If Forms2.FileHelper.FileSystem.FileExists(DataHelpers.BackupFolder & StringTable.GetString27387() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetString27388()) Then
                                        Forms2.FileHelper.FileSystem.CopyFile(DataHelpers.BackupFolder & StringTable.GetString27387() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetString27388(), DataHelpers.DataFolder & StringTable.GetString27387() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetString27388(), False)
                                    End If
                                End If
                            Catch
                            End Try
                            Try
                                ' Restores the file that the 2021 block checks, named with
                                ' GetString27389 and GetString27390.
                                If Forms2.FileHelper.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.GetString27389() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetString27390()) = False Then
                                    If Forms2.FileHelper.FileSystem.FileExists(DataHelpers.BackupFolder & StringTable.GetString27389() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetString27390()) Then
                                        Forms2.FileHelper.FileSystem.CopyFile(DataHelpers.BackupFolder & StringTable.GetString27389() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetString27390(), DataHelpers.DataFolder & StringTable.GetString27389() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetString27390(), False)
                                    End If
                                End If
                            Catch
                            End Try
                            Try
                                ' Restores the 2022 file. This and the next two steps share the
                                ' GetCachedString11360 suffix and differ only by prefix.
                                If Forms2.FileHelper.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.GetString27391() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetCachedString11360()) = False Then
                                    If Forms2.FileHelper.FileSystem.FileExists(DataHelpers.BackupFolder & StringTable.GetString27391() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetCachedString11360()) Then
                                        Forms2.FileHelper.FileSystem.CopyFile(DataHelpers.BackupFolder & StringTable.GetString27391() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetCachedString11360(), DataHelpers.DataFolder & StringTable.GetString27391() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetCachedString11360(), False)
                                    End If
                                End If
                            Catch
                            End Try
                            Try
                                ' Restores the 2023 file, named with the GetString27392 prefix.
                                If Forms2.FileHelper.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.GetString27392() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetCachedString11360()) = False Then
                                    If Forms2.FileHelper.FileSystem.FileExists(DataHelpers.BackupFolder & StringTable.GetString27392() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetCachedString11360()) Then
                                        Forms2.FileHelper.FileSystem.CopyFile(DataHelpers.BackupFolder & StringTable.GetString27392() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetCachedString11360(), DataHelpers.DataFolder & StringTable.GetString27392() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetCachedString11360(), False)
                                    End If
                                End If
                            Catch
                            End Try
                            Try
                                ' Restores the 2024 file, named with the GetString27393 prefix.
                                If Forms2.FileHelper.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.GetString27393() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetCachedString11360()) = False Then
                                    If Forms2.FileHelper.FileSystem.FileExists(DataHelpers.BackupFolder & StringTable.GetString27393() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetCachedString11360()) Then
                                        Forms2.FileHelper.FileSystem.CopyFile(DataHelpers.BackupFolder & StringTable.GetString27393() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetCachedString11360(), DataHelpers.DataFolder & StringTable.GetString27393() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetCachedString11360(), False)
                                    End If
                                End If
                            Catch
                            End Try
                            If StatusFiles.SecondaryText <> StringTable.GetString27318() Then
                                Try
                                    ' Each year's flag is set True before its block. Only the
                                    ' block whose year equals RunCounter can change that flag, so
                                    ' every other year's flag stays True.
                                    DataHelpers.LicenseOk2020 = True
                                    ' Each year block works in three steps. It deletes the year's
                                    ' file when it is empty or longer than 25 characters, and
                                    ' revalidates on certain days or when the file is missing. If
                                    ' validation fails, it shows a message, opens ActivationForm
                                    ' and ends the process.
                                    If DataHelpers.RunCounter = 2020 Then
                                        Dim licensePath As String = DataHelpers.DataFolder & StringTable.GetString27387() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetString27388()
                                        Try
                                            If Forms2.FileHelper.FileSystem.FileExists(licensePath) Then
                                                ' A file survives only with a byte length above zero
                                                ' and a text length of 1 to 25 characters. The zero
                                                ' check uses the byte size and the second check uses
                                                ' the text read.
                                                If Forms2.FileHelper.FileSystem.GetFileInfo(licensePath).Length = 0 Then
                                                    Try
                                                        ' The read-only attribute is cleared on the file
                                                        ' first, so DeleteFile can remove a read-only file.
                                                        ' A failed delete is swallowed and the file stays in
                                                        ' place.
                                                        Forms2.FileHelper.FileSystem.GetFileInfo(licensePath).IsReadOnly = False
                                                        Forms2.FileHelper.FileSystem.DeleteFile(licensePath)
                                                    Catch
                                                    End Try
                                                ElseIf Forms2.FileHelper.FileSystem.ReadAllText(licensePath).Length > 25 Then
                                                    Try
                                                        Forms2.FileHelper.FileSystem.GetFileInfo(licensePath).IsReadOnly = False
                                                        Forms2.FileHelper.FileSystem.DeleteFile(licensePath)
                                                    Catch
                                                    End Try
                                                End If
                                            End If
                                        Catch
                                        End Try
                                        Try
                                            ' Revalidation runs when NextPeriodStart falls on day
                                            ' 17, 21 or 27, or when the file is missing, including
                                            ' a file just deleted above. Example: a
                                            ' NextPeriodStart on the 21st revalidates even when
                                            ' the file is present.
                                            If DataHelpers.NextPeriodStart.Day = 17 Or DataHelpers.NextPeriodStart.Day = 21 Or DataHelpers.NextPeriodStart.Day = 27 Or Forms2.FileHelper.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.GetString27387() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetString27388()) = False Then
                                                Try
                                                    ' The two query results are joined and compared with
                                                    ' one expected string. Because Or evaluates both
                                                    ' sides, the queries run even when the file is
                                                    ' missing. If they throw, the Catch below skips
                                                    ' ValidateLicense for this year.
                                                    If (DataHelpers.QueryValue(DataHelpers.Accessor.Connection, StringTable.GetString27394(), True) & DataHelpers.QueryValue(DataHelpers.Accessor.Connection, StringTable.GetString27395(), True)) <> StringTable.GetString27396() Or Forms2.FileHelper.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.GetString27387() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetString27388()) = False Then
                                                        ' Validation uses the raw SecondaryText, not the
                                                        ' normalized form used in the file names.
                                                        If ValidateLicense(StatusFiles.SecondaryText) = True Then
                                                            If DataHelpers.Accessor.Connection.State = ConnectionState.Open Then
                                                                If Val(DataHelpers.QueryValue(DataHelpers.Accessor.Connection, StringTable.GetString27397(), True)) = 0 Then
                                                                    DataHelpers.ExecuteStatement(DataHelpers.Accessor.Connection, StringTable.GetString27398(), False, True, StringTable.GetDefaultText())
                                                                End If
                                                            End If
                                                        Else
                                                            DataHelpers.LicenseOk2020 = True
                                                            MsgBox(StringTable.GetString27324(), MsgBoxStyle.OkOnly, DataHelpers.RunCounter & StringTable.GetString27399() & StatusFiles.SecondaryText)
                                                            ' ShowDialog blocks until the activation window
                                                            ' closes. After that, the connection is closed and
                                                            ' End stops the process whatever the dialog did.
                                                            Forms2.MainForm.ActivationForm.Close()
                                                            Forms2.MainForm.ActivationForm.ShowDialog()
                                                            Forms2.MainForm.ActivationForm.BringToFront()
                                                            DataHelpers.Accessor.Connection.Close()
                                                            End
                                                        End If
                                                    End If
                                                Catch
                                                End Try
                                            End If
                                        Catch
                                        End Try
                                    End If
                                    ' Same three-step pattern as 2020. Its queries use
                                    ' GetString27400–27404, and the file is named with
                                    ' GetString27389 and GetString27390.
                                    DataHelpers.LicenseOk2021 = True
                                    If DataHelpers.RunCounter = 2021 Then
                                        Dim licensePath As String = DataHelpers.DataFolder & StringTable.GetString27389() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetString27390()
                                        Try
                                            If Forms2.FileHelper.FileSystem.FileExists(licensePath) Then
                                                If Forms2.FileHelper.FileSystem.GetFileInfo(licensePath).Length = 0 Then
                                                    Try
                                                        Forms2.FileHelper.FileSystem.GetFileInfo(licensePath).IsReadOnly = False
                                                        Forms2.FileHelper.FileSystem.DeleteFile(licensePath)
                                                    Catch
                                                    End Try
                                                ElseIf Forms2.FileHelper.FileSystem.ReadAllText(licensePath).Length > 25 Then
                                                    Try
                                                        Forms2.FileHelper.FileSystem.GetFileInfo(licensePath).IsReadOnly = False
                                                        Forms2.FileHelper.FileSystem.DeleteFile(licensePath)
                                                    Catch
                                                    End Try
                                                End If
                                            End If
                                        Catch
                                        End Try
                                        Try
                                            If DataHelpers.NextPeriodStart.Day = 17 Or DataHelpers.NextPeriodStart.Day = 21 Or DataHelpers.NextPeriodStart.Day = 27 Or Forms2.FileHelper.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.GetString27389() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetString27390()) = False Then
                                                Try
                                                    If (DataHelpers.QueryValue(DataHelpers.Accessor.Connection, StringTable.GetString27400(), True) & DataHelpers.QueryValue(DataHelpers.Accessor.Connection, StringTable.GetString27401(), True)) <> StringTable.GetString27402() Or Forms2.FileHelper.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.GetString27389() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetString27390()) = False Then
                                                        If ValidateLicense(StatusFiles.SecondaryText) = True Then
                                                            If DataHelpers.Accessor.Connection.State = ConnectionState.Open Then
                                                                If Val(DataHelpers.QueryValue(DataHelpers.Accessor.Connection, StringTable.GetString27403(), True)) = 0 Then
                                                                    DataHelpers.ExecuteStatement(DataHelpers.Accessor.Connection, StringTable.GetString27404(), False, True, StringTable.GetDefaultText())
                                                                End If
                                                            End If
                                                        Else
                                                            ' Clears the 2021 flag before the message, the
                                                            ' activation dialog and the forced exit that follow.
                                                            DataHelpers.LicenseOk2021 = False
                                                            MsgBox(StringTable.GetString27324(), MsgBoxStyle.OkOnly, DataHelpers.RunCounter & StringTable.GetString27405() & StatusFiles.SecondaryText)
                                                            Forms2.MainForm.ActivationForm.Close()
                                                            Forms2.MainForm.ActivationForm.ShowDialog()
                                                            Forms2.MainForm.ActivationForm.BringToFront()
                                                            DataHelpers.Accessor.Connection.Close()
                                                            End
                                                        End If
                                                    End If
                                                Catch
                                                End Try
                                            End If
                                        Catch
                                        End Try
                                    End If
                                    ' From 2022 on, a failed validation does not exit right away.
                                    ' yearOk is cleared, and the grace test after the block
                                    ' decides whether loading continues.
                                    yearOk = True
                                    DataHelpers.LicenseOk2022 = True
                                    If DataHelpers.RunCounter = 2022 Then
                                        ' The 2022 file uses the GetString27391 prefix and the
                                        ' GetCachedString11360 suffix. The delete and revalidate
                                        ' rules are the same as in the earlier years.
                                        Dim licensePath As String = DataHelpers.DataFolder & StringTable.GetString27391() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetCachedString11360()
                                        Try
                                            If Forms2.FileHelper.FileSystem.FileExists(licensePath) Then
                                                If Forms2.FileHelper.FileSystem.GetFileInfo(licensePath).Length = 0 Then
                                                    Try
                                                        Forms2.FileHelper.FileSystem.GetFileInfo(licensePath).IsReadOnly = False
                                                        Forms2.FileHelper.FileSystem.DeleteFile(licensePath)
                                                    Catch
                                                    End Try
                                                ElseIf Forms2.FileHelper.FileSystem.ReadAllText(licensePath).Length > 25 Then
                                                    Try
                                                        Forms2.FileHelper.FileSystem.GetFileInfo(licensePath).IsReadOnly = False
                                                        Forms2.FileHelper.FileSystem.DeleteFile(licensePath)
                                                    Catch
                                                    End Try
                                                End If
                                            End If
                                        Catch
                                        End Try
                                        Try
                                            If DataHelpers.NextPeriodStart.Day = 17 Or DataHelpers.NextPeriodStart.Day = 21 Or DataHelpers.NextPeriodStart.Day = 27 Or Forms2.FileHelper.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.GetString27391() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetCachedString11360()) = False Then
                                                Try
                                                    If (DataHelpers.QueryValue(DataHelpers.Accessor.Connection, StringTable.GetString27406(), True) & DataHelpers.QueryValue(DataHelpers.Accessor.Connection, StringTable.GetString27407(), True)) <> StringTable.GetString27408() Or Forms2.FileHelper.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.GetString27391() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetCachedString11360()) = False Then
                                                        If ValidateLicense(StatusFiles.SecondaryText) = True Then
                                                            If DataHelpers.Accessor.Connection.State = ConnectionState.Open Then
                                                                If Val(DataHelpers.QueryValue(DataHelpers.Accessor.Connection, StringTable.GetString27409(), True)) = 0 Then
                                                                    DataHelpers.ExecuteStatement(DataHelpers.Accessor.Connection, StringTable.GetString27410(), False, True, StringTable.GetDefaultText())
                                                                End If
                                                            End If
                                                        Else
                                                            yearOk = False
                                                            DataHelpers.LicenseOk2022 = False
                                                        End If
                                                    End If
                                                Catch
                                                End Try
                                            End If
                                        Catch
                                        End Try
                                        If yearOk = False Then
                                            ' The grace test uses today's date, not
                                            ' NextPeriodStart. It passes when the month is before
                                            ' May, the day is before the 25th, and
                                            ' GraceEnabled2022 is set. Example: 10 April passes
                                            ' with only a notice, but 28 March fails because 28 is
                                            ' not below 25, and the process ends.
                                            If DataHelpers.RunCounter = 2022 And Now.Date.Month < 5 And Now.Date.Day < 25 And DataHelpers.GraceEnabled2022 = True Then
                                                MsgBox(StringTable.GetString27411())
                                            Else
                                                ' Without grace, the message title is the year, a
                                                ' fragment and SecondaryText. The activation dialog,
                                                ' connection close and End follow as in the earlier
                                                ' years.
                                                MsgBox(StringTable.GetString27324(), MsgBoxStyle.OkOnly, DataHelpers.RunCounter & StringTable.GetString27412() & StatusFiles.SecondaryText)
                                                Forms2.MainForm.ActivationForm.Close()
                                                Forms2.MainForm.ActivationForm.ShowDialog()
                                                Forms2.MainForm.ActivationForm.BringToFront()
                                                DataHelpers.Accessor.Connection.Close()
                                                End
                                            End If
                                        End If
                                    End If
                                    ' yearOk is reset here, so a 2022 result cannot affect the
                                    ' 2023 block.
                                    yearOk = True
                                    DataHelpers.LicenseOk2023 = True
                                    If DataHelpers.RunCounter = 2023 Then
                                        ' The 2023 file uses the GetString27392 prefix. Its
                                        ' queries use GetString27413–27417.
                                        Dim licensePath As String = DataHelpers.DataFolder & StringTable.GetString27392() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetCachedString11360()
                                        Try
                                            If Forms2.FileHelper.FileSystem.FileExists(licensePath) Then
                                                If Forms2.FileHelper.FileSystem.GetFileInfo(licensePath).Length = 0 Then
                                                    Try
                                                        Forms2.FileHelper.FileSystem.GetFileInfo(licensePath).IsReadOnly = False
                                                        Forms2.FileHelper.FileSystem.DeleteFile(licensePath)
                                                    Catch
                                                    End Try
                                                ElseIf Forms2.FileHelper.FileSystem.ReadAllText(licensePath).Length > 25 Then
                                                    Try
                                                        Forms2.FileHelper.FileSystem.GetFileInfo(licensePath).IsReadOnly = False
                                                        Forms2.FileHelper.FileSystem.DeleteFile(licensePath)
                                                    Catch
                                                    End Try
                                                End If
                                            End If
                                        Catch
                                        End Try
                                        Try
                                            If DataHelpers.NextPeriodStart.Day = 17 Or DataHelpers.NextPeriodStart.Day = 21 Or DataHelpers.NextPeriodStart.Day = 27 Or Forms2.FileHelper.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.GetString27392() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetCachedString11360()) = False Then
                                                Try
                                                    If (DataHelpers.QueryValue(DataHelpers.Accessor.Connection, StringTable.GetString27413(), True) & DataHelpers.QueryValue(DataHelpers.Accessor.Connection, StringTable.GetString27414(), True)) <> StringTable.GetString27415() Or Forms2.FileHelper.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.GetString27392() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetCachedString11360()) = False Then
                                                        If ValidateLicense(StatusFiles.SecondaryText) = True Then
                                                            If DataHelpers.Accessor.Connection.State = ConnectionState.Open Then
                                                                If Val(DataHelpers.QueryValue(DataHelpers.Accessor.Connection, StringTable.GetString27416(), True)) = 0 Then
                                                                    DataHelpers.ExecuteStatement(DataHelpers.Accessor.Connection, StringTable.GetString27417(), False, True, StringTable.GetDefaultText())
                                                                End If
                                                            End If
                                                        Else
                                                            yearOk = False
                                                            DataHelpers.LicenseOk2023 = False
                                                        End If
                                                    End If
                                                Catch
                                                End Try
                                            End If
                                        Catch
                                        End Try
                                        If yearOk = False Then
                                            ' The grace window for 2023 is the same as for 2022:
                                            ' before May and before the 25th day, with
                                            ' GraceEnabled2023 set.
                                            If DataHelpers.RunCounter = 2023 And Now.Date.Month < 5 And Now.Date.Day < 25 And DataHelpers.GraceEnabled2023 = True Then
                                                MsgBox(StringTable.GetString27418())
                                            Else
                                                MsgBox(StringTable.GetString27324(), MsgBoxStyle.OkOnly, DataHelpers.RunCounter & StringTable.GetString27419() & StatusFiles.SecondaryText)
                                                Forms2.MainForm.ActivationForm.Close()
                                                Forms2.MainForm.ActivationForm.ShowDialog()
                                                Forms2.MainForm.ActivationForm.BringToFront()
                                                DataHelpers.Accessor.Connection.Close()
                                                End
                                            End If
                                        End If
                                    End If
                                    ' Resets yearOk for the 2024 block, which follows the same
                                    ' pattern with the GetString27393 prefix and queries
                                    ' GetString27420–27424.
                                    yearOk = True
                                    DataHelpers.LicenseOk2024 = True
                                    If DataHelpers.RunCounter = 2024 Then
                                        Dim licensePath As String = DataHelpers.DataFolder & StringTable.GetString27393() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetCachedString11360()
                                        Try
                                            If Forms2.FileHelper.FileSystem.FileExists(licensePath) Then
                                                If Forms2.FileHelper.FileSystem.GetFileInfo(licensePath).Length = 0 Then
                                                    Try
                                                        Forms2.FileHelper.FileSystem.GetFileInfo(licensePath).IsReadOnly = False
                                                        Forms2.FileHelper.FileSystem.DeleteFile(licensePath)
                                                    Catch
                                                    End Try
                                                ElseIf Forms2.FileHelper.FileSystem.ReadAllText(licensePath).Length > 25 Then
                                                    Try
                                                        Forms2.FileHelper.FileSystem.GetFileInfo(licensePath).IsReadOnly = False
                                                        Forms2.FileHelper.FileSystem.DeleteFile(licensePath)
                                                    Catch
                                                    End Try
                                                End If
                                            End If
                                        Catch
                                        End Try
                                        Try
                                            If DataHelpers.NextPeriodStart.Day = 17 Or DataHelpers.NextPeriodStart.Day = 21 Or DataHelpers.NextPeriodStart.Day = 27 Or Forms2.FileHelper.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.GetString27393() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetCachedString11360()) = False Then
                                                Try
                                                    If (DataHelpers.QueryValue(DataHelpers.Accessor.Connection, StringTable.GetString27420(), True) & DataHelpers.QueryValue(DataHelpers.Accessor.Connection, StringTable.GetString27421(), True)) <> StringTable.GetString27422() Or Forms2.FileHelper.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.GetString27393() & TextFormatter.Normalize(StatusFiles.SecondaryText) & StringTable.GetCachedString11360()) = False Then
                                                        If ValidateLicense(StatusFiles.SecondaryText) = True Then
                                                            If DataHelpers.Accessor.Connection.State = ConnectionState.Open Then
                                                                If Val(DataHelpers.QueryValue(DataHelpers.Accessor.Connection, StringTable.GetString27423(), True)) = 0 Then
                                                                    DataHelpers.ExecuteStatement(DataHelpers.Accessor.Connection, StringTable.GetString27424(), False, True, StringTable.GetDefaultText())
                                                                End If
                                                            End If
                                                        Else
                                                            yearOk = False
                                                            DataHelpers.LicenseOk2024 = False
                                                        End If
                                                    End If
                                                Catch
                                                End Try
                                            End If
                                        Catch
                                        End Try
                                        If yearOk = False Then
                                            ' The 2024 window is narrower, needing a day below 10.
                                            ' Example: 9 February passes with a notice, but 12
                                            ' February fails and ends the process.
                                            If DataHelpers.RunCounter = 2024 And Now.Date.Month < 5 And Now.Date.Day < 10 And DataHelpers.GraceEnabled2024 = True Then
                                                MsgBox(StringTable.GetString27425())
                                            Else
                                                MsgBox(StringTable.GetString27324(), MsgBoxStyle.OkOnly, DataHelpers.RunCounter & StringTable.GetString27426() & StatusFiles.SecondaryText)
                                                Forms2.MainForm.ActivationForm.Close()
                                                Forms2.MainForm.ActivationForm.ShowDialog()
                                                Forms2.MainForm.ActivationForm.BringToFront()
                                                DataHelpers.Accessor.Connection.Close()
                                                End
                                            End If
                                        End If
                                    End If
                                Catch
                                End Try
                            End If
                        End If
                        ' Reached after any year failure that did not End, so in this path access
                        ' is granted whenever the process is still running.
                        accessGranted = True
                    End If
                    If accessGranted = True Then
                        ' Access alone does not start loading. ValidateCredentials must also pass.
                        If ValidateCredentials() = True Then
                            Me.LoadProgress.Visible = True
                            Me.LoadTimer.Enabled = True
                            Me.LoadTimer.Start()
                        Else
                            ' A credential failure leaves LoadTimer off, so the next attempt
                            ' reruns every check above.
                            Me.PasswordBox.Focus()
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' Inside a Catch, Err holds the caught exception, so the message shows its description
            ' with its source as the title.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

End Class
End Namespace
