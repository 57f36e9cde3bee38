' Drives an external updater program and reads the package records it leaves behind. RunUpdate
' settles a machine identifier, clears ConfigValues and the five action flags, and starts the
' updater through LaunchUpdater. LaunchUpdater waits until the updater's process is gone;
' RunUpdate then parses the resulting package file with LoadPackageManifest and passes control to
' UpdateChecker.ApplyPendingUpdate. Both loaders share ConfigValues, indexed by the ConfigSlot
' constants, and copy chosen slots into public module fields that other code reads. The other
' routines delete package files matching a name-based pattern, back them up to the archive folder
' and restore them.
Imports System.IO
Imports App.Forms
Imports Localization

Namespace App
Module UpdateService2
    ''' <summary>
    ''' Slot numbers into ConfigValues. LoadPackageManifest puts record field n into slot n+1 for
    ''' fields 0 to 14, and fields 24 and 25 into slots 16 and 17.
    ''' </summary>
    Public Const ConfigSlotOne As Integer = 1
    Public Const ConfigSlotTwo As Integer = 2
    Public Const ConfigSlotThree As Integer = 3
    Public Const ConfigSlotFour As Integer = 4
    Public Const ConfigSlotFive As Integer = 5
    Public Const ConfigSlotSix As Integer = 6
    Public Const ConfigSlotSeven As Integer = 7
    Public Const ConfigSlotEight As Integer = 8
    Public Const ConfigSlotNine As Integer = 9
    Public Const ConfigSlotTen As Integer = 10
    Public Const ConfigSlotEleven As Integer = 11
    Public Const ConfigSlotTwelve As Integer = 12
    Public Const ConfigSlotThirteen As Integer = 13
    Public Const ConfigSlotFourteen As Integer = 14
    Public Const ConfigSlotFifteen As Integer = 15
    Public Const ConfigSlotSixteen As Integer = 16
    Public Const ConfigSlotSeventeen As Integer = 17
    ''' <summary>
    ''' Passed to LaunchUpdater as mode, which becomes the first token of every updater command
    ''' line.
    ''' </summary>
    Public LaunchMode As Integer = 0
    Public ToolPath As String = StringTable.EmptyText()
    Public UpdateRequired As Boolean = False
    Public RestartRequired As Boolean = False
    Public PatchRequired As Boolean = False
    Public ServiceRestartRequired As Boolean = False
    Public ServiceStopRequired As Boolean = False
    Public ReportPending As Boolean = False
    ''' <summary>
    ''' An upper bound of 18 gives indices 0 to 18. The loaders write only slots 1 to 17. LoadConfig
    ''' writes slots 12 to 14 by literal index rather than through the constants.
    ''' </summary>
    Public ConfigValues(18) As String
    Public ReleaseTag As String = StringTable.GetCachedString11323()
    Public ChannelName As String = StringTable.GetCachedString11324()
    ''' <summary>
    ''' Starts with the same cached string as ReleaseTag. RestoreDatedPackage replaces it with the
    ''' dated name it finds, and RunUpdate reads the manifest under this name.
    ''' </summary>
    Public DatedPackageName As String = StringTable.GetCachedString11323()
    Public PackageFileName As String = StringTable.GetCachedString11325()
    Public InstallerFileName As String = StringTable.GetCachedString11326()
    Public LocalPackageFile As String = StringTable.GetCachedString11327()
    Public TargetVersion As String = StringTable.EmptyText()
    Public UpdateArguments As String = StringTable.EmptyText()
    Public UpdateMode As String = StringTable.EmptyText()
    Public DownloadUrl As String = StringTable.EmptyText()
    Public ExpectedHash As String = StringTable.EmptyText()
    Public RetryCount As Integer = 0
    Public ProductName As String = StringTable.EmptyText()
    Public ProductVersion As String = StringTable.EmptyText()
    Public MaxAttempts As Integer = 0
    Public BackupFolder As String = StringTable.EmptyText()
    Public PollDelay As Integer = 0
    Public ExitTimeout As Integer = 0
    Public InstallFolder As String = StringTable.EmptyText()
    Public DataFolder As String = StringTable.EmptyText()
    ''' <summary>
    ''' Used only to size PendingItems when the module initialises; changing it later does not
    ''' resize the array.
    ''' </summary>
    Private PendingUpperBound As Integer = 3

    ''' <summary>
    ''' LoadPackageManifest replaces this array with a split result of any length, so the initial
    ''' four elements are not kept as a bound.
    ''' </summary>
    Public PendingItems(PendingUpperBound) As String
    ''' <summary>
    ''' Set whenever a loader meets the GetCachedString11330 sentinel. Nothing in this module clears
    ''' it, so it stays True across later loads.
    ''' </summary>
    Public FallbackUsed As Boolean = False
    Public ErrorCount As Integer = 0
    Public SetupPath As String = StringTable.EmptyText()
    ''' <summary>
    ''' Read once, when the module is first initialised.
    ''' </summary>
    Public CommonDataFolder As String = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData
    Public ReinstallRequested As Boolean = False
    Public SecondaryTag As String = StringTable.EmptyText()
    Public ReleaseNotesUrl As String = StringTable.EmptyText()
    Public SupportUrl As String = StringTable.EmptyText()
    Public DocumentationUrl As String = StringTable.EmptyText()
    Public DownloadPageUrl As String = StringTable.EmptyText()
    Public ServerHost As String = StringTable.EmptyText()
    Public ServerPort As String = StringTable.EmptyText()
    Public ServerPath As String = StringTable.EmptyText()
    Public ProxyAddress As String = StringTable.EmptyText()
    Public ForceRestart As Boolean = False
    Public SilentMode As Boolean = False
    ''' <summary>
    ''' Returns the updater's finish state from LaunchUpdater, not whether the manifest loaded.
    ''' source and destination reach the updater only as the last two tokens of LaunchUpdater's
    ''' fallback branch.
    ''' </summary>
    Public Function RunUpdate(Optional destination As String = "", Optional source As String = "") As Boolean
        Dim result As Boolean = False
        Try
            ' Failures are swallowed here. The block below then replaces a Nothing, blank or short
            ' identifier with the fallback, so a five-character id is discarded just like a
            ' missing one.
            FeatureFlags.MachineId = FeatureFlags.GetMachineId(StringTable.CachedString700(), True)
        Catch
        End Try
        Try
            If IsNothing(FeatureFlags.MachineId) Then
                FeatureFlags.MachineId = StringTable.GetCachedString11328()
            ElseIf FeatureFlags.MachineId.Trim = StringTable.EmptyText() Then
                FeatureFlags.MachineId = StringTable.GetCachedString11328()
            ElseIf FeatureFlags.MachineId.Length < 6 Then
                FeatureFlags.MachineId = StringTable.GetCachedString11328()
            End If
        Catch
        End Try
        ' The slots and flags are cleared before the launch because LoadPackageManifest only ever
        ' sets flags to True, apart from its hash check. Without this reset, flags from an earlier
        ' manifest would survive into this run.
        ReportHelpers.FillArrayRange(ConfigValues, StringTable.EmptyText(), 0)
        UpdateRequired = False
        PatchRequired = False
        ServiceRestartRequired = False
        RestartRequired = False
        ServiceStopRequired = False
        ' With maxWaitCount 2000 and the usual 1000 ms sleep, LaunchUpdater polls up to 2001
        ' times, about 33 minutes, before giving up. The machine id and index -1 appear on the
        ' command line only in LaunchUpdater's fallback branch.
        result = LaunchUpdater(ToolPath, FeatureFlags.MachineId, TargetVersion, StringTable.GetCachedString11329(), UpdateArguments, -1, LaunchMode, StringTable.EmptyText(), source, destination, True, 2000)
        ' The manifest is read whether or not the wait finished, and its return value is ignored.
        ' The path is AppDataPath, the GetString1043 separator and DatedPackageName.
        LoadPackageManifest(FeatureFlags.AppDataPath & StringTable.GetString1043() & DatedPackageName)
        ' Runs even when LaunchUpdater returned False.
        UpdateChecker.ApplyPendingUpdate()
        Return result
    End Function
    ''' <summary>
    ''' Reads a flat '?'-separated record with no '^' sections. When the file is missing, the method
    ''' returns False and leaves ConfigValues and the product fields unchanged.
    ''' </summary>
    Public Function LoadConfig(path As String) As Boolean
        Dim result As Boolean = False
        If My.Computer.FileSystem.FileExists(path) Then
            ReportHelpers.FillArrayRange(ConfigValues, StringTable.EmptyText(), 0)
            Dim fields(5) As String
            Dim content As String = StringTable.EmptyText()
            content = FeatureFlags.DecodeText(My.Computer.FileSystem.ReadAllText(path))
            ' Consecutive '?' characters yield empty fields, so each value keeps its position even
            ' when blank.
            fields = content.Trim.Split("?"c)
            If fields.Length >= 6 Then
                result = True
                ConfigValues(ConfigSlotOne) = fields(0)
                ConfigValues(ConfigSlotTwo) = fields(1)
                ConfigValues(ConfigSlotThree) = fields(2)
                ConfigValues(ConfigSlotFour) = fields(3)
                ' Here fields 4 and 5 go to slots 13 and 14 and field 6 goes to slot 5.
                ' LoadPackageManifest maps field 4 to slot 5 instead, so the two record layouts
                ' are not interchangeable.
                ConfigValues(13) = fields(4)
                ConfigValues(14) = fields(5)
                ConfigValues(ConfigSlotFive) = fields(6)
                ' Field 13 is considered only when field 6 equals the GetString1018 marker. The
                ' sentinel is replaced with GetStringSlot2489 here, not with 99 as in
                ' LoadPackageManifest.
                If fields(6) = StringTable.GetString1018() Then
                    If fields(13) <> StringTable.EmptyText() Then
                        If fields(13) = StringTable.GetCachedString11330() Then
                            ConfigValues(12) = StringTable.GetStringSlot2489()
                            FallbackUsed = True
                        Else
                            ConfigValues(12) = fields(13)
                        End If
                    End If
                End If

                Try
                    ProductVersion = ConfigValues(ConfigSlotThree)
                    ProductName = ConfigValues(ConfigSlotOne)
                Catch
                End Try
            End If
        End If
        Return result
    End Function
    ''' <summary>
    ''' Parses a '^'-sectioned record: section 0 holds '?'-separated fields, and section 1 holds the
    ''' pending item list. It fills ConfigValues, copies slots into the public fields and sets the
    ''' action flags from slot 6. It returns True once the first section has at least six fields,
    ''' even if later optional groups fail.
    ''' </summary>
    Public Function LoadPackageManifest(path As String) As Boolean
        Dim result As Boolean = False
        If My.Computer.FileSystem.FileExists(path) Then
            ' The id is refreshed only when it equals EmptyText. Unlike RunUpdate, there is no
            ' Trim, so a whitespace-only id is kept.
            If FeatureFlags.MachineId = StringTable.EmptyText() Then
                Try
                    FeatureFlags.MachineId = FeatureFlags.GetMachineId(StringTable.CachedString700(), True)
                Catch
                End Try
                Try
                    If IsNothing(FeatureFlags.MachineId) Then
                        FeatureFlags.MachineId = StringTable.GetCachedString11328()
                    ElseIf FeatureFlags.MachineId = StringTable.EmptyText() Then
                        FeatureFlags.MachineId = StringTable.GetCachedString11328()
                    ElseIf FeatureFlags.MachineId.Length < 6 Then
                        FeatureFlags.MachineId = StringTable.GetCachedString11328()
                    End If
                Catch
                End Try
            End If
            ReportHelpers.FillArrayRange(ConfigValues, StringTable.EmptyText(), 0)
            Dim content As String = StringTable.EmptyText()
            Dim sections(5) As String
            Dim fields(5) As String
            content = FeatureFlags.DecodeText(My.Computer.FileSystem.ReadAllText(path))
            ' Sections after the second are ignored.
            sections = content.Trim.Split("^"c)

            Try
                fields = sections(0).Trim.Split("?"c)
                ReportHelpers.FillArrayRange(PendingItems, StringTable.EmptyText(), 0)
            Catch
            End Try
            ' Fields 0 to 4 are required. TargetVersion takes field 1, which later decides
            ' UpdateRequired.
            If fields.Length >= 6 Then
                result = True
                TargetVersion = fields(1)
                ConfigValues(ConfigSlotOne) = fields(0)
                ConfigValues(ConfigSlotTwo) = fields(1)
                ConfigValues(ConfigSlotThree) = fields(2)
                ConfigValues(ConfigSlotFour) = fields(3)
                ConfigValues(ConfigSlotFive) = fields(4)
                ' Fields 5 onward are read only when field 4 (slot 5) equals the GetString1018
                ' marker; otherwise slots 6 to 17 stay as reset.
                If fields(4) = StringTable.GetString1018() Then
                    ' Each optional group sits in its own Try, so a short record stops at its
                    ' first missing index. For example, with 12 fields (0 to 11), slots 6 to 12
                    ' are set, fields(12) throws and ends this group, and each later group fails
                    ' on its first index.
                    Try
                        ' A field equal to EmptyText leaves its slot at the reset value rather
                        ' than overwriting it.
                        If fields(5) <> StringTable.EmptyText() Then
                            ConfigValues(ConfigSlotSix) = fields(5)
                        End If
                        If fields(6) <> StringTable.EmptyText() Then
                            ConfigValues(ConfigSlotSeven) = fields(6)
                        End If
                        If fields(7) <> StringTable.EmptyText() Then
                            ConfigValues(ConfigSlotEight) = fields(7)
                        End If
                        If fields(8) <> StringTable.EmptyText() Then
                            ConfigValues(ConfigSlotNine) = fields(8)
                        End If
                        If fields(9) <> StringTable.EmptyText() Then
                            ConfigValues(ConfigSlotTen) = fields(9)
                        End If
                        If fields(10) <> StringTable.EmptyText() Then
                            ConfigValues(ConfigSlotEleven) = fields(10)
                        End If
                        If fields(11) <> StringTable.EmptyText() Then
                            If fields(11) = StringTable.GetCachedString11330() Then
                                ' The integer 99 is stored as the text "99", so Val later turns
                                ' RetryCount into 99.
                                ConfigValues(ConfigSlotTwelve) = 99
                                FallbackUsed = True
                            Else
                                ConfigValues(ConfigSlotTwelve) = fields(11)
                            End If

                        End If
                        If fields(12) <> StringTable.EmptyText() Then
                            ConfigValues(ConfigSlotThirteen) = fields(12)
                        End If
                        If fields(13) <> StringTable.EmptyText() Then
                            If fields(13) = StringTable.GetCachedString11330() Then
                                ConfigValues(ConfigSlotFourteen) = 99
                                FallbackUsed = True
                            Else
                                ConfigValues(ConfigSlotFourteen) = fields(13)
                            End If

                        End If
                        If fields(14) <> StringTable.EmptyText() Then
                            ConfigValues(ConfigSlotFifteen) = fields(14)
                        End If
                    Catch
                    End Try
                    ' Folder paths are assigned only when present; otherwise they keep whatever
                    ' value they held before this call.
                    Try
                        If fields(15) <> StringTable.EmptyText() Then
                            InstallFolder = fields(15)
                        End If
                        If fields(16) <> StringTable.EmptyText() Then
                            DataFolder = fields(16)
                        End If
                    Catch
                    End Try
                    ' URL and server fields keep their earlier values when absent, because nothing
                    ' resets them in this method.
                    Try
                        If fields(17) <> StringTable.EmptyText() Then
                            ReleaseNotesUrl = fields(17)
                        End If
                        If fields(18) <> StringTable.EmptyText() Then
                            SupportUrl = fields(18)
                        End If
                        If fields(19) <> StringTable.EmptyText() Then
                            DocumentationUrl = fields(19)
                        End If
                        If fields(20) <> StringTable.EmptyText() Then
                            DownloadPageUrl = fields(20)
                        End If
                        If fields(21) <> StringTable.EmptyText() Then
                            ServerHost = fields(21)
                        End If
                        If fields(22) <> StringTable.EmptyText() Then
                            ServerPort = fields(22)
                        End If
                        If fields(23) <> StringTable.EmptyText() Then
                            ServerPath = fields(23)
                        End If
                    Catch
                    End Try

                    ' Fields 24 and 25 feed PollDelay and ExitTimeout through slots 16 and 17,
                    ' with the same sentinel rule as fields 11 and 13.
                    Try
                        If fields(24) <> StringTable.EmptyText() Then
                            If fields(24) = StringTable.GetCachedString11330() Then
                                ConfigValues(ConfigSlotSixteen) = 99
                                FallbackUsed = True
                            Else
                                ConfigValues(ConfigSlotSixteen) = fields(24)
                            End If
                        End If
                        If fields(25) <> StringTable.EmptyText() Then
                            If fields(25) = StringTable.GetCachedString11330() Then
                                ConfigValues(ConfigSlotSeventeen) = 99
                                FallbackUsed = True
                            Else
                                ConfigValues(ConfigSlotSeventeen) = fields(25)
                            End If
                        End If
                    Catch
                    End Try

                    ' A record without a second section throws here and is ignored, leaving
                    ' PendingItems as reset above.
                    Try
                        PendingItems = sections(1).Split("?"c)
                    Catch

                    End Try
                End If
                If TargetVersion <> StringTable.EmptyText() Then
                    UpdateRequired = True
                End If
                ' Slot 6 (field 5) selects the action, and the first matching case wins. A patch
                ' also needs slot 7 (later UpdateArguments). A service restart or stop needs slot
                ' 9 (field 8).
                Select Case ConfigValues(ConfigSlotSix)
                    Case StringTable.GetCachedString2874()
                        If ConfigValues(ConfigSlotSeven) <> StringTable.EmptyText() Then
                            PatchRequired = True
                        End If
                    Case StringTable.GetCachedString11331()
                        RestartRequired = True
                    Case StringTable.GetCachedString11332()
                        If ConfigValues(ConfigSlotNine) <> StringTable.EmptyText() Then
                            ServiceRestartRequired = True
                        End If
                    Case StringTable.GetCachedString11333(), StringTable.GetCachedString11334()
                        If ConfigValues(ConfigSlotNine) <> StringTable.EmptyText() Then
                            ServiceStopRequired = True
                        End If
                End Select

                ' ExpectedHash has its own Try, so a failure there does not skip the rest. Any
                ' other exception skips the remaining assignments in this block. Val reads leading
                ' digits, so "12abc" gives 12 and non-numeric text gives 0.
                Try
                    Try
                        ExpectedHash = ConfigValues(ConfigSlotEleven)
                    Catch
                    End Try
                    UpdateMode = ConfigValues(ConfigSlotSix)
                    UpdateArguments = ConfigValues(ConfigSlotSeven)
                    DownloadUrl = ConfigValues(ConfigSlotThirteen)
                    ProductVersion = ConfigValues(ConfigSlotThree)
                    ProductName = ConfigValues(ConfigSlotOne)
                    RetryCount = Val(ConfigValues(ConfigSlotTwelve).ToString)
                    MaxAttempts = Val(ConfigValues(ConfigSlotFourteen).ToString)
                    SecondaryTag = ConfigValues(ConfigSlotFifteen).ToString
                Catch
                End Try
                ' Kept separate so PollDelay and ExitTimeout are still set when the block above
                ' stopped early.
                Try
                    PollDelay = Val(ConfigValues(ConfigSlotSixteen).ToString)
                    ExitTimeout = Val(ConfigValues(ConfigSlotSeventeen).ToString)
                Catch
                End Try

            End If

            ' This check sits outside the field-count check, so on a short record it uses
            ' TargetVersion and PatchRequired as earlier code left them. A hash mismatch against
            ' the machine id turns a pending patch into a reinstall request and cancels the
            ' restart.
            If TargetVersion <> StringTable.EmptyText() And PatchRequired = True Then
                If FeatureFlags.VerifyHash(FeatureFlags.MachineId, ExpectedHash) = False Then
                    ReinstallRequested = True
                    PatchRequired = False
                    RestartRequired = False
                End If

            End If
        End If
        Return result
    End Function
    ''' <summary>
    ''' Returns a Boolean boxed as Object. It is True only when the updater started, waitForExit was
    ''' set, and the watched process was gone before the count ran out.
    ''' </summary>
    Public Function LaunchUpdater(target As String, key As String, Optional version As String = "", Optional action As String = "ACT", Optional arguments As String = "", Optional index As Integer = -1, Optional mode As Integer = 0, Optional detail As String = "", Optional source As String = "", Optional destination As String = "", Optional waitForExit As Boolean = True, Optional maxWaitCount As Double = 10000) As Object
        Dim finished As Boolean = False
        ' The overlay is painted now because the sleeps below block this thread and its message
        ' loop.
        My.Forms.MainForm.BusyOverlay.Visible = True
        My.Forms.MainForm.BusyOverlay.BringToFront()
        My.Forms.MainForm.BusyOverlay.Refresh()
        My.Forms.MainForm.BusyOverlay.Update()
        Try
            ' Looks for the updater under the start-up folder first, then under ProgramRoot.
            Dim updaterPath As String = Application.StartupPath & StringTable.GetCachedString11335()
            If Not My.Computer.FileSystem.FileExists(updaterPath) Then
                updaterPath = DataHelpers.ProgramRoot & StringTable.GetCachedString11335()
                ' A marker file next to the executable lets the uppercased computer name override
                ' the chosen path.
                If My.Computer.FileSystem.FileExists(Application.StartupPath & StringTable.GetCachedString11336()) Then
                    If My.Computer.Name.ToUpper = StringTable.CachedString418() Then
                        updaterPath = Application.StartupPath & StringTable.GetCachedString11335()
                    ElseIf My.Computer.Name.ToUpper = StringTable.GetCachedString11337() Then
                        updaterPath = StringTable.GetCachedString11338()
                    ElseIf My.Computer.Name.ToUpper = StringTable.GetCachedString11339() Then
                        updaterPath = Application.StartupPath & StringTable.GetCachedString11335()
                    End If
                End If
            End If
            ' When no candidate file exists, nothing is started and the method returns False.
            If My.Computer.FileSystem.FileExists(updaterPath) Then
                Try
                    ' Stops the same process name that the wait loop polls, because a copy left
                    ' running would keep that loop from ever seeing zero processes.
                    DataEntry.ActivityLog.StopProcess(StringTable.GetCachedString11340())
                Catch
                End Try
                Try
                    ' This file is removed before each launch; a failed delete is ignored.
                    If My.Computer.FileSystem.FileExists(FeatureFlags.AppDataPath & StringTable.GetCachedString11341()) Then
                        My.Computer.FileSystem.DeleteFile(FeatureFlags.AppDataPath & StringTable.GetCachedString11341())
                    End If
                Catch
                End Try

                Try

                    ' Each command line is built from tokens joined by LazyString1979 and wrapped
                    ' at both ends by LazyString1976. Each branch fixes its own token order. An
                    ' empty version is replaced with TargetVersion in every branch except the
                    ' GetCachedString11348 and GetCachedString11349 branches.
                    If action = StringTable.GetCachedString11342() Or action = StringTable.GetCachedString11343() Or action = StringTable.GetCachedString11344() Then
                        If version.ToString = StringTable.EmptyText() Then
                            version = TargetVersion
                        End If
                        System.Diagnostics.Process.Start(updaterPath, StringTable.LazyString1976() & mode & StringTable.LazyString1979() & action & StringTable.LazyString1979() & version & StringTable.LazyString1979() & target & StringTable.LazyString1979() & arguments & StringTable.LazyString1976())
                    ElseIf action = StringTable.GetCachedString11322() Then
                        If version.ToString = StringTable.EmptyText() Then
                            version = TargetVersion
                        End If
                        System.Diagnostics.Process.Start(updaterPath, StringTable.LazyString1976() & mode & StringTable.LazyString1979() & action & StringTable.LazyString1979() & version & StringTable.LazyString1979() & arguments & StringTable.LazyString1979() & detail & StringTable.LazyString1976())
                    ElseIf action = StringTable.GetCachedString11345() Then
                        If version.ToString = StringTable.EmptyText() Then
                            version = TargetVersion
                        End If
                        System.Diagnostics.Process.Start(updaterPath, StringTable.LazyString1976() & mode & StringTable.LazyString1979() & action & StringTable.LazyString1979() & version & StringTable.LazyString1979() & arguments & StringTable.LazyString1979() & detail & StringTable.LazyString1976())
                    ElseIf action = StringTable.GetCachedString11346() Then
                        If version.ToString = StringTable.EmptyText() Then
                            version = TargetVersion
                        End If
                        System.Diagnostics.Process.Start(updaterPath, StringTable.LazyString1976() & mode & StringTable.LazyString1979() & action & StringTable.LazyString1979() & version & StringTable.LazyString1976())
                    ElseIf action = StringTable.GetCachedString11347() Then
                        If version.ToString = StringTable.EmptyText() Then
                            version = TargetVersion
                        End If
                        ' AppDataPath is inserted as a token between target and version.
                        System.Diagnostics.Process.Start(updaterPath, StringTable.LazyString1976() & mode & StringTable.LazyString1979() & action & StringTable.LazyString1979() & target & StringTable.LazyString1979() & FeatureFlags.AppDataPath & StringTable.LazyString1979() & version & StringTable.LazyString1979() & arguments & StringTable.LazyString1976())
                    ElseIf action = StringTable.GetCachedString11348() Then
                        System.Diagnostics.Process.Start(updaterPath, StringTable.LazyString1976() & mode & StringTable.LazyString1979() & action & StringTable.LazyString1979() & target & StringTable.LazyString1979() & FeatureFlags.AppDataPath & StringTable.LazyString1979() & arguments & StringTable.LazyString1979() & detail & StringTable.LazyString1976())
                    ElseIf action = StringTable.GetCachedString11349() Then
                        ' The archive subfolder is created first. ArchiveRoot,
                        ' GetCachedString11351 and version form a single token, and version is not
                        ' defaulted here.
                        If Not My.Computer.FileSystem.DirectoryExists(DataHelpers.ArchiveRoot & StringTable.GetCachedString11350()) Then
                            My.Computer.FileSystem.CreateDirectory(DataHelpers.ArchiveRoot & StringTable.GetCachedString11350())
                        End If
                        System.Diagnostics.Process.Start(updaterPath, StringTable.LazyString1976() & mode & StringTable.LazyString1979() & action & StringTable.LazyString1979() & target & StringTable.LazyString1979() & source & StringTable.LazyString1979() & DataHelpers.ArchiveRoot & StringTable.GetCachedString11351() & version & StringTable.LazyString1979() & destination & StringTable.LazyString1976())
                    Else
                        If version.ToString = StringTable.EmptyText() Then
                            version = TargetVersion
                        End If
                        ' Fallback layout, the only one carrying key and index. Here target
                        ' follows mode directly and action is the seventh token.
                        System.Diagnostics.Process.Start(updaterPath, StringTable.LazyString1976() & mode & StringTable.LazyString1979() & target & StringTable.LazyString1979() & FeatureFlags.AppDataPath & StringTable.LazyString1979() & key.Trim & StringTable.LazyString1979() & index.ToString & StringTable.LazyString1979() & version & StringTable.LazyString1979() & action & StringTable.LazyString1979() & arguments & StringTable.LazyString1979() & detail & StringTable.LazyString1979() & source & StringTable.LazyString1979() & destination & StringTable.LazyString1976())
                    End If
                Catch
                    ' A failed start skips the wait, so the method reports False.
                    waitForExit = False
                End Try
                If waitForExit = True Then
                    Dim waitCount As Integer = 0
                    Do
                        ' Actions equal to GetCachedString11352 poll every 10 ms; all others poll
                        ' every second.
                        If action = StringTable.GetCachedString11352() Then
                            Threading.Thread.Sleep(10)
                        Else
                            Threading.Thread.Sleep(1000)
                        End If

                        ' The result only means no process with this name was seen. A start that
                        ' failed in the Try above skips this wait, so finished stays False.
                        If Process.GetProcessesByName(StringTable.GetCachedString11340()).Length = 0 Then
                            finished = True
                            Exit Do
                        End If
                        ' The count rises after each check, so the loop sleeps maxWaitCount + 1
                        ' times. The default 10000 at 10 ms allows about 100 seconds; at 1000 ms
                        ' it allows nearly three hours.
                        waitCount += 1
                        If waitCount > maxWaitCount Then
                            Exit Do
                        End If
                    Loop
                End If
            End If

        Catch
        End Try
        ' Reached on every path, because the outer Catch swallows errors, so the overlay is always
        ' hidden again.
        My.Forms.MainForm.BusyOverlay.SendToBack()
        My.Forms.MainForm.BusyOverlay.Visible = False
        Return finished
    End Function
    ''' <summary>
    ''' Scrambles the value, base64-encodes its bytes and scrambles the result again.
    ''' Encoding.Default follows the machine's code page on .NET Framework, so non-ASCII text can
    ''' give different output on different machines.
    ''' </summary>
    Public Function EncodeText(value As Object) As String
        Dim text As String = StringTable.EmptyText()
        text = TextFormatter.Scramble(value)
        text = Convert.ToBase64String(System.Text.Encoding.Default.GetBytes(text))
        text = TextFormatter.Scramble(text)
        Return text
    End Function
    ''' <summary>
    ''' Deletes top-level files in AppDataPath matching the prefix, the lowercased name and the
    ''' suffix pattern, then one fixed file.
    ''' </summary>
    Public Sub DeleteStalePackages(packageName As String)
        Try
            Dim pattern As String = StringTable.GetCachedString11353() & packageName.ToLower & StringTable.GetCachedString11354()
            ' Each deletion has its own Try, so one locked file does not stop the rest.
            For Each filePath As String In My.Computer.FileSystem.GetFiles(FeatureFlags.AppDataPath, FileIO.SearchOption.SearchTopLevelOnly, pattern)
                Try
                    My.Computer.FileSystem.DeleteFile(filePath)
                Catch
                End Try
            Next
        Catch
        End Try
        Try
            ' Attempted even when the pattern search failed.
            My.Computer.FileSystem.DeleteFile(FeatureFlags.AppDataPath & StringTable.GetCachedString11355())
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as DeleteStalePackages, applied to the archive subfolder and without the extra
    ''' fixed file.
    ''' </summary>
    Public Sub DeleteCachedPackages(packageName As String)
        Try
            Dim folder As String = DataHelpers.ArchiveRoot & StringTable.GetCachedString11356()
            Dim pattern As String = StringTable.GetCachedString11353() & packageName.ToLower & StringTable.GetCachedString11354()
            For Each filePath As String In My.Computer.FileSystem.GetFiles(folder, FileIO.SearchOption.SearchTopLevelOnly, pattern)
                Try
                    My.Computer.FileSystem.DeleteFile(filePath)
                Catch
                End Try
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Copies the installer and local package into the archive subfolder, then moves the
    ''' pattern-matched files there.
    ''' </summary>
    Public Sub BackupPackages(packageName As String)
        Dim folder As String = DataHelpers.ArchiveRoot & StringTable.GetCachedString11356()
        If Not My.Computer.FileSystem.DirectoryExists(folder) Then
            Try
                My.Computer.FileSystem.CreateDirectory(folder)
            Catch
            End Try
        End If
        Try
            ' CopyFile overwrites, so the archive always holds the latest installer copy.
            If My.Computer.FileSystem.FileExists(FeatureFlags.AppDataPath & StringTable.GetString1043() & InstallerFileName) Then
                My.Computer.FileSystem.CopyFile(FeatureFlags.AppDataPath & StringTable.GetString1043() & InstallerFileName, folder & StringTable.GetString1043() & InstallerFileName, True)
            End If
        Catch
        End Try
        Try
            If My.Computer.FileSystem.FileExists(FeatureFlags.AppDataPath & StringTable.GetString1043() & LocalPackageFile) Then
                My.Computer.FileSystem.CopyFile(FeatureFlags.AppDataPath & StringTable.GetString1043() & LocalPackageFile, folder & StringTable.GetString1043() & LocalPackageFile, True)
            End If
        Catch
        End Try
        Try
            Dim pattern As String = StringTable.GetCachedString11353() & packageName.ToLower & StringTable.GetCachedString11354()
            ' MoveFile without overwrite throws when the archive already has that name. The
            ' per-file Catch then leaves that file in AppDataPath.
            For Each filePath As String In My.Computer.FileSystem.GetFiles(FeatureFlags.AppDataPath, FileIO.SearchOption.SearchTopLevelOnly, pattern)
                Try
                    ' The file name is the text after the last separator, so the archived file
                    ' keeps its name.
                    Dim separatorIndex As Integer = filePath.LastIndexOf(StringTable.GetString1043())
                    My.Computer.FileSystem.MoveFile(filePath, folder & StringTable.GetString1043() & filePath.Substring(separatorIndex + 1))
                Catch
                End Try
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Looks in the archive for a package stamped with today or one of the three previous days, and
    ''' moves matching files back into AppDataPath. It returns True when a file named
    ''' DatedPackageName exists there afterwards.
    ''' </summary>
    Public Function RestoreDatedPackage(packageName As String) As Boolean
        Dim result As Boolean = False
        Dim found As Boolean = False
        Dim fileName As String = StringTable.EmptyText()
        Dim folder As String = DataHelpers.ArchiveRoot & StringTable.GetCachedString11356()
        ' ac runs 0 to 3, giving four candidate days, and the newest match wins through Exit For.
        For ac = 0 To 3
            Dim packageDate As Date = Now.AddDays(-ac)
            ' The stamp is two year digits, then day, then month. Mid takes characters 3 and 4 of
            ' the year's text, and PadText makes day 7 into "07", so the order is yy, dd, mm.
            fileName = StringTable.GetCachedString11353() & packageName.ToLower & Mid(packageDate.Year, 3, 2) & TextFormatter.PadText(packageDate.Day, 2, "0"c) & TextFormatter.PadText(packageDate.Month, 2, "0"c) & StringTable.GetCachedString11357()
            If My.Computer.FileSystem.FileExists(folder & StringTable.GetString1043() & fileName) Then
                DatedPackageName = fileName
                found = True
                Exit For
            End If
        Next
        ' Once a dated file exists, every pattern match moves back, not just that file, and those
        ' files leave the archive.
        Try
            If found Then
                Dim pattern As String = StringTable.GetCachedString11353() & packageName.ToLower & StringTable.GetCachedString11354()
                For Each filePath As String In My.Computer.FileSystem.GetFiles(folder, FileIO.SearchOption.SearchTopLevelOnly, pattern)
                    Try
                        Dim separatorIndex As Integer = filePath.LastIndexOf(StringTable.GetString1043())
                        My.Computer.FileSystem.MoveFile(filePath, FeatureFlags.AppDataPath & StringTable.GetString1043() & filePath.Substring(separatorIndex + 1))
                    Catch
                    End Try
                Next
            End If
        Catch
        End Try

        ' When no dated file was found, DatedPackageName keeps its earlier value, so this tests
        ' whatever name it already held.
        If My.Computer.FileSystem.FileExists(FeatureFlags.AppDataPath & StringTable.GetString1043() & DatedPackageName) Then
            result = True
        End If
        Return result
    End Function
End Module
End Namespace
